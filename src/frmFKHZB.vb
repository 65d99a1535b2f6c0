Imports System.Object
Imports System.Data.SqlClient
Imports drabeDex.DataSetSale
Imports System.Math
Imports Microsoft.Office.Interop
Partial Public Class frmFKHZB
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Supplier filter. Its text chooses between FillByGYS and FillByGYSFL for
    ''' DrabeDexDataSet9.FKD. Its item list is rebuilt by GYS.
    ''' </summary>
    Friend WithEvents ToolStripComboBox8 As System.Windows.Forms.ToolStripComboBox
    ''' <summary>
    ''' Payment-method filter. It drives FKD1 through FillByFKFS or FillByFKFSFL. Its items come
    ''' from FKFS.
    ''' </summary>
    Friend WithEvents ToolStripComboBox9 As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents DateTimePicker2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    ''' <summary>
    ''' Holds the six grouped tables FKD to FKD5. Each table is refilled by exactly one adapter
    ''' below and is tied to exactly one filter combo.
    ''' </summary>
    Friend WithEvents DrabeDexDataSet9 As drabeDex.drabeDexDataSet9
    Friend WithEvents FKDTableAdapter As drabeDex.drabeDexDataSet9TableAdapters.FKDTableAdapter
    Friend WithEvents FKD1TableAdapter As drabeDex.drabeDexDataSet9TableAdapters.FKD1TableAdapter
    Friend WithEvents FKD2TableAdapter As drabeDex.drabeDexDataSet9TableAdapters.FKD2TableAdapter
    Friend WithEvents FKD3TableAdapter As drabeDex.drabeDexDataSet9TableAdapters.FKD3TableAdapter
    Friend WithEvents FKD4TableAdapter As drabeDex.drabeDexDataSet9TableAdapters.FKD4TableAdapter
    Friend WithEvents FKD5TableAdapter As drabeDex.drabeDexDataSet9TableAdapters.FKD5TableAdapter
    ''' <summary>
    ''' A separate dataset whose FKD table is filled only by FillBySJJY over the date range. It does
    ''' not share rows with DrabeDexDataSet9.FKD.
    ''' </summary>
    Friend WithEvents DrabeDexDataSet4 As drabeDex.drabeDexDataSet4
    Friend WithEvents FKDTableAdapter1 As drabeDex.drabeDexDataSet4TableAdapters.FKDTableAdapter
    ''' <summary>
    ''' Account filter for FKD2, populated by ZH.
    ''' </summary>
    Friend WithEvents ToolStripComboBox5 As System.Windows.Forms.ToolStripComboBox
    ''' <summary>
    ''' Status filter for FKD5. None of the list builders in this class fill its items.
    ''' </summary>
    Friend WithEvents ToolStripComboBox2 As System.Windows.Forms.ToolStripComboBox
    ''' <summary>
    ''' Handler filter for FKD3, populated by JBR from employee names rather than an MC field.
    ''' </summary>
    Friend WithEvents ToolStripComboBox3 As System.Windows.Forms.ToolStripComboBox
    ''' <summary>
    ''' Department filter for FKD4, populated by BM.
    ''' </summary>
    Friend WithEvents ToolStripComboBox11 As System.Windows.Forms.ToolStripComboBox

    ''' <summary>
    ''' Builds the initial screen in a fixed order: unfiltered fills, default date range, filter
    ''' lists, then range-limited fills, then the six TB routines. The range queries read the picker
    ''' values, so the pickers must be set before them. The later fills target the same tables as
    ''' the first block, so the first block's rows do not survive to the end of Load.
    ''' </summary>
    Private Sub frmFKHZB_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' These plain fills run before On Error Resume Next is reached, so a failure here raises
        ' out of Load instead of being skipped.
        Me.FKDTableAdapter1.Fill(Me.DrabeDexDataSet4.FKD)
        ' Each Close leaves the adapter's connection shut before the next adapter runs its query.
        FKDTableAdapter1.Connection.Close()
        Me.FKD5TableAdapter.Fill(Me.DrabeDexDataSet9.FKD5)
        FKD5TableAdapter.Connection.Close()
        Me.FKD4TableAdapter.Fill(Me.DrabeDexDataSet9.FKD4)
        FKD4TableAdapter.Connection.Close()
        Me.FKD3TableAdapter.Fill(Me.DrabeDexDataSet9.FKD3)
        FKD3TableAdapter.Connection.Close()
        Me.FKD2TableAdapter.Fill(Me.DrabeDexDataSet9.FKD2)
        FKD2TableAdapter.Connection.Close()
        Me.FKD1TableAdapter.Fill(Me.DrabeDexDataSet9.FKD1)
        FKD1TableAdapter.Connection.Close()
        Me.FKDTableAdapter.Fill(Me.DrabeDexDataSet9.FKD)
        FKDTableAdapter.Connection.Close()
        ' Builds a year-month-1 string from the current clock and converts it implicitly to a
        ' Date. For example, month 7 gives year-7-1, which is midnight on the first of the current
        ' month. The default range is therefore month start to today.
        DateTimePicker1.Value = Year(Date.Now) & "-" & Month(Date.Now) & "-1"
        ' Today carries a midnight time. The upper bound is the start of the current day, not the
        ' current moment.
        DateTimePicker2.Value = Today
        ' The list builders only clear and add Items. They do not set any combo's Text, so the
        ' branches below compare whatever text the combos already hold.
        ZH()
        GYS()
        JBR()
        BM()
        FKFS()

        ' Range-only query on DrabeDexDataSet4.FKD. No filter combo affects it.
        FKDTableAdapter1.FillBySJJY(DrabeDexDataSet4.FKD, DateTimePicker1.Value, DateTimePicker2.Value)
        FKDTableAdapter1.Connection.Close()

        ' From here to the end of Load, any failing statement is skipped and execution continues
        ' with the next one. A failed fill leaves its table empty while the remaining fills
        ' and TB calls still run; the last error is shown at the end.
        On Error Resume Next
        ' An exact match with the sentinel first item selects the unfiltered range query. Any
        ' other text, including an empty string or a partly typed name, is passed as the filter
        ' value to the FL query.
        If ToolStripComboBox8.Text = "显示全部" Then
            Me.FKDTableAdapter.FillByGYS(Me.DrabeDexDataSet9.FKD, DateTimePicker1.Value, DateTimePicker2.Value)
            FKDTableAdapter.Connection.Close()
        Else
            Me.FKDTableAdapter.FillByGYSFL(Me.DrabeDexDataSet9.FKD, Me.ToolStripComboBox8.Text, DateTimePicker1.Value, DateTimePicker2.Value)
            FKDTableAdapter.Connection.Close()
        End If
        If ToolStripComboBox9.Text = "显示全部" Then
            Me.FKD1TableAdapter.FillByFKFS(Me.DrabeDexDataSet9.FKD1, DateTimePicker1.Value, DateTimePicker2.Value)
            FKD1TableAdapter.Connection.Close()
        Else
            Me.FKD1TableAdapter.FillByFKFSFL(Me.DrabeDexDataSet9.FKD1, Me.ToolStripComboBox9.Text, DateTimePicker1.Value, DateTimePicker2.Value)
            FKD1TableAdapter.Connection.Close()
        End If
        ' Same sentinel test for the account filter, choosing between FillByZH and FillByZHFL on
        ' FKD2.
        If ToolStripComboBox5.Text = "显示全部" Then
            Me.FKD2TableAdapter.FillByZH(Me.DrabeDexDataSet9.FKD2, DateTimePicker1.Value, DateTimePicker2.Value)
            FKD2TableAdapter.Connection.Close()
        Else
            Me.FKD2TableAdapter.FillByZHFL(Me.DrabeDexDataSet9.FKD2, Me.ToolStripComboBox5.Text, DateTimePicker1.Value, DateTimePicker2.Value)
            FKD2TableAdapter.Connection.Close()
        End If
        If ToolStripComboBox3.Text = "显示全部" Then
            Me.FKD3TableAdapter.FillByJBR(Me.DrabeDexDataSet9.FKD3, DateTimePicker1.Value, DateTimePicker2.Value)
            FKD3TableAdapter.Connection.Close()
        Else
            Me.FKD3TableAdapter.FillByJBRFL(Me.DrabeDexDataSet9.FKD3, Me.ToolStripComboBox3.Text, DateTimePicker1.Value, DateTimePicker2.Value)
            FKD3TableAdapter.Connection.Close()
        End If
        If ToolStripComboBox2.Text = "显示全部" Then
            Me.FKD5TableAdapter.FillBySTATUS(Me.DrabeDexDataSet9.FKD5, DateTimePicker1.Value, DateTimePicker2.Value)
            FKD5TableAdapter.Connection.Close()
        Else
            Me.FKD5TableAdapter.FillBySTATUSFL(Me.DrabeDexDataSet9.FKD5, Me.ToolStripComboBox2.Text, DateTimePicker1.Value, DateTimePicker2.Value)
            FKD5TableAdapter.Connection.Close()
        End If
        ' The BM filter reads ToolStripComboBox11, the department combo.
        If ToolStripComboBox11.Text = "显示全部" Then
            Me.FKD4TableAdapter.FillByBM(Me.DrabeDexDataSet9.FKD4, DateTimePicker1.Value, DateTimePicker2.Value)
            FKD4TableAdapter.Connection.Close()
        Else
            Me.FKD4TableAdapter.FillByBMFL(Me.DrabeDexDataSet9.FKD4, Me.ToolStripComboBox11.Text, DateTimePicker1.Value, DateTimePicker2.Value)
            FKD4TableAdapter.Connection.Close()
        End If
        ' After all six tables are refilled, the TB routines run in this order.
        ' DateTimePicker1_ValueChanged repeats the same sequence.
        GYSTB()
        FKFSTB()
        ZTTB()
        ZHTB()
        JBRTB()
        BMTB()
        ' The last error skipped above is shown, so a failed fill is not taken for the month's data.
        If Err.Number <> 0 Then MsgBox(Err.Description)
    End Sub
    'Load

    Sub FKFS()
        ' Clearing first keeps repeated calls from stacking duplicate entries. Adding the sentinel
        ' immediately after puts it at index 0, ahead of every real payment method.
        ToolStripComboBox9.Items.Clear()
        ToolStripComboBox9.Items.Add("显示全部")
        Dim data As New eCommDBCall
        ' If the collection is empty, the combo holds only the sentinel.
        Dim col As Collection = data.ShowZFFS
        Dim zffs1 As ZFFS
        ' The loop variable is typed ZFFS. An element of another type in the collection would fail
        ' the cast and raise, since this routine has no error handler.
        For Each zffs1 In col
            Me.ToolStripComboBox9.Items.Add(zffs1.MC)
        Next
    End Sub

    ''' <summary>
    ''' Rebuilds the account list in the same way: sentinel first, then each ZHXX item's MC, in the
    ''' order ShowZHXX returns them.
    ''' </summary>
    Sub ZH()
        ToolStripComboBox5.Items.Clear()
        ToolStripComboBox5.Items.Add("显示全部")
        Dim data As New eCommDBCall
        Dim col As Collection = data.ShowZHXX
        Dim zhxx1 As ZHXX
        For Each zhxx1 In col
            Me.ToolStripComboBox5.Items.Add(zhxx1.MC)
        Next
    End Sub

    ''' <summary>
    ''' Rebuilds the supplier list from ShowGYS. Duplicate MC values are added as they come, and any
    ''' of them selects the same filtered query.
    ''' </summary>
    Sub GYS()
        ToolStripComboBox8.Items.Clear()
        ToolStripComboBox8.Items.Add("显示全部")
        Dim data As New eCommDBCall
        Dim col As Collection = data.ShowGYS
        Dim gys1 As GYS
        For Each gys1 In col
            Me.ToolStripComboBox8.Items.Add(gys1.MC)
        Next
    End Sub

    ''' <summary>
    ''' Rebuilds the handler list from ShowEmployee, using EmployeeName rather than MC as the
    ''' displayed and filtered value.
    ''' </summary>
    Sub JBR()
        ToolStripComboBox3.Items.Clear()
        ToolStripComboBox3.Items.Add("显示全部")
        Dim data As New eCommDBCall
        Dim col As Collection = data.ShowEmployee
        Dim j1 As Employee
        For Each j1 In col
            Me.ToolStripComboBox3.Items.Add(j1.EmployeeName)
        Next
    End Sub

    ''' <summary>
    ''' Rebuilds the department list on ToolStripComboBox11 from ShowBM, following the same
    ''' sentinel-first pattern.
    ''' </summary>
    Sub BM()
        ToolStripComboBox11.Items.Clear()
        ToolStripComboBox11.Items.Add("显示全部")
        Dim data As New eCommDBCall
        Dim col As Collection = data.ShowBM
        Dim bm1 As BM
        For Each bm1 In col
            Me.ToolStripComboBox11.Items.Add(bm1.MC)
        Next
    End Sub

    Private Sub ToolStripButton2_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton2.Click
        Close()
    End Sub

    Private Sub ToolStripComboBox8_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Refreshes only FKD, using the current picker values. TextChanged fires on every edit, so
    ''' typing a name runs one query per keystroke with the partial text. With no error handler
    ''' here, a failing query raises to the caller.
    ''' </summary>
    Private Sub ToolStripComboBox8_TextChanged(sender As System.Object, e As System.EventArgs) Handles ToolStripComboBox8.TextChanged
        If ToolStripComboBox8.Text = "显示全部" Then
            Me.FKDTableAdapter.FillByGYS(Me.DrabeDexDataSet9.FKD, DateTimePicker1.Value, DateTimePicker2.Value)
            FKDTableAdapter.Connection.Close()
        Else
            Me.FKDTableAdapter.FillByGYSFL(Me.DrabeDexDataSet9.FKD, Me.ToolStripComboBox8.Text, DateTimePicker1.Value, DateTimePicker2.Value)
            FKDTableAdapter.Connection.Close()
        End If
        GYSTB()
    End Sub

    ''' <summary>
    ''' Re-runs the six filtered fills with the current range and filters, then the TB routines. Unlike
    ''' Load and the date handler, it leaves DrabeDexDataSet4.FKD untouched.
    ''' </summary>
    Private Sub ToolStripButton5_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton5.Click
        ' Set before the first fill, so every fill in this routine is covered. One failing query
        ' does not stop the others, and the last error is shown at the end.
        On Error Resume Next
        If ToolStripComboBox8.Text = "显示全部" Then
            Me.FKDTableAdapter.FillByGYS(Me.DrabeDexDataSet9.FKD, DateTimePicker1.Value, DateTimePicker2.Value)
            FKDTableAdapter.Connection.Close()
        Else
            Me.FKDTableAdapter.FillByGYSFL(Me.DrabeDexDataSet9.FKD, Me.ToolStripComboBox8.Text, DateTimePicker1.Value, DateTimePicker2.Value)
            FKDTableAdapter.Connection.Close()
        End If
        If ToolStripComboBox9.Text = "显示全部" Then
            Me.FKD1TableAdapter.FillByFKFS(Me.DrabeDexDataSet9.FKD1, DateTimePicker1.Value, DateTimePicker2.Value)
            FKD1TableAdapter.Connection.Close()
        Else
            Me.FKD1TableAdapter.FillByFKFSFL(Me.DrabeDexDataSet9.FKD1, Me.ToolStripComboBox9.Text, DateTimePicker1.Value, DateTimePicker2.Value)
            FKD1TableAdapter.Connection.Close()
        End If
        If ToolStripComboBox5.Text = "显示全部" Then
            Me.FKD2TableAdapter.FillByZH(Me.DrabeDexDataSet9.FKD2, DateTimePicker1.Value, DateTimePicker2.Value)
            FKD2TableAdapter.Connection.Close()
        Else
            Me.FKD2TableAdapter.FillByZHFL(Me.DrabeDexDataSet9.FKD2, Me.ToolStripComboBox5.Text, DateTimePicker1.Value, DateTimePicker2.Value)
            FKD2TableAdapter.Connection.Close()
        End If
        If ToolStripComboBox3.Text = "显示全部" Then
            Me.FKD3TableAdapter.FillByJBR(Me.DrabeDexDataSet9.FKD3, DateTimePicker1.Value, DateTimePicker2.Value)
            FKD3TableAdapter.Connection.Close()
        Else
            Me.FKD3TableAdapter.FillByJBRFL(Me.DrabeDexDataSet9.FKD3, Me.ToolStripComboBox3.Text, DateTimePicker1.Value, DateTimePicker2.Value)
            FKD3TableAdapter.Connection.Close()
        End If
        If ToolStripComboBox2.Text = "显示全部" Then
            Me.FKD5TableAdapter.FillBySTATUS(Me.DrabeDexDataSet9.FKD5, DateTimePicker1.Value, DateTimePicker2.Value)
            FKD5TableAdapter.Connection.Close()
        Else
            Me.FKD5TableAdapter.FillBySTATUSFL(Me.DrabeDexDataSet9.FKD5, Me.ToolStripComboBox2.Text, DateTimePicker1.Value, DateTimePicker2.Value)
            FKD5TableAdapter.Connection.Close()
        End If
        If ToolStripComboBox11.Text = "显示全部" Then
            Me.FKD4TableAdapter.FillByBM(Me.DrabeDexDataSet9.FKD4, DateTimePicker1.Value, DateTimePicker2.Value)
            FKD4TableAdapter.Connection.Close()
        Else
            Me.FKD4TableAdapter.FillByBMFL(Me.DrabeDexDataSet9.FKD4, Me.ToolStripComboBox11.Text, DateTimePicker1.Value, DateTimePicker2.Value)
            FKD4TableAdapter.Connection.Close()
        End If
        GYSTB()
        FKFSTB()
        ZTTB()
        ZHTB()
        JBRTB()
        BMTB()
        If Err.Number <> 0 Then MsgBox(Err.Description)

    End Sub
    '显示数据

    Private Sub ToolStripComboBox9_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Refreshes only FKD1 for the payment-method filter, with the same per-keystroke behaviour as
    ''' the supplier combo.
    ''' </summary>
    Private Sub ToolStripComboBox9_TextChanged(sender As System.Object, e As System.EventArgs) Handles ToolStripComboBox9.TextChanged
        If ToolStripComboBox9.Text = "显示全部" Then
            Me.FKD1TableAdapter.FillByFKFS(Me.DrabeDexDataSet9.FKD1, DateTimePicker1.Value, DateTimePicker2.Value)
            FKD1TableAdapter.Connection.Close()
        Else
            Me.FKD1TableAdapter.FillByFKFSFL(Me.DrabeDexDataSet9.FKD1, Me.ToolStripComboBox9.Text, DateTimePicker1.Value, DateTimePicker2.Value)
            FKD1TableAdapter.Connection.Close()
        End If
        FKFSTB()
    End Sub

    Private Sub ToolStripComboBox5_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Refreshes only FKD2 when the account filter text changes.
    ''' </summary>
    Private Sub ToolStripComboBox5_TextChanged(sender As System.Object, e As System.EventArgs) Handles ToolStripComboBox5.TextChanged
        If ToolStripComboBox5.Text = "显示全部" Then
            Me.FKD2TableAdapter.FillByZH(Me.DrabeDexDataSet9.FKD2, DateTimePicker1.Value, DateTimePicker2.Value)
            FKD2TableAdapter.Connection.Close()
        Else
            Me.FKD2TableAdapter.FillByZHFL(Me.DrabeDexDataSet9.FKD2, Me.ToolStripComboBox5.Text, DateTimePicker1.Value, DateTimePicker2.Value)
            FKD2TableAdapter.Connection.Close()
        End If
        ZHTB()
    End Sub

    Private Sub ToolStripComboBox2_Click(sender As System.Object, e As System.EventArgs)

    End Sub


    ''' <summary>
    ''' Refreshes only FKD5. Because nothing here populates this combo, its text comes from whatever
    ''' is typed or set on it.
    ''' </summary>
    Private Sub ToolStripComboBox2_TextChanged(sender As System.Object, e As System.EventArgs) Handles ToolStripComboBox2.TextChanged
        If ToolStripComboBox2.Text = "显示全部" Then
            Me.FKD5TableAdapter.FillBySTATUS(Me.DrabeDexDataSet9.FKD5, DateTimePicker1.Value, DateTimePicker2.Value)
            FKD5TableAdapter.Connection.Close()
        Else
            Me.FKD5TableAdapter.FillBySTATUSFL(Me.DrabeDexDataSet9.FKD5, Me.ToolStripComboBox2.Text, DateTimePicker1.Value, DateTimePicker2.Value)
            FKD5TableAdapter.Connection.Close()
        End If
        ZTTB()
    End Sub

    Private Sub ToolStripComboBox3_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Refreshes only FKD3 when the handler filter changes.
    ''' </summary>
    Private Sub ToolStripComboBox3_TextChanged(sender As System.Object, e As System.EventArgs) Handles ToolStripComboBox3.TextChanged
        If ToolStripComboBox3.Text = "显示全部" Then
            Me.FKD3TableAdapter.FillByJBR(Me.DrabeDexDataSet9.FKD3, DateTimePicker1.Value, DateTimePicker2.Value)
            FKD3TableAdapter.Connection.Close()
        Else
            Me.FKD3TableAdapter.FillByJBRFL(Me.DrabeDexDataSet9.FKD3, Me.ToolStripComboBox3.Text, DateTimePicker1.Value, DateTimePicker2.Value)
            FKD3TableAdapter.Connection.Close()
        End If
        JBRTB()
    End Sub

    Private Sub ToolStripComboBox11_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Refreshes only FKD4 when the department combo's text changes.
    ''' </summary>
    Private Sub ToolStripComboBox11_TextChanged(sender As System.Object, e As System.EventArgs) Handles ToolStripComboBox11.TextChanged
        If ToolStripComboBox11.Text = "显示全部" Then
            Me.FKD4TableAdapter.FillByBM(Me.DrabeDexDataSet9.FKD4, DateTimePicker1.Value, DateTimePicker2.Value)
            FKD4TableAdapter.Connection.Close()
        Else
            Me.FKD4TableAdapter.FillByBMFL(Me.DrabeDexDataSet9.FKD4, Me.ToolStripComboBox11.Text, DateTimePicker1.Value, DateTimePicker2.Value)
            FKD4TableAdapter.Connection.Close()
        End If
        BMTB()
    End Sub

    Private Sub FKDDataGridView_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    ''' <summary>
    ''' Colours each cell by row parity. Rows 0, 2, 4 get AntiqueWhite and rows 1, 3, 5 get
    ''' PowderBlue. Header cells arrive with RowIndex -1, and -1 Mod 2 is -1 in Visual Basic, so
    ''' they take the PowderBlue branch.
    ''' </summary>
    Private Sub FKDDataGridView_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles FKDDataGridView.CellFormatting

        ' Parity is based on the displayed row index, not on any data value. After sorting or
        ' filtering, the stripes stay in place while the records move under them.
        If e.RowIndex Mod 2 = 0 Then
            e.CellStyle.BackColor = Color.AntiqueWhite
        Else
            e.CellStyle.BackColor = Color.PowderBlue
        End If
    End Sub

    Private Sub FKD1DataGridView_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    ''' <summary>
    ''' Same alternating scheme for the FKD1 grid, so all six grids stripe identically.
    ''' </summary>
    Private Sub FKD1DataGridView_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles FKD1DataGridView.CellFormatting

        If e.RowIndex Mod 2 = 0 Then
            e.CellStyle.BackColor = Color.AntiqueWhite
        Else
            e.CellStyle.BackColor = Color.PowderBlue
        End If
    End Sub

    Private Sub FKD2DataGridView_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    ''' <summary>
    ''' Same alternating scheme for the FKD2 grid.
    ''' </summary>
    Private Sub FKD2DataGridView_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles FKD2DataGridView.CellFormatting

        If e.RowIndex Mod 2 = 0 Then
            e.CellStyle.BackColor = Color.AntiqueWhite
        Else
            e.CellStyle.BackColor = Color.PowderBlue
        End If
    End Sub

    Private Sub FKD5DataGridView_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    ''' <summary>
    ''' Same alternating scheme for the FKD5 grid.
    ''' </summary>
    Private Sub FKD5DataGridView_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles FKD5DataGridView.CellFormatting

        If e.RowIndex Mod 2 = 0 Then
            e.CellStyle.BackColor = Color.AntiqueWhite
        Else
            e.CellStyle.BackColor = Color.PowderBlue
        End If
    End Sub

    Private Sub FKD3DataGridView_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    ''' <summary>
    ''' Same alternating scheme for the FKD3 grid.
    ''' </summary>
    Private Sub FKD3DataGridView_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles FKD3DataGridView.CellFormatting

        If e.RowIndex Mod 2 = 0 Then
            e.CellStyle.BackColor = Color.AntiqueWhite
        Else
            e.CellStyle.BackColor = Color.PowderBlue
        End If
    End Sub

    Private Sub FKD4DataGridView_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    ''' <summary>
    ''' Same alternating scheme for the FKD4 grid.
    ''' </summary>
    Private Sub FKD4DataGridView_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles FKD4DataGridView.CellFormatting

        If e.RowIndex Mod 2 = 0 Then
            e.CellStyle.BackColor = Color.AntiqueWhite
        Else
            e.CellStyle.BackColor = Color.PowderBlue
        End If
    End Sub

    ''' <summary>
    ''' Reacts to a new start date by repeating Load's second half: the range-only fill, the six
    ''' filtered fills, then the TB routines. A new end date does the same in DateTimePicker2_ValueChanged.
    ''' </summary>
    Private Sub DateTimePicker1_ValueChanged(sender As System.Object, e As System.EventArgs) Handles DateTimePicker1.ValueChanged
        ' This fill runs before On Error Resume Next, so its failure raises out of the handler and
        ' skips everything below.
        FKDTableAdapter1.FillBySJJY(DrabeDexDataSet4.FKD, DateTimePicker1.Value, DateTimePicker2.Value)
        FKDTableAdapter1.Connection.Close()
        ' From here on, failures are skipped one statement at a time, so later tables and the TB
        ' routines still refresh; the last error is shown at the end.
        On Error Resume Next
        ' The current combo texts are reused, so each grid keeps its filter while the date range
        ' changes.
        If ToolStripComboBox8.Text = "显示全部" Then
            Me.FKDTableAdapter.FillByGYS(Me.DrabeDexDataSet9.FKD, DateTimePicker1.Value, DateTimePicker2.Value)
            FKDTableAdapter.Connection.Close()
        Else
            Me.FKDTableAdapter.FillByGYSFL(Me.DrabeDexDataSet9.FKD, Me.ToolStripComboBox8.Text, DateTimePicker1.Value, DateTimePicker2.Value)
            FKDTableAdapter.Connection.Close()
        End If
        If ToolStripComboBox9.Text = "显示全部" Then
            Me.FKD1TableAdapter.FillByFKFS(Me.DrabeDexDataSet9.FKD1, DateTimePicker1.Value, DateTimePicker2.Value)
            FKD1TableAdapter.Connection.Close()
        Else
            Me.FKD1TableAdapter.FillByFKFSFL(Me.DrabeDexDataSet9.FKD1, Me.ToolStripComboBox9.Text, DateTimePicker1.Value, DateTimePicker2.Value)
            FKD1TableAdapter.Connection.Close()
        End If
        If ToolStripComboBox5.Text = "显示全部" Then
            Me.FKD2TableAdapter.FillByZH(Me.DrabeDexDataSet9.FKD2, DateTimePicker1.Value, DateTimePicker2.Value)
            FKD2TableAdapter.Connection.Close()
        Else
            Me.FKD2TableAdapter.FillByZHFL(Me.DrabeDexDataSet9.FKD2, Me.ToolStripComboBox5.Text, DateTimePicker1.Value, DateTimePicker2.Value)
            FKD2TableAdapter.Connection.Close()
        End If
        If ToolStripComboBox3.Text = "显示全部" Then
            Me.FKD3TableAdapter.FillByJBR(Me.DrabeDexDataSet9.FKD3, DateTimePicker1.Value, DateTimePicker2.Value)
            FKD3TableAdapter.Connection.Close()
        Else
            Me.FKD3TableAdapter.FillByJBRFL(Me.DrabeDexDataSet9.FKD3, Me.ToolStripComboBox3.Text, DateTimePicker1.Value, DateTimePicker2.Value)
            FKD3TableAdapter.Connection.Close()
        End If
        If ToolStripComboBox2.Text = "显示全部" Then
            Me.FKD5TableAdapter.FillBySTATUS(Me.DrabeDexDataSet9.FKD5, DateTimePicker1.Value, DateTimePicker2.Value)
            FKD5TableAdapter.Connection.Close()
        Else
            Me.FKD5TableAdapter.FillBySTATUSFL(Me.DrabeDexDataSet9.FKD5, Me.ToolStripComboBox2.Text, DateTimePicker1.Value, DateTimePicker2.Value)
            FKD5TableAdapter.Connection.Close()
        End If
        If ToolStripComboBox11.Text = "显示全部" Then
            Me.FKD4TableAdapter.FillByBM(Me.DrabeDexDataSet9.FKD4, DateTimePicker1.Value, DateTimePicker2.Value)
            FKD4TableAdapter.Connection.Close()
        Else
            Me.FKD4TableAdapter.FillByBMFL(Me.DrabeDexDataSet9.FKD4, Me.ToolStripComboBox11.Text, DateTimePicker1.Value, DateTimePicker2.Value)
            FKD4TableAdapter.Connection.Close()
        End If
        ' Called in the same order as in Load, after every table reflects the new start date.
        GYSTB()
        FKFSTB()
        ZTTB()
        ZHTB()
        JBRTB()
        BMTB()
        If Err.Number <> 0 Then MsgBox(Err.Description)
    End Sub

    ''' <summary>
    ''' Each chart routine binds its page's series "单据数量" as columns, the grouping field as X and
    ''' FKDID as Y, from that page's binding source.
    ''' </summary>
    Public Sub GYSTB()
        Chart1.Series("单据数量").ChartType = SeriesChartType.Column
        Chart1.Series("单据数量").XValueMember = "GYS"
        Chart1.Series("单据数量").YValueMembers = "FKDID"
        Chart1.Series("单据数量").Points.DataBindXY(FKDBindingSource, "GYS", FKDBindingSource, "FKDID")
    End Sub
    Public Sub FKFSTB()
        Chart2.Series("单据数量").ChartType = SeriesChartType.Column
        Chart2.Series("单据数量").XValueMember = "FKFS"
        Chart2.Series("单据数量").YValueMembers = "FKDID"
        Chart2.Series("单据数量").Points.DataBindXY(FKD1BindingSource, "FKFS", FKD1BindingSource, "FKDID")
    End Sub
    Public Sub ZHTB()
        Chart3.Series("单据数量").ChartType = SeriesChartType.Column
        Chart3.Series("单据数量").XValueMember = "ZH"
        Chart3.Series("单据数量").YValueMembers = "FKDID"
        Chart3.Series("单据数量").Points.DataBindXY(FKD2BindingSource, "ZH", FKD2BindingSource, "FKDID")
    End Sub
    Public Sub ZTTB()
        Chart4.Series("单据数量").ChartType = SeriesChartType.Column
        Chart4.Series("单据数量").XValueMember = "STATUS"
        Chart4.Series("单据数量").YValueMembers = "FKDID"
        Chart4.Series("单据数量").Points.DataBindXY(FKD5BindingSource, "STATUS", FKD5BindingSource, "FKDID")
    End Sub
    Public Sub JBRTB()
        Chart5.Series("单据数量").ChartType = SeriesChartType.Column
        Chart5.Series("单据数量").XValueMember = "JBR"
        Chart5.Series("单据数量").YValueMembers = "FKDID"
        Chart5.Series("单据数量").Points.DataBindXY(FKD3BindingSource, "JBR", FKD3BindingSource, "FKDID")
    End Sub
    Public Sub BMTB()
        Chart6.Series("单据数量").ChartType = SeriesChartType.Column
        Chart6.Series("单据数量").XValueMember = "BM"
        Chart6.Series("单据数量").YValueMembers = "FKDID"
        Chart6.Series("单据数量").Points.DataBindXY(FKD4BindingSource, "BM", FKD4BindingSource, "FKDID")
    End Sub

End Class
