Imports App = SmartAgentsLite.My.MyProject
Public Class StartTests
    <Fact>
    Public Sub FreshStartRecordsInstallDateAndOpensFirstRunForm()
        ' On a fresh database, opening the main form records one install row, puts today in the
        ' label and opens the agent form as its MDI child, with no message box.
        Ui.ResetDB()
        Dim f As New frmMain
        f.Show()
        Ui.Pump()
        Assert.Empty(Ui.Boxes)
        Assert.Equal(Today.ToShortDateString, f.ToolStripLabel1.Text)
        Assert.Equal(1, Ui.Rows("select * from insta").Rows.Count)
        Assert.True(App.Forms.frmAgent.Visible)
        Assert.Same(f, App.Forms.frmAgent.MdiParent)
        App.Forms.frmAgent.Close()
        App.Forms.frmReminders.Close()
        f.Hide()
    End Sub
End Class
