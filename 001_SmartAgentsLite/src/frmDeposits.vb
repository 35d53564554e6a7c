Public Class frmDeposits

End Class
