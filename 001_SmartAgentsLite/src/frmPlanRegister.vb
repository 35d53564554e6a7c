''' <summary>
''' Lists Customers' policies for the plan chosen in the filter, which offers each distinct plan.
''' </summary>
Public Class frmPlanRegister

    Public Sub New()
        InitializeComponent()
        FilterSql = "select distinct plan from Customers order by plan"
        lblFilter.Text = "Plan No:"
        Sql = "select policy_no, short_name, plan, term, sum_assured, mode, instl_prem, fup from Customers where plan=? order by policy_no"
    End Sub
End Class
