Public Class frmAgentCommissionReport

End Class
