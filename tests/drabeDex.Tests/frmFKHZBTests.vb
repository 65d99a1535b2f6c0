''' <summary>The payment summary, driven as a user drives it.</summary>
Public Class frmFKHZBTests

    ''' <summary>
    ''' Pairs each summary grid with the chart on the same page and the table it shows. The pairing
    ''' follows the page, not the number: FKD5 goes with Chart4 and FKD3 with Chart5.
    ''' </summary>
    Private Shared Function Pages(ByVal f As frmFKHZB) As IEnumerable(Of Tuple(Of DataGridView, System.Windows.Forms.DataVisualization.Charting.Chart, DataTable))
        Dim ds = f.DrabeDexDataSet9
        Return {Tuple.Create(f.FKDDataGridView, f.Chart1, ds.FKD), Tuple.Create(f.FKD1DataGridView, f.Chart2, ds.FKD1),
                Tuple.Create(f.FKD2DataGridView, f.Chart3, ds.FKD2), Tuple.Create(f.FKD5DataGridView, f.Chart4, ds.FKD5),
                Tuple.Create(f.FKD3DataGridView, f.Chart5, ds.FKD3), Tuple.Create(f.FKD4DataGridView, f.Chart6, ds.FKD4)}
    End Function

    <Fact>
    Public Sub OpeningShowsTheMonthOnEveryPage()
        Seed()
        Using f As New frmFKHZB
            f.Show()
            ' Load fills each table more than once: a repeated fill adds no row twice.
            Dim ds = f.DrabeDexDataSet9
            ' Voucher 4 is dated before the first, so it is out of range. 华北钢材 counts vouchers 1
            ' and 3, 东方电子 counts voucher 2, and 南方五金 gets no row.
            Assert.Equal(Sorted("华北钢材=2,东方电子=1"), Counts(ds.FKD))
            Assert.Equal(Sorted("现金=1,转账=2"), Counts(ds.FKD1))
            Assert.Equal(Sorted("工行基本户=2,建行一般户=1"), Counts(ds.FKD2))
            Assert.Equal(Sorted("张三=2,李四=1"), Counts(ds.FKD3))
            Assert.Equal(Sorted("采购部=2,财务部=1"), Counts(ds.FKD4))
            Assert.Equal(Sorted("已审核=2,未审核=1"), Counts(ds.FKD5))
            ' The first of the month and today are in the range, the day before the first is not.
            Assert.Equal("1,2,3", Ids(f.DrabeDexDataSet4.FKD))
            Assert.Equal(3, f.FKDDataGridView1.Rows.Count)
            AssertPages(Pages(f))
            ' Each combo lists 显示全部 first and then its list table in table order, so 南方五金 appears
            ' even with no voucher this month.
            Assert.Equal("显示全部,华北钢材,东方电子,南方五金", Items(f.ToolStripComboBox8))
            Assert.Equal("显示全部,现金,转账", Items(f.ToolStripComboBox9))
            Assert.Equal("显示全部,工行基本户,建行一般户", Items(f.ToolStripComboBox5))
            Assert.Equal("显示全部,张三,李四", Items(f.ToolStripComboBox3))
            Assert.Equal("显示全部,采购部,财务部", Items(f.ToolStripComboBox11))
        End Using
    End Sub

    <Fact>
    Public Sub EachComboFiltersItsOwnTableOnly()
        Seed()
        Using f As New frmFKHZB
            f.Show()
            Dim ds = f.DrabeDexDataSet9
            ' Each tuple gives a combo, the table it filters, a value and the expected count. For
            ' example, 建行一般户 gives 1 because voucher 4 on that account falls out of range.
            AssertEachComboFiltersItsOwnTable(ds, {Tuple.Create(f.ToolStripComboBox8, ds.FKD, "华北钢材", 2), Tuple.Create(f.ToolStripComboBox9, ds.FKD1, "现金", 1),
                Tuple.Create(f.ToolStripComboBox5, ds.FKD2, "建行一般户", 1), Tuple.Create(f.ToolStripComboBox3, ds.FKD3, "张三", 2),
                Tuple.Create(f.ToolStripComboBox11, ds.FKD4, "财务部", 1), Tuple.Create(f.ToolStripComboBox2, ds.FKD5, "未审核", 1)}, Pages(f))
            ' The field must equal the text: a name typed in part matches nothing.
            f.ToolStripComboBox8.Text = "华北"
            Assert.Empty(ds.FKD.Rows)
        End Using
    End Sub

    <Fact>
    Public Sub NewStartOrEndDateReloadsEveryPage()
        Seed()
        ' Voucher 5, dated tomorrow, stays outside the opening range and enters only when the end
        ' date moves to tomorrow.
        Payment(5, Today.AddDays(1), "东方电子", "现金", "建行一般户", "李四", "财务部", "未审核")
        Using f As New frmFKHZB
            f.Show()
            f.ToolStripComboBox8.Text = "东方电子"
            ' The earlier start brings voucher 4 in. FKD stays at 东方电子=1 because its combo still
            ' filters, while FKD1 becomes 现金 for vouchers 1 and 4 and 转账 for vouchers 2 and 3.
            f.DateTimePicker1.Value = First.AddDays(-1)
            Assert.Equal("1,2,3,4", Ids(f.DrabeDexDataSet4.FKD))
            Assert.Equal("东方电子=1", Counts(f.DrabeDexDataSet9.FKD))
            Assert.Equal(Sorted("现金=2,转账=2"), Counts(f.DrabeDexDataSet9.FKD1))
            Assert.Equal(Sorted("已审核=2,未审核=1,作废=1"), Counts(f.DrabeDexDataSet9.FKD5))
            AssertPages(Pages(f))
            ' Voucher 5 joins, so 建行一般户 counts vouchers 2, 4 and 5.
            f.DateTimePicker2.Value = Today.AddDays(1)
            Assert.Equal("1,2,3,4,5", Ids(f.DrabeDexDataSet4.FKD))
            Assert.Equal("东方电子=2", Counts(f.DrabeDexDataSet9.FKD))
            Assert.Equal(Sorted("工行基本户=2,建行一般户=3"), Counts(f.DrabeDexDataSet9.FKD2))
            Assert.Equal(Sorted("张三=2,李四=3"), Counts(f.DrabeDexDataSet9.FKD3))
            Assert.Equal(Sorted("采购部=2,财务部=3"), Counts(f.DrabeDexDataSet9.FKD4))
            AssertPages(Pages(f))
            ' A fill that fails is reported, and the other tables still follow the new date.
            f.FKD3TableAdapter.Connection = New Npgsql.NpgsqlConnection(drabeDexTableAdapter.ConnectionString & ";Database=missing")
            Assert.Equal(1, MessagesShownBy(Sub() f.DateTimePicker2.Value = Today))
            Assert.Empty(f.DrabeDexDataSet9.FKD3.Rows)
            Assert.Equal("东方电子=1", Counts(f.DrabeDexDataSet9.FKD))
        End Using
    End Sub

    <Fact>
    Public Sub ShowDataRequeriesWithTheFilters()
        Seed()
        Using f As New frmFKHZB
            f.Show()
            f.ToolStripComboBox9.Text = "转账"
            ' These vouchers are written after loading, so they show only after ToolStripButton5
            ' requeries. The 转账 filter still holds: FKD1 counts vouchers 2, 3 and 5, while FKD
            ' counts 1, 3 and 6 for 华北钢材.
            Payment(5, Today, "东方电子", "转账", "建行一般户", "李四", "财务部", "未审核")
            Payment(6, Today, "华北钢材", "现金", "工行基本户", "张三", "采购部", "已审核")
            f.ToolStripButton5.PerformClick()
            Assert.Equal("转账=3", Counts(f.DrabeDexDataSet9.FKD1))
            Assert.Equal(Sorted("华北钢材=3,东方电子=2"), Counts(f.DrabeDexDataSet9.FKD))
            Assert.Equal(Sorted("已审核=3,未审核=2"), Counts(f.DrabeDexDataSet9.FKD5))
            AssertPages(Pages(f))
        End Using
    End Sub

    <Fact>
    Public Sub CloseClosesTheForm()
        Seed()
        Dim f As New frmFKHZB
        f.Show()
        f.ToolStripButton2.PerformClick()
        Assert.True(f.IsDisposed)
    End Sub

    <Fact>
    Public Sub EveryGridIsStripedByRowParity()
        Seed()
        Using f As New frmFKHZB
            f.Show()
            AssertStripes(f)
        End Using
    End Sub
End Class
