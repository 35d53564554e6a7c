Public Class frmImportPolicy

End Class
