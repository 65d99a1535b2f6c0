Imports System.Reflection
Imports Npgsql

''' <summary>
''' The local database the forms read, shared by every test: each test empties it and writes what it needs,
''' so the tests run one at a time. Dates are relative to today, since the forms open on the current month.
''' </summary>
Module Db
    Public ReadOnly First As Date = New Date(Today.Year, Today.Month, 1)

    Public Sub Exec(ByVal sql As String, ByVal ParamArray values() As Object)
        Using connection As New NpgsqlConnection(drabeDexTableAdapter.ConnectionString)
            Dim command As New NpgsqlCommand(sql, connection)
            For i = 0 To values.Length - 1
                command.Parameters.AddWithValue("p" & i, values(i))
            Next
            connection.Open()
            command.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' The lists, and four vouchers in FKD and in RKD: 1 on the first of the month, 2 and 3 today, 4 on the
    ''' day before the first.
    ''' </summary>
    Public Sub Seed()
        Exec("TRUNCATE FKD, RKD, GYS, ZFFS, ZHXX, BM, CK, Employee")
        Exec("INSERT INTO GYS VALUES ('华北钢材'), ('东方电子'), ('南方五金'); INSERT INTO ZFFS VALUES ('现金'), ('转账');
              INSERT INTO ZHXX VALUES ('工行基本户'), ('建行一般户'); INSERT INTO BM VALUES ('采购部'), ('财务部');
              INSERT INTO CK VALUES ('一号仓'), ('二号仓'); INSERT INTO Employee VALUES ('张三'), ('李四')")
        Payment(1, First, "华北钢材", "现金", "工行基本户", "张三", "采购部", "已审核")
        Payment(2, Today, "东方电子", "转账", "建行一般户", "李四", "财务部", "未审核")
        Payment(3, Today, "华北钢材", "转账", "工行基本户", "张三", "采购部", "已审核")
        Payment(4, First.AddDays(-1), "南方五金", "现金", "建行一般户", "李四", "财务部", "作废")
        StockIn(1, First, "采购入库", "华北钢材", "一号仓", "张三", "采购部", "已审核")
        StockIn(2, Today, "退货入库", "东方电子", "二号仓", "李四", "财务部", "未审核")
        StockIn(3, Today, "采购入库", "华北钢材", "一号仓", "张三", "采购部", "已审核")
        StockIn(4, First.AddDays(-1), "调拨入库", "南方五金", "二号仓", "李四", "财务部", "作废")
    End Sub

    Public Sub Payment(ByVal id As Integer, ByVal rq As Date, ByVal gys As String, ByVal fkfs As String, ByVal zh As String, ByVal jbr As String, ByVal bm As String, ByVal status As String)
        Exec("INSERT INTO FKD VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7)", id, rq, gys, fkfs, zh, jbr, bm, status)
    End Sub

    Public Sub StockIn(ByVal id As Integer, ByVal rq As Date, ByVal lx As String, ByVal gys As String, ByVal ck As String, ByVal jbr As String, ByVal bm As String, ByVal status As String)
        Exec("INSERT INTO RKD VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7)", id, rq, lx, gys, ck, jbr, bm, status)
    End Sub

    ''' <summary>"name=count" pairs, ordered, so that two listings compare whatever their order.</summary>
    Public Function Sorted(ByVal pairs As IEnumerable(Of String)) As String
        Return String.Join(",", pairs.OrderBy(Function(p) p, StringComparer.Ordinal))
    End Function

    Public Function Sorted(ByVal pairs As String) As String
        Return Sorted(pairs.Split(","c))
    End Function

    ''' <summary>A grouped table as its "field=count" pairs.</summary>
    Public Function Counts(ByVal table As DataTable) As String
        Return Sorted(table.Rows.Cast(Of DataRow).Select(Function(r) $"{r(0)}={r(1)}"))
    End Function

    ''' <summary>The counts of every table of a dataset, in table order.</summary>
    Public Function Snapshot(ByVal dataSet As DataSet) As String()
        Return dataSet.Tables.Cast(Of DataTable).Select(AddressOf Counts).ToArray()
    End Function

    ''' <summary>A chart's series 单据数量 as "label=value" pairs.</summary>
    Public Function Points(ByVal chart As System.Windows.Forms.DataVisualization.Charting.Chart) As String
        Return Sorted(chart.Series("单据数量").Points.Select(Function(p) $"{p.Tag}={p.Y}"))
    End Function

    Public Function Ids(ByVal table As DataTable) As String
        Return String.Join(",", table.Rows.Cast(Of DataRow).Select(Function(r) CInt(r(0))).OrderBy(Function(i) i))
    End Function

    Public Function Items(ByVal combo As ToolStripComboBox) As String
        Return String.Join(",", combo.Items.Cast(Of Object))
    End Function

    ''' <summary>
    ''' Sets each combo to a value, which leaves only that value's count in its own table and every other table
    ''' as it was, then back to 显示全部, which shows every table as at first; each chart follows its table.
    ''' </summary>
    Public Sub AssertEachComboFiltersItsOwnTable(ByVal dataSet As DataSet, ByVal combos As IEnumerable(Of Tuple(Of ToolStripComboBox, DataTable, String, Integer)), ByVal pages As IEnumerable(Of Tuple(Of DataGridView, System.Windows.Forms.DataVisualization.Charting.Chart, DataTable)))
        Dim all = Snapshot(dataSet)
        For Each combo In combos
            Dim expected = CType(all.Clone(), String())
            expected(dataSet.Tables.IndexOf(combo.Item2)) = combo.Item3 & "=" & combo.Item4
            combo.Item1.Text = combo.Item3
            Assert.Equal(expected, Snapshot(dataSet))
            AssertPages(pages)
            combo.Item1.Text = "显示全部"
            Assert.Equal(all, Snapshot(dataSet))
            AssertPages(pages)
        Next
    End Sub

    ''' <summary>Each chart shows its table, and each summary grid its rows.</summary>
    Public Sub AssertPages(ByVal pages As IEnumerable(Of Tuple(Of DataGridView, System.Windows.Forms.DataVisualization.Charting.Chart, DataTable)))
        For Each page In pages
            Assert.Equal(Counts(page.Item3), Points(page.Item2))
            Assert.Equal(page.Item3.Rows.Count, page.Item1.Rows.Count)
        Next
    End Sub

    ''' <summary>
    ''' Raises CellFormatting on every grid of the form as the grid does for a cell: even rows are AntiqueWhite,
    ''' odd rows PowderBlue, and so is the header row (-1).
    ''' </summary>
    Public Sub AssertStripes(ByVal form As Form)
        Dim grids = Descendants(form).OfType(Of DataGridView)().ToList()
        Assert.Equal(12, grids.Count)
        Dim raise = GetType(DataGridView).GetMethod("OnCellFormatting", BindingFlags.Instance Or BindingFlags.NonPublic)
        For Each grid In grids
            For Each stripe In {(-1, Color.PowderBlue), (0, Color.AntiqueWhite), (1, Color.PowderBlue), (2, Color.AntiqueWhite)}
                Dim e As New DataGridViewCellFormattingEventArgs(0, stripe.Item1, Nothing, GetType(String), New DataGridViewCellStyle)
                raise.Invoke(grid, {e})
                Assert.Equal(stripe.Item2, e.CellStyle.BackColor)
            Next
        Next
    End Sub

    ''' <summary>Runs act, closing each message box that it shows; returns how many it showed.</summary>
    Public Function MessagesShownBy(ByVal act As Action) As Integer
        Dim shown = 0
        Using timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick, Sub()
                                       For Each box In Application.OpenForms.Cast(Of Form).Where(Function(f) f.Modal).ToList()
                                           shown += 1
                                           box.Close()
                                       Next
                                   End Sub
            timer.Start()
            act()
        End Using
        Return shown
    End Function

    Private Function Descendants(ByVal control As Control) As IEnumerable(Of Control)
        Return control.Controls.Cast(Of Control).SelectMany(Function(c) {c}.Concat(Descendants(c)))
    End Function
End Module
