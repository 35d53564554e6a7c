Public Class frmUpdate

End Class
