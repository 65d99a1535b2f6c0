Partial Public Class frmFKHZB
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' ToolStripButton1_Click compares SelectedTab by reference against each of the six pages
    ''' below.
    ''' </summary>
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage

    ''' <summary>
    ''' Refreshes all seven tables for the range DateTimePicker1.Value to DateTimePicker2.Value,
    ''' then calls the six follow-up routines. It runs when the end date changes; both dates are read at call time.
    ''' </summary>
    Private Sub DateTimePicker2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateTimePicker2.ValueChanged
        ' This fill runs before On Error Resume Next is in force. If it throws, the exception
        ' leaves the handler, and none of the grouped tables or follow-up routines run.
        Me.FKDTableAdapter1.FillBySJJY(Me.DrabeDexDataSet4.FKD, Me.DateTimePicker1.Value, Me.DateTimePicker2.Value)
        ' Each fill is followed by closing that adapter's connection, so no adapter leaves its
        ' connection open while the next one runs.
        Me.FKDTableAdapter1.Connection.Close()

        ' From here to the end, a statement that raises an error is skipped and execution moves to
        ' the next one. For example, if FillByGYSFL throws, its Close is still attempted and the
        ' FKD1 block still runs.
        On Error Resume Next
        ' The comparison is against the exact sentinel text. A blank box, or a box holding 显示全部
        ' with an extra space, takes the filtered branch.
        If Me.ToolStripComboBox8.Text = "显示全部" Then
            Me.FKDTableAdapter.FillByGYS(Me.DrabeDexDataSet9.FKD, Me.DateTimePicker1.Value, Me.DateTimePicker2.Value)
            Me.FKDTableAdapter.Connection.Close()
        Else
            ' The combo text goes in as the first argument, ahead of both dates, and the dates
            ' keep the same order as in the unfiltered query.
            Me.FKDTableAdapter.FillByGYSFL(Me.DrabeDexDataSet9.FKD, Me.ToolStripComboBox8.Text, Me.DateTimePicker1.Value, Me.DateTimePicker2.Value)
            Me.FKDTableAdapter.Connection.Close()
        End If

        ' FKD1 follows the same pattern, driven by ToolStripComboBox9. Its result is independent
        ' of the FKD block above, because each block reads only its own combo box.
        If Me.ToolStripComboBox9.Text = "显示全部" Then
            Me.FKD1TableAdapter.FillByFKFS(Me.DrabeDexDataSet9.FKD1, Me.DateTimePicker1.Value, Me.DateTimePicker2.Value)
            Me.FKD1TableAdapter.Connection.Close()
        Else
            Me.FKD1TableAdapter.FillByFKFSFL(Me.DrabeDexDataSet9.FKD1, Me.ToolStripComboBox9.Text, Me.DateTimePicker1.Value, Me.DateTimePicker2.Value)
            Me.FKD1TableAdapter.Connection.Close()
        End If

        ' FKD2 is driven by ToolStripComboBox5. Combo numbers do not match table numbers, so check
        ' this mapping before moving a filter.
        If Me.ToolStripComboBox5.Text = "显示全部" Then
            Me.FKD2TableAdapter.FillByZH(Me.DrabeDexDataSet9.FKD2, Me.DateTimePicker1.Value, Me.DateTimePicker2.Value)
            Me.FKD2TableAdapter.Connection.Close()
        Else
            Me.FKD2TableAdapter.FillByZHFL(Me.DrabeDexDataSet9.FKD2, Me.ToolStripComboBox5.Text, Me.DateTimePicker1.Value, Me.DateTimePicker2.Value)
            Me.FKD2TableAdapter.Connection.Close()
        End If

        ' FKD3 is driven by ToolStripComboBox3.
        If Me.ToolStripComboBox3.Text = "显示全部" Then
            Me.FKD3TableAdapter.FillByJBR(Me.DrabeDexDataSet9.FKD3, Me.DateTimePicker1.Value, Me.DateTimePicker2.Value)
            Me.FKD3TableAdapter.Connection.Close()
        Else
            Me.FKD3TableAdapter.FillByJBRFL(Me.DrabeDexDataSet9.FKD3, Me.ToolStripComboBox3.Text, Me.DateTimePicker1.Value, Me.DateTimePicker2.Value)
            Me.FKD3TableAdapter.Connection.Close()
        End If

        ' FKD5 is driven by ToolStripComboBox2 and is filled before FKD4. No block reads another
        ' block's table, so the order of the fills does not change their results.
        If Me.ToolStripComboBox2.Text = "显示全部" Then
            Me.FKD5TableAdapter.FillBySTATUS(Me.DrabeDexDataSet9.FKD5, Me.DateTimePicker1.Value, Me.DateTimePicker2.Value)
            Me.FKD5TableAdapter.Connection.Close()
        Else
            Me.FKD5TableAdapter.FillBySTATUSFL(Me.DrabeDexDataSet9.FKD5, Me.ToolStripComboBox2.Text, Me.DateTimePicker1.Value, Me.DateTimePicker2.Value)
            Me.FKD5TableAdapter.Connection.Close()
        End If

        ' FKD4 is driven by ToolStripComboBox11.
        If Me.ToolStripComboBox11.Text = "显示全部" Then
            Me.FKD4TableAdapter.FillByBM(Me.DrabeDexDataSet9.FKD4, Me.DateTimePicker1.Value, Me.DateTimePicker2.Value)
            Me.FKD4TableAdapter.Connection.Close()
        Else
            Me.FKD4TableAdapter.FillByBMFL(Me.DrabeDexDataSet9.FKD4, Me.ToolStripComboBox11.Text, Me.DateTimePicker1.Value, Me.DateTimePicker2.Value)
            Me.FKD4TableAdapter.Connection.Close()
        End If

        ' These routines run after every fill, in the order GYSTB, FKFSTB, ZTTB, ZHTB, JBRTB,
        ' BMTB. Because of On Error Resume Next they run even when one of the fills above failed,
        ' and an error inside one of them does not stop the next; the last error is then shown.
        GYSTB()
        FKFSTB()
        ZTTB()
        ZHTB()
        JBRTB()
        BMTB()
        If Err.Number <> 0 Then MsgBox(Err.Description)

    End Sub

    ''' <summary>
    ''' Tests the selected page by reference against each of the six pages in turn. At most one test
    ''' can match, since a TabControl has a single SelectedTab.
    ''' </summary>
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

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

    Private Sub FKDDataGridView_CellContentClick_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    ''' <summary>
    ''' Runs for each cell each time it is formatted for display, so the colour is computed on the
    ''' fly and never stored in the bound table. Worked example: row 0 gets AntiqueWhite, row 1
    ''' PowderBlue, and row 4 AntiqueWhite.
    ''' </summary>
    Private Sub FKDDataGridView_CellFormatting1(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs)
        ' repetition of odd/even code

        If e.RowIndex Mod 2 = 0 Then
            ' this is my even case
            e.CellStyle.BackColor = Color.AntiqueWhite
        Else
            ' this is my default
            e.CellStyle.BackColor = Color.PowderBlue
        End If

    End Sub


    Private Sub FKDDataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    ''' <summary>
    ''' Same parity rule. Every cell in a row shares the same RowIndex, so a whole row gets one
    ''' colour.
    ''' </summary>
    Private Sub FKDDataGridView1_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles FKDDataGridView1.CellFormatting
        ' repetition of odd/even code

        If e.RowIndex Mod 2 = 0 Then
            ' this is my even case
            e.CellStyle.BackColor = Color.AntiqueWhite
        Else
            ' this is my default
            e.CellStyle.BackColor = Color.PowderBlue
        End If

    End Sub

    Private Sub FKD1DataGridView_CellContentClick_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    ''' <summary>
    ''' Same parity rule. The colour follows the displayed row position, so after a re-sort or
    ''' refill the stripes still alternate from the top.
    ''' </summary>
    Private Sub FKD1DataGridView_CellFormatting1(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs)
        ' repetition of odd/even code

        If e.RowIndex Mod 2 = 0 Then
            ' this is my even case
            e.CellStyle.BackColor = Color.AntiqueWhite
        Else
            ' this is my default
            e.CellStyle.BackColor = Color.PowderBlue
        End If

    End Sub

    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    ''' <summary>
    ''' Same rule. Mod 2 only yields 0 or 1 for the non-negative indexes of data rows, so exactly
    ''' one branch applies to each row.
    ''' </summary>
    Private Sub DataGridView1_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DataGridView1.CellFormatting
        ' repetition of odd/even code

        If e.RowIndex Mod 2 = 0 Then
            ' this is my even case
            e.CellStyle.BackColor = Color.AntiqueWhite
        Else
            ' this is my default
            e.CellStyle.BackColor = Color.PowderBlue
        End If

    End Sub

    Private Sub FKD2DataGridView_CellContentClick_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    ''' <summary>
    ''' Same parity rule. Only BackColor is changed, so the font and foreground colour keep whatever
    ''' style the grid already supplies.
    ''' </summary>
    Private Sub FKD2DataGridView_CellFormatting1(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs)
        ' repetition of odd/even code

        If e.RowIndex Mod 2 = 0 Then
            ' this is my even case
            e.CellStyle.BackColor = Color.AntiqueWhite
        Else
            ' this is my default
            e.CellStyle.BackColor = Color.PowderBlue
        End If

    End Sub

    Private Sub DataGridView2_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    ''' <summary>
    ''' Same rule. Editing it here means the other copies must be changed as well for the grids to
    ''' stay consistent.
    ''' </summary>
    Private Sub DataGridView2_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DataGridView2.CellFormatting
        ' repetition of odd/even code

        If e.RowIndex Mod 2 = 0 Then
            ' this is my even case
            e.CellStyle.BackColor = Color.AntiqueWhite
        Else
            ' this is my default
            e.CellStyle.BackColor = Color.PowderBlue
        End If

    End Sub

    Private Sub FKD5DataGridView_CellContentClick_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    ''' <summary>
    ''' Same parity rule. Row 2 gets AntiqueWhite and row 5 PowderBlue.
    ''' </summary>
    Private Sub FKD5DataGridView_CellFormatting1(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs)
        ' repetition of odd/even code

        If e.RowIndex Mod 2 = 0 Then
            ' this is my even case
            e.CellStyle.BackColor = Color.AntiqueWhite
        Else
            ' this is my default
            e.CellStyle.BackColor = Color.PowderBlue
        End If

    End Sub

    Private Sub DataGridView3_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    ''' <summary>
    ''' Same rule. The Else branch covers every odd index, so there is no third colour.
    ''' </summary>
    Private Sub DataGridView3_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DataGridView3.CellFormatting
        ' repetition of odd/even code

        If e.RowIndex Mod 2 = 0 Then
            ' this is my even case
            e.CellStyle.BackColor = Color.AntiqueWhite
        Else
            ' this is my default
            e.CellStyle.BackColor = Color.PowderBlue
        End If

    End Sub

    Private Sub FKD3DataGridView_CellContentClick_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    ''' <summary>
    ''' Same parity rule. Formatting can fire many times for one cell, and it gives the same colour
    ''' each time because it depends only on RowIndex.
    ''' </summary>
    Private Sub FKD3DataGridView_CellFormatting1(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs)
        ' repetition of odd/even code

        If e.RowIndex Mod 2 = 0 Then
            ' this is my even case
            e.CellStyle.BackColor = Color.AntiqueWhite
        Else
            ' this is my default
            e.CellStyle.BackColor = Color.PowderBlue
        End If

    End Sub

    Private Sub DataGridView4_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    ''' <summary>
    ''' Same rule. Setting e.CellStyle affects only how this cell is displayed, not the grid's
    ''' DefaultCellStyle.
    ''' </summary>
    Private Sub DataGridView4_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DataGridView4.CellFormatting
        ' repetition of odd/even code

        If e.RowIndex Mod 2 = 0 Then
            ' this is my even case
            e.CellStyle.BackColor = Color.AntiqueWhite
        Else
            ' this is my default
            e.CellStyle.BackColor = Color.PowderBlue
        End If

    End Sub

    Private Sub FKD4DataGridView_CellContentClick_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    ''' <summary>
    ''' Same parity rule. With an empty result set no data rows exist, so no cell here is coloured.
    ''' </summary>
    Private Sub FKD4DataGridView_CellFormatting1(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs)
        ' repetition of odd/even code

        If e.RowIndex Mod 2 = 0 Then
            ' this is my even case
            e.CellStyle.BackColor = Color.AntiqueWhite
        Else
            ' this is my default
            e.CellStyle.BackColor = Color.PowderBlue
        End If

    End Sub

    Private Sub DataGridView5_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    ''' <summary>
    ''' Same rule. Row 6 gets AntiqueWhite and row 7 PowderBlue.
    ''' </summary>
    Private Sub DataGridView5_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DataGridView5.CellFormatting
        ' repetition of odd/even code

        If e.RowIndex Mod 2 = 0 Then
            ' this is my even case
            e.CellStyle.BackColor = Color.AntiqueWhite
        Else
            ' this is my default
            e.CellStyle.BackColor = Color.PowderBlue
        End If

    End Sub

    Private Sub DataGridView1_CellContentClick_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    ''' <summary>
    ''' Same parity rule. The choice depends only on e.RowIndex, not on the cell's value or column.
    ''' </summary>
    Private Sub DataGridView1_CellFormatting1(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs)
        ' repetition of odd/even code

        If e.RowIndex Mod 2 = 0 Then
            ' this is my even case
            e.CellStyle.BackColor = Color.AntiqueWhite
        Else
            ' this is my default
            e.CellStyle.BackColor = Color.PowderBlue
        End If

    End Sub

    Private Sub DataGridView2_CellContentClick_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    ''' <summary>
    ''' Same rule. Row 10 gets AntiqueWhite and row 11 PowderBlue.
    ''' </summary>
    Private Sub DataGridView2_CellFormatting1(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs)
        ' repetition of odd/even code

        If e.RowIndex Mod 2 = 0 Then
            ' this is my even case
            e.CellStyle.BackColor = Color.AntiqueWhite
        Else
            ' this is my default
            e.CellStyle.BackColor = Color.PowderBlue
        End If

    End Sub

    Private Sub FKD5DataGridView_CellContentClick_2(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    ''' <summary>
    ''' Same parity rule. Its body is identical to FKD5DataGridView_CellFormatting1, so both give
    ''' the same colours for any row.
    ''' </summary>
    Private Sub FKD5DataGridView_CellFormatting2(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs)
        ' repetition of odd/even code

        If e.RowIndex Mod 2 = 0 Then
            ' this is my even case
            e.CellStyle.BackColor = Color.AntiqueWhite
        Else
            ' this is my default
            e.CellStyle.BackColor = Color.PowderBlue
        End If

    End Sub

    Private Sub DataGridView3_CellContentClick_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    ''' <summary>
    ''' Same rule, identical to DataGridView3_CellFormatting.
    ''' </summary>
    Private Sub DataGridView3_CellFormatting1(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs)
        ' repetition of odd/even code

        If e.RowIndex Mod 2 = 0 Then
            ' this is my even case
            e.CellStyle.BackColor = Color.AntiqueWhite
        Else
            ' this is my default
            e.CellStyle.BackColor = Color.PowderBlue
        End If

    End Sub

    Private Sub FKD3DataGridView_CellContentClick_2(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    ''' <summary>
    ''' Same parity rule, identical to FKD3DataGridView_CellFormatting1. Row 8 gets AntiqueWhite.
    ''' </summary>
    Private Sub FKD3DataGridView_CellFormatting2(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs)
        ' repetition of odd/even code

        If e.RowIndex Mod 2 = 0 Then
            ' this is my even case
            e.CellStyle.BackColor = Color.AntiqueWhite
        Else
            ' this is my default
            e.CellStyle.BackColor = Color.PowderBlue
        End If

    End Sub

    Private Sub DataGridView4_CellContentClick_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    ''' <summary>
    ''' Same rule, identical to DataGridView4_CellFormatting. Row 9 gets PowderBlue.
    ''' </summary>
    Private Sub DataGridView4_CellFormatting1(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs)
        ' repetition of odd/even code

        If e.RowIndex Mod 2 = 0 Then
            ' this is my even case
            e.CellStyle.BackColor = Color.AntiqueWhite
        Else
            ' this is my default
            e.CellStyle.BackColor = Color.PowderBlue
        End If

    End Sub

    Private Sub FKD4DataGridView_CellContentClick_2(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    ''' <summary>
    ''' Same parity rule, identical to FKD4DataGridView_CellFormatting1.
    ''' </summary>
    Private Sub FKD4DataGridView_CellFormatting2(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs)
        ' repetition of odd/even code

        If e.RowIndex Mod 2 = 0 Then
            ' this is my even case
            e.CellStyle.BackColor = Color.AntiqueWhite
        Else
            ' this is my default
            e.CellStyle.BackColor = Color.PowderBlue
        End If

    End Sub

    Private Sub DataGridView5_CellContentClick_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    ''' <summary>
    ''' Same rule, identical to DataGridView5_CellFormatting. Row 12 gets AntiqueWhite and row 13
    ''' PowderBlue.
    ''' </summary>
    Private Sub DataGridView5_CellFormatting1(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs)
        ' repetition of odd/even code

        If e.RowIndex Mod 2 = 0 Then
            ' this is my even case
            e.CellStyle.BackColor = Color.AntiqueWhite
        Else
            ' this is my default
            e.CellStyle.BackColor = Color.PowderBlue
        End If

    End Sub
End Class
