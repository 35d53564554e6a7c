Public Class frmClientDetailsRegister

End Class
