Public Class frmQuotation

End Class
