''' <summary>
''' Receive Part Premium: the Receive Premium form for a part of a premium, showing the amount still due
''' (saved with the receipt).
''' </summary>
Public Class frmRecevPremInPart

    Private Sub frmRecevPremInPart_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblDue.Visible = True
        txtDue.Visible = True
    End Sub
End Class
