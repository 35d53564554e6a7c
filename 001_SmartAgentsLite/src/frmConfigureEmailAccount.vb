Public Class frmConfigureEmailAccount

End Class
