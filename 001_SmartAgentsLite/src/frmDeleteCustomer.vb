Imports System.Data
Imports System.Data.OleDb
Public Class frmDeleteCustomer

    Dim objcon As New ClassCon
    Dim cmd As New OleDbCommand

    Private Sub frmDeleteCustomer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Fills the policy list through ClientPolicies.Policies; the same call refreshes it after
        ' a delete.
        ClientPolicies.Policies(cmbSlectPolicy)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Deletes the chosen client from Customers with its family, medical history and nominee rows.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If cmbSlectPolicy.Text = "" Then
            MsgBox("Please select a policy ...", MsgBoxStyle.Information, "Information")
            Exit Sub
        End If
        ' Any answer but Yes cancels before the database is touched.
        If MsgBox("Delete policy " & cmbSlectPolicy.Text & " with its family, medical and nominee records?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Delete Customer") <> MsgBoxResult.Yes Then
            Exit Sub
        End If
        Try
            If objcon.con.State = ConnectionState.Closed Then
                objcon.con.Open()
            End If
            ' Each table is cleared of the chosen policy_no in turn, with no transaction. A
            ' failure midway leaves the earlier tables already deleted and the rest intact, and
            ' the connection stays open; the next click uses it as found.
            For Each tbl As String In New String() {"Customers", "ClientFamily", "ClientMedicalHistory", "ClientNominee"}
                cmd = New OleDbCommand("DELETE FROM " & tbl & " WHERE policy_no=?", objcon.con)
                cmd.Parameters.AddWithValue("?", cmbSlectPolicy.Text)
                cmd.ExecuteNonQuery()
            Next
            objcon.con.Close()
            MsgBox("Record Deleted Successfully ...", MsgBoxStyle.Information, "Success")
            ' Reloads the combo so the deleted policy no longer appears.
            ClientPolicies.Policies(cmbSlectPolicy)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
End Class
