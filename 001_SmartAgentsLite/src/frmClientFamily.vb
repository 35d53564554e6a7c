Public Class frmClientFamily

End Class
