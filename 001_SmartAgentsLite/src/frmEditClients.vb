Public Class frmEditClients

End Class
