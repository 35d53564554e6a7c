Public Class frmAgent

End Class
