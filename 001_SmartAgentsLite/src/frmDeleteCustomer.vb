Public Class frmDeleteCustomer

End Class
