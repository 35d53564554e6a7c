''' <summary>
''' The account that frmEmail sends through, kept in the program's settings.
''' </summary>
Public Class frmConfigureEmailAccount

    ''' <summary>
    ''' Loads the stored SMTP values into the controls; the port setting is converted to text for
    ''' its box.
    ''' </summary>
    Private Sub frmConfigureEmailAccount_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        txtServer.Text = My.Settings.SmtpServer
        txtPort.Text = My.Settings.SmtpPort
        chkSSL.Checked = My.Settings.SmtpSSL
        txtUser.Text = My.Settings.SmtpUser
        txtPassword.Text = My.Settings.SmtpPassword
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Both checks run, because Or does not short-circuit. An empty server, or a port that
        ' IsNumeric rejects such as "abc", stops the save before any setting changes.
        If txtServer.Text = "" Or Not IsNumeric(txtPort.Text) Then
            MsgBox("Please enter the SMTP server and its port.", MsgBoxStyle.Exclamation, "Email Account")
            Exit Sub
        End If
        My.Settings.SmtpServer = txtServer.Text
        My.Settings.SmtpPort = CInt(txtPort.Text)
        My.Settings.SmtpSSL = chkSSL.Checked
        My.Settings.SmtpUser = txtUser.Text
        My.Settings.SmtpPassword = txtPassword.Text
        ' Save persists the changed settings so they outlast this session; without it they would
        ' last only until the program exits.
        My.Settings.Save()
        MsgBox("Email account saved.", MsgBoxStyle.Information, "Email Account")
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
