Public Class frmDBBackup

End Class
