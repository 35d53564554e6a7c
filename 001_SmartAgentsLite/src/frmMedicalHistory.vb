Imports System.Data
Imports System.Data.OleDb
Public Class frmMedicalHistory

    Private Sub frmMedicalHistory_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ClientPolicies.Policies(cmbSlectPolicy)
    End Sub

    ''' <summary>
    ''' Passes the ClientMedicalHistory table name, the policy text and the grid to
    ''' ClientPolicies.Load_Data.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ClientPolicies.Load_Data("ClientMedicalHistory", cmbSlectPolicy.Text, DataGridView1)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If cmbSlectPolicy.Text = "" Then
            MsgBox("Please select a policy ...", MsgBoxStyle.Information, "Information")
            Exit Sub
        End If
        ' The entry fields are cleared only when Save returns True, so a failed save keeps the
        ' input for another try; the date goes as the picker's text.
        If ClientPolicies.Save("ClientMedicalHistory", cmbSlectPolicy.Text, DataGridView1, txtIllness.Text, dtpIllness_Date.Text, txtDoctor.Text, txtDetails.Text) Then
            Me.txtIllness.Text = ""
            ' Assigning Today to Text resets the picker to today's date.
            Me.dtpIllness_Date.Text = Today
            Me.txtDoctor.Text = ""
            Me.txtDetails.Text = ""
        End If
    End Sub
End Class
