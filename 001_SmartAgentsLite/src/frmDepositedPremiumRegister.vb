Public Class frmDepositedPremiumRegister

End Class
