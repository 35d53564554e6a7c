''' <summary>
''' Calculators > LIC Calculator (frmCalc) and SB Calculator (frmSVCALC). Expected figures are worked out by
''' hand from db/clientDB.sql's sample rates (see each test).
''' </summary>
Public Class CalculatorTests

    Private Function OpenCalc() As SmartAgentsLite.frmCalc
        Dim f As New SmartAgentsLite.frmCalc
        f.Show()
        Ui.Pump()
        Return f
    End Function

    <Fact>
    Public Sub PremiumTab_RateTimesSumAssured_LessRebates_PlusAccident()
        Ui.ResetDB()
        Dim f = OpenCalc()
        ' Plan 14, age 30, term 20: rate 1000/20 + 12 x 0.8 + 5 = 64.6, less 2% yearly rebate = 63.308,
        ' less large-sum rebate 1 (50,001 to 1 lakh) = 62.308, x 100 = 6230.8, + accident 100 = 6331.
        f.cmbPremPlan_Name.Text = "Endowment Assurance"
        f.txtPremTerm.Text = "20"
        f.txtPremAge.Text = "30"
        f.txtPremSA.Text = "100000"
        f.cmbPremMode.Text = "Yearly"
        f.Button4.PerformClick()
        Assert.Equal("14", f.cmbPremPlan_No.Text)
        Assert.Equal("6331", f.txtPremPremium.Text)
        ' Plan 149, age 40, term 25: 40 + 17.6 + 15 = 72.6, less rebate 2 (above 1 lakh) = 70.6, x 200
        ' = 14120, no accident benefit, quarterly / 4 = 3530.
        f.cmbPremPlan_Name.Text = "Jeevan Anand"
        f.txtPremTerm.Text = "25"
        f.txtPremAge.Text = "40"
        f.txtPremSA.Text = "200000"
        f.cmbPremMode.Text = "Quarterly"
        f.Button4.PerformClick()
        Assert.Equal("3530", f.txtPremPremium.Text)
        Assert.Empty(Ui.Boxes)
        f.Close()
    End Sub

    <Fact>
    Public Sub PremiumTab_EmptySumOrUnknownAge_ShowMessages()
        Ui.ResetDB()
        Dim f = OpenCalc()
        f.cmbPremPlan_Name.Text = "Endowment Assurance"
        f.txtPremTerm.Text = "20"
        f.txtPremAge.Text = "30"
        f.txtPremSA.Text = ""
        f.Button4.PerformClick()
        Ui.Pump()
        Assert.Equal({"Please fill data properly"}, Ui.Boxes.ToArray())
        ' Age 70 has no rate: a message, not the premium of a stale or zero rate.
        f.txtPremSA.Text = "100000"
        f.txtPremAge.Text = "70"
        f.Button4.PerformClick()
        Ui.Pump()
        Assert.Equal("No premium rate for this plan, age and term", Ui.Boxes.Last())
        Assert.Equal("", f.txtPremPremium.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub MaturityTab_SumAssuredPlusBonusAndFinalBonusPerThousand()
        Ui.ResetDB()
        Dim f = OpenCalc()
        f.TabControl1.SelectedTab = f.TabPage2
        ' 100000 + 100 x (48 x 20 + 30) = 199000
        f.txtMatuSA.Text = "100000"
        f.txtMatuPTerm.Text = "20"
        f.txtMatuBonusRate.Text = "48"
        f.txtMatuFAB.Text = "30"
        f.Button1.PerformClick()
        Assert.Equal("199000", f.txtMatuAmt.Text)
        ' 250000 + 250 x (40 x 21 + 25) = 466250
        f.txtMatuSA.Text = "250000"
        f.txtMatuPTerm.Text = "21"
        f.txtMatuBonusRate.Text = "40"
        f.txtMatuFAB.Text = "25"
        f.Button1.PerformClick()
        Assert.Equal("466250", f.txtMatuAmt.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub LoanSurrenderTab_PaidUpSurrenderAndLoan()
        Ui.ResetDB()
        Dim f = OpenCalc()
        f.TabControl1.SelectedTab = f.TabPage3
        ' Plan 14, term 20 (PPT 20), begun in February (CMJM50 bonus 48 x 5 = 240), 5 years paid:
        ' paid-up 5/20 x 100000 + 240 x 100 = 49000; SV factor 30 + 60 x 5/20 = 45% = 22050; loan 90% = 19845.
        f.cmbLSPlan_Name.Text = "Endowment Assurance"
        f.cmbLSTerm.Text = "20"
        f.txtLSSA.Text = "100000"
        f.dtpLSIssue_Date.Value = New Date(2015, 2, 10)
        f.cmbLSPremiumYears.Text = "5"
        f.Button3.PerformClick()
        Assert.Equal({"49000", "22050", "19845"}, {f.TextBox3.Text, f.TextBox1.Text, f.TextBox2.Text})
        ' Plan 75, term 20 but PPT 15, begun in June (CMAD50 bonus 42 x 5 - 10.5 = 199.5), 5 years paid:
        ' paid-up 5/15 x 50000 + 199.5 x 50 = 26641.67 -> 26642; factor 30 + 60 x 5/15 = 50% = 13321; loan 11989.
        f.cmbLSPlan_Name.Text = "Money Back 20 Years"
        f.cmbLSTerm.Text = "20"
        f.txtLSSA.Text = "50000"
        f.dtpLSIssue_Date.Value = New Date(2015, 6, 10)
        f.Button3.PerformClick()
        Assert.Equal({"26642", "13321", "11989"}, {f.TextBox3.Text, f.TextBox1.Text, f.TextBox2.Text})
        Assert.Empty(Ui.Boxes)
        f.Close()
    End Sub

    <Fact>
    Public Sub SBCalculator_StoresMoneyBackSchedule_RecalculationReplacesIt()
        Ui.ResetDB()
        Dim f As New SmartAgentsLite.frmSVCALC
        f.Show()
        Ui.Pump()
        ' Plan 75 pays 20% after 5, 10, 15 years and 40% after 20; earlier instalments grow at 8% a year:
        ' 20000 x 1.08^5 = 29387, (29386.56 + 20000) x 1.08^5 = 72565, (72565.06 + 20000) x 1.08^5 = 136008.
        f.txtPolicyNo.Text = "P100"
        f.cmbPlan_Name.Text = "Money Back 20 Years"
        f.txtSA.Text = "100000"
        f.dtpDOC.Value = New Date(2020, 3, 15)
        f.cmbTerm.Text = "20"
        f.Button1.PerformClick()
        f.Button1.PerformClick()
        Ui.Pump()
        Dim t = Ui.Rows("select * from MoneyBack order by years")
        Assert.Equal(4, t.Rows.Count)
        Dim got = t.Rows.Cast(Of DataRow).Select(Function(r) String.Join(" ", r("counter"), r("policyno"),
            CDate(r("years")).ToString("yyyy-MM-dd"), r("moneyback"), r("reinvestment"))).ToArray()
        Assert.Equal({"5 P100 2025-03-15 20000 0", "10 P100 2030-03-15 20000 29387",
                      "15 P100 2035-03-15 20000 72565", "20 P100 2040-03-15 40000 136008"}, got)
        Assert.Equal(4, f.ListView1.Items.Count)
        Assert.Equal("Record Inserted Successfully ...", Ui.Boxes.Last())
        f.Close()
    End Sub
End Class
