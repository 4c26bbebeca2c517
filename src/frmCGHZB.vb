' Shows purchase-order tables for one period on a tabbed form: ten tables of DrabeDexDataSet9, one
' table of DrabeDexDataSet3, and two bar charts built from that last table. The two date pickers
' are the shared state, and every dated query reads both Values at call time, DateTimePicker1
' first and DateTimePicker2 second. A change to either picker refills every table in one fixed
' sequence, calling the six combo TextChanged handlers as refill routines. It then redraws both
' charts through CGTB and GYSTB, which pass their grouped sums to DrawBars. A combo change refills
' only its own table and leaves the charts as they are, and the handled grids get alternating row
' colours as they format cells.
Imports Microsoft.Office.Interop
Imports System.ComponentModel
Partial Public Class frmCGHZB
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Always the second date argument of every dated query, and a change to it runs the same full
    ''' refill as DateTimePicker1. Its Value is a DateTime and is passed as it stands, time of day
    ''' included.
    ''' </summary>
    Friend WithEvents DateTimePicker2 As System.Windows.Forms.DateTimePicker
    ''' <summary>
    ''' Always the first date argument. The two pickers are set on their own, and the values reach
    ''' the queries in the order they stand, with no reordering between them.
    ''' </summary>
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    ''' <summary>
    ''' Each combo filters exactly one table: ToolStripComboBox4 filters CGDD3, 6 filters CGDD5, 1
    ''' filters CGDD6, 2 filters CGDD7, 3 filters CGDD8, and 5 filters CGDD9. CGDD,
    ''' CGDD1, CGDD2 and CGDD4 have no combo filter.
    ''' </summary>
    Friend WithEvents ToolStripComboBox4 As System.Windows.Forms.ToolStripComboBox
    ''' <summary>
    ''' Like the other five combos, its Text is read at the moment of each refill. A picker change
    ''' therefore reuses whatever text the combo shows then, and an empty Text goes to the query as
    ''' a filter value, because only 显示全部 selects the unfiltered query.
    ''' </summary>
    Friend WithEvents ToolStripComboBox6 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripComboBox1 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripComboBox2 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripComboBox3 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripComboBox5 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage8 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage9 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage10 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' Holds the ten tables CGDD and CGDD1 to CGDD9, each paired with exactly one adapter below; in
    ''' this class a table is only ever filled by its own adapter.
    ''' </summary>
    Friend WithEvents DrabeDexDataSet9 As drabeDex.drabeDexDataSet9
    ''' <summary>
    ''' CGDD, CGDD1, CGDD2 and CGDD4 go only through their parameterless Fill, so the rows they get
    ''' back are the same whatever range the pickers show.
    ''' </summary>
    Friend WithEvents CGDDTableAdapter As drabeDex.drabeDexDataSet9TableAdapters.CGDDTableAdapter
    Friend WithEvents CGDD1TableAdapter As drabeDex.drabeDexDataSet9TableAdapters.CGDD1TableAdapter
    Friend WithEvents CGDD2TableAdapter As drabeDex.drabeDexDataSet9TableAdapters.CGDD2TableAdapter
    Friend WithEvents CGDD3TableAdapter As drabeDex.drabeDexDataSet9TableAdapters.CGDD3TableAdapter
    Friend WithEvents CGDD4TableAdapter As drabeDex.drabeDexDataSet9TableAdapters.CGDD4TableAdapter
    Friend WithEvents CGDD5TableAdapter As drabeDex.drabeDexDataSet9TableAdapters.CGDD5TableAdapter
    Friend WithEvents CGDD6TableAdapter As drabeDex.drabeDexDataSet9TableAdapters.CGDD6TableAdapter
    Friend WithEvents CGDD7TableAdapter As drabeDex.drabeDexDataSet9TableAdapters.CGDD7TableAdapter
    Friend WithEvents CGDD8TableAdapter As drabeDex.drabeDexDataSet9TableAdapters.CGDD8TableAdapter
    Friend WithEvents CGDD9TableAdapter As drabeDex.drabeDexDataSet9TableAdapters.CGDD9TableAdapter
    ''' <summary>
    ''' This is a separate dataset with its own CGDD table. A picker change fills it by date range.
    ''' </summary>
    Friend WithEvents DrabeDexDataSet3 As drabeDex.drabeDexDataSet3
    ''' <summary>
    ''' Fills DrabeDexDataSet3.CGDD, the only table CGTB and GYSTB read, so the charts follow the
    ''' picker range through this adapter alone.
    ''' </summary>
    Friend WithEvents CGDDTableAdapter1 As drabeDex.drabeDexDataSet3TableAdapters.CGDDTableAdapter

    ''' <summary>
    ''' Chooses between two queries on CGDD3 by the combo text. With exactly 显示全部 it runs FillByJHFS
    ''' with only the two picker dates; with any other text, say "A", it runs FillByJHFSFL with the
    ''' same dates plus "A" as the fourth argument. Neither sender nor e is read, which is why the
    ''' picker handlers can call it with their own arguments.
    ''' </summary>
    Private Sub ToolStripComboBox4_TextChanged(sender As Object, e As System.EventArgs) Handles ToolStripComboBox4.TextChanged
        If ToolStripComboBox4.Text = "显示全部" Then
            Me.CGDD3TableAdapter.FillByJHFS(Me.DrabeDexDataSet9.CGDD3, DateTimePicker1.Value, DateTimePicker2.Value)
        Else
            Me.CGDD3TableAdapter.FillByJHFSFL(Me.DrabeDexDataSet9.CGDD3, DateTimePicker1.Value, DateTimePicker2.Value, ToolStripComboBox4.Text)
        End If
    End Sub


    Private Sub ToolStripComboBox6_Click(sender As Object, e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Same two-way choice for CGDD5: 显示全部 runs the date-only FillBYSFKP, and any other text goes
    ''' to FillBySFKPFL as the extra filter. VB identifiers ignore case, so FillBY and FillBy
    ''' spellings name the adapter methods either way.
    ''' </summary>
    Private Sub ToolStripComboBox6_TextChanged(sender As Object, e As System.EventArgs) Handles ToolStripComboBox6.TextChanged
        If ToolStripComboBox6.Text = "显示全部" Then
            Me.CGDD5TableAdapter.FillBYSFKP(Me.DrabeDexDataSet9.CGDD5, DateTimePicker1.Value, DateTimePicker2.Value)
        Else
            Me.CGDD5TableAdapter.FillBySFKPFL(Me.DrabeDexDataSet9.CGDD5, DateTimePicker1.Value, DateTimePicker2.Value, ToolStripComboBox6.Text)
        End If

    End Sub

    Private Sub ToolStripComboBox1_Click(sender As Object, e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Refills CGDD6 for the picker range, and adds the combo text as a filter unless it reads
    ''' 显示全部. If the combo can be typed into, each keystroke changes Text and runs one query.
    ''' </summary>
    Private Sub ToolStripComboBox1_TextChanged(sender As Object, e As System.EventArgs) Handles ToolStripComboBox1.TextChanged
        If ToolStripComboBox1.Text = "显示全部" Then
            Me.CGDD6TableAdapter.FillBYFPLX(Me.DrabeDexDataSet9.CGDD6, DateTimePicker1.Value, DateTimePicker2.Value)
        Else
            Me.CGDD6TableAdapter.FillByFPLXFL(Me.DrabeDexDataSet9.CGDD6, DateTimePicker1.Value, DateTimePicker2.Value, ToolStripComboBox1.Text)
        End If
    End Sub

    Private Sub ToolStripComboBox2_Click(sender As Object, e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' CGDD7 pair: FillBYSTATUS for 显示全部, otherwise FillBySTATUSFL with the combo text. A picker
    ''' change also runs this, so the filter chosen here survives a change of dates.
    ''' </summary>
    Private Sub ToolStripComboBox2_TextChanged(sender As Object, e As System.EventArgs) Handles ToolStripComboBox2.TextChanged
        If ToolStripComboBox2.Text = "显示全部" Then
            Me.CGDD7TableAdapter.FillBYSTATUS(Me.DrabeDexDataSet9.CGDD7, DateTimePicker1.Value, DateTimePicker2.Value)
        Else
            Me.CGDD7TableAdapter.FillBySTATUSFL(Me.DrabeDexDataSet9.CGDD7, DateTimePicker1.Value, DateTimePicker2.Value, ToolStripComboBox2.Text)
        End If
    End Sub

    Private Sub ToolStripComboBox3_Click(sender As Object, e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' CGDD8 pair: FillBYJBR for 显示全部, otherwise FillByJBRFL. The comparison is against the whole
    ''' Text, so an entry with extra spaces around it counts as a filter value.
    ''' </summary>
    Private Sub ToolStripComboBox3_TextChanged(sender As Object, e As System.EventArgs) Handles ToolStripComboBox3.TextChanged
        If ToolStripComboBox3.Text = "显示全部" Then
            Me.CGDD8TableAdapter.FillBYJBR(Me.DrabeDexDataSet9.CGDD8, DateTimePicker1.Value, DateTimePicker2.Value)
        Else
            Me.CGDD8TableAdapter.FillByJBRFL(Me.DrabeDexDataSet9.CGDD8, DateTimePicker1.Value, DateTimePicker2.Value, ToolStripComboBox3.Text)
        End If
    End Sub

    Private Sub ToolStripComboBox5_Click(sender As Object, e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' CGDD9 pair: FillBYBM for 显示全部, otherwise FillByBMFL with the combo text. This is the first
    ''' refill a picker change runs.
    ''' </summary>
    Private Sub ToolStripComboBox5_TextChanged(sender As Object, e As System.EventArgs) Handles ToolStripComboBox5.TextChanged
        If ToolStripComboBox5.Text = "显示全部" Then
            Me.CGDD9TableAdapter.FillBYBM(Me.DrabeDexDataSet9.CGDD9, DateTimePicker1.Value, DateTimePicker2.Value)
        Else
            Me.CGDD9TableAdapter.FillByBMFL(Me.DrabeDexDataSet9.CGDD9, DateTimePicker1.Value, DateTimePicker2.Value, ToolStripComboBox5.Text)
        End If
    End Sub

    Private Sub CGDDDataGridView1_CellContentClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    ''' <summary>
    ''' Stripes by displayed row index: row 0 AntiqueWhite, row 1 PowderBlue, row 2 AntiqueWhite
    ''' again. The colour is set on this formatting pass only and is never stored in the data, so
    ''' after a sort or refill the stripes follow position, not rows.
    ''' </summary>
    Private Sub CGDDDataGridView1_CellFormatting(sender As Object, e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles CGDDDataGridView1.CellFormatting
        If e.RowIndex Mod 2 = 0 Then
            e.CellStyle.BackColor = Color.AntiqueWhite
        Else
            e.CellStyle.BackColor = Color.PowderBlue

        End If
    End Sub

    Private Sub CGDD1DataGridView_CellContentClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    ''' <summary>
    ''' Same parity rule; CellFormatting runs for each cell as it is painted, so the colour is
    ''' worked out again on every repaint.
    ''' </summary>
    Private Sub CGDD1DataGridView_CellFormatting(sender As Object, e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles CGDD1DataGridView.CellFormatting
        If e.RowIndex Mod 2 = 0 Then
            e.CellStyle.BackColor = Color.AntiqueWhite
        Else
            e.CellStyle.BackColor = Color.PowderBlue

        End If
    End Sub

    Private Sub CGDD2DataGridView_CellContentClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    ''' <summary>
    ''' Mod 2 of the row index picks the colour: index 5 gives 1, so that row is PowderBlue.
    ''' </summary>
    Private Sub CGDD2DataGridView_CellFormatting(sender As Object, e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles CGDD2DataGridView.CellFormatting
        If e.RowIndex Mod 2 = 0 Then
            e.CellStyle.BackColor = Color.AntiqueWhite
        Else
            e.CellStyle.BackColor = Color.PowderBlue

        End If
    End Sub

    Private Sub CGDD3DataGridView_CellContentClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    ''' <summary>
    ''' Only e.CellStyle for this cell is changed, and the grid's DefaultCellStyle keeps its own
    ''' BackColor.
    ''' </summary>
    Private Sub CGDD3DataGridView_CellFormatting(sender As Object, e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles CGDD3DataGridView.CellFormatting
        If e.RowIndex Mod 2 = 0 Then
            e.CellStyle.BackColor = Color.AntiqueWhite
        Else
            e.CellStyle.BackColor = Color.PowderBlue

        End If
    End Sub

    Private Sub CGDD4DataGridView_CellContentClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    ''' <summary>
    ''' Selected cells are drawn with the selection colours, so the stripe does not show on a
    ''' selected row.
    ''' </summary>
    Private Sub CGDD4DataGridView_CellFormatting(sender As Object, e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles CGDD4DataGridView.CellFormatting
        If e.RowIndex Mod 2 = 0 Then
            e.CellStyle.BackColor = Color.AntiqueWhite
        Else
            e.CellStyle.BackColor = Color.PowderBlue

        End If
    End Sub

    Private Sub CGDD5DataGridView_CellContentClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    ''' <summary>
    ''' Because the index and not the data decides the colour, refills from ToolStripComboBox6 leave
    ''' the stripes unbroken whatever rows come back.
    ''' </summary>
    Private Sub CGDD5DataGridView_CellFormatting(sender As Object, e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles CGDD5DataGridView.CellFormatting
        If e.RowIndex Mod 2 = 0 Then
            e.CellStyle.BackColor = Color.AntiqueWhite
        Else
            e.CellStyle.BackColor = Color.PowderBlue

        End If
    End Sub

    Private Sub CGDD6DataGridView_CellContentClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    ''' <summary>
    ''' Stripes the grid refilled by ToolStripComboBox1, by row index parity.
    ''' </summary>
    Private Sub CGDD6DataGridView_CellFormatting(sender As Object, e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles CGDD6DataGridView.CellFormatting
        If e.RowIndex Mod 2 = 0 Then
            e.CellStyle.BackColor = Color.AntiqueWhite
        Else
            e.CellStyle.BackColor = Color.PowderBlue

        End If
    End Sub

    Private Sub CGDD7DataGridView_CellContentClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    ''' <summary>
    ''' Stripes the grid refilled by ToolStripComboBox2, by row index parity.
    ''' </summary>
    Private Sub CGDD7DataGridView_CellFormatting(sender As Object, e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles CGDD7DataGridView.CellFormatting
        If e.RowIndex Mod 2 = 0 Then
            e.CellStyle.BackColor = Color.AntiqueWhite
        Else
            e.CellStyle.BackColor = Color.PowderBlue

        End If
    End Sub

    Private Sub CGDD8DataGridView_CellContentClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    ''' <summary>
    ''' Stripes the grid refilled by ToolStripComboBox3, by row index parity.
    ''' </summary>
    Private Sub CGDD8DataGridView_CellFormatting(sender As Object, e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles CGDD8DataGridView.CellFormatting
        If e.RowIndex Mod 2 = 0 Then
            e.CellStyle.BackColor = Color.AntiqueWhite
        Else
            e.CellStyle.BackColor = Color.PowderBlue

        End If
    End Sub


    Private Sub CGDD9DataGridView_CellContentClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    ''' <summary>
    ''' Stripes the grid refilled by ToolStripComboBox5, by row index parity.
    ''' </summary>
    Private Sub CGDD9DataGridView_CellFormatting(sender As Object, e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles CGDD9DataGridView.CellFormatting
        If e.RowIndex Mod 2 = 0 Then
            e.CellStyle.BackColor = Color.AntiqueWhite
        Else
            e.CellStyle.BackColor = Color.PowderBlue

        End If
    End Sub


    ''' <summary>
    ''' The tables that a combo filters are refilled through that combo's handler, with the picker
    ''' range and the combo's text. CGDD, CGDD1, CGDD2 and CGDD4 are refilled with their plain Fill
    ''' query, which takes no dates, and DrabeDexDataSet3.CGDD with the picker range.
    ''' </summary>
    Private Sub DateTimePicker1_ValueChanged(sender As System.Object, e As System.EventArgs) Handles DateTimePicker1.ValueChanged
        ' The combo handlers are passed the picker's own sender and e; each one reads both picker
        ' Values itself, so the new date is already in place when it runs.
        ToolStripComboBox5_TextChanged(sender, e)
        ToolStripComboBox3_TextChanged(sender, e)
        ToolStripComboBox2_TextChanged(sender, e)
        ToolStripComboBox1_TextChanged(sender, e)
        ToolStripComboBox6_TextChanged(sender, e)
        ' Sits between the combo refills only by order; it takes no dates, so moving it elsewhere
        ' in the sequence changes nothing it loads.
        Me.CGDD4TableAdapter.Fill(Me.DrabeDexDataSet9.CGDD4)
        ' ToolStripComboBox4 runs after the other five combos, so CGDD3 is the last filtered table
        ' to be refilled.
        ToolStripComboBox4_TextChanged(sender, e)
        Me.CGDD2TableAdapter.Fill(Me.DrabeDexDataSet9.CGDD2)
        ' DrabeDexDataSet3.CGDD is a different table from the DrabeDexDataSet9.CGDD filled on the
        ' next line. Of the two, only this copy is limited to the range between the pickers.
        Me.CGDDTableAdapter1.FillBySJJY(Me.DrabeDexDataSet3.CGDD, DateTimePicker1.Value, DateTimePicker2.Value)
        Me.CGDDTableAdapter.Fill(Me.DrabeDexDataSet9.CGDD)
        Me.CGDD1TableAdapter.Fill(Me.DrabeDexDataSet9.CGDD1)
        ' Both chart routines read DrabeDexDataSet3.CGDD, so they have to stay after FillBySJJY
        ' above; run earlier, they would draw the rows of the previous range.
        CGTB()
        GYSTB()


    End Sub

    ''' <summary>
    ''' Runs the same eleven fills in the same order as DateTimePicker1_ValueChanged, so the two
    ''' lists must be changed together to keep both pickers refilling the same way.
    ''' </summary>
    Private Sub DateTimePicker2_ValueChanged(sender As System.Object, e As System.EventArgs) Handles DateTimePicker2.ValueChanged
        ToolStripComboBox5_TextChanged(sender, e)
        ToolStripComboBox3_TextChanged(sender, e)
        ToolStripComboBox2_TextChanged(sender, e)
        ToolStripComboBox1_TextChanged(sender, e)
        ToolStripComboBox6_TextChanged(sender, e)
        Me.CGDD4TableAdapter.Fill(Me.DrabeDexDataSet9.CGDD4)
        ToolStripComboBox4_TextChanged(sender, e)
        Me.CGDD2TableAdapter.Fill(Me.DrabeDexDataSet9.CGDD2)
        Me.CGDDTableAdapter1.FillBySJJY(Me.DrabeDexDataSet3.CGDD, DateTimePicker1.Value, DateTimePicker2.Value)
        Me.CGDDTableAdapter.Fill(Me.DrabeDexDataSet9.CGDD)
        Me.CGDD1TableAdapter.Fill(Me.DrabeDexDataSet9.CGDD1)
        ' As in the other picker handler, the charts are drawn only after FillBySJJY has loaded
        ' the new range.
        CGTB()
        GYSTB()
    End Sub

    ''' <summary>
    ''' 采购图表: one bar a day, the purchase amount (sum of JE) of the orders in
    ''' DrabeDexDataSet3.CGDD dated that day, days in order.
    ''' </summary>
    Private Sub CGTB()
        ' Groups on the date part only, so rows at 09:00 and 15:30 on the same day share one bar.
        ' The rows (day A, 100), (day A, 50) and (day B, null) give A = 150 and B = 0, because Sum
        ' over Decimal? skips nulls. Field(Of Date) needs a non-null RQ in every row, or the cast
        ' fails.
        Dim sums = From row In Me.DrabeDexDataSet3.CGDD.AsEnumerable()
                   Group By RQ = row.Field(Of Date)("RQ").Date Into JE = Sum(row.Field(Of Decimal?)("JE"))
                   Order By RQ
        ' The query is deferred, so each Select here re-runs the grouping on the same unchanged
        ' table; labels and sums therefore come out in the same order and pair up by position.
        DrawBars(ZedGraphControl1, "采购图表", sums.Select(Function(day) day.RQ.ToString("yyyy-MM-dd")), sums.Select(Function(day) day.JE))
    End Sub

    ''' <summary>
    ''' 供应商图表: one bar a supplier (GYS), the purchase amount (sum of JE) of its orders in
    ''' DrabeDexDataSet3.CGDD.
    ''' </summary>
    Private Sub GYSTB()
        ' DBNull.ToString() gives an empty string, so rows without a supplier are summed under one
        ' empty label. With no Order By, bars keep the order in which each supplier first appears
        ' in the table.
        Dim sums = From row In Me.DrabeDexDataSet3.CGDD.AsEnumerable()
                   Group By GYS = row("GYS").ToString() Into JE = Sum(row.Field(Of Decimal?)("JE"))
        ' Labels and sums come from two runs of the same deferred query over an unchanged table,
        ' so the nth label names the nth bar.
        DrawBars(ZedGraphControl2, "供应商图表", sums.Select(Function(supplier) supplier.GYS), sums.Select(Function(supplier) supplier.JE))
    End Sub

    ''' <summary>
    ''' Replaces what the chart showed with one bar a label.
    ''' </summary>
    Private Sub DrawBars(chart As ZedGraphControl, title As String, labels As IEnumerable(Of String), sums As IEnumerable(Of Decimal?))
        ' Each call rewrites title, axis type, labels and bars, so one routine can serve both
        ' chart controls.
        chart.GraphPane.Title.Text = title
        ' Clearing first keeps repeated picker changes from stacking new bars on top of old ones.
        chart.GraphPane.CurveList.Clear()
        ' With a text axis the bars sit at positions 1 to n and take their names from TextLabels
        ' by index.
        chart.GraphPane.XAxis.Type = AxisType.Text
        chart.GraphPane.XAxis.Scale.TextLabels = labels.ToArray()
        ' No x values are passed, so bar n lines up with label n. A null sum is drawn as 0, and
        ' CDbl turns the Decimal into the double the chart takes. For sums 150, Nothing and 20 the
        ' bars are 150.0, 0.0 and 20.0; an empty table gives empty arrays and a chart with no
        ' bars.
        chart.GraphPane.AddBar("JE", Nothing, sums.Select(Function(je) CDbl(je.GetValueOrDefault())).ToArray(), Color.SteelBlue)
        ' Recomputes the axis ranges from the new bars before the repaint, so the scale fits the
        ' new values.
        chart.AxisChange()
        ' Marks the control for repainting, so the new bars are drawn on the next paint.
        chart.Invalidate()
    End Sub

    Private Sub ToolStripButton1_Click(sender As System.Object, e As System.EventArgs)
        If TabControl1.SelectedTab Is TabPage1 Then

        End If
        If TabControl1.SelectedTab Is TabPage2 Then

        End If
        If TabControl1.SelectedTab Is TabPage3 Then

        End If
        If TabControl1.SelectedTab Is TabPage4 Then

        End If
        If TabControl1.SelectedTab Is TabPage5 Then

        End If
        If TabControl1.SelectedTab Is TabPage6 Then

        End If
        If TabControl1.SelectedTab Is TabPage7 Then

        End If
        If TabControl1.SelectedTab Is TabPage8 Then

        End If
        If TabControl1.SelectedTab Is TabPage9 Then

        End If
        If TabControl1.SelectedTab Is TabPage10 Then

        End If


    End Sub

    Private Sub DataGridView9_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    Private Sub DataGridView9_CellFormatting(sender As System.Object, e As System.Windows.Forms.DataGridViewCellFormattingEventArgs)
        If e.RowIndex Mod 2 = 0 Then
            e.CellStyle.BackColor = Color.AntiqueWhite
        Else
            e.CellStyle.BackColor = Color.PowderBlue

        End If
    End Sub

    Private Sub CGDD9DataGridView_CellContentClick_1(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    Private Sub CGDD9DataGridView_CellFormatting1(sender As System.Object, e As System.Windows.Forms.DataGridViewCellFormattingEventArgs)
        If e.RowIndex Mod 2 = 0 Then
            e.CellStyle.BackColor = Color.AntiqueWhite
        Else
            e.CellStyle.BackColor = Color.PowderBlue

        End If
    End Sub

    Private Sub CGDD8DataGridView_CellContentClick_1(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    Private Sub CGDD8DataGridView_CellFormatting1(sender As System.Object, e As System.Windows.Forms.DataGridViewCellFormattingEventArgs)
        If e.RowIndex Mod 2 = 0 Then
            e.CellStyle.BackColor = Color.AntiqueWhite
        Else
            e.CellStyle.BackColor = Color.PowderBlue

        End If
    End Sub

    Private Sub DataGridView8_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    Private Sub DataGridView8_CellFormatting(sender As System.Object, e As System.Windows.Forms.DataGridViewCellFormattingEventArgs)
        If e.RowIndex Mod 2 = 0 Then
            e.CellStyle.BackColor = Color.AntiqueWhite
        Else
            e.CellStyle.BackColor = Color.PowderBlue

        End If
    End Sub

    Private Sub CGDD7DataGridView_CellContentClick_1(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    Private Sub CGDD7DataGridView_CellFormatting1(sender As System.Object, e As System.Windows.Forms.DataGridViewCellFormattingEventArgs)
        If e.RowIndex Mod 2 = 0 Then
            e.CellStyle.BackColor = Color.AntiqueWhite
        Else
            e.CellStyle.BackColor = Color.PowderBlue

        End If
    End Sub

    Private Sub DataGridView7_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    Private Sub DataGridView7_CellFormatting(sender As System.Object, e As System.Windows.Forms.DataGridViewCellFormattingEventArgs)
        If e.RowIndex Mod 2 = 0 Then
            e.CellStyle.BackColor = Color.AntiqueWhite
        Else
            e.CellStyle.BackColor = Color.PowderBlue

        End If
    End Sub

    Private Sub CGDD6DataGridView_CellContentClick_1(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    Private Sub CGDD6DataGridView_CellFormatting1(sender As System.Object, e As System.Windows.Forms.DataGridViewCellFormattingEventArgs)
        If e.RowIndex Mod 2 = 0 Then
            e.CellStyle.BackColor = Color.AntiqueWhite
        Else
            e.CellStyle.BackColor = Color.PowderBlue

        End If
    End Sub

    Private Sub DataGridView6_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    Private Sub DataGridView6_CellFormatting(sender As System.Object, e As System.Windows.Forms.DataGridViewCellFormattingEventArgs)
        If e.RowIndex Mod 2 = 0 Then
            e.CellStyle.BackColor = Color.AntiqueWhite
        Else
            e.CellStyle.BackColor = Color.PowderBlue

        End If
    End Sub

    Private Sub CGDD5DataGridView_CellContentClick_1(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    Private Sub CGDD5DataGridView_CellFormatting1(sender As System.Object, e As System.Windows.Forms.DataGridViewCellFormattingEventArgs)
        If e.RowIndex Mod 2 = 0 Then
            e.CellStyle.BackColor = Color.AntiqueWhite
        Else
            e.CellStyle.BackColor = Color.PowderBlue

        End If
    End Sub

    Private Sub DataGridView5_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    Private Sub DataGridView5_CellFormatting(sender As System.Object, e As System.Windows.Forms.DataGridViewCellFormattingEventArgs)
        If e.RowIndex Mod 2 = 0 Then
            e.CellStyle.BackColor = Color.AntiqueWhite
        Else
            e.CellStyle.BackColor = Color.PowderBlue

        End If
    End Sub

    Private Sub DataGridView5_CellLeave(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    Private Sub CGDD4DataGridView_CellContentClick_1(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    Private Sub CGDD4DataGridView_CellFormatting1(sender As System.Object, e As System.Windows.Forms.DataGridViewCellFormattingEventArgs)
        If e.RowIndex Mod 2 = 0 Then
            e.CellStyle.BackColor = Color.AntiqueWhite
        Else
            e.CellStyle.BackColor = Color.PowderBlue

        End If
    End Sub

    Private Sub DataGridView4_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    Private Sub DataGridView4_CellFormatting(sender As System.Object, e As System.Windows.Forms.DataGridViewCellFormattingEventArgs)
        If e.RowIndex Mod 2 = 0 Then
            e.CellStyle.BackColor = Color.AntiqueWhite
        Else
            e.CellStyle.BackColor = Color.PowderBlue

        End If
    End Sub

    Private Sub CGDD3DataGridView_CellContentClick_1(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    Private Sub CGDD3DataGridView_CellFormatting1(sender As System.Object, e As System.Windows.Forms.DataGridViewCellFormattingEventArgs)
        If e.RowIndex Mod 2 = 0 Then
            e.CellStyle.BackColor = Color.AntiqueWhite
        Else
            e.CellStyle.BackColor = Color.PowderBlue

        End If
    End Sub

    Private Sub DataGridView3_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    Private Sub DataGridView3_CellFormatting(sender As System.Object, e As System.Windows.Forms.DataGridViewCellFormattingEventArgs)
        If e.RowIndex Mod 2 = 0 Then
            e.CellStyle.BackColor = Color.AntiqueWhite
        Else
            e.CellStyle.BackColor = Color.PowderBlue

        End If
    End Sub

    Private Sub CGDD2DataGridView_CellContentClick_1(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    Private Sub CGDD2DataGridView_CellFormatting1(sender As System.Object, e As System.Windows.Forms.DataGridViewCellFormattingEventArgs)
        If e.RowIndex Mod 2 = 0 Then
            e.CellStyle.BackColor = Color.AntiqueWhite
        Else
            e.CellStyle.BackColor = Color.PowderBlue

        End If
    End Sub

    Private Sub DataGridView2_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    Private Sub DataGridView2_CellFormatting(sender As System.Object, e As System.Windows.Forms.DataGridViewCellFormattingEventArgs)
        If e.RowIndex Mod 2 = 0 Then
            e.CellStyle.BackColor = Color.AntiqueWhite
        Else
            e.CellStyle.BackColor = Color.PowderBlue

        End If
    End Sub

    Private Sub CGDD1DataGridView_CellContentClick_1(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    Private Sub CGDD1DataGridView_CellFormatting1(sender As System.Object, e As System.Windows.Forms.DataGridViewCellFormattingEventArgs)
        If e.RowIndex Mod 2 = 0 Then
            e.CellStyle.BackColor = Color.AntiqueWhite
        Else
            e.CellStyle.BackColor = Color.PowderBlue

        End If
    End Sub

    Private Sub DataGridView1_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    Private Sub DataGridView1_CellFormatting(sender As System.Object, e As System.Windows.Forms.DataGridViewCellFormattingEventArgs)
        If e.RowIndex Mod 2 = 0 Then
            e.CellStyle.BackColor = Color.AntiqueWhite
        Else
            e.CellStyle.BackColor = Color.PowderBlue

        End If
    End Sub

    Private Sub CGDDDataGridView1_CellContentClick_1(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    Private Sub CGDDDataGridView1_CellFormatting1(sender As System.Object, e As System.Windows.Forms.DataGridViewCellFormattingEventArgs)
        If e.RowIndex Mod 2 = 0 Then
            e.CellStyle.BackColor = Color.AntiqueWhite
        Else
            e.CellStyle.BackColor = Color.PowderBlue

        End If
    End Sub

    Private Sub CGDDDataGridView2_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    ''' <summary>
    ''' Same alternating AntiqueWhite and PowderBlue stripes by row index parity, for
    ''' CGDDDataGridView2.
    ''' </summary>
    Private Sub CGDDDataGridView2_CellFormatting(sender As System.Object, e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles CGDDDataGridView2.CellFormatting
        If e.RowIndex Mod 2 = 0 Then
            e.CellStyle.BackColor = Color.AntiqueWhite
        Else
            e.CellStyle.BackColor = Color.PowderBlue

        End If
    End Sub

    ''' <summary>
    ''' Only the connections of the DrabeDexDataSet9 adapters are closed here, so any adapter added
    ''' later needs its own line. If the close is cancelled after this has run, the screen stays
    ''' open with its connections closed. A later TableAdapter Fill reopens a closed connection only
    ''' for the length of that call.
    ''' </summary>
    Private Sub frmCGHZB_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Close on a connection that is already closed does nothing, so the order of these calls
        ' does not matter and a second close of the form would not fail here.
        Me.CGDD9TableAdapter.Connection.Close()
        Me.CGDD8TableAdapter.Connection.Close()
        Me.CGDD7TableAdapter.Connection.Close()

        Me.CGDD6TableAdapter.Connection.Close()
        Me.CGDD5TableAdapter.Connection.Close()
        Me.CGDD4TableAdapter.Connection.Close()

        Me.CGDD3TableAdapter.Connection.Close()
        Me.CGDD2TableAdapter.Connection.Close()
        Me.CGDD1TableAdapter.Connection.Close()
        ' Last of the ten DrabeDexDataSet9 adapters, covering CGDD as well as CGDD1 to CGDD9.
        Me.CGDDTableAdapter.Connection.Close()

    End Sub
End Class
