Public Class frmRecevPremInPart

End Class
