Public Class frmSVCALC

End Class
