Public Class frmDuePremium

End Class
