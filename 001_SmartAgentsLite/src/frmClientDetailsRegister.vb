''' <summary>
''' Filters by the distinct Customers short names, then lists the chosen client's rows by policy
''' number.
''' </summary>
Public Class frmClientDetailsRegister

    Public Sub New()
        InitializeComponent()
        FilterSql = "select distinct short_name from Customers order by short_name"
        lblFilter.Text = "Client:"
        Sql = "select * from Customers where short_name=? order by policy_no"
    End Sub
End Class
