''' <summary>
''' Backs up clientDB.mdb from the program's startup folder to a chosen path. The path it proposes
''' is in My Documents, with a clientDB_ name stamped with year, month and day digits. Browse edits
''' that path, and Backup copies the database there.
''' </summary>
Public Class frmDBBackup

    Private Sub frmDBBackup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtPath.Text = IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments, "clientDB_" & Format(Today, "yyyyMMdd") & ".mdb")
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        SaveFileDialog1.FileName = txtPath.Text
        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtPath.Text = SaveFileDialog1.FileName
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            ' The True flag overwrites an existing target file; any copy error is shown and
            ' nothing else changes.
            System.IO.File.Copy(Application.StartupPath & "\clientDB.mdb", txtPath.Text, True)
            MsgBox("Database backed up to " & txtPath.Text, MsgBoxStyle.Information, "Backup Database")
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
    End Sub
End Class
