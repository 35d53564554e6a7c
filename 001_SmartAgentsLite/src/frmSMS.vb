Public Class frmSMS

End Class
