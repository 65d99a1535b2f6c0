''' <summary>
''' The payment vouchers of table FKD, every column: the detail list of the payment summary.
''' </summary>
Public Class drabeDexDataSet4
    Inherits DataSet

    Public ReadOnly Property FKD As DataTable = VoucherTableAdapter.AddTable(Me, "FKD", "FKDID", "GYS", "FKFS", "ZH", "JBR", "BM", "STATUS")
End Class

Namespace drabeDexDataSet4TableAdapters

    Public Class FKDTableAdapter
        Inherits VoucherTableAdapter

        Public Sub New()
            MyBase.New("FKD")
        End Sub

        ''' <summary>All vouchers.</summary>
        Public Sub Fill(ByVal table As DataTable)
            FillWith(table, SelectAll & " ORDER BY RQ")
        End Sub
    End Class

End Namespace
