''' <summary>
''' The jobs of frmCGHZB, run through the form as the program builds it, against table CGDD of
''' the database that My.Settings names. Each test replaces the rows of CGDD with the four orders
''' below; the tests run one after another, as they share that table.
''' </summary>
Public Class frmCGHZBTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance of this class for each test, so every test gets a fresh form
    ''' along with the four orders that the constructor inserts.
    ''' </summary>
    Private ReadOnly form As New frmCGHZB()

    Public Sub New()
        Using connection As New NpgsqlConnection(drabeDex.My.MySettings.Default.drabeDexConnectionString)
            connection.Open()
            ' Deletes every row first, so each test starts from exactly the four orders below,
            ' whatever an earlier test or run left in the shared table.
            Using command As New NpgsqlCommand("DELETE FROM cgdd", connection)
                command.ExecuteNonQuery()
            End Using
            ' Every category column of an order (JHFS, SFKP, FPLX, STATUS, JBR, BM) holds @category.
            Dim insert As New NpgsqlCommand("INSERT INTO cgdd VALUES (@ddbh, @rq, @gys, @je, @category, @category, @category, @category, @category, @category)", connection)
            ' D1 and D2 fall on the same day, six hours apart. D3 comes two days later, and D4 a
            ' month earlier. D2 is the only order of category B, and the category tests rely on
            ' that.
            For Each order In {New Object() {"D1", #12/1/2026 9:00:00 AM#, "甲", 100D, "A"},
                               New Object() {"D2", #12/1/2026 3:00:00 PM#, "乙", 50.5D, "B"},
                               New Object() {"D3", #12/3/2026 10:00:00 AM#, "甲", 20D, "A"},
                               New Object() {"D4", #11/1/2026 10:00:00 AM#, "乙", 999D, "A"}}
                ' Clearing lets one command be reused across orders; without it the second order
                ' would add a second set of the same parameter names.
                insert.Parameters.Clear()
                For Each name In {"ddbh", "rq", "gys", "je", "category"}
                    ' Before each add, Parameters.Count is the index of the next value, so ddbh
                    ' takes order(0) and category takes order(4). The name list must keep the
                    ' column order of each array.
                    insert.Parameters.AddWithValue(name, order(insert.Parameters.Count))
                Next
                insert.ExecuteNonQuery()
            Next
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Only the form is disposed; the rows stay until the next constructor deletes them.
        form.Dispose()
    End Sub

    ''' <summary>
    ''' Sets the pickers as a user does, the end first, so that the last change sees both.
    ''' </summary>
    Private Sub SetRange(fromDate As Date, toDate As Date)
        form.DateTimePicker2.Value = toDate
        form.DateTimePicker1.Value = fromDate
    End Sub

    Private Shared Function OrderNumbers(table As DataTable) As String()
        ' Sorting makes the comparison independent of the order in which the query returns rows.
        Return table.AsEnumerable().Select(Function(row) row("DDBH").ToString()).OrderBy(Function(ddbh) ddbh).ToArray()
    End Function

    Private Shared Function Bars(chart As ZedGraph.ZedGraphControl) As String()
        Dim pane = chart.GraphPane
        ' Single fails the test unless the chart holds exactly one curve. Bar i is paired with
        ' text label i.
        Dim points = pane.CurveList.Single().Points
        Return Enumerable.Range(0, points.Count).Select(Function(i) pane.XAxis.Scale.TextLabels(i) & "=" & points(i).Y).ToArray()
    End Function

    <Fact>
    Public Sub ProgramOpensThePurchaseSummaryAsItsMainWindow()
        Dim opened As String = Nothing
        ' A Tick handler runs on the UI thread once the program's message loop is running. Closing
        ' the first open form ends that loop and lets Invoke return.
        Dim timer As New Timer With {.Interval = 500, .Enabled = True}
        AddHandler timer.Tick, Sub()
                                   timer.Stop()
                                   opened = Application.OpenForms(0).GetType().Name & " " & Application.OpenForms(0).Text
                                   Application.OpenForms(0).Close()
                               End Sub
        ' The entry point takes an empty argument array and blocks until the main window closes.
        GetType(frmCGHZB).Assembly.EntryPoint.Invoke(Nothing, {New String() {}})
        Assert.Equal("frmCGHZB 采购汇总表", opened)
    End Sub

    <Fact>
    Public Sub EitherPickerFillsEveryTableAndTheRangeTableWithTheRangeOrders()
        SetRange(#12/1/2026#, #12/31/2026#)
        Assert.Equal(10, form.DrabeDexDataSet9.Tables.Count)
        For Each table In {"CGDD", "CGDD1", "CGDD2", "CGDD4"}
            Assert.Equal({"D1", "D2", "D3", "D4"}, OrderNumbers(form.DrabeDexDataSet9.Tables(table)))
        Next
        ' The range table gets only D1 to D3, since D4 lies outside the picked range. The four
        ' tables above are filled with every order, D4 included.
        Assert.Equal({"D1", "D2", "D3"}, OrderNumbers(form.DrabeDexDataSet3.CGDD))
        ' A noon start drops D1, at 9:00, but keeps D2, at 15:00. This shows that the time of day
        ' counts.
        form.DateTimePicker1.Value = #12/1/2026 12:00:00 PM#
        Assert.Equal({"D2", "D3"}, OrderNumbers(form.DrabeDexDataSet3.CGDD))
        ' The end becomes the next midnight, which drops D3.
        form.DateTimePicker2.Value = #12/2/2026#
        Assert.Equal({"D2"}, OrderNumbers(form.DrabeDexDataSet3.CGDD))
    End Sub

    <Fact>
    Public Sub ChartsSumTheRangeOrdersPerDateAndPerSupplierAndFollowTheRange()
        SetRange(#12/1/2026#, #12/31/2026#)
        ' D1 and D2 share a day, so that bar is 100 + 50.5 = 150.5; D4 lies outside the range and
        ' adds nothing.
        Assert.Equal({"2026-12-01=150.5", "2026-12-03=20"}, Bars(form.ZedGraphControl1))
        ' The supplier bars are sorted first, because the test does not rely on their order. 甲 is
        ' D1 + D3 = 100 + 20 = 120.
        Assert.Equal({"乙=50.5", "甲=120"}, Bars(form.ZedGraphControl2).OrderBy(Function(bar) bar).ToArray())
        SetRange(#12/2/2026#, #12/31/2026#)
        Assert.Equal({"2026-12-03=20"}, Bars(form.ZedGraphControl1))
        Assert.Equal({"甲=20"}, Bars(form.ZedGraphControl2))
    End Sub

    <Theory>
    <InlineData("ToolStripComboBox4", "CGDD3")>
    <InlineData("ToolStripComboBox6", "CGDD5")>
    <InlineData("ToolStripComboBox1", "CGDD6")>
    <InlineData("ToolStripComboBox2", "CGDD7")>
    <InlineData("ToolStripComboBox3", "CGDD8")>
    <InlineData("ToolStripComboBox5", "CGDD9")>
    Public Sub ComboRefillsItsTableWithTheRangeOrdersOfItsCategory(combo As String, table As String)
        SetRange(#12/1/2026#, #12/31/2026#)
        ' 显示全部 fills the table with every range order of any category.
        form.ToolStrip1.Items(combo).Text = "显示全部"
        Assert.Equal({"D1", "D2", "D3"}, OrderNumbers(form.DrabeDexDataSet9.Tables(table)))
        ' A keeps D1 and D3 and drops D2, the only order of category B.
        form.ToolStrip1.Items(combo).Text = "A"
        Assert.Equal({"D1", "D3"}, OrderNumbers(form.DrabeDexDataSet9.Tables(table)))
        form.DateTimePicker2.Value = #12/2/2026#
        Assert.Equal({"D1"}, OrderNumbers(form.DrabeDexDataSet9.Tables(table)))
        ' Moving the start back a month reaches D4, also of category A.
        form.DateTimePicker1.Value = #11/1/2026#
        Assert.Equal({"D1", "D4"}, OrderNumbers(form.DrabeDexDataSet9.Tables(table)))
        form.ToolStrip1.Items(combo).Text = ""
        Assert.Empty(form.DrabeDexDataSet9.Tables(table).Rows)
    End Sub

    <Fact>
    Public Sub EveryGridPaintsEvenRowsAntiqueWhiteAndOddRowsPowderBlue()
        ' Showing the form gives the grids handles and layout, which the drawing and cell
        ' rectangles below need.
        form.Show()
        For Each combo In {"ToolStripComboBox4", "ToolStripComboBox6", "ToolStripComboBox1", "ToolStripComboBox2", "ToolStripComboBox3", "ToolStripComboBox5"}
            form.ToolStrip1.Items(combo).Text = "显示全部"
        Next
        SetRange(#12/1/2026#, #12/31/2026#)
        Dim grids = {form.CGDDDataGridView1, form.CGDD1DataGridView, form.CGDD2DataGridView, form.CGDD3DataGridView,
                     form.CGDD4DataGridView, form.CGDD5DataGridView, form.CGDD6DataGridView, form.CGDD7DataGridView,
                     form.CGDD8DataGridView, form.CGDD9DataGridView, form.CGDDDataGridView2}
        For Each grid In grids
            Using picture As New Bitmap(grid.Width, grid.Height)
                grid.DrawToBitmap(picture, New Rectangle(Point.Empty, grid.Size))
                For row = 0 To 2
                    Dim cell = grid.GetCellDisplayRectangle(2, row, False)
                    Dim expected = If(row Mod 2 = 0, Color.AntiqueWhite, Color.PowderBlue)
                    ' Samples the third column four pixels in from its right edge, at mid-height,
                    ' away from the cell text.
                    Assert.Equal(expected.ToArgb(), picture.GetPixel(cell.Right - 4, cell.Top + cell.Height \ 2).ToArgb())
                Next
            End Using
        Next
    End Sub

    <Fact>
    Public Sub ClosingTheWindowClosesTheConnectionsOfTheTenAdapters()
        Dim adapters = {form.CGDDTableAdapter, form.CGDD1TableAdapter, form.CGDD2TableAdapter, form.CGDD3TableAdapter,
                        form.CGDD4TableAdapter, form.CGDD5TableAdapter, form.CGDD6TableAdapter, form.CGDD7TableAdapter,
                        form.CGDD8TableAdapter, form.CGDD9TableAdapter}
        form.Show()
        For Each adapter In adapters
            ' Each connection is opened by hand, so only closing the form can bring them back to
            ' Closed.
            adapter.Connection.Open()
        Next
        form.Close()
        Assert.All(adapters, Sub(adapter) Assert.Equal(ConnectionState.Closed, adapter.Connection.State))
    End Sub

    <Fact>
    Public Sub RangeIncludesBothEndsAndAReversedRangeGivesNothing()
        ' Both ends equal the exact times of D1 and D3, so both orders count only if the range
        ' includes its ends.
        SetRange(#12/1/2026 9:00:00 AM#, #12/3/2026 10:00:00 AM#)
        Assert.Equal({"D1", "D2", "D3"}, OrderNumbers(form.DrabeDexDataSet3.CGDD))
        ' With the start after the end, no order lies between them.
        SetRange(#12/3/2026 10:00:00 AM#, #12/1/2026 9:00:00 AM#)
        Assert.Empty(form.DrabeDexDataSet3.CGDD.Rows)
    End Sub
End Class
