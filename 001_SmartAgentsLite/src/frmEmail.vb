Imports System.Data
Imports System.Data.OleDb
Imports System.Net
Imports System.Net.Mail
''' <summary>
''' Sends an email to one client or to all clients with an email address, through the account of
''' frmConfigureEmailAccount.
''' </summary>
Public Class frmEmail

    Dim objcon As New ClassCon
    ''' <summary>
    ''' Filled once on load; Button1_Click reads the same table, so sending to all uses the clients
    ''' as loaded when the form opened.
    ''' </summary>
    Dim DS As New DataSet

    Private Sub frmEmail_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If objcon.con.State = ConnectionState.Closed Then
            objcon.con.Open()
        End If
        ' Only clients whose email contains an @ are kept, sorted by short name.
        Dim DA As New OleDbDataAdapter("select short_name, email from Customers where email like '%@%' order by short_name", objcon.con)
        DS.Clear()
        DA.Fill(DS, "Customers")
        ComboBox1.DataSource = DS.Tables("Customers")
        ComboBox1.DisplayMember = "short_name"
        ' With email as ValueMember, SelectedValue gives the address of the chosen client.
        ComboBox1.ValueMember = "email"
        objcon.con.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim recipients As New List(Of String)
        ' RadioButton2 sends to every loaded client; otherwise only the selected one is used, and
        ' no selection leaves the list empty for the check below.
        If RadioButton2.Checked Then
            For Each row As DataRow In DS.Tables("Customers").Rows
                recipients.Add(row("email"))
            Next
        ElseIf ComboBox1.SelectedIndex >= 0 Then
            recipients.Add(ComboBox1.SelectedValue)
        End If
        If recipients.Count = 0 Then
            MsgBox("There is no client with an email address to send to.", MsgBoxStyle.Exclamation, "Send Email")
            Exit Sub
        End If
        Try
            ' Server, port, SSL and credentials come from My.Settings, and SmtpUser is also the
            ' sender address.
            Dim smtp As New SmtpClient(My.Settings.SmtpServer, My.Settings.SmtpPort)
            smtp.EnableSsl = My.Settings.SmtpSSL
            smtp.Credentials = New NetworkCredential(My.Settings.SmtpUser, My.Settings.SmtpPassword)
            ' One message per address: if a send fails midway, those before it are already sent
            ' and the count message is skipped.
            For Each address As String In recipients
                smtp.Send(My.Settings.SmtpUser, address, txtSubject.Text, txtMessage.Text)
            Next
            MsgBox(recipients.Count & " email(s) sent.", MsgBoxStyle.Information, "Send Email")
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
