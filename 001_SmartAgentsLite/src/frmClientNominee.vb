Public Class frmClientNominee

End Class
