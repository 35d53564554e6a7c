Imports System.Data
Imports System.Data.OleDb
Imports System.Net
''' <summary>
''' Sends an SMS to one client or to all clients with a mobile number, through the HTTP gateway of
''' the SMSGatewayURL setting ({0} the number, {1} the text).
''' </summary>
Public Class frmSMS

    Dim objcon As New ClassCon
    Dim DS As New DataSet

    Private Sub frmSMS_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If objcon.con.State = ConnectionState.Closed Then
            objcon.con.Open()
        End If
        ' Clients whose phone is '-', empty or null are left out, the last because a comparison
        ' with null is never true.
        Dim DA As New OleDbDataAdapter("select short_name, phone from Customers where phone <> '-' and phone <> '' order by short_name", objcon.con)
        DS.Clear()
        DA.Fill(DS, "Customers")
        ' The combo lists short names and keeps each client's phone as its value, which Button1
        ' reads.
        ComboBox1.DataSource = DS.Tables("Customers")
        ComboBox1.DisplayMember = "short_name"
        ComboBox1.ValueMember = "phone"
        objcon.con.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim recipients As New List(Of String)
        ' RadioButton2 sends to every client loaded above; otherwise only the chosen client is
        ' sent to, or no one when nothing is chosen.
        If RadioButton2.Checked Then
            For Each row As DataRow In DS.Tables("Customers").Rows
                recipients.Add(row("phone"))
            Next
        ElseIf ComboBox1.SelectedIndex >= 0 Then
            recipients.Add(ComboBox1.SelectedValue)
        End If
        If recipients.Count = 0 Then
            MsgBox("There is no client with a mobile number to send to.", MsgBoxStyle.Exclamation, "Send SMS")
            Exit Sub
        End If
        Try
            Dim web As New WebClient
            For Each number As String In recipients
                ' One GET request per number, with number and text escaped into the setting's {0}
                ' and {1}; a failure stops the loop, so the numbers before it were sent but no
                ' count is shown.
                web.DownloadString(String.Format(My.Settings.SMSGatewayURL, Uri.EscapeDataString(number), Uri.EscapeDataString(txtMessage.Text)))
            Next
            MsgBox(recipients.Count & " SMS sent.", MsgBoxStyle.Information, "Send SMS")
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
