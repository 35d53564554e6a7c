Public Class frmCoverImages

End Class
