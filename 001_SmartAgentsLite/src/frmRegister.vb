Public Class frmRegister

End Class
