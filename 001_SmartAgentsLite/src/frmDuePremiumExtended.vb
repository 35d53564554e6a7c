Public Class frmDuePremiumExtended

End Class
