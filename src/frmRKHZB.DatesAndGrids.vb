' Reloads a set of date-bounded tables whenever either date picker changes, and shades the form's
' grids in alternating row colors. DrabeDexDataSet10 holds six tables, RKD through RKD5, and each
' is filled by the adapter with the same suffix; DrabeDexDataSet3.RKD is filled by its own
' adapter. The two pickers give the start and end arguments to every date-bounded query. Six
' tool-strip combo boxes each choose, for one table, between a query on the dates alone and a
' query that also takes the box's text. The date handlers then call six routines, CGTB through
' BMTB, in a fixed order, while combo boxes 3 and 11 each rerun only their own table and routine.
Partial Public Class frmRKHZB
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Category box for DrabeDexDataSet10.RKD: the date handlers run FillByLX when its Text is
    ''' "显示全部" and otherwise pass the Text to FillByLXFL.
    ''' </summary>
    Friend WithEvents ToolStripComboBox7 As System.Windows.Forms.ToolStripComboBox
    ''' <summary>
    ''' Category box for RKD2: the date handlers choose FillByGYS for the sentinel text and
    ''' FillByGYSFL, with this Text as the filter, for anything else.
    ''' </summary>
    Friend WithEvents ToolStripComboBox8 As System.Windows.Forms.ToolStripComboBox
    ''' <summary>
    ''' Category box for RKD1: the date handlers choose FillByCK for the sentinel text and
    ''' FillByCKFL, with this Text as the filter, for anything else.
    ''' </summary>
    Friend WithEvents ToolStripComboBox9 As System.Windows.Forms.ToolStripComboBox
    ''' <summary>
    ''' End bound: its Value is always the second date argument, after DateTimePicker1, in every
    ''' date-bounded fill here, and changing it reruns the whole refresh.
    ''' </summary>
    Friend WithEvents DateTimePicker2 As System.Windows.Forms.DateTimePicker
    ''' <summary>
    ''' Start bound: its Value is always the first date argument of every date-bounded fill, so the
    ''' two pickers must keep this order whenever a query call is added.
    ''' </summary>
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    ''' <summary>
    ''' Category box for RKD5: the date handlers choose FillBySTATUS for the sentinel text and
    ''' FillBySTATUSFL, with this Text as the filter, for anything else.
    ''' </summary>
    Friend WithEvents ToolStripComboBox2 As System.Windows.Forms.ToolStripComboBox
    ''' <summary>
    ''' Category box for RKD3: it is read by the date handlers and also has its own TextChanged
    ''' handler, which refills RKD3 at once.
    ''' </summary>
    Friend WithEvents ToolStripComboBox3 As System.Windows.Forms.ToolStripComboBox
    ''' <summary>
    ''' Its Text is the department filter read in the handlers below.
    ''' </summary>
    Friend WithEvents ToolStripComboBox11 As System.Windows.Forms.ToolStripComboBox
    ''' <summary>
    ''' ToolStripButton1_Click compares its SelectedTab by reference against TabPage1 through
    ''' TabPage6.
    ''' </summary>
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' Holds RKD through RKD5, and every fill in the date handlers except FillBySJJY writes into
    ''' one of these tables.
    ''' </summary>
    Friend WithEvents DrabeDexDataSet10 As drabeDex.drabeDexDataSet10
    ''' <summary>
    ''' Fills DrabeDexDataSet10.RKD through Fill, FillByLX or FillByLXFL, and is a different adapter
    ''' from RKDTableAdapter1.
    ''' </summary>
    Friend WithEvents RKDTableAdapter As drabeDex.drabeDexDataSet10TableAdapters.RKDTableAdapter
    Friend WithEvents RKD1TableAdapter As drabeDex.drabeDexDataSet10TableAdapters.RKD1TableAdapter
    Friend WithEvents RKD2TableAdapter As drabeDex.drabeDexDataSet10TableAdapters.RKD2TableAdapter
    Friend WithEvents RKD3TableAdapter As drabeDex.drabeDexDataSet10TableAdapters.RKD3TableAdapter
    Friend WithEvents RKD4TableAdapter As drabeDex.drabeDexDataSet10TableAdapters.RKD4TableAdapter
    Friend WithEvents RKD5TableAdapter As drabeDex.drabeDexDataSet10TableAdapters.RKD5TableAdapter
    ''' <summary>
    ''' Separate dataset; its RKD table is filled by RKDTableAdapter1 and is a different table from
    ''' DrabeDexDataSet10.RKD.
    ''' </summary>
    Friend WithEvents DrabeDexDataSet3 As drabeDex.drabeDexDataSet3
    ''' <summary>
    ''' Used here only through FillBySJJY with the two picker values, so no combo box affects
    ''' DrabeDexDataSet3.RKD.
    ''' </summary>
    Friend WithEvents RKDTableAdapter1 As drabeDex.drabeDexDataSet3TableAdapters.RKDTableAdapter

    '经办人分类汇总
    Private Sub ToolStripComboBox3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox3.TextChanged
        ' The match is an exact string comparison, so a trailing space or any other text sends the
        ' value unchanged to FillByJBRFL as its first parameter.
        If ToolStripComboBox3.Text = "显示全部" Then
            Me.RKD3TableAdapter.FillByJBR(Me.DrabeDexDataSet10.RKD3, DateTimePicker1.Value, DateTimePicker2.Value)
        Else
            Me.RKD3TableAdapter.FillByJBRFL(Me.DrabeDexDataSet10.RKD3, Me.ToolStripComboBox3.Text, DateTimePicker1.Value, DateTimePicker2.Value)
        End If
        ' Runs after the fill, so it works on the RKD3 rows for the current text and dates; unlike
        ' the date handlers, no other routine is rerun here.
        JBRTB()
    End Sub

    Private Sub ToolStripComboBox11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    '部门分类汇总
    Private Sub ToolStripComboBox11_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox11.TextChanged
        ' Same rule as combo box 3: only the exact sentinel text selects FillByBM, and any other
        ' text is passed to FillByBMFL before the two dates.
        If ToolStripComboBox11.Text = "显示全部" Then
            Me.RKD4TableAdapter.FillByBM(Me.DrabeDexDataSet10.RKD4, DateTimePicker1.Value, DateTimePicker2.Value)
        Else
            Me.RKD4TableAdapter.FillByBMFL(Me.DrabeDexDataSet10.RKD4, Me.ToolStripComboBox11.Text, DateTimePicker1.Value, DateTimePicker2.Value)
        End If
        ' Runs only after RKD4 has been refilled for the new department text, and the other five
        ' tables are left as they were.
        BMTB()
    End Sub

    Private Sub RKDDataGridView_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    ''' <summary>
    ''' Shades by the grid row index alone: row 0 is AntiqueWhite, row 1 is PowderBlue, row 2 is
    ''' AntiqueWhite again, and so on.
    ''' </summary>
    Private Sub RKDDataGridView_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles RKDDataGridView.CellFormatting
        ' In VB, -1 Mod 2 is -1, not 1, so a RowIndex of -1 fails this test and takes the
        ' PowderBlue branch.
        If e.RowIndex Mod 2 = 0 Then
            e.CellStyle.BackColor = Color.AntiqueWhite
        Else
            e.CellStyle.BackColor = Color.PowderBlue
        End If
    End Sub

    Private Sub RKD2DataGridView_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    ''' <summary>
    ''' Same even/odd striping as RKDDataGridView; because it keys on the grid's row index, after a
    ''' sort the colors follow display position rather than the data row.
    ''' </summary>
    Private Sub RKD2DataGridView_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles RKD2DataGridView.CellFormatting
        If e.RowIndex Mod 2 = 0 Then
            e.CellStyle.BackColor = Color.AntiqueWhite
        Else
            e.CellStyle.BackColor = Color.PowderBlue
        End If
    End Sub

    Private Sub RKD1DataGridView_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    ''' <summary>
    ''' Same striping rule for RKD1DataGridView: even row indexes get AntiqueWhite and odd ones get
    ''' PowderBlue.
    ''' </summary>
    Private Sub RKD1DataGridView_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles RKD1DataGridView.CellFormatting
        If e.RowIndex Mod 2 = 0 Then
            e.CellStyle.BackColor = Color.AntiqueWhite
        Else
            e.CellStyle.BackColor = Color.PowderBlue
        End If
    End Sub

    Private Sub RKD5DataGridView_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    ''' <summary>
    ''' Same striping rule for RKD5DataGridView, so row 3 gets PowderBlue and row 4 gets
    ''' AntiqueWhite.
    ''' </summary>
    Private Sub RKD5DataGridView_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles RKD5DataGridView.CellFormatting
        If e.RowIndex Mod 2 = 0 Then
            e.CellStyle.BackColor = Color.AntiqueWhite
        Else
            e.CellStyle.BackColor = Color.PowderBlue
        End If
    End Sub

    Private Sub RKD3DataGridView_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    ''' <summary>
    ''' Same striping rule for RKD3DataGridView, applied each time a cell is formatted, including
    ''' after the TextChanged refill of RKD3.
    ''' </summary>
    Private Sub RKD3DataGridView_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles RKD3DataGridView.CellFormatting
        If e.RowIndex Mod 2 = 0 Then
            e.CellStyle.BackColor = Color.AntiqueWhite
        Else
            e.CellStyle.BackColor = Color.PowderBlue
        End If
    End Sub

    Private Sub RKD4DataGridView_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    ''' <summary>
    ''' Same striping rule for RKD4DataGridView, applied again to each cell the grid formats after
    ''' RKD4 is refilled.
    ''' </summary>
    Private Sub RKD4DataGridView_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles RKD4DataGridView.CellFormatting
        If e.RowIndex Mod 2 = 0 Then
            e.CellStyle.BackColor = Color.AntiqueWhite
        Else
            e.CellStyle.BackColor = Color.PowderBlue
        End If
    End Sub

    '日期1显示更新
    Private Sub DateTimePicker1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateTimePicker1.ValueChanged
        ' Each table is first filled with no arguments and then filled again below by its
        ' date-bounded query; that second fill runs last, and what it does to the first fill's
        ' rows depends on each adapter's ClearBeforeFill setting.
        Me.RKD4TableAdapter.Fill(Me.DrabeDexDataSet10.RKD4)
        Me.RKD3TableAdapter.Fill(Me.DrabeDexDataSet10.RKD3)
        Me.RKD5TableAdapter.Fill(Me.DrabeDexDataSet10.RKD5)
        Me.RKD1TableAdapter.Fill(Me.DrabeDexDataSet10.RKD1)
        Me.RKD2TableAdapter.Fill(Me.DrabeDexDataSet10.RKD2)
        Me.RKDTableAdapter.Fill(Me.DrabeDexDataSet10.RKD)
        '调拨加载
        Me.RKDTableAdapter1.FillBySJJY(Me.DrabeDexDataSet3.RKD, DateTimePicker1.Value, DateTimePicker2.Value)
        ' Each block below pairs one combo box with one table; for example, if box 9 holds a value
        ' V, the call is FillByCKFL(RKD1, V, start, end), with the text before the dates.
        If ToolStripComboBox7.Text = "显示全部" Then
            Me.RKDTableAdapter.FillByLX(Me.DrabeDexDataSet10.RKD, DateTimePicker1.Value, DateTimePicker2.Value)
        Else
            Me.RKDTableAdapter.FillByLXFL(Me.DrabeDexDataSet10.RKD, Me.ToolStripComboBox7.Text, DateTimePicker1.Value, DateTimePicker2.Value)
        End If
        If ToolStripComboBox8.Text = "显示全部" Then
            Me.RKD2TableAdapter.FillByGYS(Me.DrabeDexDataSet10.RKD2, DateTimePicker1.Value, DateTimePicker2.Value)
        Else
            Me.RKD2TableAdapter.FillByGYSFL(Me.DrabeDexDataSet10.RKD2, Me.ToolStripComboBox8.Text, DateTimePicker1.Value, DateTimePicker2.Value)
        End If
        If ToolStripComboBox9.Text = "显示全部" Then
            Me.RKD1TableAdapter.FillByCK(Me.DrabeDexDataSet10.RKD1, DateTimePicker1.Value, DateTimePicker2.Value)
        Else
            Me.RKD1TableAdapter.FillByCKFL(Me.DrabeDexDataSet10.RKD1, Me.ToolStripComboBox9.Text, DateTimePicker1.Value, DateTimePicker2.Value)
        End If
        If ToolStripComboBox2.Text = "显示全部" Then
            Me.RKD5TableAdapter.FillBySTATUS(Me.DrabeDexDataSet10.RKD5, DateTimePicker1.Value, DateTimePicker2.Value)
        Else
            Me.RKD5TableAdapter.FillBySTATUSFL(Me.DrabeDexDataSet10.RKD5, Me.ToolStripComboBox2.Text, DateTimePicker1.Value, DateTimePicker2.Value)
        End If
        If ToolStripComboBox3.Text = "显示全部" Then
            Me.RKD3TableAdapter.FillByJBR(Me.DrabeDexDataSet10.RKD3, DateTimePicker1.Value, DateTimePicker2.Value)
        Else
            Me.RKD3TableAdapter.FillByJBRFL(Me.DrabeDexDataSet10.RKD3, Me.ToolStripComboBox3.Text, DateTimePicker1.Value, DateTimePicker2.Value)
        End If
        If ToolStripComboBox11.Text = "显示全部" Then
            Me.RKD4TableAdapter.FillByBM(Me.DrabeDexDataSet10.RKD4, DateTimePicker1.Value, DateTimePicker2.Value)
        Else
            Me.RKD4TableAdapter.FillByBMFL(Me.DrabeDexDataSet10.RKD4, Me.ToolStripComboBox11.Text, DateTimePicker1.Value, DateTimePicker2.Value)
        End If
        '加载计数
        CGTB()
        ' The six routines run only after every fill above, so none of them runs while a table is
        ' still waiting for its date-bounded query.
        CKTB()
        GYSTB()
        ZTTB()
        JBRTB()
        BMTB()
    End Sub

    '日期2更新显示
    Private Sub DateTimePicker2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateTimePicker2.ValueChanged


        ' Repeats DateTimePicker1_ValueChanged step for step with the same argument order, so a
        ' change to a query choice or to the routine order must be made in both handlers to keep
        ' the two pickers behaving alike.
        Me.RKD4TableAdapter.Fill(Me.DrabeDexDataSet10.RKD4)
        Me.RKD3TableAdapter.Fill(Me.DrabeDexDataSet10.RKD3)
        Me.RKD5TableAdapter.Fill(Me.DrabeDexDataSet10.RKD5)
        Me.RKD1TableAdapter.Fill(Me.DrabeDexDataSet10.RKD1)
        Me.RKD2TableAdapter.Fill(Me.DrabeDexDataSet10.RKD2)
        Me.RKDTableAdapter.Fill(Me.DrabeDexDataSet10.RKD)
        '调拨加载
        Me.RKDTableAdapter1.FillBySJJY(Me.DrabeDexDataSet3.RKD, DateTimePicker1.Value, DateTimePicker2.Value)
        If ToolStripComboBox7.Text = "显示全部" Then
            Me.RKDTableAdapter.FillByLX(Me.DrabeDexDataSet10.RKD, DateTimePicker1.Value, DateTimePicker2.Value)
        Else
            Me.RKDTableAdapter.FillByLXFL(Me.DrabeDexDataSet10.RKD, Me.ToolStripComboBox7.Text, DateTimePicker1.Value, DateTimePicker2.Value)
        End If
        If ToolStripComboBox8.Text = "显示全部" Then
            Me.RKD2TableAdapter.FillByGYS(Me.DrabeDexDataSet10.RKD2, DateTimePicker1.Value, DateTimePicker2.Value)
        Else
            Me.RKD2TableAdapter.FillByGYSFL(Me.DrabeDexDataSet10.RKD2, Me.ToolStripComboBox8.Text, DateTimePicker1.Value, DateTimePicker2.Value)
        End If
        If ToolStripComboBox9.Text = "显示全部" Then
            Me.RKD1TableAdapter.FillByCK(Me.DrabeDexDataSet10.RKD1, DateTimePicker1.Value, DateTimePicker2.Value)
        Else
            Me.RKD1TableAdapter.FillByCKFL(Me.DrabeDexDataSet10.RKD1, Me.ToolStripComboBox9.Text, DateTimePicker1.Value, DateTimePicker2.Value)
        End If
        If ToolStripComboBox2.Text = "显示全部" Then
            Me.RKD5TableAdapter.FillBySTATUS(Me.DrabeDexDataSet10.RKD5, DateTimePicker1.Value, DateTimePicker2.Value)
        Else
            Me.RKD5TableAdapter.FillBySTATUSFL(Me.DrabeDexDataSet10.RKD5, Me.ToolStripComboBox2.Text, DateTimePicker1.Value, DateTimePicker2.Value)
        End If
        If ToolStripComboBox3.Text = "显示全部" Then
            Me.RKD3TableAdapter.FillByJBR(Me.DrabeDexDataSet10.RKD3, DateTimePicker1.Value, DateTimePicker2.Value)
        Else
            Me.RKD3TableAdapter.FillByJBRFL(Me.DrabeDexDataSet10.RKD3, Me.ToolStripComboBox3.Text, DateTimePicker1.Value, DateTimePicker2.Value)
        End If
        If ToolStripComboBox11.Text = "显示全部" Then
            Me.RKD4TableAdapter.FillByBM(Me.DrabeDexDataSet10.RKD4, DateTimePicker1.Value, DateTimePicker2.Value)
        Else
            Me.RKD4TableAdapter.FillByBMFL(Me.DrabeDexDataSet10.RKD4, Me.ToolStripComboBox11.Text, DateTimePicker1.Value, DateTimePicker2.Value)
        End If
        ' Same order as in the other date handler; all six routines run after the RKD4 fill has
        ' finished.
        CGTB()
        CKTB()
        GYSTB()
        ZTTB()
        JBRTB()
        BMTB()

    End Sub

    ''' <summary>
    ''' This has no Handles clause, so it runs only if it is attached with AddHandler; its striping
    ''' matches RKD4DataGridView_CellFormatting.
    ''' </summary>
    Private Sub RKD4DataGridView_CellFormatting1(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs)
        If e.RowIndex Mod 2 = 0 Then
            e.CellStyle.BackColor = Color.AntiqueWhite
        Else
            e.CellStyle.BackColor = Color.PowderBlue
        End If
    End Sub

    Private Sub RKD3DataGridView_CellFormatting1(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs)
        If e.RowIndex Mod 2 = 0 Then
            e.CellStyle.BackColor = Color.AntiqueWhite
        Else
            e.CellStyle.BackColor = Color.PowderBlue
        End If
    End Sub

    Private Sub RKD5DataGridView_CellFormatting1(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs)
        If e.RowIndex Mod 2 = 0 Then
            e.CellStyle.BackColor = Color.AntiqueWhite
        Else
            e.CellStyle.BackColor = Color.PowderBlue
        End If
    End Sub

    Private Sub RKD1DataGridView_CellFormatting1(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs)
        If e.RowIndex Mod 2 = 0 Then
            e.CellStyle.BackColor = Color.AntiqueWhite
        Else
            e.CellStyle.BackColor = Color.PowderBlue
        End If
    End Sub

    Private Sub RKD2DataGridView_CellFormatting1(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs)
        If e.RowIndex Mod 2 = 0 Then
            e.CellStyle.BackColor = Color.AntiqueWhite
        Else
            e.CellStyle.BackColor = Color.PowderBlue
        End If
    End Sub
    '格式化表格
    Private Sub RKDDataGridView_CellFormatting1(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs)
        If e.RowIndex Mod 2 = 0 Then
            e.CellStyle.BackColor = Color.AntiqueWhite
        Else
            e.CellStyle.BackColor = Color.PowderBlue
        End If
    End Sub

    ''' <summary>
    ''' Same even/odd striping for RKDDataGridView1, wired through its Handles clause.
    ''' </summary>
    Private Sub RKDDataGridView1_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles RKDDataGridView1.CellFormatting
        If e.RowIndex Mod 2 = 0 Then
            e.CellStyle.BackColor = Color.AntiqueWhite
        Else
            e.CellStyle.BackColor = Color.PowderBlue
        End If
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        '按钮管理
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
    End Sub

    Private Sub RKD2DataGridView_CellContentClick_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    Private Sub RKD1DataGridView_CellContentClick_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    Private Sub RKDDataGridView_CellContentClick_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    Private Sub RKD4DataGridView_CellContentClick_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    Private Sub RKD5DataGridView_CellContentClick_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    Private Sub DataGridView5_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView5.CellContentClick

    End Sub

    ''' <summary>
    ''' Wired by Handles to DataGridView5: row 4 gets AntiqueWhite and row 5 gets PowderBlue, as in
    ''' the other grids.
    ''' </summary>
    Private Sub DataGridView5_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DataGridView5.CellFormatting
        If e.RowIndex Mod 2 = 0 Then
            e.CellStyle.BackColor = Color.AntiqueWhite
        Else
            e.CellStyle.BackColor = Color.PowderBlue
        End If
    End Sub

    Private Sub DataGridView4_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView4.CellContentClick

    End Sub

    ''' <summary>
    ''' Same even/odd striping for DataGridView4, based on the row index alone.
    ''' </summary>
    Private Sub DataGridView4_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DataGridView4.CellFormatting
        If e.RowIndex Mod 2 = 0 Then
            e.CellStyle.BackColor = Color.AntiqueWhite
        Else
            e.CellStyle.BackColor = Color.PowderBlue
        End If
    End Sub

    Private Sub DataGridView3_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    ''' <summary>
    ''' Same even/odd striping for DataGridView3, so every grid on the form alternates colors in the
    ''' same way.
    ''' </summary>
    Private Sub DataGridView3_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DataGridView3.CellFormatting
        If e.RowIndex Mod 2 = 0 Then
            e.CellStyle.BackColor = Color.AntiqueWhite
        Else
            e.CellStyle.BackColor = Color.PowderBlue
        End If
    End Sub

    Private Sub DataGridView2_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    ''' <summary>
    ''' Same even/odd striping for DataGridView2.
    ''' </summary>
    Private Sub DataGridView2_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DataGridView2.CellFormatting
        If e.RowIndex Mod 2 = 0 Then
            e.CellStyle.BackColor = Color.AntiqueWhite
        Else
            e.CellStyle.BackColor = Color.PowderBlue
        End If
    End Sub

    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    ''' <summary>
    ''' Same even/odd striping for DataGridView1; a change to the colors must be repeated in each of
    ''' these handlers.
    ''' </summary>
    Private Sub DataGridView1_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DataGridView1.CellFormatting
        If e.RowIndex Mod 2 = 0 Then
            e.CellStyle.BackColor = Color.AntiqueWhite
        Else
            e.CellStyle.BackColor = Color.PowderBlue
        End If
    End Sub

    Private Sub RKDDataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub
End Class
