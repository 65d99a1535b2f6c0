''' <summary>The stock-in summary, driven as a user drives it.</summary>
Public Class frmRKHZBTests

    ''' <summary>
    ''' Pairs each summary grid with the chart and the DataSet10 table on the same page. The chart
    ''' numbers do not follow the table numbers, so RKD goes with Chart11, RKD2 with Chart1 and RKD5
    ''' with Chart3.
    ''' </summary>
    Private Shared Function Pages(ByVal f As frmRKHZB) As IEnumerable(Of Tuple(Of DataGridView, System.Windows.Forms.DataVisualization.Charting.Chart, DataTable))
        Dim ds = f.DrabeDexDataSet10
        Return {Tuple.Create(f.RKDDataGridView, f.Chart11, ds.RKD), Tuple.Create(f.RKD2DataGridView, f.Chart1, ds.RKD2),
                Tuple.Create(f.RKD1DataGridView, f.Chart2, ds.RKD1), Tuple.Create(f.RKD5DataGridView, f.Chart3, ds.RKD5),
                Tuple.Create(f.RKD3DataGridView, f.Chart4, ds.RKD3), Tuple.Create(f.RKD4DataGridView, f.Chart5, ds.RKD4)}
    End Function

    <Fact>
    Public Sub OpeningShowsTheMonthOnEveryPage()
        Seed()
        Using f As New frmRKHZB
            f.Show()
            ' Load fills each table more than once: a repeated fill adds no row twice.
            Dim ds = f.DrabeDexDataSet10
            ' The counts cover only the three records dated this month. Seed's fourth record,
            ' dated the day before the first, is left out.
            Assert.Equal(Sorted("采购入库=2,退货入库=1"), Counts(ds.RKD))
            Assert.Equal(Sorted("一号仓=2,二号仓=1"), Counts(ds.RKD1))
            Assert.Equal(Sorted("华北钢材=2,东方电子=1"), Counts(ds.RKD2))
            Assert.Equal(Sorted("张三=2,李四=1"), Counts(ds.RKD3))
            Assert.Equal(Sorted("采购部=2,财务部=1"), Counts(ds.RKD4))
            Assert.Equal(Sorted("已审核=2,未审核=1"), Counts(ds.RKD5))
            ' The first of the month and today are in the range, the day before the first is not.
            Assert.Equal("1,2,3", Ids(f.DrabeDexDataSet3.RKD))
            Assert.Equal(3, f.DataGridView5.Rows.Count)
            AssertPages(Pages(f))
            ' 南方五金 is listed although no record this month names it, so the combos hold every
            ' known value and not just the month's. 显示全部 comes first.
            Assert.Equal("显示全部,华北钢材,东方电子,南方五金", Items(f.ToolStripComboBox8))
            Assert.Equal("显示全部,一号仓,二号仓", Items(f.ToolStripComboBox9))
            Assert.Equal("显示全部,张三,李四", Items(f.ToolStripComboBox3))
            Assert.Equal("显示全部,采购部,财务部", Items(f.ToolStripComboBox11))
        End Using
    End Sub

    <Fact>
    Public Sub EachComboFiltersItsOwnTableOnly()
        Seed()
        Using f As New frmRKHZB
            f.Show()
            Dim ds = f.DrabeDexDataSet10
            ' Each tuple holds a combo, its table, the text to choose and the rows left, for
            ' example 华北钢材 leaving 2 rows in RKD2. The other tables keep their full counts.
            AssertEachComboFiltersItsOwnTable(ds, {Tuple.Create(f.ToolStripComboBox7, ds.RKD, "退货入库", 1), Tuple.Create(f.ToolStripComboBox8, ds.RKD2, "华北钢材", 2),
                Tuple.Create(f.ToolStripComboBox9, ds.RKD1, "二号仓", 1), Tuple.Create(f.ToolStripComboBox2, ds.RKD5, "已审核", 2),
                Tuple.Create(f.ToolStripComboBox3, ds.RKD3, "李四", 1), Tuple.Create(f.ToolStripComboBox11, ds.RKD4, "采购部", 2)}, Pages(f))
            ' The field must equal the text: a type typed in part matches nothing.
            f.ToolStripComboBox7.Text = "采购"
            Assert.Empty(ds.RKD.Rows)
        End Using
    End Sub

    <Fact>
    Public Sub NewStartOrEndDateReloadsEveryPage()
        Seed()
        ' Record 5 is dated tomorrow, so it stays out until the end date moves.
        StockIn(5, Today.AddDays(1), "退货入库", "东方电子", "二号仓", "李四", "财务部", "未审核")
        Using f As New frmRKHZB
            f.Show()
            ' The warehouse filter is set before the dates change, to show that a reload keeps it.
            f.ToolStripComboBox9.Text = "二号仓"
            f.DateTimePicker1.Value = First.AddDays(-1)
            Assert.Equal("1,2,3,4", Ids(f.DrabeDexDataSet3.RKD))
            ' Records 3 and 4 are in 二号仓, so the filtered RKD1 shows 2 rows rather than 1.
            Assert.Equal("二号仓=2", Counts(f.DrabeDexDataSet10.RKD1))
            Assert.Equal(Sorted("采购入库=2,退货入库=1,调拨入库=1"), Counts(f.DrabeDexDataSet10.RKD))
            Assert.Equal(Sorted("华北钢材=2,东方电子=1,南方五金=1"), Counts(f.DrabeDexDataSet10.RKD2))
            AssertPages(Pages(f))
            ' Tomorrow's record 5 now falls in range. 二号仓 goes to 3, 李四 to 3, and 未审核 to 2.
            f.DateTimePicker2.Value = Today.AddDays(1)
            Assert.Equal("1,2,3,4,5", Ids(f.DrabeDexDataSet3.RKD))
            Assert.Equal("二号仓=3", Counts(f.DrabeDexDataSet10.RKD1))
            Assert.Equal(Sorted("张三=2,李四=3"), Counts(f.DrabeDexDataSet10.RKD3))
            Assert.Equal(Sorted("采购部=2,财务部=3"), Counts(f.DrabeDexDataSet10.RKD4))
            Assert.Equal(Sorted("已审核=2,未审核=2,作废=1"), Counts(f.DrabeDexDataSet10.RKD5))
            AssertPages(Pages(f))
        End Using
    End Sub

    <Fact>
    Public Sub ShowDataRequeriesWithTheFilters()
        Seed()
        Using f As New frmRKHZB
            f.Show()
            f.ToolStripComboBox3.Text = "张三"
            ' Records 5 and 6 are inserted after the form loaded, so they appear only once
            ' ToolStripButton5 requeries.
            StockIn(5, Today, "退货入库", "东方电子", "二号仓", "张三", "财务部", "未审核")
            StockIn(6, Today, "采购入库", "华北钢材", "一号仓", "李四", "采购部", "已审核")
            f.ToolStripButton5.PerformClick()
            ' The 张三 filter survives the requery. Record 6 (李四) is left out of RKD3 but still
            ' counted in RKD (采购入库 2+1) and RKD1 (一号仓 2+1).
            Assert.Equal("张三=3", Counts(f.DrabeDexDataSet10.RKD3))
            Assert.Equal(Sorted("采购入库=3,退货入库=2"), Counts(f.DrabeDexDataSet10.RKD))
            Assert.Equal(Sorted("一号仓=3,二号仓=2"), Counts(f.DrabeDexDataSet10.RKD1))
            AssertPages(Pages(f))
        End Using
    End Sub

    <Fact>
    Public Sub CloseClosesTheForm()
        Seed()
        Dim f As New frmRKHZB
        f.Show()
        f.ToolStripButton2.PerformClick()
        Assert.True(f.IsDisposed)
    End Sub

    <Fact>
    Public Sub EveryGridIsStripedByRowParity()
        Seed()
        Using f As New frmRKHZB
            f.Show()
            AssertStripes(f)
        End Using
    End Sub
End Class
