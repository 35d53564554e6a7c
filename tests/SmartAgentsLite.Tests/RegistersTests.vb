Imports SmartAgentsLite

''' <summary>Reports: the registers (one base form, each register its query and filters) and the cover page.</summary>
Public Class RegistersTests

    ''' <summary>
    ''' Seeds four clients, three receipts (503 paid 300 of 600, leaving 300 due), two submissions
    ''' and two FUPDATES rows. The INSERTs without column lists depend on each table's column order,
    ''' and 502 is the only client with status 41.
    ''' </summary>
    Private Shared Sub Seed()
        MoneyTests.AddClient("501", "Ravi Kumar", 14, 21, 1200, "2026-03-15")
        MoneyTests.AddClient("502", "Sita Devi", 149, 41, 800, "2026-04-02")
        MoneyTests.AddClient("503", "Ravi Kumar", 14, 21, 600, "2026-03-31")
        MoneyTests.AddClient("504", "Amar Singh", 165, 21, 1000, "2026-05-20")
        MoneyTests.Exec(
            "INSERT INTO Receipts VALUES ('501', 'Ravi Kumar', 14, 'Yearly', 1200, '2026-03-15 00:00:00', '2026-03-10 00:00:00', 1200, 0, 'Cash', '')",
            "INSERT INTO Receipts VALUES ('503', 'Ravi Kumar', 14, 'Yearly', 600, '2026-03-31 00:00:00', '2026-03-10 00:00:00', 300, 300, 'Cash', '')",
            "INSERT INTO Receipts VALUES ('502', 'Sita Devi', 149, 'Yearly', 800, '2026-04-02 00:00:00', '2026-03-20 00:00:00', 800, 0, 'Cheque', 'C1')",
            "INSERT INTO Submission VALUES ('501', 'Ravi Kumar', '2020-01-15 00:00:00', 14, 20, 'Yearly', 1200, 'AG1', '2026-03-12 00:00:00', 'Cash', '')",
            "INSERT INTO Submission VALUES ('502', 'Sita Devi', '2020-01-15 00:00:00', 149, 20, 'Yearly', 800, 'AG1', '2026-04-01 00:00:00', 'Cash', '')",
            "INSERT INTO FUPDATES VALUES (1, '501', 'Ravi Kumar', 14, 20, 100000, 1200, '2026-03-15 00:00:00', '2020-01-15 00:00:00', 60)",
            "INSERT INTO FUPDATES VALUES (2, '502', 'Sita Devi', 149, 20, 50000, 800, '2026-04-02 00:00:00', '2020-01-15 00:00:00', 40)")
    End Sub

    ''' <summary>
    ''' The arguments are the form name, the cmbFilter text, the from and to dates, the expected
    ''' policy numbers in grid order, and the expected lblTotal. An empty string leaves that control
    ''' as the form opens it.
    ''' </summary>
    <Theory>
    <InlineData("frmPlanRegister", "14", "", "", "501 503", "")>
    <InlineData("frmDuePremium", "", "2026-03-20", "", "501 503", "Total: 1800")>
    <InlineData("frmDuePremiumExtended", "", "2026-03-20", "2026-04-30", "503 502", "Total: 1400")>
    <InlineData("frmLapsedPolicyRegister", "", "", "", "502", "")>
    <InlineData("frmReceivedPremiumRegister", "", "2026-03-01", "2026-03-15", "501 503", "Total: 1500")>
    <InlineData("frmDepositedPremiumRegister", "", "2026-03-01", "2026-03-31", "501", "Total: 1200")>
    <InlineData("frmDailyCollectionRegister", "", "2026-03-10", "", "501 503", "Total: 1500")>
    <InlineData("frmAgentCommissionReport", "", "2026-03-01", "2026-03-31", "501", "Total: 60")>
    <InlineData("frmAllClients", "", "", "", "504 501 503 502", "")>
    <InlineData("frmClientDetailsRegister", "Ravi Kumar", "", "", "501 503", "")>
    <InlineData("frmReceivedPremiumRegister", "", "2025-01-01", "2025-12-31", "", "Total: 0")>
    Public Sub RegisterKeepsTheRowsOfItsFilter(ByVal form As String, ByVal filter As String, ByVal from As String, ByVal upTo As String, ByVal policies As String, ByVal total As String)
        ' Due premium sums premiums, 1200 + 600 = 1800. The received registers sum the amounts
        ' received, 1200 + 300 = 1500, not premiums. The lapsed register shows only 502, the one
        ' client seeded with status 41.
        Ui.ResetDB()
        Seed()
        ' The register type is looked up by name in the program's assembly and cast to
        ' frmRegisterBase, so every form named above must derive from it.
        Dim f As frmRegisterBase = Activator.CreateInstance(GetType(frmRegisterBase).Assembly.GetType("SmartAgentsLite." & form))
        f.Show()
        If filter <> "" Then f.cmbFilter.Text = filter
        If from <> "" Then f.dtpFrom.Value = CDate(from)
        If upTo <> "" Then f.dtpTo.Value = CDate(upTo)
        ' Button1 runs the register's query with the filters set above.
        f.Button1.PerformClick()
        Dim shown As New List(Of String)
        For Each row As DataGridViewRow In f.DataGridView1.Rows
            ' The commission report names its policy column Policy_Number, while every other
            ' register uses policy_no.
            shown.Add(row.Cells(If(form = "frmAgentCommissionReport", "Policy_Number", "policy_no")).Value.ToString)
        Next
        f.Close()
        Assert.Equal(policies, String.Join(" ", shown))
        ' lblTotal is read after Close; an empty expected total means the register leaves the
        ' label blank.
        Assert.Equal(total, f.lblTotal.Text)
        ' No register may raise a message box, even for an empty result such as the year with no
        ' receipts.
        Assert.Empty(Ui.Boxes)
    End Sub

    <Fact>
    Public Sub CoverPageShowsTheChoiceOfCreateCoverPage()
        Ui.ResetDB()
        MoneyTests.Exec("INSERT INTO Agents (Name, Mobile, Email, Address) VALUES ('Anil Mehta', '9800000000', 'anil@mail.example', 'MG Road, Pune')")
        Dim c As New frmCoverImages
        c.Show()
        c.ListBox1.SelectedIndex = 3 ' the last picture of the list, Apple-aurora-blue
        c.txtTitle.Text = "Retirement Plan"
        c.txtClient_Name.Text = "Ravi Kumar"
        ' Button1 stores the chosen picture's name in the CoverImage setting, and
        ' frmPresentationCoverPage then reads it and loads the picture.
        c.Button1.PerformClick()
        Dim f As New frmPresentationCoverPage
        f.Show()
        Assert.Equal("Apple-aurora-blue", SmartAgentsLite.My.MySettings.Default.CoverImage)
        Assert.NotNull(f.PictureBox1.Image)
        Assert.Equal("Retirement Plan", f.lblTitle.Text)
        Assert.Equal("Ravi Kumar", f.lblClient.Text)
        ' The agency label is built from the Agents row inserted above, so it holds both the name
        ' and the address.
        Assert.Contains("Anil Mehta", f.lblAgency.Text)
        Assert.Contains("MG Road, Pune", f.lblAgency.Text)
        f.Close()
    End Sub
End Class
