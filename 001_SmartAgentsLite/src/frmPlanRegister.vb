Public Class frmPlanRegister

End Class
