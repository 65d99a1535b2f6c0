''' <summary>
''' The stock-in vouchers of table RKD, every column: the detail list of the stock-in summary.
''' </summary>
Public Class drabeDexDataSet3
    Inherits DataSet

    Public ReadOnly Property RKD As DataTable = VoucherTableAdapter.AddTable(Me, "RKD", "RKDID", "LX", "GYS", "CK", "JBR", "BM", "STATUS")
End Class

Namespace drabeDexDataSet3TableAdapters

    Public Class RKDTableAdapter
        Inherits VoucherTableAdapter

        Public Sub New()
            MyBase.New("RKD")
        End Sub
    End Class

End Namespace
