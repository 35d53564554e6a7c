''' <summary>
''' Presentations > Make Single Plan Presentation (frmPresentation), its report (frmQuotation),
''' Delete Presentation [Single] (frmDeleteQuotation) and the plan descriptions (frmPlanDescription).
''' </summary>
Public Class SinglePlanTests

    ''' <summary>Fills the form as a user does, calculates and saves; returns the shown premium.</summary>
    Private Shared Function MakePresentation(ByVal f As frmPresentation, ByVal plan As String, ByVal term As String, ByVal basicOrSA As String, Optional ByVal taxRate As String = "10") As String
        f.txtCName.Text = "Ravi Kumar"
        f.txtAge.Text = "30"
        f.cmbPlan_Name.Text = plan
        f.txtTerm.Text = term
        f.cmbMode.Text = "Yearly"
        f.txtBonRate.Text = "40"
        f.txtTaxRate.Text = taxRate
        ' One plan is priced from a basic amount in txtBasic; every other plan takes a sum assured
        ' in txtSA.
        If plan = "Jeevan Saral" Then f.txtBasic.Text = basicOrSA Else f.txtSA.Text = basicOrSA
        f.Button5.PerformClick()
        ' Read after Button5 calculates and before Button1 saves, so the returned text is the
        ' calculated premium.
        Dim premium As String = f.txtPremium.Text
        f.Button1.PerformClick()
        Return premium
    End Function

    <Fact>
    Public Sub SavesYearRowsForJeevanSaralAndAnotherPlan()
        Ui.ResetDB()
        Dim f As New frmPresentation
        f.Show()
        ' On a fresh database the quotation number starts at 1; Button3 below starts a new
        ' quotation and moves it to 2.
        Assert.Equal("1", f.txtQuotNo.Text)
        ' Jeevan Saral: the premium comes from the basic (1000 x 1.00083 x 12), the sum assured is 250 x basic.
        Assert.Equal("12010", MakePresentation(f, "Jeevan Saral", "10", "1000"))
        Assert.Equal("165", f.cmbPlan_No.Text)
        Assert.Equal("10", f.cmbPPT.Text)
        f.Button3.PerformClick()
        Assert.Equal("2", f.txtQuotNo.Text)
        ' Endowment Assurance, age 30, term 10: rate 114.6 less 2% yearly rebate, less large sum 1,
        ' times 100, plus the accident figure 100 gives 11231.
        Assert.Equal("11231", MakePresentation(f, "Endowment Assurance", "10", "100000"))
        f.Close()

        Dim q1 As DataTable = Ui.Rows("select * from Qdata where QuotationNo='1' order by Counter")
        ' One Qdata row per policy year, so a term of 10 gives 10 rows in Counter order.
        Assert.Equal(10, q1.Rows.Count)
        Assert.Equal(12010.0, CDbl(q1.Rows(0)("Premium")))
        Dim q2 As DataTable = Ui.Rows("select * from Qdata where QuotationNo='2' order by Counter")
        Assert.Equal(10, q2.Rows.Count)
        ' Row 0 is the first policy year, so entry age 30 shows as 31.
        Assert.Equal("31", CStr(q2.Rows(0)("Age")))
        ' Tax saved is the premium times the 10% rate, rounded: 1123. Then 11231 - 1123 = 10108.
        Assert.Equal(10108.0, CDbl(q2.Rows(0)("Net_Premium")))
        ' A bonus rate of 40 per thousand on 100000 adds 4000 a year, so the third year (row 2)
        ' holds 12000.
        Assert.Equal(12000.0, CDbl(q2.Rows(2)("Bonus")))
        Dim clients As DataTable = Ui.Rows("select Client_Name, Plan_Name, Sum_Assured from Quotation order by QuotationNo")
        Assert.Equal(2, clients.Rows.Count)
        ' The existing rule gives 250 x 1000 = 250000 for the first quotation.
        Assert.Equal(250000.0, CDbl(clients.Rows(0)("Sum_Assured")))
        Assert.Equal("Endowment Assurance", clients.Rows(1)("Plan_Name"))
        ' FindAll counts only the insert confirmations, one per save, whatever other boxes appear.
        Assert.Equal(2, Ui.Boxes.FindAll(Function(b) b = "Record Inserted Successfully ...").Count)
    End Sub

    <Fact>
    Public Sub CalculateOrSaveWithoutAgeShowsMessageAndSavesNothing()
        Ui.ResetDB()
        Dim f As New frmPresentation
        f.Show()
        ' No age is entered, so both calculate and save below are expected to warn.
        f.cmbPlan_Name.Text = "Endowment Assurance"
        f.txtTerm.Text = "10"
        f.txtSA.Text = "100000"
        f.cmbMode.Text = "Yearly"
        f.Button5.PerformClick()
        ' A failed calculation leaves the premium at 0.
        Assert.Equal("0", f.txtPremium.Text)
        f.Button1.PerformClick()
        ' An empty sum assured, an empty term, and Jeevan Saral with an empty basic amount.
        f.txtAge.Text = "30"
        f.txtSA.Text = ""
        f.Button5.PerformClick()
        f.txtSA.Text = "100000"
        f.txtTerm.Text = ""
        f.Button5.PerformClick()
        f.cmbPlan_Name.Text = "Jeevan Saral"
        f.txtBasic.Text = ""
        f.Button5.PerformClick()
        f.Close()
        ' Five warnings in all: calculate and save without age, then the empty sum assured, the
        ' empty term and the empty basic amount.
        Assert.Equal(Enumerable.Repeat("Please fill data properly", 5), Ui.Boxes)
        Assert.Equal(0, Ui.Rows("select * from Qdata").Rows.Count)
        Assert.Equal(0, Ui.Rows("select * from Quotation").Rows.Count)
    End Sub

    <Fact>
    Public Sub MoneyBackPlanReinvestsEachPayout()
        Ui.ResetDB()
        Dim f As New frmPresentation
        f.Show()
        ' A tax rate of 4.5 makes tax saved the premium times 0.045, rounded, which is checked
        ' next.
        MakePresentation(f, "Money Back 20 Years", "20", "100000", "4.5")
        f.Close()
        Dim q As DataTable = Ui.Rows("select * from Qdata order by Counter")
        ' Rows(14) is year 15 and Rows(15) is year 16.
        Assert.Equal(Math.Round(CDbl(q.Rows(0)("Premium")) * 0.045), CDbl(q.Rows(0)("Tax_Saved")))
        ' The year-15 payout joins the year-10 fund (29386.56), and both grow at 8% for five years.
        Assert.Equal(49386.56 * 1.08 ^ 5, CDbl(q.Rows(14)("Reinvestment")), 1)
        ' No surrender value after the 15 premium years.
        Assert.Equal(0.0, CDbl(q.Rows(15)("Surrender")))
    End Sub

    <Fact>
    Public Sub ReportShowsQuotationAndDeleteRemovesIt()
        Ui.ResetDB()
        Dim f As New frmPresentation
        f.Show()
        ' Terms 15 and 20 give quotations 1 and 2 with 15 and 20 year rows.
        MakePresentation(f, "Jeevan Anand", "15", "200000")
        f.Button3.PerformClick()
        MakePresentation(f, "Jeevan Anand", "20", "200000")
        ' Button4 opens the report's default instance on the latest quotation, which is read back
        ' through the full global path.
        f.Button4.PerformClick()
        Dim r As frmQuotation = Global.SmartAgentsLite.My.MyProject.Forms.frmQuotation
        Assert.Equal("2", r.cmbQuotNo.Text)
        Assert.Equal(20, r.DataGridView1.Rows.Count)
        Assert.StartsWith("Ravi Kumar - Jeevan Anand", r.lblClient.Text)
        ' Choosing the first quotation reloads the grid with its 15 rows.
        r.cmbQuotNo.SelectedIndex = 0
        Assert.Equal(15, r.DataGridView1.Rows.Count)
        r.Close()
        f.Close()

        Dim d As New frmDeleteQuotation
        d.Show()
        d.cmbQuotNo.SelectedIndex = 0
        ' Deleting quotation 1 removes it from the combo and removes its Quotation and Qdata rows.
        ' Quotation 2's 20 rows stay.
        d.Button1.PerformClick()
        Assert.Equal({"2"}, d.cmbQuotNo.Items.Cast(Of String).ToArray())
        d.Close()
        Assert.Equal(0, Ui.Rows("select * from Qdata where QuotationNo='1'").Rows.Count)
        Assert.Equal(20, Ui.Rows("select * from Qdata where QuotationNo='2'").Rows.Count)
        Assert.Equal(1, Ui.Rows("select * from Quotation").Rows.Count)
    End Sub

    <Fact>
    Public Sub PlanDescriptionLoadsAndUpdates()
        Ui.ResetDB()
        Dim f As New frmPlanDescription
        f.Show()
        f.cmbPlan_Name.Text = "Jeevan Saral"
        ' Button5 loads the stored description. The save button's caption reads Update when one
        ' exists and Save when none does.
        f.Button5.PerformClick()
        Assert.Equal("Update", f.Button1.Text)
        f.txtdescript.Text = "Monthly basic premium plan."
        f.Button1.PerformClick()
        ' A plan with no description yet starts from an empty box.
        f.cmbPlan_Name.Text = "Child Plan"
        f.Button5.PerformClick()
        Assert.Equal("Save", f.Button1.Text)
        Assert.Equal("", f.txtdescript.Text)
        f.Close()
        ' Read after closing, to show that the update reached the database.
        Assert.Equal("Monthly basic premium plan.", Ui.Rows("select Description from Descript where Plan_Name='Jeevan Saral'").Rows(0)(0))
    End Sub
End Class
