<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFKHZB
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
        Me.DrabeDexDataSet9 = New drabeDex.drabeDexDataSet9
        Me.FKDTableAdapter = New drabeDex.drabeDexDataSet9TableAdapters.FKDTableAdapter
        Me.FKD1TableAdapter = New drabeDex.drabeDexDataSet9TableAdapters.FKD1TableAdapter
        Me.FKD2TableAdapter = New drabeDex.drabeDexDataSet9TableAdapters.FKD2TableAdapter
        Me.FKD3TableAdapter = New drabeDex.drabeDexDataSet9TableAdapters.FKD3TableAdapter
        Me.FKD4TableAdapter = New drabeDex.drabeDexDataSet9TableAdapters.FKD4TableAdapter
        Me.FKD5TableAdapter = New drabeDex.drabeDexDataSet9TableAdapters.FKD5TableAdapter
        Me.DrabeDexDataSet4 = New drabeDex.drabeDexDataSet4
        Me.FKDTableAdapter1 = New drabeDex.drabeDexDataSet4TableAdapters.FKDTableAdapter
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripComboBox8 = New System.Windows.Forms.ToolStripComboBox
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripComboBox9 = New System.Windows.Forms.ToolStripComboBox
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripComboBox5 = New System.Windows.Forms.ToolStripComboBox
        Me.ToolStripLabel4 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripComboBox3 = New System.Windows.Forms.ToolStripComboBox
        Me.ToolStripLabel5 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripComboBox11 = New System.Windows.Forms.ToolStripComboBox
        Me.ToolStripLabel6 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripComboBox2 = New System.Windows.Forms.ToolStripComboBox
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.FKDBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.FKDDataGridView = New System.Windows.Forms.DataGridView
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart
        Me.FKDDataGridView1 = New System.Windows.Forms.DataGridView
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.FKD1BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.FKD1DataGridView = New System.Windows.Forms.DataGridView
        Me.Chart2 = New System.Windows.Forms.DataVisualization.Charting.Chart
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.FKD2BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.FKD2DataGridView = New System.Windows.Forms.DataGridView
        Me.Chart3 = New System.Windows.Forms.DataVisualization.Charting.Chart
        Me.DataGridView2 = New System.Windows.Forms.DataGridView
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.FKD5BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.FKD5DataGridView = New System.Windows.Forms.DataGridView
        Me.Chart4 = New System.Windows.Forms.DataVisualization.Charting.Chart
        Me.DataGridView3 = New System.Windows.Forms.DataGridView
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.FKD3BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.FKD3DataGridView = New System.Windows.Forms.DataGridView
        Me.Chart5 = New System.Windows.Forms.DataVisualization.Charting.Chart
        Me.DataGridView4 = New System.Windows.Forms.DataGridView
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.FKD4BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.FKD4DataGridView = New System.Windows.Forms.DataGridView
        Me.Chart6 = New System.Windows.Forms.DataVisualization.Charting.Chart
        Me.DataGridView5 = New System.Windows.Forms.DataGridView
        Me.ToolStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel1, Me.ToolStripComboBox8, Me.ToolStripLabel2, Me.ToolStripComboBox9, Me.ToolStripLabel3, Me.ToolStripComboBox5, Me.ToolStripLabel4, Me.ToolStripComboBox3, Me.ToolStripLabel5, Me.ToolStripComboBox11, Me.ToolStripLabel6, Me.ToolStripComboBox2, Me.ToolStripButton5, Me.ToolStripButton2})
        Me.ToolStripLabel1.Text = "供应商"
        Me.ToolStripLabel2.Text = "付款方式"
        Me.ToolStripLabel3.Text = "账户"
        Me.ToolStripLabel4.Text = "经办人"
        Me.ToolStripLabel5.Text = "部门"
        Me.ToolStripLabel6.Text = "状态"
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
        'TabPage1: by supplier (GYS)
        '
        Me.TabPage1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Chart1, Me.FKDDataGridView, Me.FKDDataGridView1})
        Me.TabPage1.Text = "供应商"
        Me.FKDBindingSource.DataSource = Me.DrabeDexDataSet9
        Me.FKDBindingSource.DataMember = "FKD"
        Me.FKDDataGridView.DataSource = Me.FKDBindingSource
        Me.FKDDataGridView.AllowUserToAddRows = False
        Me.FKDDataGridView.ReadOnly = True
        Me.FKDDataGridView.Dock = System.Windows.Forms.DockStyle.Left
        Me.FKDDataGridView.Width = 330
        Me.Chart1.Series.Add(New System.Windows.Forms.DataVisualization.Charting.Series With {.Name = "单据数量"})
        Me.Chart1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FKDDataGridView1.DataSource = Me.DrabeDexDataSet4
        Me.FKDDataGridView1.DataMember = "FKD"
        Me.FKDDataGridView1.AllowUserToAddRows = False
        Me.FKDDataGridView1.ReadOnly = True
        Me.FKDDataGridView1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.FKDDataGridView1.Height = 340
        '
        'TabPage2: by payment method (FKFS)
        '
        Me.TabPage2.Controls.AddRange(New System.Windows.Forms.Control() {Me.Chart2, Me.FKD1DataGridView, Me.DataGridView1})
        Me.TabPage2.Text = "付款方式"
        Me.FKD1BindingSource.DataSource = Me.DrabeDexDataSet9
        Me.FKD1BindingSource.DataMember = "FKD1"
        Me.FKD1DataGridView.DataSource = Me.FKD1BindingSource
        Me.FKD1DataGridView.AllowUserToAddRows = False
        Me.FKD1DataGridView.ReadOnly = True
        Me.FKD1DataGridView.Dock = System.Windows.Forms.DockStyle.Left
        Me.FKD1DataGridView.Width = 330
        Me.Chart2.Series.Add(New System.Windows.Forms.DataVisualization.Charting.Series With {.Name = "单据数量"})
        Me.Chart2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.DataSource = Me.DrabeDexDataSet4
        Me.DataGridView1.DataMember = "FKD"
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.DataGridView1.Height = 340
        '
        'TabPage3: by account (ZH)
        '
        Me.TabPage3.Controls.AddRange(New System.Windows.Forms.Control() {Me.Chart3, Me.FKD2DataGridView, Me.DataGridView2})
        Me.TabPage3.Text = "账户"
        Me.FKD2BindingSource.DataSource = Me.DrabeDexDataSet9
        Me.FKD2BindingSource.DataMember = "FKD2"
        Me.FKD2DataGridView.DataSource = Me.FKD2BindingSource
        Me.FKD2DataGridView.AllowUserToAddRows = False
        Me.FKD2DataGridView.ReadOnly = True
        Me.FKD2DataGridView.Dock = System.Windows.Forms.DockStyle.Left
        Me.FKD2DataGridView.Width = 330
        Me.Chart3.Series.Add(New System.Windows.Forms.DataVisualization.Charting.Series With {.Name = "单据数量"})
        Me.Chart3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView2.DataSource = Me.DrabeDexDataSet4
        Me.DataGridView2.DataMember = "FKD"
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.ReadOnly = True
        Me.DataGridView2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.DataGridView2.Height = 340
        '
        'TabPage4: by status (STATUS)
        '
        Me.TabPage4.Controls.AddRange(New System.Windows.Forms.Control() {Me.Chart4, Me.FKD5DataGridView, Me.DataGridView3})
        Me.TabPage4.Text = "状态"
        Me.FKD5BindingSource.DataSource = Me.DrabeDexDataSet9
        Me.FKD5BindingSource.DataMember = "FKD5"
        Me.FKD5DataGridView.DataSource = Me.FKD5BindingSource
        Me.FKD5DataGridView.AllowUserToAddRows = False
        Me.FKD5DataGridView.ReadOnly = True
        Me.FKD5DataGridView.Dock = System.Windows.Forms.DockStyle.Left
        Me.FKD5DataGridView.Width = 330
        Me.Chart4.Series.Add(New System.Windows.Forms.DataVisualization.Charting.Series With {.Name = "单据数量"})
        Me.Chart4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView3.DataSource = Me.DrabeDexDataSet4
        Me.DataGridView3.DataMember = "FKD"
        Me.DataGridView3.AllowUserToAddRows = False
        Me.DataGridView3.ReadOnly = True
        Me.DataGridView3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.DataGridView3.Height = 340
        '
        'TabPage5: by handler (JBR)
        '
        Me.TabPage5.Controls.AddRange(New System.Windows.Forms.Control() {Me.Chart5, Me.FKD3DataGridView, Me.DataGridView4})
        Me.TabPage5.Text = "经办人"
        Me.FKD3BindingSource.DataSource = Me.DrabeDexDataSet9
        Me.FKD3BindingSource.DataMember = "FKD3"
        Me.FKD3DataGridView.DataSource = Me.FKD3BindingSource
        Me.FKD3DataGridView.AllowUserToAddRows = False
        Me.FKD3DataGridView.ReadOnly = True
        Me.FKD3DataGridView.Dock = System.Windows.Forms.DockStyle.Left
        Me.FKD3DataGridView.Width = 330
        Me.Chart5.Series.Add(New System.Windows.Forms.DataVisualization.Charting.Series With {.Name = "单据数量"})
        Me.Chart5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView4.DataSource = Me.DrabeDexDataSet4
        Me.DataGridView4.DataMember = "FKD"
        Me.DataGridView4.AllowUserToAddRows = False
        Me.DataGridView4.ReadOnly = True
        Me.DataGridView4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.DataGridView4.Height = 340
        '
        'TabPage6: by department (BM)
        '
        Me.TabPage6.Controls.AddRange(New System.Windows.Forms.Control() {Me.Chart6, Me.FKD4DataGridView, Me.DataGridView5})
        Me.TabPage6.Text = "部门"
        Me.FKD4BindingSource.DataSource = Me.DrabeDexDataSet9
        Me.FKD4BindingSource.DataMember = "FKD4"
        Me.FKD4DataGridView.DataSource = Me.FKD4BindingSource
        Me.FKD4DataGridView.AllowUserToAddRows = False
        Me.FKD4DataGridView.ReadOnly = True
        Me.FKD4DataGridView.Dock = System.Windows.Forms.DockStyle.Left
        Me.FKD4DataGridView.Width = 330
        Me.Chart6.Series.Add(New System.Windows.Forms.DataVisualization.Charting.Series With {.Name = "单据数量"})
        Me.Chart6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView5.DataSource = Me.DrabeDexDataSet4
        Me.DataGridView5.DataMember = "FKD"
        Me.DataGridView5.AllowUserToAddRows = False
        Me.DataGridView5.ReadOnly = True
        Me.DataGridView5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.DataGridView5.Height = 340
        '
        'The combos last: setting a combo's Text runs its handler, which fills its table and binds its chart.
        '
        Me.ToolStripComboBox8.Text = "显示全部"
        Me.ToolStripComboBox9.Text = "显示全部"
        Me.ToolStripComboBox5.Text = "显示全部"
        Me.ToolStripComboBox3.Text = "显示全部"
        Me.ToolStripComboBox11.Text = "显示全部"
        Me.ToolStripComboBox2.Text = "显示全部"
        '
        'frmFKHZB
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1180, 700)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.TabControl1, Me.DateTimePicker2, Me.DateTimePicker1, Me.ToolStrip1})
        Me.Text = "付款汇总表"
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
    Friend WithEvents FKDBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents FKDDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents Chart1 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents FKDDataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents FKD1BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents FKD1DataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents Chart2 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents FKD2BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents FKD2DataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents Chart3 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents FKD5BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents FKD5DataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents Chart4 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents DataGridView3 As System.Windows.Forms.DataGridView
    Friend WithEvents FKD3BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents FKD3DataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents Chart5 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents DataGridView4 As System.Windows.Forms.DataGridView
    Friend WithEvents FKD4BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents FKD4DataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents Chart6 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents DataGridView5 As System.Windows.Forms.DataGridView
End Class
