Public Class frmDailyCollectionRegister

End Class
