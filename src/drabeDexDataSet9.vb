''' <summary>
''' The payment vouchers of table FKD grouped by one field each, the voucher count under FKDID.
''' </summary>
Public Class drabeDexDataSet9
    Inherits DataSet

    ''' <summary>
    ''' The FKDID column of each table holds a count of vouchers, not a voucher id. Every fill
    ''' filters on RQ, so FKD must have that date column even though no table here shows it.
    ''' </summary>
    Public ReadOnly Property FKD As DataTable = GroupTableAdapter.AddTable(Me, "FKD", "GYS", "FKDID")
    Public ReadOnly Property FKD1 As DataTable = GroupTableAdapter.AddTable(Me, "FKD1", "FKFS", "FKDID")
    Public ReadOnly Property FKD2 As DataTable = GroupTableAdapter.AddTable(Me, "FKD2", "ZH", "FKDID")
    Public ReadOnly Property FKD3 As DataTable = GroupTableAdapter.AddTable(Me, "FKD3", "JBR", "FKDID")
    Public ReadOnly Property FKD4 As DataTable = GroupTableAdapter.AddTable(Me, "FKD4", "BM", "FKDID")
    Public ReadOnly Property FKD5 As DataTable = GroupTableAdapter.AddTable(Me, "FKD5", "STATUS", "FKDID")
End Class

Namespace drabeDexDataSet9TableAdapters

    ''' <summary>FKD by supplier.</summary>
    Public Class FKDTableAdapter
        Inherits GroupTableAdapter

        ''' <summary>
        ''' Builds SELECT GYS, CAST(COUNT(FKDID) AS integer) AS FKDID FROM FKD, grouped and ordered
        ''' by GYS, so rows come back sorted by supplier.
        ''' </summary>
        Public Sub New()
            MyBase.New("FKD", "GYS", "FKDID")
        End Sub

        ''' <summary>
        ''' The base clears the table before filling it, so calling this again with new dates
        ''' replaces the rows rather than adding to them.
        ''' </summary>
        Public Sub FillByGYS(ByVal table As DataTable, ByVal d1 As Date, ByVal d2 As Date)
            FillByRange(table, d1, d2)
        End Sub

        ''' <summary>
        ''' A value that no voucher in the range carries leaves the table empty rather than
        ''' unchanged, because the clear happens before the query runs.
        ''' </summary>
        Public Sub FillByGYSFL(ByVal table As DataTable, ByVal value As String, ByVal d1 As Date, ByVal d2 As Date)
            FillByValue(table, value, d1, d2)
        End Sub
    End Class

    ''' <summary>FKD by payment method.</summary>
    Public Class FKD1TableAdapter
        Inherits GroupTableAdapter

        Public Sub New()
            MyBase.New("FKD", "FKFS", "FKDID")
        End Sub

        Public Sub FillByFKFS(ByVal table As DataTable, ByVal d1 As Date, ByVal d2 As Date)
            FillByRange(table, d1, d2)
        End Sub

        Public Sub FillByFKFSFL(ByVal table As DataTable, ByVal value As String, ByVal d1 As Date, ByVal d2 As Date)
            FillByValue(table, value, d1, d2)
        End Sub
    End Class

    ''' <summary>FKD by account.</summary>
    Public Class FKD2TableAdapter
        Inherits GroupTableAdapter

        Public Sub New()
            MyBase.New("FKD", "ZH", "FKDID")
        End Sub

        Public Sub FillByZH(ByVal table As DataTable, ByVal d1 As Date, ByVal d2 As Date)
            FillByRange(table, d1, d2)
        End Sub

        Public Sub FillByZHFL(ByVal table As DataTable, ByVal value As String, ByVal d1 As Date, ByVal d2 As Date)
            FillByValue(table, value, d1, d2)
        End Sub
    End Class

    ''' <summary>FKD by handler.</summary>
    Public Class FKD3TableAdapter
        Inherits GroupTableAdapter

        Public Sub New()
            MyBase.New("FKD", "JBR", "FKDID")
        End Sub

        Public Sub FillByJBR(ByVal table As DataTable, ByVal d1 As Date, ByVal d2 As Date)
            FillByRange(table, d1, d2)
        End Sub

        Public Sub FillByJBRFL(ByVal table As DataTable, ByVal value As String, ByVal d1 As Date, ByVal d2 As Date)
            FillByValue(table, value, d1, d2)
        End Sub
    End Class

    ''' <summary>FKD by department.</summary>
    Public Class FKD4TableAdapter
        Inherits GroupTableAdapter

        Public Sub New()
            MyBase.New("FKD", "BM", "FKDID")
        End Sub

        Public Sub FillByBM(ByVal table As DataTable, ByVal d1 As Date, ByVal d2 As Date)
            FillByRange(table, d1, d2)
        End Sub

        Public Sub FillByBMFL(ByVal table As DataTable, ByVal value As String, ByVal d1 As Date, ByVal d2 As Date)
            FillByValue(table, value, d1, d2)
        End Sub
    End Class

    ''' <summary>FKD by status.</summary>
    Public Class FKD5TableAdapter
        Inherits GroupTableAdapter

        Public Sub New()
            MyBase.New("FKD", "STATUS", "FKDID")
        End Sub

        Public Sub FillBySTATUS(ByVal table As DataTable, ByVal d1 As Date, ByVal d2 As Date)
            FillByRange(table, d1, d2)
        End Sub

        Public Sub FillBySTATUSFL(ByVal table As DataTable, ByVal value As String, ByVal d1 As Date, ByVal d2 As Date)
            FillByValue(table, value, d1, d2)
        End Sub
    End Class

End Namespace
