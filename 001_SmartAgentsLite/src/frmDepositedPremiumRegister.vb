''' <summary>
''' Configures two dates, a sub_date range query on Submission, and premium as TotalColumn.
''' </summary>
Public Class frmDepositedPremiumRegister

    Public Sub New()
        InitializeComponent()
        Dates = 2
        Sql = "select * from Submission where sub_date between ? and ? order by sub_date"
        TotalColumn = "premium"
    End Sub
End Class
