''' <summary>
''' A dataset of its own with one CGDD table: the orders between frmCGHZB's date pickers.
''' </summary>
Public Class drabeDexDataSet3
    Inherits DataSet

    Public ReadOnly Property CGDD As DataTable = drabeDexDataSet9.WithCGDDColumns(Tables.Add("CGDD"))
End Class

Namespace drabeDexDataSet3TableAdapters

    Public Class CGDDTableAdapter
        Inherits CGDDTableAdapterBase

        Public Function FillBySJJY(table As DataTable, fromDate As Date, toDate As Date) As Integer
            Return FillByRange(table, fromDate, toDate)
        End Function
    End Class
End Namespace
