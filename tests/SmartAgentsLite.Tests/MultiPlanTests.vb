Imports SmartAgentsLite

''' <summary>Presentations: the multiple plan presentation (frmMultiPlan), its report and its deletion.</summary>
Public Class MultiPlanTests
    ''' <summary>New, a client aged 30, an Endowment Assurance of 100000 for 10 years and a Jeevan Saral of basic
    ''' 1000 for 15 years, both yearly, then "Create Now".</summary>
    Private Shared Function MakePresentation() As frmMultiPlan
        Dim f As New frmMultiPlan
        f.Show()
        Ui.Pump()
        ' Button3 starts a new presentation, Button5 adds the plan in the fields to the list, and
        ' Button1 creates the presentation; the fields are filled again between the two adds.
        f.Button3.PerformClick()
        f.txtCName.Text = "Ravi Kumar"
        ' A birth date exactly 30 years back gives an age of 30, and the commencement date is
        ' fixed within the current year.
        f.dtpDOB.Value = Today.AddYears(-30)
        f.dtpCDate.Value = New Date(Today.Year, 6, 1)
        f.cmbPlan_Name.Text = "Endowment Assurance"
        f.txtTerm.Text = "10"
        f.txtSA.Text = "100000"
        f.cmbMode.Text = "Yearly"
        f.txtBonRate.Text = "40"
        f.txtTaxRate.Text = "10"
        f.Button5.PerformClick()
        f.cmbPlan_Name.Text = "Jeevan Saral"
        f.txtTerm.Text = "15"
        ' Jeevan Saral is given txtBasic rather than a sum assured, as
        ' AddWithoutAgeSumOrBasicShowsMessage also shows.
        f.txtBasic.Text = "1000"
        f.cmbMode.Text = "Yearly"
        f.Button5.PerformClick()
        f.Button1.PerformClick()
        Ui.Pump()
        Return f
    End Function

    <Fact>
    Public Sub CreateSumsThePlansByAge()
        Ui.ResetDB()
        Dim f = MakePresentation()
        Assert.Equal("30", f.txtAge.Text)
        ' The first presentation made in an empty mpQuotations gets quotation number 1.
        Assert.Equal("1", f.txtQuotNo.Text)
        ' Rate 114.6 less 2% yearly rebate, less 1 large-sum rebate, times 100, plus 100 accident benefit.
        Assert.Equal("11231", f.DataGridView1.Rows(0).Cells(6).Value)
        ' The first plan's 11231 above works out as 114.6 x 0.98 = 112.308, minus 1 = 111.308, x
        ' 100 = 11130.8, plus 100 = 11230.8, rounded. The second row's term sits in Cells(3).
        Assert.Equal("15", f.DataGridView1.Rows(1).Cells(3).Value)
        Assert.Equal("12010", f.DataGridView1.Rows(1).Cells(6).Value)
        f.Close()
        Assert.Contains("Presentation Created Successfully ...", Ui.Boxes)
        ' Each plan gets one mpQuotations row, and one mpClients row holds the client, all under
        ' quotation 1.
        Assert.Equal(2, Ui.Rows("select * from mpQuotations where QuotationNo='1'").Rows.Count)
        Assert.Equal("Ravi Kumar", Ui.Rows("select Client_Name from mpClients where QuotationNo='1'").Rows(0)(0))
        Dim recs = Ui.Rows("select * from mpRecords order by Ages")
        ' There is one mpRecords row per policy year up to the longest term of 15, starting at age
        ' 31; Doc counts the plans still running that year.
        Assert.Equal(15, recs.Rows.Count)
        Assert.Equal(31.0, CDbl(recs.Rows(0)("Ages")))
        Assert.Equal(2.0, CDbl(recs.Rows(0)("Doc")))
        Assert.Equal(11231.0 + 12010.0, CDbl(recs.Rows(0)("SUMPREMIUM")))
        ' After the 10-year plan ends only Jeevan Saral remains, so row 14, at age 45, carries its
        ' 12010 alone.
        Assert.Equal(1.0, CDbl(recs.Rows(14)("Doc")))
        Assert.Equal(12010.0, CDbl(recs.Rows(14)("SUMPREMIUM")))
    End Sub

    <Fact>
    Public Sub AddWithoutAgeSumOrBasicShowsMessage()
        Ui.ResetDB()
        Dim f As New frmMultiPlan
        f.Show()
        Ui.Pump()
        ' The first add comes before any age is set and must fail.
        f.Button3.PerformClick()
        f.cmbPlan_Name.Text = "Endowment Assurance"
        f.txtTerm.Text = "10"
        f.txtSA.Text = "100000"
        f.cmbMode.Text = "Yearly"
        f.Button5.PerformClick()
        ' The client's 30th birthday is tomorrow: 29.
        f.dtpDOB.Value = Today.AddYears(-30).AddDays(1)
        ' Changing the birth date recomputes txtAge at once.
        Assert.Equal("29", f.txtAge.Text)
        ' The second failure has no sum assured, and the third is Jeevan Saral with no basic.
        f.txtSA.Text = ""
        f.Button5.PerformClick()
        f.cmbPlan_Name.Text = "Jeevan Saral"
        f.Button5.PerformClick()
        Assert.Equal(3, Ui.Boxes.FindAll(Function(b) b = "Please fill data properly").Count)
        ' None of the three failed adds wrote a quotation row.
        Assert.Equal(0, Ui.Rows("select * from mpQuotations").Rows.Count)
        ' New left the bonus and tax rates at 0, so the plan is added without them.
        f.cmbPlan_Name.Text = "Endowment Assurance"
        f.txtTerm.Text = "10"
        f.txtSA.Text = "100000"
        ' Button5 writes the plan to mpQuotations at once, without any Create, since Button1 is
        ' never pressed here.
        f.Button5.PerformClick()
        f.Close()
        Assert.Equal(1, Ui.Rows("select * from mpQuotations").Rows.Count)
    End Sub

    <Fact>
    Public Sub ReportShowsClientPlansAndYears()
        Ui.ResetDB()
        Dim f = MakePresentation()
        ' Button4 opens the report as the project's default instance, which is why the test reads
        ' it through My.Forms instead of creating one.
        f.Button4.PerformClick()
        Ui.Pump()
        Dim r = Global.SmartAgentsLite.My.MyProject.Forms.frmMultiplePlanPresentationReport
        Assert.Contains("Ravi Kumar", r.Label1.Text)
        ' The report shows two plan rows and fifteen year rows, as Create wrote them.
        Assert.Equal(2, r.DataGridView1.Rows.Count)
        Assert.Equal(15, r.DataGridView2.Rows.Count)
        r.Close()
        f.Close()
    End Sub

    <Fact>
    Public Sub DeleteRemovesThePresentation()
        Ui.ResetDB()
        MakePresentation().Close()
        Dim d As New frmDeleteMixedPlans
        d.Show()
        Ui.Pump()
        ' The deletion form opens with the only quotation, 1, already chosen.
        Assert.Equal("1", d.cmbQuotNo.Text)
        d.Button1.PerformClick()
        Assert.Contains("Record Deleted Successfully ...", Ui.Boxes)
        ' After the delete the quotation list reloads empty, and all three tables lose the
        ' presentation's rows.
        Assert.Equal(0, d.cmbQuotNo.Items.Count)
        d.Close()
        Assert.Equal(0, Ui.Rows("select * from mpClients").Rows.Count)
        Assert.Equal(0, Ui.Rows("select * from mpQuotations").Rows.Count)
        Assert.Equal(0, Ui.Rows("select * from mpRecords").Rows.Count)
    End Sub

    <Fact>
    Public Sub SecondMoneyBackPlanStartsItsOwnReinvestment()
        Ui.ResetDB()
        Dim f As New frmMultiPlan
        f.Show()
        Ui.Pump()
        f.Button3.PerformClick()
        ' The age is typed directly instead of coming from a birth date.
        f.txtAge.Text = "30"
        ' Two identical plans are added, so each fund total below is twice the total of one plan.
        For n As Integer = 1 To 2
            f.cmbPlan_Name.Text = "Money Back 20 Years"
            f.txtTerm.Text = "20"
            f.txtSA.Text = "100000"
            f.cmbMode.Text = "Yearly"
            f.txtBonRate.Text = "0"
            f.txtTaxRate.Text = "4.5"
            f.Button5.PerformClick()
        Next
        f.Button1.PerformClick()
        f.Close()
        ' Each plan's 20000 paid in year 10 grows at 8% for five years: 29386.56.
        Assert.Equal(2 * 29386.56, CDbl(Ui.Rows("select SUMRE from mpRecords where Ages=40").Rows(0)(0)), 2)
        ' The year-15 payout joins the fund, and both grow five more years.
        Assert.Equal(2 * 49386.56 * 1.08 ^ 5, CDbl(Ui.Rows("select SUMRE from mpRecords where Ages=45").Rows(0)(0)), 1)
        ' No surrender value after the 15 premium years; the tax is 4.5% of the premium.
        Assert.Equal(0.0, CDbl(Ui.Rows("select Siren from mpRecords where Ages=46").Rows(0)(0)))
        ' In the fund asserts above, the third argument is the number of decimal places compared.
        Dim year1 As DataRow = Ui.Rows("select SUMPREMIUM, SUMTAX from mpRecords where Ages=31").Rows(0)
        ' Tax is rounded for each plan before doubling: SUMPREMIUM holds both plans, so half of it
        ' is one plan's premium, which is multiplied by 0.045, rounded and then doubled.
        Assert.Equal(2 * Math.Round(CDbl(year1(0)) / 2 * 0.045), CDbl(year1(1)))
    End Sub
End Class
