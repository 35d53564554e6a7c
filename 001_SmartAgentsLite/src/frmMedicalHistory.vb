Public Class frmMedicalHistory

End Class
