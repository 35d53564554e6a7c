Imports System.Data
Imports System.Data.OleDb
''' <summary>
''' Print Report Cover: the cover chosen in frmCoverImages (image, title, client name) with the agency
''' details from Agents, shown and printed through PrintDocument1.
''' </summary>
Public Class frmPresentationCoverPage

    Dim objcon As New ClassCon
    Dim cmd As New OleDbCommand

    Private Sub frmPresentationCoverPage_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The image, title and client come from saved settings, so the cover shows whatever was
        ' last chosen in frmCoverImages.
        PictureBox1.Image = frmCoverImages.CoverImage(My.Settings.CoverImage)
        lblTitle.Text = My.Settings.CoverTitle
        lblClient.Text = My.Settings.CoverClient
        Try
            If objcon.con.State = ConnectionState.Closed Then
                objcon.con.Open()
            End If
            ' Only the first Agents row is used; with no rows, lblAgency keeps its existing text.
            cmd = New OleDbCommand("select * from Agents", objcon.con)
            Dim dr As OleDbDataReader = cmd.ExecuteReader
            If dr.Read Then
                lblAgency.Text = dr.Item("Name") & vbCrLf & dr.Item("Address") & vbCrLf & "Mobile: " & dr.Item("Mobile") & vbCrLf & dr.Item("Email")
            End If
            dr.Close()
            objcon.con.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        PrintPreviewDialog1.ShowDialog()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    ''' <summary>The page is the cover as shown, scaled from PictureBox1 to the page's margins.</summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' MarginBounds is in hundredths of an inch, so sx and sy map form pixels onto the page.
        ' For example, a 650-wide margin over a 325-pixel picture gives sx = 2, and a label at
        ' Left 10 starts 20 units in.
        Dim r As Rectangle = e.MarginBounds
        Dim sx As Single = r.Width / PictureBox1.Width
        Dim sy As Single = r.Height / PictureBox1.Height
        ' The image is stretched to fill the whole margin rectangle, so its shape follows the
        ' page, not the picture.
        If PictureBox1.Image IsNot Nothing Then e.Graphics.DrawImage(PictureBox1.Image, r)
        Dim centre As New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center}
        For Each lbl As Label In New Label() {lblTitle, lblClient, lblAgency}
            Dim box As New RectangleF(r.X + lbl.Left * sx, r.Y + lbl.Top * sy, lbl.Width * sx, lbl.Height * sy)
            ' The font is scaled by the vertical factor only, so a 12-point label with sy = 2
            ' prints at 24 points.
            Using f As New Font(lbl.Font.FontFamily, lbl.Font.Size * sy, lbl.Font.Style)
                ' Text is drawn black and centred both ways in the label's scaled box, whatever
                ' the label's own colour or alignment.
                e.Graphics.DrawString(lbl.Text, f, Brushes.Black, box, centre)
            End Using
        Next
    End Sub
End Class
