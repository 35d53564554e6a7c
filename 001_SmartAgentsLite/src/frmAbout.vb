''' <summary>
''' Shows frmMain's title as the product, the running assembly's version, and the text of frmMain's
''' first status label as the vendor; the button closes the form.
''' </summary>
Public Class frmAbout

    Private Sub frmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblProduct.Text = frmMain.Text
        lblVersion.Text = "Version " & My.Application.Info.Version.ToString
        lblVendor.Text = frmMain.ToolStripStatusLabel1.Text
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
