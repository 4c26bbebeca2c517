''' <summary>
''' The purchase orders of table CGDD, one copy for each tab of frmCGHZB: CGDD and CGDD1 through
''' CGDD9, each filled by the adapter of its name below.
''' </summary>
Public Class drabeDexDataSet9
    Inherits DataSet

    Public ReadOnly Property CGDD As DataTable = WithCGDDColumns(Tables.Add("CGDD"))
    Public ReadOnly Property CGDD1 As DataTable = WithCGDDColumns(Tables.Add("CGDD1"))
    Public ReadOnly Property CGDD2 As DataTable = WithCGDDColumns(Tables.Add("CGDD2"))
    Public ReadOnly Property CGDD3 As DataTable = WithCGDDColumns(Tables.Add("CGDD3"))
    Public ReadOnly Property CGDD4 As DataTable = WithCGDDColumns(Tables.Add("CGDD4"))
    Public ReadOnly Property CGDD5 As DataTable = WithCGDDColumns(Tables.Add("CGDD5"))
    Public ReadOnly Property CGDD6 As DataTable = WithCGDDColumns(Tables.Add("CGDD6"))
    Public ReadOnly Property CGDD7 As DataTable = WithCGDDColumns(Tables.Add("CGDD7"))
    Public ReadOnly Property CGDD8 As DataTable = WithCGDDColumns(Tables.Add("CGDD8"))
    Public ReadOnly Property CGDD9 As DataTable = WithCGDDColumns(Tables.Add("CGDD9"))

    ''' <summary>
    ''' Gives a table the columns of table CGDD (采购订单), so that a grid bound to it shows them.
    ''' </summary>
    Friend Shared Function WithCGDDColumns(table As DataTable) As DataTable
        table.Columns.Add("DDBH", GetType(String))
        table.Columns.Add("RQ", GetType(Date))
        table.Columns.Add("GYS", GetType(String))
        table.Columns.Add("JE", GetType(Decimal))
        For Each column In {"JHFS", "SFKP", "FPLX", "STATUS", "JBR", "BM"}
            table.Columns.Add(column, GetType(String))
        Next
        Return table
    End Function
End Class

''' <summary>
''' What the adapters of drabeDexDataSet9 and drabeDexDataSet3 share: the connection to the
''' database of My.Settings and the queries of table CGDD. Every fill replaces the table's rows
''' with the query's rows and returns their count.
''' </summary>
Public MustInherit Class CGDDTableAdapterBase
    Inherits System.ComponentModel.Component

    Public ReadOnly Property Connection As New NpgsqlConnection(My.Settings.drabeDexConnectionString)

    ''' <summary>
    ''' Every order of table CGDD.
    ''' </summary>
    Public Function Fill(table As DataTable) As Integer
        Return FillWith(table, New NpgsqlCommand("SELECT * FROM cgdd", Connection))
    End Function

    ''' <summary>
    ''' The orders whose RQ lies between fromDate and toDate, both included, date and time as
    ''' passed; with a column, only those of them whose column equals value.
    ''' </summary>
    Protected Function FillByRange(table As DataTable, fromDate As Date, toDate As Date, Optional column As String = Nothing, Optional value As String = Nothing) As Integer
        Dim command As New NpgsqlCommand("SELECT * FROM cgdd WHERE rq BETWEEN @from AND @to", Connection)
        command.Parameters.AddWithValue("from", fromDate)
        command.Parameters.AddWithValue("to", toDate)
        If column IsNot Nothing Then
            command.CommandText &= " AND " & column & " = @value"
            command.Parameters.AddWithValue("value", value)
        End If
        Return FillWith(table, command)
    End Function

    Private Function FillWith(table As DataTable, command As NpgsqlCommand) As Integer
        Using adapter As New NpgsqlDataAdapter(command)
            table.Clear()
            Return adapter.Fill(table)
        End Using
    End Function
End Class

Namespace drabeDexDataSet9TableAdapters

    Public Class CGDDTableAdapter
        Inherits CGDDTableAdapterBase
    End Class

    Public Class CGDD1TableAdapter
        Inherits CGDDTableAdapterBase
    End Class

    Public Class CGDD2TableAdapter
        Inherits CGDDTableAdapterBase
    End Class

    Public Class CGDD3TableAdapter
        Inherits CGDDTableAdapterBase

        Public Function FillByJHFS(table As DataTable, fromDate As Date, toDate As Date) As Integer
            Return FillByRange(table, fromDate, toDate)
        End Function

        Public Function FillByJHFSFL(table As DataTable, fromDate As Date, toDate As Date, value As String) As Integer
            Return FillByRange(table, fromDate, toDate, "jhfs", value)
        End Function
    End Class

    Public Class CGDD4TableAdapter
        Inherits CGDDTableAdapterBase
    End Class

    Public Class CGDD5TableAdapter
        Inherits CGDDTableAdapterBase

        Public Function FillBYSFKP(table As DataTable, fromDate As Date, toDate As Date) As Integer
            Return FillByRange(table, fromDate, toDate)
        End Function

        Public Function FillBySFKPFL(table As DataTable, fromDate As Date, toDate As Date, value As String) As Integer
            Return FillByRange(table, fromDate, toDate, "sfkp", value)
        End Function
    End Class

    Public Class CGDD6TableAdapter
        Inherits CGDDTableAdapterBase

        Public Function FillBYFPLX(table As DataTable, fromDate As Date, toDate As Date) As Integer
            Return FillByRange(table, fromDate, toDate)
        End Function

        Public Function FillByFPLXFL(table As DataTable, fromDate As Date, toDate As Date, value As String) As Integer
            Return FillByRange(table, fromDate, toDate, "fplx", value)
        End Function
    End Class

    Public Class CGDD7TableAdapter
        Inherits CGDDTableAdapterBase

        Public Function FillBYSTATUS(table As DataTable, fromDate As Date, toDate As Date) As Integer
            Return FillByRange(table, fromDate, toDate)
        End Function

        Public Function FillBySTATUSFL(table As DataTable, fromDate As Date, toDate As Date, value As String) As Integer
            Return FillByRange(table, fromDate, toDate, "status", value)
        End Function
    End Class

    Public Class CGDD8TableAdapter
        Inherits CGDDTableAdapterBase

        Public Function FillBYJBR(table As DataTable, fromDate As Date, toDate As Date) As Integer
            Return FillByRange(table, fromDate, toDate)
        End Function

        Public Function FillByJBRFL(table As DataTable, fromDate As Date, toDate As Date, value As String) As Integer
            Return FillByRange(table, fromDate, toDate, "jbr", value)
        End Function
    End Class

    Public Class CGDD9TableAdapter
        Inherits CGDDTableAdapterBase

        Public Function FillBYBM(table As DataTable, fromDate As Date, toDate As Date) As Integer
            Return FillByRange(table, fromDate, toDate)
        End Function

        Public Function FillByBMFL(table As DataTable, fromDate As Date, toDate As Date, value As String) As Integer
            Return FillByRange(table, fromDate, toDate, "bm", value)
        End Function
    End Class
End Namespace
