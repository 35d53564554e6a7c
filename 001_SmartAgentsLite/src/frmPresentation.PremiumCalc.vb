' Part of the presentation form that declares its premium input controls and passes all of them to
' PlanFigures.Premium_Calc in a single call.
Partial Public Class frmPresentation
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtPremium As System.Windows.Forms.TextBox
    Friend WithEvents cmbMode As System.Windows.Forms.ComboBox
    Friend WithEvents txtSA As System.Windows.Forms.TextBox
    Friend WithEvents txtB As System.Windows.Forms.TextBox
    Friend WithEvents txtAccidentFigure As System.Windows.Forms.TextBox
    Friend WithEvents txtHyRebate As System.Windows.Forms.TextBox
    Friend WithEvents txtYRebate As System.Windows.Forms.TextBox
    Friend WithEvents txtMainFactors As System.Windows.Forms.TextBox

    Private Sub Premium_Calc()
        ' Every argument except cmbMode is a TextBox, so swapping two of them still compiles; keep
        ' this order matched to the parameter order of PlanFigures.Premium_Calc.
        PlanFigures.Premium_Calc(cmbMode, txtMainFactors, txtYRebate, txtHyRebate, txtB, txtSA, txtAccidentFigure, txtPremium)
    End Sub

End Class
