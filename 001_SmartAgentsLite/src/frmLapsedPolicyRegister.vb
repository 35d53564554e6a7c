Public Class frmLapsedPolicyRegister

    Public Sub New()
        InitializeComponent()
        ' 41 is the Lapse status code that frmNewClient stores.
        Sql = "select policy_no, short_name, plan, mode, instl_prem, fup from Customers where status=41 order by policy_no"
    End Sub
End Class
