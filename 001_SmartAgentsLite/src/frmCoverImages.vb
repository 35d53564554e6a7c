Imports System.IO
''' <summary>
''' Create Cover Page: the cover image (one of the program's pictures or an image file), title and client
''' name chosen here are kept in My.Settings for Print Report Cover (frmPresentationCoverPage).
''' </summary>
Public Class frmCoverImages
    Dim sImage As String

    ''' <summary>The picture a cover choice names: an image file's path or a picture of My.Resources.</summary>
    Friend Shared Function CoverImage(ByVal sName As String) As Image
        If File.Exists(sName) Then
            Return Image.FromFile(sName)
        End If
        Return My.Resources.ResourceManager.GetObject(sName)
    End Function

    Private Sub frmCoverImages_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtTitle.Text = My.Settings.CoverTitle
        txtClient_Name.Text = My.Settings.CoverClient
        sImage = My.Settings.CoverImage
        ListBox1.SelectedItem = sImage
        PictureBox1.Image = CoverImage(sImage)
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        If ListBox1.SelectedIndex >= 0 Then
            sImage = ListBox1.SelectedItem
            PictureBox1.Image = CoverImage(sImage)
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            sImage = OpenFileDialog1.FileName
            ListBox1.ClearSelected()
            PictureBox1.Image = CoverImage(sImage)
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        My.Settings.CoverImage = sImage
        My.Settings.CoverTitle = txtTitle.Text
        My.Settings.CoverClient = txtClient_Name.Text
        My.Settings.Save()
        MsgBox("Cover page saved. Print it from Reports > Print Report Cover.", MsgBoxStyle.Information, "Smart Agents Lite")
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
