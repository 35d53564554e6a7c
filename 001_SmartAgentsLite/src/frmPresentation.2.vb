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

    ''' <summary>
    ''' Each CDbl throws on empty or non-numeric text. Any mode other than these six exact strings
    ''' leaves txtPremium unchanged.
    ''' </summary>
    Private Sub Premium_Calc()
        Dim Y_Before, YF, MF, Prem_B4, Sum_Assured, SA_Y, Prem As Double

        If cmbMode.Text = "Yearly" Then
            ' Only Yearly and Half-Yearly take the rebate off the main factor. For example, factor
            ' 50 at 2% gives 49, less txtB 1 gives 48, times 100 for a sum assured of 100000 gives
            ' 4800.
            Y_Before = CDbl(Me.txtMainFactors.Text) * CDbl(Me.txtYRebate.Text) / 100
            YF = CDbl(Me.txtMainFactors.Text) - Y_Before
            Prem_B4 = YF - CDbl(Me.txtB.Text)
            Sum_Assured = CDbl(Me.txtSA.Text) / 1000
            Prem = Prem_B4 * Sum_Assured + CDbl(Me.txtAccidentFigure.Text)
            ' CLng rounds halves to the nearest even number, so 2.5 shows as 2.
            Me.txtPremium.Text = CLng(Prem)

        ElseIf cmbMode.Text = "Half-Yearly" Then
            Y_Before = CDbl(Me.txtMainFactors.Text) * CDbl(Me.txtHyRebate.Text) / 100
            YF = CDbl(Me.txtMainFactors.Text) - Y_Before
            Prem_B4 = YF - CDbl(Me.txtB.Text)
            Sum_Assured = CDbl(Me.txtSA.Text) / 1000
            Prem = (Prem_B4 * Sum_Assured + CDbl(Me.txtAccidentFigure.Text)) / 2
            Me.txtPremium.Text = CLng(Prem)

        ElseIf cmbMode.Text = "Quarterly" Then
            Prem_B4 = CDbl(Me.txtMainFactors.Text) - CDbl(Me.txtB.Text)
            Sum_Assured = CDbl(Me.txtSA.Text) / 1000
            Prem = (Prem_B4 * Sum_Assured + CDbl(Me.txtAccidentFigure.Text)) / 4
            Me.txtPremium.Text = CLng(Prem)

        ElseIf cmbMode.Text = "Monthly" Then
            Prem_B4 = CDbl(Me.txtMainFactors.Text) - CDbl(Me.txtB.Text)
            SA_Y = CDbl(Me.txtSA.Text) / 1000
            YF = Prem_B4 * SA_Y + CDbl(Me.txtAccidentFigure.Text)
            ' Monthly adds a 5% loading before splitting by 12, so a yearly 1200 becomes 1260,
            ' then 105 a month.
            MF = (YF * 5 / 100) + YF
            Prem = MF / 12
            Me.txtPremium.Text = CLng(Prem)

        ElseIf cmbMode.Text = "SSS" Then
            Prem_B4 = CDbl(Me.txtMainFactors.Text) - CDbl(Me.txtB.Text)
            Sum_Assured = CDbl(Me.txtSA.Text) / 1000
            ' SSS divides by 12 with no loading, unlike Monthly.
            Prem = (Prem_B4 * Sum_Assured + CDbl(Me.txtAccidentFigure.Text)) / 12
            Me.txtPremium.Text = CLng(Prem)

        ElseIf cmbMode.Text = "Single" Then
            Prem_B4 = CDbl(Me.txtMainFactors.Text) - CDbl(Me.txtB.Text)
            Sum_Assured = CDbl(Me.txtSA.Text) / 1000
            Prem = Prem_B4 * Sum_Assured + CDbl(Me.txtAccidentFigure.Text)
            Me.txtPremium.Text = CLng(Prem)
        End If
    End Sub

End Class
