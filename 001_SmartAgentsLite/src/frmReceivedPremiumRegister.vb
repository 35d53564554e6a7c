Public Class frmReceivedPremiumRegister

End Class
