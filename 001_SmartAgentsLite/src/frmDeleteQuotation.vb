Public Class frmDeleteQuotation

End Class
