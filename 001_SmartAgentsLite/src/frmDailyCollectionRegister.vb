''' <summary>
''' Sets up a one-date Receipts query on rec_date, totalled on amount.
''' </summary>
Public Class frmDailyCollectionRegister

    Public Sub New()
        InitializeComponent()
        Dates = 1
        lblFrom.Text = "Date:"
        Sql = "select * from Receipts where rec_date=? order by policy_no"
        TotalColumn = "amount"
    End Sub
End Class
