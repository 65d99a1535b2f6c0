''' <summary>
''' The stock-in vouchers of table RKD grouped by one field each, the voucher count under RKDID.
''' </summary>
Public Class drabeDexDataSet10
    Inherits DataSet

    ''' <summary>
    ''' Each property adds its table to this dataset as the dataset is built, so Tables holds RKD to
    ''' RKD5 in declaration order. The first column is named after the grouping field and the second
    ''' after the key. These match the column aliases of the SELECT that the paired adapter builds,
    ''' and the count is cast to integer in SQL so it fits the Integer column.
    ''' </summary>
    Public ReadOnly Property RKD As DataTable = GroupTableAdapter.AddTable(Me, "RKD", "LX", "RKDID")
    Public ReadOnly Property RKD1 As DataTable = GroupTableAdapter.AddTable(Me, "RKD1", "CK", "RKDID")
    Public ReadOnly Property RKD2 As DataTable = GroupTableAdapter.AddTable(Me, "RKD2", "GYS", "RKDID")
    Public ReadOnly Property RKD3 As DataTable = GroupTableAdapter.AddTable(Me, "RKD3", "JBR", "RKDID")
    Public ReadOnly Property RKD4 As DataTable = GroupTableAdapter.AddTable(Me, "RKD4", "BM", "RKDID")
    Public ReadOnly Property RKD5 As DataTable = GroupTableAdapter.AddTable(Me, "RKD5", "STATUS", "RKDID")
End Class

Namespace drabeDexDataSet10TableAdapters

    ''' <summary>RKD by type.</summary>
    Public Class RKDTableAdapter
        Inherits GroupTableAdapter

        ''' <summary>
        ''' Fixes the query for this adapter: SELECT LX, CAST(COUNT(RKDID) AS integer) AS RKDID FROM
        ''' RKD, grouped and ordered by LX. The five adapters below differ from it only in the
        ''' field.
        ''' </summary>
        Public Sub New()
            MyBase.New("RKD", "LX", "RKDID")
        End Sub

        ''' <summary>
        ''' Both dates are cast to date in SQL, so any time of day on either bound is dropped. With
        ''' d1 on the first of the month and d2 today at 15:00, vouchers dated today still count.
        ''' With d1 after d2, BETWEEN matches nothing and the cleared table stays empty.
        ''' </summary>
        Public Sub FillByLX(ByVal table As DataTable, ByVal d1 As Date, ByVal d2 As Date)
            FillByRange(table, d1, d2)
        End Sub

        Public Sub FillByLXFL(ByVal table As DataTable, ByVal value As String, ByVal d1 As Date, ByVal d2 As Date)
            FillByValue(table, value, d1, d2)
        End Sub
    End Class

    ''' <summary>RKD by warehouse.</summary>
    Public Class RKD1TableAdapter
        Inherits GroupTableAdapter

        Public Sub New()
            MyBase.New("RKD", "CK", "RKDID")
        End Sub

        Public Sub FillByCK(ByVal table As DataTable, ByVal d1 As Date, ByVal d2 As Date)
            FillByRange(table, d1, d2)
        End Sub

        Public Sub FillByCKFL(ByVal table As DataTable, ByVal value As String, ByVal d1 As Date, ByVal d2 As Date)
            FillByValue(table, value, d1, d2)
        End Sub
    End Class

    ''' <summary>RKD by supplier.</summary>
    Public Class RKD2TableAdapter
        Inherits GroupTableAdapter

        Public Sub New()
            MyBase.New("RKD", "GYS", "RKDID")
        End Sub

        Public Sub FillByGYS(ByVal table As DataTable, ByVal d1 As Date, ByVal d2 As Date)
            FillByRange(table, d1, d2)
        End Sub

        Public Sub FillByGYSFL(ByVal table As DataTable, ByVal value As String, ByVal d1 As Date, ByVal d2 As Date)
            FillByValue(table, value, d1, d2)
        End Sub
    End Class

    ''' <summary>RKD by handler.</summary>
    Public Class RKD3TableAdapter
        Inherits GroupTableAdapter

        Public Sub New()
            MyBase.New("RKD", "JBR", "RKDID")
        End Sub

        Public Sub FillByJBR(ByVal table As DataTable, ByVal d1 As Date, ByVal d2 As Date)
            FillByRange(table, d1, d2)
        End Sub

        Public Sub FillByJBRFL(ByVal table As DataTable, ByVal value As String, ByVal d1 As Date, ByVal d2 As Date)
            FillByValue(table, value, d1, d2)
        End Sub
    End Class

    ''' <summary>RKD by department.</summary>
    Public Class RKD4TableAdapter
        Inherits GroupTableAdapter

        Public Sub New()
            MyBase.New("RKD", "BM", "RKDID")
        End Sub

        Public Sub FillByBM(ByVal table As DataTable, ByVal d1 As Date, ByVal d2 As Date)
            FillByRange(table, d1, d2)
        End Sub

        Public Sub FillByBMFL(ByVal table As DataTable, ByVal value As String, ByVal d1 As Date, ByVal d2 As Date)
            FillByValue(table, value, d1, d2)
        End Sub
    End Class

    ''' <summary>RKD by status.</summary>
    Public Class RKD5TableAdapter
        Inherits GroupTableAdapter

        Public Sub New()
            MyBase.New("RKD", "STATUS", "RKDID")
        End Sub

        Public Sub FillBySTATUS(ByVal table As DataTable, ByVal d1 As Date, ByVal d2 As Date)
            FillByRange(table, d1, d2)
        End Sub

        Public Sub FillBySTATUSFL(ByVal table As DataTable, ByVal value As String, ByVal d1 As Date, ByVal d2 As Date)
            FillByValue(table, value, d1, d2)
        End Sub
    End Class

End Namespace
