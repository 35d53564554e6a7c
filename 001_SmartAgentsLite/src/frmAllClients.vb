Public Class frmAllClients

End Class
