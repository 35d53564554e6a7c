Public Class frmReminder

End Class
