Public Class frmCustomers

End Class
