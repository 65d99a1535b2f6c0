<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRKHZB
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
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

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container
        ' The datasets, adapters and pickers come first, the combos' Text last: setting it runs the combo's handler.
        Me.DrabeDexDataSet10 = New drabeDex.drabeDexDataSet10
        Me.RKDTableAdapter = New drabeDex.drabeDexDataSet10TableAdapters.RKDTableAdapter
        Me.RKD1TableAdapter = New drabeDex.drabeDexDataSet10TableAdapters.RKD1TableAdapter
        Me.RKD2TableAdapter = New drabeDex.drabeDexDataSet10TableAdapters.RKD2TableAdapter
        Me.RKD3TableAdapter = New drabeDex.drabeDexDataSet10TableAdapters.RKD3TableAdapter
        Me.RKD4TableAdapter = New drabeDex.drabeDexDataSet10TableAdapters.RKD4TableAdapter
        Me.RKD5TableAdapter = New drabeDex.drabeDexDataSet10TableAdapters.RKD5TableAdapter
        Me.DrabeDexDataSet3 = New drabeDex.drabeDexDataSet3
        Me.RKDTableAdapter1 = New drabeDex.drabeDexDataSet3TableAdapters.RKDTableAdapter
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripComboBox7 = New System.Windows.Forms.ToolStripComboBox
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripComboBox8 = New System.Windows.Forms.ToolStripComboBox
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripComboBox9 = New System.Windows.Forms.ToolStripComboBox
        Me.ToolStripLabel4 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripComboBox2 = New System.Windows.Forms.ToolStripComboBox
        Me.ToolStripLabel5 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripComboBox3 = New System.Windows.Forms.ToolStripComboBox
        Me.ToolStripLabel6 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripComboBox11 = New System.Windows.Forms.ToolStripComboBox
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.RKDBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.RKDDataGridView = New System.Windows.Forms.DataGridView
        Me.Chart11 = New System.Windows.Forms.DataVisualization.Charting.Chart
        Me.RKDDataGridView1 = New System.Windows.Forms.DataGridView
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.RKD2BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.RKD2DataGridView = New System.Windows.Forms.DataGridView
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.RKD1BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.RKD1DataGridView = New System.Windows.Forms.DataGridView
        Me.Chart2 = New System.Windows.Forms.DataVisualization.Charting.Chart
        Me.DataGridView2 = New System.Windows.Forms.DataGridView
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.RKD5BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.RKD5DataGridView = New System.Windows.Forms.DataGridView
        Me.Chart3 = New System.Windows.Forms.DataVisualization.Charting.Chart
        Me.DataGridView3 = New System.Windows.Forms.DataGridView
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.RKD3BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.RKD3DataGridView = New System.Windows.Forms.DataGridView
        Me.Chart4 = New System.Windows.Forms.DataVisualization.Charting.Chart
        Me.DataGridView4 = New System.Windows.Forms.DataGridView
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.RKD4BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.RKD4DataGridView = New System.Windows.Forms.DataGridView
        Me.Chart5 = New System.Windows.Forms.DataVisualization.Charting.Chart
        Me.DataGridView5 = New System.Windows.Forms.DataGridView
        Me.ToolStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel1, Me.ToolStripComboBox7, Me.ToolStripLabel2, Me.ToolStripComboBox8, Me.ToolStripLabel3, Me.ToolStripComboBox9, Me.ToolStripLabel4, Me.ToolStripComboBox2, Me.ToolStripLabel5, Me.ToolStripComboBox3, Me.ToolStripLabel6, Me.ToolStripComboBox11, Me.ToolStripButton5, Me.ToolStripButton2})
        Me.ToolStripLabel1.Text = "类型"
        Me.ToolStripLabel2.Text = "供应商"
        Me.ToolStripLabel3.Text = "仓库"
        Me.ToolStripLabel4.Text = "状态"
        Me.ToolStripLabel5.Text = "经办人"
        Me.ToolStripLabel6.Text = "部门"
        Me.ToolStripButton5.Text = "显示数据"
        Me.ToolStripButton2.Text = "关闭"
        '
        'DateTimePicker1, DateTimePicker2: the range of the vouchers
        '
        Me.DateTimePicker1.Location = New System.Drawing.Point(8, 30)
        Me.DateTimePicker2.Location = New System.Drawing.Point(220, 30)
        '
        'TabControl1
        '
        Me.TabControl1.Controls.AddRange(New System.Windows.Forms.Control() {Me.TabPage1, Me.TabPage2, Me.TabPage3, Me.TabPage4, Me.TabPage5, Me.TabPage6})
        Me.TabControl1.Location = New System.Drawing.Point(0, 58)
        Me.TabControl1.Size = New System.Drawing.Size(1180, 642)
        Me.TabControl1.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        '
        'TabPage1: by type (LX)
        '
        Me.TabPage1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Chart11, Me.RKDDataGridView, Me.RKDDataGridView1})
        Me.TabPage1.Text = "类型"
        Me.RKDBindingSource.DataSource = Me.DrabeDexDataSet10
        Me.RKDBindingSource.DataMember = "RKD"
        Me.RKDDataGridView.DataSource = Me.RKDBindingSource
        Me.RKDDataGridView.AllowUserToAddRows = False
        Me.RKDDataGridView.ReadOnly = True
        Me.RKDDataGridView.Dock = System.Windows.Forms.DockStyle.Left
        Me.RKDDataGridView.Width = 330
        Me.Chart11.Series.Add(New System.Windows.Forms.DataVisualization.Charting.Series With {.Name = "单据数量"})
        Me.Chart11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RKDDataGridView1.DataSource = Me.DrabeDexDataSet3
        Me.RKDDataGridView1.DataMember = "RKD"
        Me.RKDDataGridView1.AllowUserToAddRows = False
        Me.RKDDataGridView1.ReadOnly = True
        Me.RKDDataGridView1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.RKDDataGridView1.Height = 340
        '
        'TabPage2: by supplier (GYS)
        '
        Me.TabPage2.Controls.AddRange(New System.Windows.Forms.Control() {Me.Chart1, Me.RKD2DataGridView, Me.DataGridView1})
        Me.TabPage2.Text = "供应商"
        Me.RKD2BindingSource.DataSource = Me.DrabeDexDataSet10
        Me.RKD2BindingSource.DataMember = "RKD2"
        Me.RKD2DataGridView.DataSource = Me.RKD2BindingSource
        Me.RKD2DataGridView.AllowUserToAddRows = False
        Me.RKD2DataGridView.ReadOnly = True
        Me.RKD2DataGridView.Dock = System.Windows.Forms.DockStyle.Left
        Me.RKD2DataGridView.Width = 330
        Me.Chart1.Series.Add(New System.Windows.Forms.DataVisualization.Charting.Series With {.Name = "单据数量"})
        Me.Chart1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.DataSource = Me.DrabeDexDataSet3
        Me.DataGridView1.DataMember = "RKD"
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.DataGridView1.Height = 340
        '
        'TabPage3: by warehouse (CK)
        '
        Me.TabPage3.Controls.AddRange(New System.Windows.Forms.Control() {Me.Chart2, Me.RKD1DataGridView, Me.DataGridView2})
        Me.TabPage3.Text = "仓库"
        Me.RKD1BindingSource.DataSource = Me.DrabeDexDataSet10
        Me.RKD1BindingSource.DataMember = "RKD1"
        Me.RKD1DataGridView.DataSource = Me.RKD1BindingSource
        Me.RKD1DataGridView.AllowUserToAddRows = False
        Me.RKD1DataGridView.ReadOnly = True
        Me.RKD1DataGridView.Dock = System.Windows.Forms.DockStyle.Left
        Me.RKD1DataGridView.Width = 330
        Me.Chart2.Series.Add(New System.Windows.Forms.DataVisualization.Charting.Series With {.Name = "单据数量"})
        Me.Chart2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView2.DataSource = Me.DrabeDexDataSet3
        Me.DataGridView2.DataMember = "RKD"
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.ReadOnly = True
        Me.DataGridView2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.DataGridView2.Height = 340
        '
        'TabPage4: by status (STATUS)
        '
        Me.TabPage4.Controls.AddRange(New System.Windows.Forms.Control() {Me.Chart3, Me.RKD5DataGridView, Me.DataGridView3})
        Me.TabPage4.Text = "状态"
        Me.RKD5BindingSource.DataSource = Me.DrabeDexDataSet10
        Me.RKD5BindingSource.DataMember = "RKD5"
        Me.RKD5DataGridView.DataSource = Me.RKD5BindingSource
        Me.RKD5DataGridView.AllowUserToAddRows = False
        Me.RKD5DataGridView.ReadOnly = True
        Me.RKD5DataGridView.Dock = System.Windows.Forms.DockStyle.Left
        Me.RKD5DataGridView.Width = 330
        Me.Chart3.Series.Add(New System.Windows.Forms.DataVisualization.Charting.Series With {.Name = "单据数量"})
        Me.Chart3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView3.DataSource = Me.DrabeDexDataSet3
        Me.DataGridView3.DataMember = "RKD"
        Me.DataGridView3.AllowUserToAddRows = False
        Me.DataGridView3.ReadOnly = True
        Me.DataGridView3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.DataGridView3.Height = 340
        '
        'TabPage5: by handler (JBR)
        '
        Me.TabPage5.Controls.AddRange(New System.Windows.Forms.Control() {Me.Chart4, Me.RKD3DataGridView, Me.DataGridView4})
        Me.TabPage5.Text = "经办人"
        Me.RKD3BindingSource.DataSource = Me.DrabeDexDataSet10
        Me.RKD3BindingSource.DataMember = "RKD3"
        Me.RKD3DataGridView.DataSource = Me.RKD3BindingSource
        Me.RKD3DataGridView.AllowUserToAddRows = False
        Me.RKD3DataGridView.ReadOnly = True
        Me.RKD3DataGridView.Dock = System.Windows.Forms.DockStyle.Left
        Me.RKD3DataGridView.Width = 330
        Me.Chart4.Series.Add(New System.Windows.Forms.DataVisualization.Charting.Series With {.Name = "单据数量"})
        Me.Chart4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView4.DataSource = Me.DrabeDexDataSet3
        Me.DataGridView4.DataMember = "RKD"
        Me.DataGridView4.AllowUserToAddRows = False
        Me.DataGridView4.ReadOnly = True
        Me.DataGridView4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.DataGridView4.Height = 340
        '
        'TabPage6: by department (BM)
        '
        Me.TabPage6.Controls.AddRange(New System.Windows.Forms.Control() {Me.Chart5, Me.RKD4DataGridView, Me.DataGridView5})
        Me.TabPage6.Text = "部门"
        Me.RKD4BindingSource.DataSource = Me.DrabeDexDataSet10
        Me.RKD4BindingSource.DataMember = "RKD4"
        Me.RKD4DataGridView.DataSource = Me.RKD4BindingSource
        Me.RKD4DataGridView.AllowUserToAddRows = False
        Me.RKD4DataGridView.ReadOnly = True
        Me.RKD4DataGridView.Dock = System.Windows.Forms.DockStyle.Left
        Me.RKD4DataGridView.Width = 330
        Me.Chart5.Series.Add(New System.Windows.Forms.DataVisualization.Charting.Series With {.Name = "单据数量"})
        Me.Chart5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView5.DataSource = Me.DrabeDexDataSet3
        Me.DataGridView5.DataMember = "RKD"
        Me.DataGridView5.AllowUserToAddRows = False
        Me.DataGridView5.ReadOnly = True
        Me.DataGridView5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.DataGridView5.Height = 340
        '
        'The combos last: setting a combo's Text runs its handler, which fills its table and binds its chart.
        '
        Me.ToolStripComboBox7.Text = "显示全部"
        Me.ToolStripComboBox8.Text = "显示全部"
        Me.ToolStripComboBox9.Text = "显示全部"
        Me.ToolStripComboBox2.Text = "显示全部"
        Me.ToolStripComboBox3.Text = "显示全部"
        Me.ToolStripComboBox11.Text = "显示全部"
        '
        'frmRKHZB
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1180, 700)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.TabControl1, Me.DateTimePicker2, Me.DateTimePicker1, Me.ToolStrip1})
        Me.Text = "入库汇总表"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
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
    Friend WithEvents ToolStripButton5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents RKDBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents RKDDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents Chart11 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents RKDDataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents RKD2BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents RKD2DataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents Chart1 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents RKD1BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents RKD1DataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents Chart2 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents RKD5BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents RKD5DataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents Chart3 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents DataGridView3 As System.Windows.Forms.DataGridView
    Friend WithEvents RKD3BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents RKD3DataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents Chart4 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents RKD4BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents RKD4DataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents Chart5 As System.Windows.Forms.DataVisualization.Charting.Chart
End Class
