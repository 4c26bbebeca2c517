<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCGHZB

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripComboBox4 = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripComboBox6 = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripComboBox1 = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripLabel4 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripComboBox2 = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripLabel5 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripComboBox3 = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripLabel6 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripComboBox5 = New System.Windows.Forms.ToolStripComboBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.CGDDDataGridView1 = New System.Windows.Forms.DataGridView()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.CGDD1DataGridView = New System.Windows.Forms.DataGridView()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.CGDD2DataGridView = New System.Windows.Forms.DataGridView()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.CGDD3DataGridView = New System.Windows.Forms.DataGridView()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.CGDD4DataGridView = New System.Windows.Forms.DataGridView()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.CGDD5DataGridView = New System.Windows.Forms.DataGridView()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.CGDD6DataGridView = New System.Windows.Forms.DataGridView()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.CGDD7DataGridView = New System.Windows.Forms.DataGridView()
        Me.TabPage9 = New System.Windows.Forms.TabPage()
        Me.CGDD8DataGridView = New System.Windows.Forms.DataGridView()
        Me.TabPage10 = New System.Windows.Forms.TabPage()
        Me.CGDD9DataGridView = New System.Windows.Forms.DataGridView()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.CGDDDataGridView2 = New System.Windows.Forms.DataGridView()
        Me.ZedGraphControl1 = New ZedGraph.ZedGraphControl()
        Me.ZedGraphControl2 = New ZedGraph.ZedGraphControl()
        Me.DrabeDexDataSet9 = New drabeDex.drabeDexDataSet9()
        Me.CGDDTableAdapter = New drabeDex.drabeDexDataSet9TableAdapters.CGDDTableAdapter()
        Me.CGDD1TableAdapter = New drabeDex.drabeDexDataSet9TableAdapters.CGDD1TableAdapter()
        Me.CGDD2TableAdapter = New drabeDex.drabeDexDataSet9TableAdapters.CGDD2TableAdapter()
        Me.CGDD3TableAdapter = New drabeDex.drabeDexDataSet9TableAdapters.CGDD3TableAdapter()
        Me.CGDD4TableAdapter = New drabeDex.drabeDexDataSet9TableAdapters.CGDD4TableAdapter()
        Me.CGDD5TableAdapter = New drabeDex.drabeDexDataSet9TableAdapters.CGDD5TableAdapter()
        Me.CGDD6TableAdapter = New drabeDex.drabeDexDataSet9TableAdapters.CGDD6TableAdapter()
        Me.CGDD7TableAdapter = New drabeDex.drabeDexDataSet9TableAdapters.CGDD7TableAdapter()
        Me.CGDD8TableAdapter = New drabeDex.drabeDexDataSet9TableAdapters.CGDD8TableAdapter()
        Me.CGDD9TableAdapter = New drabeDex.drabeDexDataSet9TableAdapters.CGDD9TableAdapter()
        Me.DrabeDexDataSet3 = New drabeDex.drabeDexDataSet3()
        Me.CGDDTableAdapter1 = New drabeDex.drabeDexDataSet3TableAdapters.CGDDTableAdapter()
        Me.ToolStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel1, Me.ToolStripComboBox4, Me.ToolStripLabel2, Me.ToolStripComboBox6, Me.ToolStripLabel3, Me.ToolStripComboBox1, Me.ToolStripLabel4, Me.ToolStripComboBox2, Me.ToolStripLabel5, Me.ToolStripComboBox3, Me.ToolStripLabel6, Me.ToolStripComboBox5})
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.TabIndex = 0
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Text = "进货方式"
        '
        'ToolStripComboBox4
        '
        Me.ToolStripComboBox4.Items.AddRange(New Object() {"显示全部"})
        Me.ToolStripComboBox4.Name = "ToolStripComboBox4"
        Me.ToolStripComboBox4.Size = New System.Drawing.Size(90, 25)
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Text = "是否开票"
        '
        'ToolStripComboBox6
        '
        Me.ToolStripComboBox6.Items.AddRange(New Object() {"显示全部"})
        Me.ToolStripComboBox6.Name = "ToolStripComboBox6"
        Me.ToolStripComboBox6.Size = New System.Drawing.Size(90, 25)
        '
        'ToolStripLabel3
        '
        Me.ToolStripLabel3.Name = "ToolStripLabel3"
        Me.ToolStripLabel3.Text = "发票类型"
        '
        'ToolStripComboBox1
        '
        Me.ToolStripComboBox1.Items.AddRange(New Object() {"显示全部"})
        Me.ToolStripComboBox1.Name = "ToolStripComboBox1"
        Me.ToolStripComboBox1.Size = New System.Drawing.Size(90, 25)
        '
        'ToolStripLabel4
        '
        Me.ToolStripLabel4.Name = "ToolStripLabel4"
        Me.ToolStripLabel4.Text = "状态"
        '
        'ToolStripComboBox2
        '
        Me.ToolStripComboBox2.Items.AddRange(New Object() {"显示全部"})
        Me.ToolStripComboBox2.Name = "ToolStripComboBox2"
        Me.ToolStripComboBox2.Size = New System.Drawing.Size(90, 25)
        '
        'ToolStripLabel5
        '
        Me.ToolStripLabel5.Name = "ToolStripLabel5"
        Me.ToolStripLabel5.Text = "经办人"
        '
        'ToolStripComboBox3
        '
        Me.ToolStripComboBox3.Items.AddRange(New Object() {"显示全部"})
        Me.ToolStripComboBox3.Name = "ToolStripComboBox3"
        Me.ToolStripComboBox3.Size = New System.Drawing.Size(90, 25)
        '
        'ToolStripLabel6
        '
        Me.ToolStripLabel6.Name = "ToolStripLabel6"
        Me.ToolStripLabel6.Text = "部门"
        '
        'ToolStripComboBox5
        '
        Me.ToolStripComboBox5.Items.AddRange(New Object() {"显示全部"})
        Me.ToolStripComboBox5.Name = "ToolStripComboBox5"
        Me.ToolStripComboBox5.Size = New System.Drawing.Size(90, 25)
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.DateTimePicker1)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.DateTimePicker2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(900, 34)
        Me.Panel1.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "起始日期"
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Location = New System.Drawing.Point(80, 6)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(200, 21)
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(300, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "截止日期"
        '
        'DateTimePicker2
        '
        Me.DateTimePicker2.Location = New System.Drawing.Point(368, 6)
        Me.DateTimePicker2.Name = "DateTimePicker2"
        Me.DateTimePicker2.Size = New System.Drawing.Size(200, 21)
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Controls.Add(Me.TabPage8)
        Me.TabControl1.Controls.Add(Me.TabPage9)
        Me.TabControl1.Controls.Add(Me.TabPage10)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.TabIndex = 2
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.CGDDDataGridView1)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Text = "CGDD"
        '
        'CGDDDataGridView1
        '
        Me.CGDDDataGridView1.AllowUserToAddRows = False
        Me.CGDDDataGridView1.DataMember = "CGDD"
        Me.CGDDDataGridView1.DataSource = Me.DrabeDexDataSet9
        Me.CGDDDataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CGDDDataGridView1.Name = "CGDDDataGridView1"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.CGDD1DataGridView)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Text = "CGDD1"
        '
        'CGDD1DataGridView
        '
        Me.CGDD1DataGridView.AllowUserToAddRows = False
        Me.CGDD1DataGridView.DataMember = "CGDD1"
        Me.CGDD1DataGridView.DataSource = Me.DrabeDexDataSet9
        Me.CGDD1DataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CGDD1DataGridView.Name = "CGDD1DataGridView"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.CGDD2DataGridView)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Text = "CGDD2"
        '
        'CGDD2DataGridView
        '
        Me.CGDD2DataGridView.AllowUserToAddRows = False
        Me.CGDD2DataGridView.DataMember = "CGDD2"
        Me.CGDD2DataGridView.DataSource = Me.DrabeDexDataSet9
        Me.CGDD2DataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CGDD2DataGridView.Name = "CGDD2DataGridView"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.CGDD3DataGridView)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Text = "进货方式"
        '
        'CGDD3DataGridView
        '
        Me.CGDD3DataGridView.AllowUserToAddRows = False
        Me.CGDD3DataGridView.DataMember = "CGDD3"
        Me.CGDD3DataGridView.DataSource = Me.DrabeDexDataSet9
        Me.CGDD3DataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CGDD3DataGridView.Name = "CGDD3DataGridView"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.CGDD4DataGridView)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Text = "CGDD4"
        '
        'CGDD4DataGridView
        '
        Me.CGDD4DataGridView.AllowUserToAddRows = False
        Me.CGDD4DataGridView.DataMember = "CGDD4"
        Me.CGDD4DataGridView.DataSource = Me.DrabeDexDataSet9
        Me.CGDD4DataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CGDD4DataGridView.Name = "CGDD4DataGridView"
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.CGDD5DataGridView)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Text = "是否开票"
        '
        'CGDD5DataGridView
        '
        Me.CGDD5DataGridView.AllowUserToAddRows = False
        Me.CGDD5DataGridView.DataMember = "CGDD5"
        Me.CGDD5DataGridView.DataSource = Me.DrabeDexDataSet9
        Me.CGDD5DataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CGDD5DataGridView.Name = "CGDD5DataGridView"
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.CGDD6DataGridView)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Text = "发票类型"
        '
        'CGDD6DataGridView
        '
        Me.CGDD6DataGridView.AllowUserToAddRows = False
        Me.CGDD6DataGridView.DataMember = "CGDD6"
        Me.CGDD6DataGridView.DataSource = Me.DrabeDexDataSet9
        Me.CGDD6DataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CGDD6DataGridView.Name = "CGDD6DataGridView"
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.CGDD7DataGridView)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Text = "状态"
        '
        'CGDD7DataGridView
        '
        Me.CGDD7DataGridView.AllowUserToAddRows = False
        Me.CGDD7DataGridView.DataMember = "CGDD7"
        Me.CGDD7DataGridView.DataSource = Me.DrabeDexDataSet9
        Me.CGDD7DataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CGDD7DataGridView.Name = "CGDD7DataGridView"
        '
        'TabPage9
        '
        Me.TabPage9.Controls.Add(Me.CGDD8DataGridView)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Text = "经办人"
        '
        'CGDD8DataGridView
        '
        Me.CGDD8DataGridView.AllowUserToAddRows = False
        Me.CGDD8DataGridView.DataMember = "CGDD8"
        Me.CGDD8DataGridView.DataSource = Me.DrabeDexDataSet9
        Me.CGDD8DataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CGDD8DataGridView.Name = "CGDD8DataGridView"
        '
        'TabPage10
        '
        Me.TabPage10.Controls.Add(Me.CGDD9DataGridView)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Text = "部门"
        '
        'CGDD9DataGridView
        '
        Me.CGDD9DataGridView.AllowUserToAddRows = False
        Me.CGDD9DataGridView.DataMember = "CGDD9"
        Me.CGDD9DataGridView.DataSource = Me.DrabeDexDataSet9
        Me.CGDD9DataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CGDD9DataGridView.Name = "CGDD9DataGridView"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.CGDDDataGridView2)
        Me.Panel2.Controls.Add(Me.ZedGraphControl1)
        Me.Panel2.Controls.Add(Me.ZedGraphControl2)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(900, 240)
        Me.Panel2.TabIndex = 3
        '
        'CGDDDataGridView2
        '
        Me.CGDDDataGridView2.AllowUserToAddRows = False
        Me.CGDDDataGridView2.DataMember = "CGDD"
        Me.CGDDDataGridView2.DataSource = Me.DrabeDexDataSet3
        Me.CGDDDataGridView2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CGDDDataGridView2.Name = "CGDDDataGridView2"
        '
        'ZedGraphControl1
        '
        Me.ZedGraphControl1.Dock = System.Windows.Forms.DockStyle.Right
        Me.ZedGraphControl1.Name = "ZedGraphControl1"
        Me.ZedGraphControl1.Size = New System.Drawing.Size(280, 240)
        '
        'ZedGraphControl2
        '
        Me.ZedGraphControl2.Dock = System.Windows.Forms.DockStyle.Right
        Me.ZedGraphControl2.Name = "ZedGraphControl2"
        Me.ZedGraphControl2.Size = New System.Drawing.Size(280, 240)
        '
        'frmCGHZB
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(900, 600)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Name = "frmCGHZB"
        Me.Text = "采购汇总表"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel3 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel4 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel5 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel6 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CGDDDataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents CGDD1DataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents CGDD2DataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents CGDD3DataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents CGDD4DataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents CGDD5DataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents CGDD6DataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents CGDD7DataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents CGDD8DataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents CGDD9DataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents CGDDDataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents ZedGraphControl1 As ZedGraph.ZedGraphControl
    Friend WithEvents ZedGraphControl2 As ZedGraph.ZedGraphControl
End Class
