Imports System.Data
Imports System.Data.OleDb
Public Class frmEditClients

    ''' <summary>
    ''' objcon serves the update in Button1_Click and objcon1 the lookup in Load_Data; each is
    ''' opened only when closed and closed after use.
    ''' </summary>
    Dim objcon As New ClassCon
    Dim cmd As New OleDbCommand
    Dim objcon1 As New ClassCon
    Dim cmd1 As New OleDbCommand

    ''' <summary>
    ''' Shows the Customers row of the chosen policy, the fields frmNewClient saves. If no row
    ''' matches, the fields keep what they showed before.
    ''' </summary>
    Private Sub Load_Data()
        Try
            If objcon1.con.State = ConnectionState.Closed Then
                objcon1.con.Open()
            End If
            ' The policy is matched on the combo box text, so a typed number works as well as a
            ' listed one.
            cmd1 = New OleDbCommand("select * from Customers where (policy_no=?)", objcon1.con)
            cmd1.Parameters.AddWithValue("?", cmbSlectPolicy.Text)
            Dim drr As OleDbDataReader
            drr = cmd1.ExecuteReader
            If drr.Read = True Then
                ' ToString turns a null column into an empty string, so text fields of a sparse
                ' row show blank.
                Me.txtClient_Name.Text = drr.Item("short_name").ToString
                Me.txtShortName.Text = drr.Item("initial").ToString
                ' A picker cannot hold a null, so a null birth date leaves the previous date in
                ' place, and a later save writes that date back.
                If IsDBNull(drr.Item("birth_date")) = False Then Me.dtpBirth_Date.Value = drr.Item("birth_date")
                Me.txtAge.Text = drr.Item("age").ToString
                Me.cmbSex.Text = drr.Item("sex").ToString
                Me.txtAddress1.Text = drr.Item("address1").ToString
                Me.txtAddress2.Text = drr.Item("address2").ToString
                Me.txtAddress3.Text = drr.Item("address3").ToString
                Me.txtAddress4.Text = drr.Item("address4").ToString
                Me.txtPin.Text = drr.Item("pin").ToString
                Me.txtPhone.Text = drr.Item("phone").ToString
                Me.txtEmail.Text = drr.Item("email").ToString
                Me.txtAgeProof.Text = drr.Item("age_proof").ToString
                Me.txtMedicalCode.Text = drr.Item("medical_code").ToString
                Me.txtNomineeRlen.Text = drr.Item("nominee_reln").ToString
                Me.txtIncomeCode.Text = drr.Item("income_code").ToString
                Me.txtPlan_No.Text = drr.Item("plan").ToString
                Me.txtPlan_Name.Text = drr.Item("plan_name").ToString
                ' The issue date follows the same rule: a null leaves the picker's current value.
                If IsDBNull(drr.Item("doc")) = False Then Me.dtpIssue_Date.Value = drr.Item("doc")
                Me.txtTerm.Text = drr.Item("term").ToString
                Me.txtPPT.Text = drr.Item("ppt").ToString
                Me.txtSA.Text = drr.Item("sum_assured").ToString
                Me.cmbMode.Text = drr.Item("mode").ToString
                Me.txtPremium.Text = drr.Item("instl_prem").ToString
                Me.txtStatus.Text = drr.Item("status").ToString
                Me.txtBranch.Text = drr.Item("branch").ToString
                Me.txtAgent_Code.Text = drr.Item("agent_code").ToString
                Me.txtDivOffrCode.Text = drr.Item("div_offr_code").ToString
                Me.txtAccident.Text = drr.Item("accident").ToString
                Me.txtPhoto.Text = drr.Item("photo").ToString
                Me.txtSign.Text = drr.Item("signature").ToString
            End If
            drr.Close()
            objcon1.con.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Hands cmbSlectPolicy to ClientPolicies.Policies on load, as frmDeposits and
    ''' frmMedicalHistory do.
    ''' </summary>
    Private Sub frmEditClients_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ClientPolicies.Policies(cmbSlectPolicy)
    End Sub

    ''' <summary>
    ''' Loading is a separate click, so the fields change only when this button is pressed, not when
    ''' the selection changes.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Call Load_Data()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Writes every field back to the Customers row of the chosen policy. Only an empty policy text
    ''' is refused; a policy number with no row updates nothing, and the success message still
    ''' shows.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If cmbSlectPolicy.Text = "" Then
            MsgBox("Please select a policy ...", MsgBoxStyle.Information, "Information")
            Exit Sub
        End If
        Try
            If objcon.con.State = ConnectionState.Closed Then
                objcon.con.Open()
            End If
            ' OleDb binds "?" by position: the values follow the SET list, then the policy number.
            cmd = New OleDbCommand("UPDATE Customers SET short_name=?, initial=?, birth_date=?, age=?, sex=?, address1=?, address2=?, address3=?, address4=?, pin=?, phone=?, email=?, age_proof=?, medical_code=?, nominee_reln=?, income_code=?, plan=?, plan_name=?, doc=?, term=?, ppt=?, sum_assured=?, mode=?, instl_prem=?, status=?, branch=?, agent_code=?, div_offr_code=?, accident=?, photo=?, signature=? WHERE policy_no=?", objcon.con)
            cmd.Parameters.AddWithValue("?", txtClient_Name.Text)
            cmd.Parameters.AddWithValue("?", txtShortName.Text)
            ' Dates go as the pickers' display text, leaving conversion to the database; the issue
            ' date below is sent the same way.
            cmd.Parameters.AddWithValue("?", dtpBirth_Date.Text)
            ' Numbers such as age, term, sum assured and premium are sent as raw text too, so
            ' non-numeric entries reach the database unchanged.
            cmd.Parameters.AddWithValue("?", txtAge.Text)
            cmd.Parameters.AddWithValue("?", cmbSex.Text)
            cmd.Parameters.AddWithValue("?", txtAddress1.Text)
            cmd.Parameters.AddWithValue("?", txtAddress2.Text)
            cmd.Parameters.AddWithValue("?", txtAddress3.Text)
            cmd.Parameters.AddWithValue("?", txtAddress4.Text)
            cmd.Parameters.AddWithValue("?", txtPin.Text)
            cmd.Parameters.AddWithValue("?", txtPhone.Text)
            cmd.Parameters.AddWithValue("?", txtEmail.Text)
            cmd.Parameters.AddWithValue("?", txtAgeProof.Text)
            cmd.Parameters.AddWithValue("?", txtMedicalCode.Text)
            cmd.Parameters.AddWithValue("?", txtNomineeRlen.Text)
            cmd.Parameters.AddWithValue("?", txtIncomeCode.Text)
            cmd.Parameters.AddWithValue("?", txtPlan_No.Text)
            cmd.Parameters.AddWithValue("?", txtPlan_Name.Text)
            cmd.Parameters.AddWithValue("?", dtpIssue_Date.Text)
            cmd.Parameters.AddWithValue("?", txtTerm.Text)
            cmd.Parameters.AddWithValue("?", txtPPT.Text)
            cmd.Parameters.AddWithValue("?", txtSA.Text)
            cmd.Parameters.AddWithValue("?", cmbMode.Text)
            cmd.Parameters.AddWithValue("?", txtPremium.Text)
            cmd.Parameters.AddWithValue("?", txtStatus.Text)
            cmd.Parameters.AddWithValue("?", txtBranch.Text)
            cmd.Parameters.AddWithValue("?", txtAgent_Code.Text)
            cmd.Parameters.AddWithValue("?", txtDivOffrCode.Text)
            cmd.Parameters.AddWithValue("?", txtAccident.Text)
            cmd.Parameters.AddWithValue("?", txtPhoto.Text)
            cmd.Parameters.AddWithValue("?", txtSign.Text)
            ' The policy number comes last, for the WHERE clause, and is not among the updated
            ' columns, so it cannot be changed here.
            cmd.Parameters.AddWithValue("?", cmbSlectPolicy.Text)
            cmd.ExecuteNonQuery()
            objcon.con.Close()
            MsgBox("Record Updated Successfully ...", MsgBoxStyle.Information, "Success")
        Catch ex As Exception
            ' Any failure, from opening the connection to the update itself, ends here with only
            ' the error text shown.
            MessageBox.Show(ex.Message)
        End Try
    End Sub
End Class
