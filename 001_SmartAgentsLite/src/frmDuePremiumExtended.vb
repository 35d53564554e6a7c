''' <summary>
''' Configures two dates and lists Customers whose fup lies between them, totalling instl_prem.
''' </summary>
Public Class frmDuePremiumExtended

    Public Sub New()
        InitializeComponent()
        Dates = 2
        Sql = "select policy_no, short_name, plan, mode, instl_prem, fup from Customers where fup between ? and ? order by fup"
        TotalColumn = "instl_prem"
    End Sub
End Class
