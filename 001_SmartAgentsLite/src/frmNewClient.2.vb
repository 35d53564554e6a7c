Partial Public Class frmNewClient
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtAge As System.Windows.Forms.TextBox
    Friend WithEvents cmbPolicyType As System.Windows.Forms.ComboBox
    Friend WithEvents cmbStatus As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox

#Region "Button Functions"

    Private Sub txtAge_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Factors are recalculated on every change that leaves the age non-empty.
        If txtAge.Text = "" Then
            Exit Sub
        End If
        Faktors()
    End Sub
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If (txtAge.Text = "") Then
            MsgBox("Please fill data properly", MsgBoxStyle.Information, "Information")
            txtAge.Focus()
            Exit Sub
        End If
        ' txtSA.Text is converted to a number for this comparison, so it must hold numeric text; a
        ' zero or negative sum assured stops the calculation here.
        If (txtSA.Text <= 0) Then
            MsgBox("Please fill data properly", MsgBoxStyle.Information, "Information")
            txtSA.Focus()
            Exit Sub
        End If
        ' The term text goes through the same numeric conversion; a term of 0 is rejected.
        If (cmbTerm.Text = 0) Then
            MsgBox("Please fill data properly", MsgBoxStyle.Information, "Information")
            cmbTerm.Focus()
            Exit Sub
        End If

        ' "Select" is the placeholder text; any other mode text passes this check.
        If (cmbMode.Text = "Select") Then
            MsgBox("Please fill data properly", MsgBoxStyle.Information, "Information")
            cmbMode.Focus()
            Exit Sub
        End If

        ' Benefits and premium are worked out only after all four checks pass, and always in this
        ' order.
        AccidentBenefit()
        LargeSum()
        Premium_Calc()

    End Sub

    Private Sub txtBasicPremium_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        txtPremium.Visible = True
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Unlike Button6, factors are recalculated before validation, so this runs even when a
        ' later check fails.
        Faktors()

        If (txtAge.Text = "") Then
            MsgBox("Please fill data properly", MsgBoxStyle.Information, "Information")
            txtAge.Focus()
            Exit Sub
        End If
        If (txtSA.Text <= 0) Then
            MsgBox("Please fill data properly", MsgBoxStyle.Information, "Information")
            txtSA.Focus()
            Exit Sub
        End If
        If (cmbTerm.Text = 0) Then
            MsgBox("Please fill data properly", MsgBoxStyle.Information, "Information")
            cmbTerm.Focus()
            Exit Sub
        End If


        If (cmbMode.Text = "Select") Then
            MsgBox("Please fill data properly", MsgBoxStyle.Information, "Information")
            cmbMode.Focus()
            Exit Sub
        End If
        AccidentBenefit()
        LargeSum()
        Premium_Calc()
    End Sub


    Private Sub cmbPolicyType_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Any other text, including partial typed text or an empty box, shows the message and
        ' leaves the previous code in TextBox2.
        If cmbPolicyType.Text = "Ordinary" Then
            TextBox2.Text = "O"
        ElseIf cmbPolicyType.Text = "SSS" Then
            TextBox2.Text = "S"
        Else
            MsgBox("Invalid Policy Type!", MsgBoxStyle.Information, "Smart Agents Lite")
        End If
    End Sub

    Private Sub cmbStatus_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The numeric codes are stored as text, so "In Force" gives "21". Status text that matches
        ' no branch leaves TextBox1 unchanged.
        If cmbStatus.Text = "In Force" Then
            TextBox1.Text = 21
        ElseIf cmbStatus.Text = "Single Premium" Then
            TextBox1.Text = 33
        ElseIf cmbStatus.Text = "Surrender" Then
            TextBox1.Text = 81
        ElseIf cmbStatus.Text = "Lapse" Then
            TextBox1.Text = 41
        ElseIf cmbStatus.Text = "Paidup" Then
            TextBox1.Text = 31
        ElseIf cmbStatus.Text = "Fully Paidup" Then
            TextBox1.Text = 32
        ElseIf cmbStatus.Text = "Maturity Intimation" Then
            TextBox1.Text = 72
        ElseIf cmbStatus.Text = "Maturity Paidup" Then
            TextBox1.Text = 83
        ElseIf cmbStatus.Text = "Death Intimation" Then
            TextBox1.Text = 71
        ElseIf cmbStatus.Text = "Death Paidup" Then
            TextBox1.Text = 82

        ElseIf cmbStatus.Text = "77" Then
            TextBox1.Text = 77

        End If
    End Sub

    Private Sub cmbTerm_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call PlanPPT()
    End Sub

    Private Sub txtPolicy_No_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
#End Region

End Class
