Public Class frmMultiplePlanPresentationReport

End Class
