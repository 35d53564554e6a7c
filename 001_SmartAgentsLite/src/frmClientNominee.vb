Imports System.Data
Imports System.Data.OleDb
Public Class frmClientNominee

    Private Sub frmClientNominee_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Loads the policy list into cmbSlectPolicy via ClientPolicies.Policies; its text is the
        ' key for the calls below.
        ClientPolicies.Policies(cmbSlectPolicy)
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Passes the table name ClientNominee and the chosen policy so that
        ' ClientPolicies.Load_Data fills the grid.
        ClientPolicies.Load_Data("ClientNominee", cmbSlectPolicy.Text, DataGridView1)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Without a policy nothing is saved, and the user is asked to pick one.
        If cmbSlectPolicy.Text = "" Then
            MsgBox("Please select a policy ...", MsgBoxStyle.Information, "Information")
            Exit Sub
        End If
        ' The nominee fields are cleared only when Save returns True; on False the entries stay
        ' for another try.
        If ClientPolicies.Save("ClientNominee", cmbSlectPolicy.Text, DataGridView1, txtNominee_Name.Text, txtRelation.Text, txtAge.Text, txtAppointee.Text) Then
            Me.txtNominee_Name.Text = ""
            Me.txtRelation.Text = ""
            Me.txtAge.Text = ""
            Me.txtAppointee.Text = ""
        End If
    End Sub
End Class
