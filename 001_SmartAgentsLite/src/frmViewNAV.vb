Public Class frmViewNAV

End Class
