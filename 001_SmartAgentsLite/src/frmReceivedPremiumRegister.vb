''' <summary>
''' Lists receipts dated from dtpFrom through dtpTo, both included, with their amounts totalled.
''' </summary>
Public Class frmReceivedPremiumRegister

    Public Sub New()
        InitializeComponent()
        Dates = 2
        Sql = "select * from Receipts where rec_date between ? and ? order by rec_date"
        TotalColumn = "amount"
    End Sub
End Class
