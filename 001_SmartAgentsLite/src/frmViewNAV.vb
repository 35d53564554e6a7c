''' <summary>
''' Shows the funds' net asset value page, whose address is the NAVAddress setting.
''' </summary>
Public Class frmViewNAV

    Private Sub frmViewNAV_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        WebBrowser1.Navigate(My.Settings.NAVAddress)
    End Sub
End Class
