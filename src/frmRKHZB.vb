' Plots the RKDID column against six grouping columns in six column charts, each fed by its own
' table adapter, DrabeDexDataSet10 table and binding source. On load the adapters fill the tables
' and the pickers get a range from the first of the current month to today. Four toolbar combo
' boxes are then rebuilt with a show-all sentinel plus lists read through eCommDBCall. Each table
' is re-queried with the date range, adding the combo text as a filter unless it equals the
' sentinel. Because DataBindXY copies points once, each refill must be followed by its chart
' method: a combo's TextChanged handler refreshes its own chart, and ToolStripButton5 refreshes
' all six.
Option Explicit On
Option Strict Off
Imports System.Data.SqlClient
Imports System.Windows.Forms.DataVisualization.Charting
Partial Public Class frmRKHZB
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Grid and column fields declared WithEvents, so any method of the class may take their events
    ''' with a Handles clause; the code here works only with the charts, combo boxes and date
    ''' pickers.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn24 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn25 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn26 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn27 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn28 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn29 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridView4 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn30 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn31 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn32 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn33 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn34 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn35 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn36 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn37 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn38 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridView5 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn39 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn40 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn41 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn42 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn43 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn44 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn45 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn46 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn47 As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' Binds Chart1 to RKD2BindingSource, with GYS on the X axis and RKDID as Y. DataBindXY builds
    ''' points from the rows present at call time and does not follow later table changes, so it
    ''' must run again after every RKD2 fill, as the load, ToolStripButton5 and the
    ''' ToolStripComboBox8 handler do. The series named by the literal must already exist on the
    ''' chart, or the indexer throws.
    ''' </summary>
    Public Sub GYSTB()
        Chart1.Series("单据数量").ChartType = SeriesChartType.Column
        Chart1.Series("单据数量").XValueMember = "GYS"
        Chart1.Series("单据数量").YValueMembers = "RKDID"
        Chart1.Series("单据数量").Points.DataBindXY(RKD2BindingSource, "GYS", RKD2BindingSource, "RKDID")
    End Sub
    ''' <summary>
    ''' Same pattern as GYSTB for Chart11, grouping RKD rows by LX; rerun after every RKD fill, as
    ''' ToolStripComboBox7_TextChanged does.
    ''' </summary>
    Public Sub CGTB()
        Chart11.Series("单据数量").ChartType = SeriesChartType.Column
        Chart11.Series("单据数量").XValueMember = "LX"
        Chart11.Series("单据数量").YValueMembers = "RKDID"
        Chart11.Series("单据数量").Points.DataBindXY(RKDBindingSource, "LX", RKDBindingSource, "RKDID")
    End Sub
    ''' <summary>
    ''' Chart2 over RKD1 grouped by CK; rerun after each RKD1 fill, as the ToolStripComboBox9
    ''' handler does.
    ''' </summary>
    Public Sub CKTB()
        Chart2.Series("单据数量").ChartType = SeriesChartType.Column
        Chart2.Series("单据数量").XValueMember = "CK"
        Chart2.Series("单据数量").YValueMembers = "RKDID"
        Chart2.Series("单据数量").Points.DataBindXY(RKD1BindingSource, "CK", RKD1BindingSource, "RKDID")
    End Sub
    ''' <summary>
    ''' Chart3 over RKD5 grouped by STATUS; the text of ToolStripComboBox2 supplies its filter.
    ''' </summary>
    Public Sub ZTTB()
        Chart3.Series("单据数量").ChartType = SeriesChartType.Column
        Chart3.Series("单据数量").XValueMember = "STATUS"
        Chart3.Series("单据数量").YValueMembers = "RKDID"
        Chart3.Series("单据数量").Points.DataBindXY(RKD5BindingSource, "STATUS", RKD5BindingSource, "RKDID")
    End Sub
    ''' <summary>
    ''' Chart4 over RKD3 grouped by JBR, filtered by the text of ToolStripComboBox3.
    ''' </summary>
    Public Sub JBRTB()
        Chart4.Series("单据数量").ChartType = SeriesChartType.Column
        Chart4.Series("单据数量").XValueMember = "JBR"
        Chart4.Series("单据数量").YValueMembers = "RKDID"
        Chart4.Series("单据数量").Points.DataBindXY(RKD3BindingSource, "JBR", RKD3BindingSource, "RKDID")
    End Sub
    ''' <summary>
    ''' Chart5 over RKD4 grouped by BM, filtered by the text of ToolStripComboBox11.
    ''' </summary>
    Public Sub BMTB()
        Chart5.Series("单据数量").ChartType = SeriesChartType.Column
        Chart5.Series("单据数量").XValueMember = "BM"
        Chart5.Series("单据数量").YValueMembers = "RKDID"
        Chart5.Series("单据数量").Points.DataBindXY(RKD4BindingSource, "BM", RKD4BindingSource, "RKDID")
    End Sub
    ''' <summary>
    ''' Order matters: the combo lists are rebuilt before their Text is read as filters, and the
    ''' charts are bound last so they show the date-filtered rows rather than the rows from the
    ''' first fills.
    ''' </summary>
    Private Sub frmRKHZB_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' These first fills take no date range; every table filled here is loaded again below with
        ' the pickers' range before any chart is bound.
        Me.RKD4TableAdapter.Fill(Me.DrabeDexDataSet10.RKD4)
        Me.RKD3TableAdapter.Fill(Me.DrabeDexDataSet10.RKD3)
        Me.RKD5TableAdapter.Fill(Me.DrabeDexDataSet10.RKD5)
        Me.RKD1TableAdapter.Fill(Me.DrabeDexDataSet10.RKD1)
        Me.RKD2TableAdapter.Fill(Me.DrabeDexDataSet10.RKD2)
        Me.RKDTableAdapter.Fill(Me.DrabeDexDataSet10.RKD)

        ' Builds text of the form year-month-1 and, with Option Strict Off, converts it implicitly
        ' to a Date using the current culture, giving the first day of the current month; for
        ' month 7 the text ends in -7-1. DateTimePicker2 then closes the range at today.
        DateTimePicker1.Value = System.DateTime.Now.Year & "-" & System.DateTime.Now.Month & "-1"
        DateTimePicker2.Value = Today
        ' This fills DrabeDexDataSet3 through RKDTableAdapter1, not the DrabeDexDataSet10 tables
        ' that the charts read.
        Me.RKDTableAdapter1.FillBySJJY(DrabeDexDataSet3.RKD, DateTimePicker1.Value, DateTimePicker2.Value)
        Call CK()
        Call GYS1()
        Call JBR()
        Call BM()
        ' Only Text exactly equal to the sentinel selects the date-only query; any other text, a
        ' blank one included, is passed to the filtered query as its value.
        If ToolStripComboBox7.Text = "显示全部" Then
            Me.RKDTableAdapter.FillByLX(Me.DrabeDexDataSet10.RKD, DateTimePicker1.Value, DateTimePicker2.Value)
        Else
            RKDTableAdapter.FillByLXFL(DrabeDexDataSet10.RKD, ToolStripComboBox7.Text, DateTimePicker1.Value, DateTimePicker2.Value)
        End If
        If ToolStripComboBox8.Text = "显示全部" Then
            Me.RKD2TableAdapter.FillByGYS(Me.DrabeDexDataSet10.RKD2, DateTimePicker1.Value, DateTimePicker2.Value)
        Else
            RKD2TableAdapter.FillByGYSFL(DrabeDexDataSet10.RKD2, ToolStripComboBox8.Text, DateTimePicker1.Value, DateTimePicker2.Value)
        End If
        If ToolStripComboBox9.Text = "显示全部" Then
            Me.RKD1TableAdapter.FillByCK(Me.DrabeDexDataSet10.RKD1, DateTimePicker1.Value, DateTimePicker2.Value)
        Else
            RKD1TableAdapter.FillByCKFL(DrabeDexDataSet10.RKD1, ToolStripComboBox9.Text, DateTimePicker1.Value, DateTimePicker2.Value)
        End If
        If ToolStripComboBox2.Text = "显示全部" Then
            Me.RKD5TableAdapter.FillBySTATUS(Me.DrabeDexDataSet10.RKD5, DateTimePicker1.Value, DateTimePicker2.Value)
        Else
            RKD5TableAdapter.FillBySTATUSFL(DrabeDexDataSet10.RKD5, ToolStripComboBox2.Text, DateTimePicker1.Value, DateTimePicker2.Value)
        End If
        If ToolStripComboBox3.Text = "显示全部" Then
            Me.RKD3TableAdapter.FillByJBR(Me.DrabeDexDataSet10.RKD3, DateTimePicker1.Value, DateTimePicker2.Value)
        Else
            RKD3TableAdapter.FillByJBRFL(DrabeDexDataSet10.RKD3, ToolStripComboBox3.Text, DateTimePicker1.Value, DateTimePicker2.Value)
        End If
        If ToolStripComboBox11.Text = "显示全部" Then
            Me.RKD4TableAdapter.FillByBM(Me.DrabeDexDataSet10.RKD4, DateTimePicker1.Value, DateTimePicker2.Value)
        Else
            RKD4TableAdapter.FillByBMFL(DrabeDexDataSet10.RKD4, ToolStripComboBox11.Text, DateTimePicker1.Value, DateTimePicker2.Value)
        End If
        ' Every chart is bound here, after all six fills, since each binding is a snapshot of its
        ' table.
        Call CGTB()
        Call CKTB()
        Call GYSTB()
        Call ZTTB()
        Call JBRTB()
        Call BMTB()
    End Sub
    ''' <summary>
    ''' Rebuilds ToolStripComboBox9, the RKD1 filter: the sentinel first, then the MC of each item
    ''' eCommDBCall.ShowCK returns. Clearing first keeps repeated calls from duplicating entries.
    ''' The For Each casts every item to the declared type at run time, so an item of another type
    ''' throws InvalidCastException.
    ''' </summary>
    Public Sub CK()
        ToolStripComboBox9.Items.Clear()
        ToolStripComboBox9.Items.Add("显示全部")
        Dim aCommDBCall As New eCommDBCall
        Dim col As Collection

        col = aCommDBCall.ShowCK

        Dim ck1 As CK
        For Each ck1 In col
            ToolStripComboBox9.Items.Add(ck1.MC)
        Next
    End Sub
    ''' <summary>
    ''' Same steps for ToolStripComboBox8, the RKD2 filter, listing MC from each ShowGYS item.
    ''' </summary>
    Public Sub GYS1()
        ToolStripComboBox8.Items.Clear()
        ToolStripComboBox8.Items.Add("显示全部")
        Dim aCommDBCall As New eCommDBCall
        Dim col As Collection

        col = aCommDBCall.ShowGYS

        Dim g1 As GYS
        For Each g1 In col
            ToolStripComboBox8.Items.Add(g1.MC)
        Next
    End Sub
    ''' <summary>
    ''' Lists EmployeeName of each ShowEmployee item in ToolStripComboBox3, whose text filters RKD3.
    ''' </summary>
    Public Sub JBR()
        ToolStripComboBox3.Items.Clear()
        ToolStripComboBox3.Items.Add("显示全部")
        Dim aCommDBCall As New eCommDBCall
        Dim col As Collection

        col = aCommDBCall.ShowEmployee

        Dim j1 As Employee
        For Each j1 In col
            ToolStripComboBox3.Items.Add(j1.EmployeeName)
        Next
    End Sub
    Public Sub BM()
        ' ToolStripComboBox11 holds the department list; the load and refresh code read its Text as the
        ' department filter.
        ToolStripComboBox11.Items.Clear()
        ToolStripComboBox11.Items.Add("显示全部")
        ' Each list method makes its own eCommDBCall; nothing is shared between them.
        Dim aCommDBCall As New eCommDBCall
        Dim col As Collection

        col = aCommDBCall.ShowBM

        Dim bm1 As BM
        For Each bm1 In col
            ToolStripComboBox11.Items.Add(bm1.MC)
        Next
    End Sub
    ''' <summary>
    ''' Has no Handles clause, so it runs only if attached with AddHandler; the same holds for the
    ''' other empty Click handlers below.
    ''' </summary>
    Private Sub ToolStripComboBox7_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Refills only RKD with the pickers' current range and rebinds Chart11. TextChanged is raised
    ''' on every change to the text, by picking an item or by typing, so each change runs one query,
    ''' and typed text that is not the sentinel becomes the filter value.
    ''' </summary>
    Private Sub ToolStripComboBox7_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripComboBox7.TextChanged

        If ToolStripComboBox7.Text = "显示全部" Then
            Me.RKDTableAdapter.FillByLX(Me.DrabeDexDataSet10.RKD, DateTimePicker1.Value, DateTimePicker2.Value)
        Else
            RKDTableAdapter.FillByLXFL(DrabeDexDataSet10.RKD, ToolStripComboBox7.Text, DateTimePicker1.Value, DateTimePicker2.Value)
        End If
        CGTB()

    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' This re-queries all six groupings with the current filters and date range, using the same
    ''' branching as the load, and rebinds the charts.
    ''' </summary>
    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click
        If ToolStripComboBox7.Text = "显示全部" Then
            Me.RKDTableAdapter.FillByLX(Me.DrabeDexDataSet10.RKD, DateTimePicker1.Value, DateTimePicker2.Value)
        Else
            RKDTableAdapter.FillByLXFL(DrabeDexDataSet10.RKD, ToolStripComboBox7.Text, DateTimePicker1.Value, DateTimePicker2.Value)
        End If
        If ToolStripComboBox8.Text = "显示全部" Then
            Me.RKD2TableAdapter.FillByGYS(Me.DrabeDexDataSet10.RKD2, DateTimePicker1.Value, DateTimePicker2.Value)
        Else
            RKD2TableAdapter.FillByGYSFL(DrabeDexDataSet10.RKD2, ToolStripComboBox8.Text, DateTimePicker1.Value, DateTimePicker2.Value)
        End If
        If ToolStripComboBox9.Text = "显示全部" Then
            Me.RKD1TableAdapter.FillByCK(Me.DrabeDexDataSet10.RKD1, DateTimePicker1.Value, DateTimePicker2.Value)
        Else
            RKD1TableAdapter.FillByCKFL(DrabeDexDataSet10.RKD1, ToolStripComboBox9.Text, DateTimePicker1.Value, DateTimePicker2.Value)
        End If
        If ToolStripComboBox2.Text = "显示全部" Then
            Me.RKD5TableAdapter.FillBySTATUS(Me.DrabeDexDataSet10.RKD5, DateTimePicker1.Value, DateTimePicker2.Value)
        Else
            RKD5TableAdapter.FillBySTATUSFL(DrabeDexDataSet10.RKD5, ToolStripComboBox2.Text, DateTimePicker1.Value, DateTimePicker2.Value)
        End If
        If ToolStripComboBox3.Text = "显示全部" Then
            Me.RKD3TableAdapter.FillByJBR(Me.DrabeDexDataSet10.RKD3, DateTimePicker1.Value, DateTimePicker2.Value)
        Else
            RKD3TableAdapter.FillByJBRFL(DrabeDexDataSet10.RKD3, ToolStripComboBox3.Text, DateTimePicker1.Value, DateTimePicker2.Value)
        End If
        If ToolStripComboBox11.Text = "显示全部" Then
            Me.RKD4TableAdapter.FillByBM(Me.DrabeDexDataSet10.RKD4, DateTimePicker1.Value, DateTimePicker2.Value)
        Else
            RKD4TableAdapter.FillByBMFL(DrabeDexDataSet10.RKD4, ToolStripComboBox11.Text, DateTimePicker1.Value, DateTimePicker2.Value)
        End If
        ' Rebinding order does not matter here: each chart reads its own binding source.
        CGTB()
        CKTB()
        GYSTB()
        ZTTB()
        JBRTB()
        BMTB()
    End Sub

    Private Sub ToolStripComboBox8_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Refills RKD2 for the text of ToolStripComboBox8 and rebinds only Chart1 through GYSTB; the
    ''' other charts keep the rows they were last bound to.
    ''' </summary>
    Private Sub ToolStripComboBox8_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripComboBox8.TextChanged
        If ToolStripComboBox8.Text = "显示全部" Then
            Me.RKD2TableAdapter.FillByGYS(Me.DrabeDexDataSet10.RKD2, DateTimePicker1.Value, DateTimePicker2.Value)
        Else
            RKD2TableAdapter.FillByGYSFL(DrabeDexDataSet10.RKD2, ToolStripComboBox8.Text, DateTimePicker1.Value, DateTimePicker2.Value)
        End If
        GYSTB()
    End Sub

    Private Sub ToolStripComboBox9_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Refills RKD1 and rebinds Chart2. The pickers are read at this moment, so a date range
    ''' changed since the last ToolStripButton5 click reaches only this chart.
    ''' </summary>
    Private Sub ToolStripComboBox9_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripComboBox9.TextChanged
        If ToolStripComboBox9.Text = "显示全部" Then
            Me.RKD1TableAdapter.FillByCK(Me.DrabeDexDataSet10.RKD1, DateTimePicker1.Value, DateTimePicker2.Value)
        Else
            RKD1TableAdapter.FillByCKFL(DrabeDexDataSet10.RKD1, ToolStripComboBox9.Text, DateTimePicker1.Value, DateTimePicker2.Value)
        End If
        CKTB()
    End Sub

    Private Sub ToolStripComboBox2_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Refills RKD5 with the text of ToolStripComboBox2 and rebinds Chart3 through ZTTB.
    ''' </summary>
    Private Sub ToolStripComboBox2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripComboBox2.TextChanged
        If ToolStripComboBox2.Text = "显示全部" Then
            Me.RKD5TableAdapter.FillBySTATUS(Me.DrabeDexDataSet10.RKD5, DateTimePicker1.Value, DateTimePicker2.Value)
        Else
            RKD5TableAdapter.FillBySTATUSFL(DrabeDexDataSet10.RKD5, ToolStripComboBox2.Text, DateTimePicker1.Value, DateTimePicker2.Value)
        End If
        ZTTB()
    End Sub

    ''' <summary>
    ''' Empty and without a Handles clause, like ToolStripComboBox7_Click.
    ''' </summary>
    Private Sub ToolStripComboBox3_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub
End Class
