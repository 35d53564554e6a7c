Public Class frmDeleteMixedPlans

End Class
