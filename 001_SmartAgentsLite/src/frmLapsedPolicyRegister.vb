Public Class frmLapsedPolicyRegister

End Class
