' Keeps the premium presentation form's dependent fields in step with the user's inputs and
' computes the premium on request. Age edits call Factors, term edits call PlanPPT, the date
' picker copies its month into txtLSMonth, and the basic amount sets the sum assured. The
' calculate button prices Jeevan Saral directly from the basic amount by payment mode. For other
' plans it validates age, sum assured, term and mode before calling AccidentBenefit, LargeSum and
' Premium_Calc in that order.
Partial Public Class frmPresentation
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtAge As System.Windows.Forms.TextBox
    Friend WithEvents dtpCDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents cmbPlan_Name As System.Windows.Forms.ComboBox
    Friend WithEvents txtTerm As System.Windows.Forms.ComboBox
    Friend WithEvents txtLSMonth As System.Windows.Forms.TextBox
    Friend WithEvents txtBasic As System.Windows.Forms.TextBox


    Private Sub txtAge_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAge.TextChanged
        ' Factors is called only for non-empty age text, so clearing the box triggers no
        ' recalculation.
        If (txtAge.Text = "") Then

        Else
            Factors()
        End If
    End Sub


    Private Sub txtTerm_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTerm.TextChanged

        ' PlanPPT runs on every term change, including when the term is cleared.
        Call PlanPPT()

        If (txtAge.Text = "") Then
        Else
        End If


    End Sub
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        frmQuotation.Show()
    End Sub


    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click

        ' Jeevan Saral premiums come straight from the basic amount and skip Factors and the input
        ' checks below; only the basic amount is checked.
        If (cmbPlan_Name.Text = "Jeevan Saral") Then
            If (Not IsNumeric(txtBasic.Text)) Then
                MsgBox("Please fill data properly", MsgBoxStyle.Information, "Information")
                txtBasic.Focus()
                Exit Sub
            End If
            ' Each mode multiplies the basic amount by a loading factor and by 12, 6, 3 or 1; SSS
            ' and Monthly share one factor. Any other mode text leaves the premium box unchanged.
            If (cmbMode.Text = "Yearly") Then
                ' For example, a basic of 1000 gives 1000 × 1.00083 × 12 = 12009.96, which CLng
                ' rounds to 12010.
                txtPremium.Text = CLng(txtBasic.Text * 1.00083 * 12)
            ElseIf (cmbMode.Text = "Half-Yearly") Then
                txtPremium.Text = CLng(txtBasic.Text * 1.01083 * 6)
            ElseIf (cmbMode.Text = "Quarterly") Then
                txtPremium.Text = CLng(txtBasic.Text * 1.02083 * 3)
            ElseIf (cmbMode.Text = "SSS") Then
                txtPremium.Text = CLng(txtBasic.Text * 1.02083)
            ElseIf (cmbMode.Text = "Monthly") Then
                txtPremium.Text = CLng(txtBasic.Text * 1.02083)
            End If
        Else
            ' Factors runs before the checks, so it runs even when the inputs are then rejected.
            Call Factors()
            If (txtAge.Text = "") Then
                MsgBox("Please fill data properly", MsgBoxStyle.Information, "Information")
                txtAge.Focus()
                Exit Sub
            End If

            ' OrElse skips the numeric comparison when the text is not numeric, where that
            ' comparison would throw.
            If (Not IsNumeric(txtSA.Text) OrElse txtSA.Text <= 0) Then
                MsgBox("Please fill data properly", MsgBoxStyle.Information, "Information")
                txtSA.Focus()
                Exit Sub
            End If


            ' The zero test converts the text, so it relies on the IsNumeric guard before it.
            If (Not IsNumeric(txtTerm.Text) OrElse txtTerm.Text = 0) Then
                MsgBox("Please fill data properly", MsgBoxStyle.Information, "Information")
                txtTerm.Focus()
                Exit Sub
            End If


            If (cmbMode.Text = "Select") Then
                MsgBox("Please fill data properly", MsgBoxStyle.Information, "Information")
                cmbMode.Focus()
                Exit Sub
            End If

            ' These run only after all four checks pass.
            Call AccidentBenefit()
            Call LargeSum()
            Call Premium_Calc()
        End If


    End Sub

    Private Sub dtpCDate_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpCDate.ValueChanged
        ' The month is stored as its number, 1 to 12.
        txtLSMonth.Text = dtpCDate.Value.Month
    End Sub

    Private Sub txtBasic_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBasic.TextChanged
        If (txtBasic.Text = "") Then

        Else
            ' A basic of 400 sets the sum assured to 100000; CLng rounds decimals first and throws
            ' on non-numeric text.
            txtSA.Text = CLng(txtBasic.Text) * 250
        End If
    End Sub


End Class
