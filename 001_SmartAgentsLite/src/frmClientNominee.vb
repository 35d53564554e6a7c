Imports System.Data
Imports System.Data.OleDb
Public Class frmClientNominee

    Dim objcon As New ClassCon
    Dim cmd As New OleDbCommand

    Private Sub frmClientNominee_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ClientPolicies.Policies(cmbSlectPolicy)
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ClientPolicies.Load_Data("ClientNominee", cmbSlectPolicy.Text, DataGridView1)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If cmbSlectPolicy.Text = "" Then
            MsgBox("Please select a policy ...", MsgBoxStyle.Information, "Information")
            Exit Sub
        End If
        Try
            If objcon.con.State = ConnectionState.Closed Then
                objcon.con.Open()
            End If
            ' With no column list, the values follow the column order of ClientNominee.
            Me.cmd = New OleDbCommand("INSERT INTO ClientNominee VALUES(?,?,?,?,?)", objcon.con)
            cmd.Parameters.AddWithValue("?", cmbSlectPolicy.Text)
            cmd.Parameters.AddWithValue("?", txtNominee_Name.Text)
            cmd.Parameters.AddWithValue("?", txtRelation.Text)
            cmd.Parameters.AddWithValue("?", txtAge.Text)
            cmd.Parameters.AddWithValue("?", txtAppointee.Text)
            cmd.ExecuteNonQuery()
            objcon.con.Close()
            MsgBox("Record Inserted Successfully ...", MsgBoxStyle.Information, "Success")
            Me.txtNominee_Name.Text = ""
            Me.txtRelation.Text = ""
            Me.txtAge.Text = ""
            Me.txtAppointee.Text = ""
            ClientPolicies.Load_Data("ClientNominee", cmbSlectPolicy.Text, DataGridView1)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
End Class
