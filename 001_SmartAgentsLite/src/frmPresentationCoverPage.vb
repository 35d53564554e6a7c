Public Class frmPresentationCoverPage

End Class
