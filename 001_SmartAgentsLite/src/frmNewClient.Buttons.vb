Partial Public Class frmNewClient
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtAge As System.Windows.Forms.TextBox
    Friend WithEvents cmbPolicyType As System.Windows.Forms.ComboBox
    Friend WithEvents cmbStatus As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Holds the numeric status code set by cmbStatus_TextChanged; it is the sixth value inserted
    ''' into Customers.
    ''' </summary>
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Holds the one-letter policy type code, O or S, set by cmbPolicyType_TextChanged; it is the
    ''' first value inserted into Customers.
    ''' </summary>
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox

#Region "Button Functions"

    ''' <summary>
    ''' This also fires when Button2 resets the age to 0 after a save, so Factors runs then as well.
    ''' </summary>
    Private Sub txtAge_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAge.TextChanged
        ' Factors are recalculated on every change that leaves the age non-empty.
        If txtAge.Text = "" Then
            Exit Sub
        End If
        Factors()
    End Sub
    ''' <summary>
    ''' The checks run in order: age, sum assured, term, mode. The first failure shows the one
    ''' shared message, focuses that control and stops.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If (txtAge.Text = "") Then
            MsgBox("Please fill data properly", MsgBoxStyle.Information, "Information")
            txtAge.Focus()
            Exit Sub
        End If
        ' An empty, non-numeric, zero or negative sum assured stops the calculation here.
        If (Not IsNumeric(txtSA.Text) OrElse txtSA.Text <= 0) Then
            MsgBox("Please fill data properly", MsgBoxStyle.Information, "Information")
            txtSA.Focus()
            Exit Sub
        End If
        ' The same for the term: an empty, non-numeric or 0 term is rejected.
        If (Not IsNumeric(cmbTerm.Text) OrElse cmbTerm.Text = 0) Then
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

    ''' <summary>
    ''' Shows the premium box; this handler has no Handles clause, so it runs only where an event is
    ''' attached to it.
    ''' </summary>
    Private Sub txtBasicPremium_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        txtPremium.Visible = True
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click

        ' Unlike Button6, factors are recalculated before validation, so this runs even when a
        ' later check fails.
        Factors()

        If (txtAge.Text = "") Then
            MsgBox("Please fill data properly", MsgBoxStyle.Information, "Information")
            txtAge.Focus()
            Exit Sub
        End If
        ' OrElse keeps the numeric comparison from running on non-numeric text, where converting
        ' the string would throw.
        If (Not IsNumeric(txtSA.Text) OrElse txtSA.Text <= 0) Then
            MsgBox("Please fill data properly", MsgBoxStyle.Information, "Information")
            txtSA.Focus()
            Exit Sub
        End If
        ' Once IsNumeric passes, the text is compared as a number, so "0" and "00" are both
        ' rejected.
        If (Not IsNumeric(cmbTerm.Text) OrElse cmbTerm.Text = 0) Then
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


    Private Sub cmbPolicyType_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbPolicyType.TextChanged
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

    Private Sub cmbStatus_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbStatus.TextChanged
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

    ''' <summary>
    ''' Every change of term re-runs PlanPPT, including the reset to 0 after a save.
    ''' </summary>
    Private Sub cmbTerm_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTerm.TextChanged
        Call PlanPPT()
    End Sub

    Private Sub txtPolicy_No_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPolicy_No.TextChanged

    End Sub

    ''' <summary>
    ''' objcon serves the Customers insert, while objcon2 and DS serve the Plans list bound to
    ''' cmbPlan_Name.
    ''' </summary>
    Dim objcon As New ClassCon
    Dim cmd As New OleDb.OleDbCommand
    Dim objcon2 As New ClassCon
    Dim DS As New DataSet

    Private Sub frmNewClient_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If objcon2.con.State = ConnectionState.Closed Then
                objcon2.con.Open()
            End If
            Dim DA As New OleDb.OleDbDataAdapter("select * from Plans order by Plan_No", objcon2.con)
            ' Clear empties the rows of any table already in DS, so Fill does not append to them.
            DS.Clear()
            DA.Fill(DS, "Plans")
            cmbPlan_Name.DataSource = DS.Tables("Plans")
            ' With Plan_No as DisplayMember, cmbPlan_Name.Text is the plan number, and that is
            ' what Button2 saves.
            cmbPlan_Name.DisplayMember = "Plan_No"
            objcon2.con.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        ' These run outside the Try, so they happen even if loading plans fails. The two
        ' TextChanged handlers fire here, leaving TextBox2 as O and TextBox1 as 21.
        cmbPolicyType.Text = "Ordinary"
        cmbStatus.Text = "In Force"
        ' "Select" is the placeholder that the calculation buttons reject until a mode is chosen.
        cmbMode.Text = "Select"
        txtB.Text = 0
        txtYRebate.Text = 0
        txtHyRebate.Text = 0
    End Sub

    ''' <summary>
    ''' Saves the client into Customers. With no column list, the values follow the table's column
    ''' order, the one frmOnlineFUPUpdate.InsertPolicy fills too; fup starts at the issue date
    ''' until the FUP update sets it.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            If objcon.con.State = ConnectionState.Closed Then
                objcon.con.Open()
            End If
            ' OleDb binds `?` markers by position, so the 36 AddWithValue calls below must stay in
            ' the same order as the 36 markers and the table's columns. Every value is passed as
            ' text.
            cmd = New OleDb.OleDbCommand("INSERT INTO Customers VALUES(?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)", objcon.con)
            cmd.Parameters.AddWithValue("?", TextBox2.Text)
            cmd.Parameters.AddWithValue("?", cmbBranch.Text)
            cmd.Parameters.AddWithValue("?", txtPolicy_No.Text)
            cmd.Parameters.AddWithValue("?", txtClient_Name.Text)
            cmd.Parameters.AddWithValue("?", txtShortName.Text)
            cmd.Parameters.AddWithValue("?", TextBox1.Text)
            cmd.Parameters.AddWithValue("?", dtpIssue_Date.Text)
            cmd.Parameters.AddWithValue("?", cmbPlan_Name.Text)
            cmd.Parameters.AddWithValue("?", cmbTerm.Text)
            cmd.Parameters.AddWithValue("?", cmbPPT.Text)
            cmd.Parameters.AddWithValue("?", txtSA.Text)
            cmd.Parameters.AddWithValue("?", cmbMode.Text)
            cmd.Parameters.AddWithValue("?", txtPremium.Text)
            cmd.Parameters.AddWithValue("?", dtpBirth_Date.Text)
            ' The issue date is passed a second time, for a later column.
            cmd.Parameters.AddWithValue("?", dtpIssue_Date.Text)
            cmd.Parameters.AddWithValue("?", txtAge.Text)
            cmd.Parameters.AddWithValue("?", txtAgeProof.Text)
            cmd.Parameters.AddWithValue("?", cmbSex.Text)
            cmd.Parameters.AddWithValue("?", txtMedicalCode.Text)
            cmd.Parameters.AddWithValue("?", txtNomineeRlen.Text)
            cmd.Parameters.AddWithValue("?", txtAddress1.Text)
            cmd.Parameters.AddWithValue("?", txtAddress2.Text)
            cmd.Parameters.AddWithValue("?", txtAddress3.Text)
            cmd.Parameters.AddWithValue("?", txtAddress4.Text)
            cmd.Parameters.AddWithValue("?", txtPin.Text)
            cmd.Parameters.AddWithValue("?", txtPhone.Text)
            cmd.Parameters.AddWithValue("?", txtPlan_Name.Text)
            cmd.Parameters.AddWithValue("?", txtAgent_Code.Text)
            cmd.Parameters.AddWithValue("?", txtDivOffrCode.Text)
            cmd.Parameters.AddWithValue("?", txtIncomeCode.Text)
            ' The entry date is passed as text in the current culture's short date format.
            cmd.Parameters.AddWithValue("?", CStr(Today))
            cmd.Parameters.AddWithValue("?", txtEmail.Text)
            ' The photo and signature are stored as the file paths chosen with Button4 and
            ' Button5, not as image data.
            cmd.Parameters.AddWithValue("?", lblPhoto.Text)
            cmd.Parameters.AddWithValue("?", lblSign.Text)
            cmd.Parameters.AddWithValue("?", cmbYer.Text)
            cmd.Parameters.AddWithValue("?", txtAccident.Text)
            cmd.ExecuteNonQuery()
            ' The connection is closed here only on success; on an exception the message is shown
            ' and no field is reset.
            objcon.con.Close()
            MsgBox("Record Inserted Successfully ...", MsgBoxStyle.Information, "Success")
            ' The fields are cleared for the next entry, with numeric ones set to 0. Policy type,
            ' status, plan and accident-related fields such as cmbYer keep their values, so
            ' TextBox1 and TextBox2 carry over to the next record.
            txtPolicy_No.Text = ""
            txtClient_Name.Text = ""
            txtShortName.Text = "---"
            txtAddress1.Text = ""
            txtAddress2.Text = ""
            txtAddress3.Text = ""
            txtAddress4.Text = ""
            txtPin.Text = 0
            txtPhone.Text = 0
            txtEmail.Text = ""
            txtAgeProof.Text = ""
            txtMedicalCode.Text = ""
            txtNomineeRlen.Text = ""
            txtIncomeCode.Text = 0
            cmbSex.Text = ""
            dtpBirth_Date.Text = Today
            txtAge.Text = 0
            dtpIssue_Date.Text = Today
            txtPlan_Name.Text = ""
            cmbBranch.Text = ""
            txtDivOffrCode.Text = ""
            txtAgent_Code.Text = ""
            cmbTerm.Text = 0
            cmbPPT.Text = 0
            txtSA.Text = 0
            cmbMode.Text = "Select"
            txtPremium.Text = 0
            txtAccident.Text = ""
            PictureBox1.Image = Nothing
            PictureBox2.Image = Nothing
            lblPhoto.Text = ""
            lblSign.Text = ""
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' Only the chosen path reaches the record, through lblPhoto; cancelling leaves both
        ' picture and path unchanged.
        Dim ofd As New OpenFileDialog
        ofd.Filter = "Images|*.jpg;*.jpeg;*.bmp;*.gif;*.png"
        If ofd.ShowDialog = DialogResult.OK Then
            PictureBox1.Image = Image.FromFile(ofd.FileName)
            lblPhoto.Text = ofd.FileName
        End If
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' The same as Button4, but for the signature picture and lblSign.
        Dim ofd As New OpenFileDialog
        ofd.Filter = "Images|*.jpg;*.jpeg;*.bmp;*.gif;*.png"
        If ofd.ShowDialog = DialogResult.OK Then
            PictureBox2.Image = Image.FromFile(ofd.FileName)
            lblSign.Text = ofd.FileName
        End If
    End Sub
#End Region

End Class
