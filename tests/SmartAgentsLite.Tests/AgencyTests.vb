Imports App = SmartAgentsLite.My.MyProject
Public Class AgencyTests
    ''' <summary>
    ''' Fills a new frmAgent with fixed details under the given name and saves with Button1; the
    ''' expiry set here is what the first test expects in frmMain's ToolStripLabel4.
    ''' </summary>
    Private Shared Sub SaveAgency(ByVal name As String)
        Dim f As New frmAgent
        f.Show()
        f.txtName.Text = name
        f.txtMobile.Text = "9876500000"
        f.txtEmail.Text = "agent@mail.example"
        f.txtAgency_Code.Text = "AG123"
        f.dtpLicence_Expiry.Value = New Date(2030, 3, 31)
        f.txtAddress.Text = "12 Main Road"
        f.Button1.PerformClick()
        Ui.Pump()
        f.Close()
    End Sub

    <Fact>
    Public Sub FirstSaveWritesAgentAndInstallationCodeAndShowsExpiry()
        Ui.ResetDB()
        App.Forms.frmMain.ToolStripLabel1.Text = Today.ToShortDateString
        SaveAgency("Ravi Kumar")
        Dim agents = Ui.Rows("select * from Agents")
        ' One row after one save relies on Ui.ResetDB at the start of the test.
        Assert.Equal(1, agents.Rows.Count)
        Assert.Equal("Ravi Kumar", agents.Rows(0)("Name"))
        Assert.Equal("9876500000", agents.Rows(0)("Mobile"))
        Dim code As String = Ui.Rows("select Code from Mosey").Rows(0)(0)
        Assert.NotEmpty(code)
        Assert.Equal(CStr(New Date(2030, 3, 31)), App.Forms.frmMain.ToolStripLabel4.Text)

        ' Saving again rewrites the agent and keeps the installation's code.
        SaveAgency("Ravi K")
        ' Single throws if the second save added a row, so this checks that the agent was
        ' rewritten, not appended.
        Assert.Equal("Ravi K", Ui.Rows("select Name from Agents").Rows.Cast(Of DataRow).Single()(0))
        Assert.Equal(code, Ui.Rows("select Code from Mosey").Rows.Cast(Of DataRow).Single()(0))
    End Sub

    <Fact>
    Public Sub WrongRegistrationKeyIsRefused()
        Ui.ResetDB()
        App.Forms.frmMain.ToolStripLabel1.Text = Today.ToShortDateString
        SaveAgency("Ravi Kumar")
        ' Cleared so that the array compared below holds only messages raised by the register
        ' click, not by the save.
        Ui.Boxes.Clear()
        Dim r As New frmRegister
        r.Show()
        Assert.Equal(Ui.Rows("select Code from Mosey").Rows(0)(0), r.txtCode.Text)
        r.txtKey.Text = "NOT-THE-KEY"
        r.Button1.PerformClick()
        Ui.Pump()
        Assert.Equal({"Invalid Registration Key!"}, Ui.Boxes.ToArray())
        ' The refused key leaves Compare as DBNull in the one Mosey row.
        Assert.True(IsDBNull(Ui.Rows("select Compare from Mosey").Rows(0)(0)))
        r.Close()
    End Sub
End Class
