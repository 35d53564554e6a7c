Partial Public Class frmNewClient
    Inherits System.Windows.Forms.Form

    Friend WithEvents cmbPlan_Name As System.Windows.Forms.ComboBox
    Friend WithEvents txtSA As System.Windows.Forms.TextBox
    Friend WithEvents cmbMode As System.Windows.Forms.ComboBox
    Friend WithEvents cmbTerm As System.Windows.Forms.ComboBox
    Friend WithEvents txtPremium As System.Windows.Forms.TextBox
    Friend WithEvents cmbPPT As System.Windows.Forms.ComboBox
    Friend WithEvents txtHyRebate As System.Windows.Forms.TextBox
    Friend WithEvents txtYRebate As System.Windows.Forms.TextBox
    Friend WithEvents txtMainFactors As System.Windows.Forms.TextBox
    Friend WithEvents txtAccidentFigure As System.Windows.Forms.TextBox
    Friend WithEvents txtB As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Builds the shown premium from the per-thousand rate in txtMainFactors, the deduction in
    ''' txtB, the sum assured and txtAccidentFigure, which must already hold the figure for the
    ''' current plan and sum assured. A mode not listed here leaves txtPremium unchanged. A blank or
    ''' non-numeric value in any box it reads makes CDbl throw.
    ''' </summary>
    Private Sub Premium_Calc()
        Dim BRate As Double
        Dim x As Double
        Dim PFactors As Double
        Dim STP As Double
        If cmbMode.Text = "Y" Or cmbMode.Text = "YLY" Then
            ' The yearly rebate is a percentage of the main rate only and is taken before txtB is
            ' subtracted. The accident figure is added afterwards, so it gets no rebate. Example:
            ' rate 50 with rebate 3 gives 48.5, less B of 2 gives 46.5, times 100000/1000 gives
            ' 4650, plus accident 100 gives 4750.
            BRate = CDbl(txtMainFactors.Text) * CDbl(txtYRebate.Text) / 100
            x = CDbl(txtMainFactors.Text) - BRate
            PFactors = x - CDbl(txtB.Text)
            STP = CDbl(txtSA.Text) / 1000
            ' CLng rounds to the nearest whole number, and an exact half goes to the even
            ' neighbour.
            txtPremium.Text = CLng(PFactors * STP + CDbl(txtAccidentFigure.Text))
        ElseIf cmbMode.Text = "H" Or cmbMode.Text = "HLY" Then
            BRate = CDbl(txtMainFactors.Text) * CDbl(txtHyRebate.Text) / 100
            x = CDbl(txtMainFactors.Text) - BRate
            PFactors = x - CDbl(txtB.Text)
            STP = CDbl(txtSA.Text) / 1000
            ' Half-yearly uses its own rebate box and halves the whole total, so the accident
            ' figure is split across both instalments too.
            txtPremium.Text = CLng((PFactors * STP + CDbl(txtAccidentFigure.Text)) / 2)
        ElseIf cmbMode.Text = "Q" Or cmbMode.Text = "QLY" Then
            ' Quarterly gets no rebate: the full rate less B, with the total divided by four.
            PFactors = CDbl(txtMainFactors.Text) - CDbl(txtB.Text)
            STP = CDbl(txtSA.Text) / 1000
            txtPremium.Text = CLng((PFactors * STP + CDbl(txtAccidentFigure.Text)) / 4)
        ElseIf cmbMode.Text = "M" Or cmbMode.Text = "MLY" Then
            PFactors = CDbl(txtMainFactors.Text) - CDbl(txtB.Text)
            STP = CDbl(txtSA.Text) / 1000
            x = PFactors * STP + CDbl(txtAccidentFigure.Text)
            ' Monthly adds a 5% loading on the whole annual amount before dividing by 12. Example:
            ' an annual 4800 becomes 5040, which gives 420 a month.
            BRate = x * 5 / 100 + x
            txtPremium.Text = CLng(BRate / 12)
        ElseIf cmbMode.Text = "SSS" Then
            PFactors = CDbl(txtMainFactors.Text) - CDbl(txtB.Text)
            STP = CDbl(txtSA.Text) / 1000
            ' Salary deduction is also paid twelve times a year, but without the 5% monthly
            ' loading.
            txtPremium.Text = CLng((PFactors * STP + CDbl(txtAccidentFigure.Text)) / 12)
        ElseIf cmbMode.Text = "S" Or cmbMode.Text = "SGL" Then
            PFactors = CDbl(txtMainFactors.Text) - CDbl(txtB.Text)
            STP = CDbl(txtSA.Text) / 1000
            ' Single payment charges the total once, with no rebate and no division.
            txtPremium.Text = CLng(PFactors * STP + CDbl(txtAccidentFigure.Text))
        End If
    End Sub
    ''' <summary>
    ''' Sets txtAccidentFigure from the plan code. Most plans use one unit per thousand of sum
    ''' assured, so 100000 gives 100. Some plans use 0, and 162, 168 and 169 use a tabled rate. A
    ''' plan code not listed here leaves the previous figure in place.
    ''' </summary>
    Private Sub AccidentBenefit()
        PlanFigures.AccidentBenefit(cmbPlan_Name, cmbTerm, cmbPPT, txtSA, txtAccidentFigure)
    End Sub

    ''' <summary>
    ''' Sets cmbPPT to the premium paying term of the plan and term in PlanTerms. If no row
    ''' matches, the box keeps the term it held before.
    ''' </summary>
    Private Sub PlanPPT()
        PlanFigures.PlanPPT(cmbPlan_Name.Text, cmbTerm.Text, cmbPPT)
    End Sub
    ''' <summary>
    ''' Reads the yearly premium per thousand sum assured for the plan, age and term from
    ''' PremiumRates into txtMainFactors, with the yearly and half-yearly rebates in percent. If no
    ''' row matches, the three boxes keep what they held before.
    ''' </summary>
    Private Sub Factors()
        PlanFigures.Factors(cmbPlan_Name.Text, txtAge.Text, cmbTerm.Text, txtMainFactors, txtYRebate, txtHyRebate)
    End Sub
    ''' <summary>
    ''' Writes the large-sum rebate for the plan in cmbPlan_Name into txtB, as frmPresentation does.
    ''' Branches are tested in order and the first match wins; no match leaves txtB as it was.
    ''' </summary>
    Private Sub LargeSum()
        PlanFigures.LargeSum(txtSA, cmbPlan_Name, cmbPPT, cmbYer, txtB)
    End Sub
End Class
