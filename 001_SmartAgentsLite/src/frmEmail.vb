Public Class frmEmail

End Class
