''' <summary>
''' Configures a one-date month picker and lists Customers whose fup falls in the chosen month,
''' totalling instl_prem.
''' </summary>
Public Class frmDuePremium

    Public Sub New()
        InitializeComponent()
        Dates = 1
        lblFrom.Text = "Month:"
        dtpFrom.Format = DateTimePickerFormat.Custom
        dtpFrom.CustomFormat = "MMMM yyyy"
        Sql = "select policy_no, short_name, plan, mode, instl_prem, fup from Customers where DATEDIFF('m', ?, fup)=0 order by fup"
        TotalColumn = "instl_prem"
    End Sub
End Class
