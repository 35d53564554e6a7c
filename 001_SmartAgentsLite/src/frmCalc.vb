' Computes three policy figures from plan tables read over OleDb: the instalment premium, the
' maturity amount, and the paid-up, surrender and loan values. Loading the form binds both
' plan-name combos to the Plans table. Each plan change looks up the plan number and refills that
' side's term list, and a term change looks up the premium paying term. Button4 runs Factors,
' LargeSum and Premium_Calc in that order, and each step reads the text boxes the step before it
' filled, so those boxes act as the shared working state. Button1 and Button3 compute from the
' inputs directly, and each lookup opens its own connection and closes it after reading.
Imports System.Data.OleDb
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmCalc
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds designer-created components so that Dispose can release them along with the form.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtMatuAmt As System.Windows.Forms.TextBox
    Friend WithEvents txtMatuFAB As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtMatuBonusRate As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtMatuPTerm As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtMatuSA As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents cmbLSPremiumYears As System.Windows.Forms.ComboBox
    Friend WithEvents dtpLSIssue_Date As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents txtLSSA As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents cmbLSTerm As System.Windows.Forms.ComboBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents txtLSPlan_No As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents cmbLSPlan_Name As System.Windows.Forms.ComboBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtLSRSurrender As System.Windows.Forms.TextBox
    Friend WithEvents txtLSRLoan As System.Windows.Forms.TextBox
    Friend WithEvents txtLSRPaidup As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    ''' <summary>
    ''' Button3_Click writes its results here: TextBox3 gets the paid-up value, TextBox1 the
    ''' surrender value and TextBox2 the loan.
    ''' </summary>
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents txtPremPremium As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents txtPremAge As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents cmbPremYer As System.Windows.Forms.ComboBox
    Friend WithEvents cmbPremPPT As System.Windows.Forms.ComboBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    ''' <summary>
    ''' Despite its prefix this is a ComboBox. Its items are the plan's terms, and changing its text
    ''' triggers the lookup of the premium paying term.
    ''' </summary>
    Friend WithEvents txtPremTerm As System.Windows.Forms.ComboBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents cmbPremPlan_No As System.Windows.Forms.ComboBox
    Friend WithEvents cmbPremMode As System.Windows.Forms.ComboBox
    Friend WithEvents txtPremSA As System.Windows.Forms.TextBox
    Friend WithEvents cmbPremPlan_Name As System.Windows.Forms.ComboBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents txtMoneyBack As System.Windows.Forms.TextBox
    Friend WithEvents txtHyRebate As System.Windows.Forms.TextBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents txtMinTerm As System.Windows.Forms.TextBox
    Friend WithEvents txtReinvestment As System.Windows.Forms.TextBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents txtAccident As System.Windows.Forms.TextBox
    Friend WithEvents txtB As System.Windows.Forms.TextBox
    Friend WithEvents txtYRebate As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents txtAccidentFigure As System.Windows.Forms.TextBox
    Friend WithEvents txtMinAge As System.Windows.Forms.TextBox
    Friend WithEvents txtLsa1000 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' txtMainFactors, txtYRebate, txtHyRebate, txtB and txtAccidentFigure hold intermediate values
    ''' between Factors, LargeSum and Premium_Calc rather than user input.
    ''' </summary>
    Friend WithEvents txtMainFactors As System.Windows.Forms.TextBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents txtLsa100 As System.Windows.Forms.TextBox
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents txtMaxAge As System.Windows.Forms.TextBox
    Friend WithEvents txtLsa50 As System.Windows.Forms.TextBox
    Friend WithEvents txtMaxTerm As System.Windows.Forms.TextBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtLSMonth As System.Windows.Forms.TextBox
    ''' <summary>
    ''' txtLSMonth, txtLSBonus and txtLSSFactors keep Button3_Click's looked-up month, bonus and
    ''' surrender factor so the final arithmetic can read them back as text.
    ''' </summary>
    Friend WithEvents txtLSBonus As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtLSSFactors As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtRevBrokenFactor As System.Windows.Forms.TextBox
    Friend WithEvents txtRevFactor As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtRevModeCalcu As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtRevDay As System.Windows.Forms.TextBox
    Friend WithEvents txtRevMonth As System.Windows.Forms.TextBox
    Friend WithEvents txtRevYear As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Each lookup below has its own holder and command field. A handler opens the holder's
    ''' connection only when it is closed and closes it after reading, so no connection stays open
    ''' between events.
    ''' </summary>
    Dim objcon As New ClassCon
    Dim cmd1 As New OleDbCommand
    Dim objcon1 As New ClassLIC
    ''' <summary>
    ''' Keeping the two plan combos on separate DataSets gives them separate CurrencyManagers; bound
    ''' to one table they would share a position, and picking a plan on one tab would switch the
    ''' other.
    ''' </summary>
    Dim DS1 As New DataSet
    Dim objcon2 As New ClassCon
    Dim DS As New DataSet
    Dim objcon3 As New ClassLIC
    Dim cmd2 As New OleDbCommand
    Dim objcon111 As New ClassLIC
    Dim cmd111 As New OleDbCommand
    Dim objcon122 As New ClassLIC
    Dim cmd122 As New OleDbCommand
    Dim objcon13 As New ClassLIC
    Dim cmd13 As New OleDbCommand
    Dim objcon14 As New ClassLIC
    Dim cmd14 As New OleDbCommand
    Dim objcon15 As New ClassLIC
    Dim cmd15 As New OleDbCommand
    Dim objcon2n As New ClassLIC
    Dim objcon10 As New ClassLIC
    Dim cmd10 As New OleDbCommand
    Dim objcon11 As New ClassLIC
    Dim cmd11 As New OleDbCommand
    Dim objcon12 As New ClassCon
    Dim cmd12 As New OleDbCommand

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes sure the base form is disposed even if disposing the component
        ' container throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private Sub frmCalc_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Both plan lists come from Plans; binding them selects the first plan, whose number and
        ' terms the TextChanged handlers below then load.
        Try
            If objcon1.conL.State = ConnectionState.Closed Then objcon1.conL.Open()
            Dim da As New OleDbDataAdapter("select * from Plans order by Plan_Name", objcon1.conL)
            ' Clearing first keeps a second fill from adding the plans again as duplicate rows.
            DS.Clear()
            da.Fill(DS, "Plans")
            objcon1.conL.Close()
            ' DisplayMember is set before DataSource so that the combo shows Plan_Name as soon as
            ' the rows are bound, and the TextChanged handler then gets a real plan name.
            cmbPremPlan_Name.DisplayMember = "Plan_Name"
            cmbPremPlan_Name.DataSource = DS.Tables("Plans")

            If objcon3.conL.State = ConnectionState.Closed Then objcon3.conL.Open()
            Dim da1 As New OleDbDataAdapter("select * from Plans order by Plan_Name", objcon3.conL)
            DS1.Clear()
            da1.Fill(DS1, "Plans")
            objcon3.conL.Close()
            cmbLSPlan_Name.DisplayMember = "Plan_Name"
            cmbLSPlan_Name.DataSource = DS1.Tables("Plans")
        Catch ex As Exception
            ' A failed load shows only the message. The mode default below is still applied, but
            ' the plan combos stay empty.
            MessageBox.Show(ex.Message)
        End Try
        ' Button4 accepts a mode only when its text is one of cmbPremMode's items, so this default
        ' must match an item exactly.
        cmbPremMode.Text = "Yearly"
    End Sub

    ''' <summary>
    ''' Plan number, limits, accident and large-sum figures of the chosen plan (Loader), then its
    ''' terms into txtPremTerm.
    ''' </summary>
    Private Sub cmbPremPlan_Name_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPremPlan_Name.TextChanged
        Try
            If objcon111.conL.State = ConnectionState.Closed Then objcon111.conL.Open()
            cmd111 = New OleDbCommand("select * from Plans where (Plan_Name=?)", objcon111.conL)
            ' OleDb binds "?" placeholders by position, not by name, so the order of the
            ' AddWithValue calls must match the order in the SQL.
            cmd111.Parameters.AddWithValue("@Plan_Name", cmbPremPlan_Name.Text)
            Dim REC111 As OleDbDataReader = cmd111.ExecuteReader
            ' When no plan matches, for example while a name is only partly typed, every field
            ' keeps its previous value and the term query below runs with the old plan number.
            If REC111.Read Then
                cmbPremPlan_No.Text = REC111("Plan_No").ToString
                txtMinAge.Text = REC111("Min_Age").ToString
                txtMaxAge.Text = REC111("Max_Age").ToString
                txtMinTerm.Text = REC111("Min_Term").ToString
                txtMaxTerm.Text = REC111("Max_Term").ToString
                ' Missing figures become 0 so that LargeSum can convert them with CDbl.
                txtAccident.Text = IIf(IsDBNull(REC111("Accident")), 0, REC111("Accident"))
                txtLsa50.Text = IIf(IsDBNull(REC111("LSA_50")), 0, REC111("LSA_50"))
                txtLsa100.Text = IIf(IsDBNull(REC111("LSA_100")), 0, REC111("LSA_100"))
                txtLsa1000.Text = IIf(IsDBNull(REC111("LSA_1000")), 0, REC111("LSA_1000"))
            End If
            REC111.Close()
            objcon111.conL.Close()

            If objcon122.conL.State = ConnectionState.Closed Then objcon122.conL.Open()
            cmd122 = New OleDbCommand("select * from PlanTerms where (Plan_No=?) order by Term", objcon122.conL)
            ' Val turns a blank or non-numeric plan number into 0, which finds no terms and leaves
            ' the list empty.
            cmd122.Parameters.AddWithValue("@Plan_No", Val(cmbPremPlan_No.Text))
            Dim REC122 As OleDbDataReader = cmd122.ExecuteReader
            ' The list is cleared first so that switching plans does not add the new plan's terms
            ' after the old ones.
            txtPremTerm.Items.Clear()
            While REC122.Read
                txtPremTerm.Items.Add(REC122("Term").ToString)
            End While
            REC122.Close()
            objcon122.conL.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>The premium paying term of the chosen plan and term (PlanPPT).</summary>
    Private Sub txtPremTerm_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPremTerm.TextChanged
        Try
            If objcon14.conL.State = ConnectionState.Closed Then objcon14.conL.Open()
            cmd14 = New OleDbCommand("select * from PlanTerms where (Plan_No=? and Term=?)", objcon14.conL)
            cmd14.Parameters.AddWithValue("@Plan_No", Val(cmbPremPlan_No.Text))
            cmd14.Parameters.AddWithValue("@Term", Val(txtPremTerm.Text))
            Dim REC14 As OleDbDataReader = cmd14.ExecuteReader
            ' With no PlanTerms row the paying term falls back to the policy term: a term of 20
            ' with no row gives a PPT of 20. This handler also fires on each keystroke in the term
            ' box.
            If REC14.Read Then
                cmbPremPPT.Text = REC14("PPT").ToString
            Else
                cmbPremPPT.Text = txtPremTerm.Text
            End If
            REC14.Close()
            objcon14.conL.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The yearly rate per thousand and the mode rebates for plan, age and term from PremiumRates
    ''' (Factors). False when the table has no rate for them.
    ''' </summary>
    Private Function Factors() As Boolean
        ' The outputs are reset first so that a missing rate cannot leave the previous plan's
        ' figures for Premium_Calc. The function's result stays False unless a row is read.
        txtMainFactors.Text = 0
        txtYRebate.Text = 0
        txtHyRebate.Text = 0
        Try
            If objcon13.conL.State = ConnectionState.Closed Then objcon13.conL.Open()
            cmd13 = New OleDbCommand("select * from PremiumRates where (Plan_No=? and Age=? and Term=?)", objcon13.conL)
            cmd13.Parameters.AddWithValue("@Plan_No", Val(cmbPremPlan_No.Text))
            cmd13.Parameters.AddWithValue("@Age", Val(txtPremAge.Text))
            cmd13.Parameters.AddWithValue("@Term", Val(txtPremTerm.Text))
            Dim REC13 As OleDbDataReader = cmd13.ExecuteReader
            If REC13.Read Then
                txtMainFactors.Text = REC13("Factors")
                txtYRebate.Text = IIf(IsDBNull(REC13("Y_Rebate")), 0, REC13("Y_Rebate"))
                txtHyRebate.Text = IIf(IsDBNull(REC13("HY_Rebate")), 0, REC13("HY_Rebate"))
                ' An exception ends in the Catch with the result still False, so Button4 shows its
                ' no-rate message after the error message.
                Factors = True
            End If
            REC13.Close()
            objcon13.conL.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Accident benefit (the plan's units per thousand sum assured) and the large-sum rebate of
    ''' the plan's band: up to 50,000, 50,001 to 1 lakh, above 1 lakh.
    ''' </summary>
    Private Sub LargeSum()
        ' The accident column is a figure per thousand of sum assured: a sum assured of 100000
        ' with an accident figure of 1 gives 100000 / 1000 * 1 = 100.
        txtAccidentFigure.Text = Val(txtPremSA.Text) / 1000 * CDbl(txtAccident.Text)
        ' The band limits are inclusive: 50000 takes LSA_50, 75000 and 100000 take LSA_100, and
        ' 150000 takes LSA_1000.
        If Val(txtPremSA.Text) <= 50000 Then
            txtB.Text = txtLsa50.Text
        ElseIf Val(txtPremSA.Text) <= 100000 Then
            txtB.Text = txtLsa100.Text
        Else
            txtB.Text = txtLsa1000.Text
        End If
    End Sub

    ''' <summary>The instalment premium of the chosen mode, as the presentations compute it.</summary>
    Private Sub Premium_Calc()
        ' The controls themselves are passed in, so the shared routine works on whatever text
        ' Factors and LargeSum have just left in them.
        PlanFigures.Premium_Calc(cmbPremMode, txtMainFactors, txtYRebate, txtHyRebate, txtB, txtPremSA, txtAccidentFigure, txtPremPremium)
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' Val returns 0 for blank or non-numeric text, so any empty age, sum assured or term fails
        ' here. Or evaluates every condition, which is harmless since none of them can throw.
        If Val(txtPremAge.Text) <= 0 Or Val(txtPremSA.Text) <= 0 Or Val(txtPremTerm.Text) <= 0 Or cmbPremMode.Items.Contains(cmbPremMode.Text) = False Then
            MsgBox("Please fill data properly", MsgBoxStyle.Information, "Information")
            Exit Sub
        End If
        ' The order matters: Factors loads the rate and rebates, LargeSum derives the accident
        ' figure and the large-sum rebate, and Premium_Calc reads both sets of results.
        If Factors() = False Then
            MsgBox("No premium rate for this plan, age and term", MsgBoxStyle.Information, "Information")
            Exit Sub
        End If
        Call LargeSum()
        Call Premium_Calc()
    End Sub

    ''' <summary>Maturity: sum assured plus the yearly bonus and the final additional bonus, both per thousand.</summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If Val(txtMatuSA.Text) <= 0 Or Val(txtMatuPTerm.Text) <= 0 Then
            MsgBox("Please fill data properly", MsgBoxStyle.Information, "Information")
            Exit Sub
        End If
        ' With a sum assured of 100000, a bonus rate of 40, a term of 20 and a final bonus of 50,
        ' the result is 100000 + 100 * (40 * 20 + 50) = 185000. CLng rounds to the nearest whole
        ' number, and exact halves go to the even number.
        txtMatuAmt.Text = CLng(Val(txtMatuSA.Text) + Val(txtMatuSA.Text) / 1000 * (Val(txtMatuBonusRate.Text) * Val(txtMatuPTerm.Text) + Val(txtMatuFAB.Text)))
    End Sub

    ''' <summary>Plan number and terms of the plan chosen on the loan/surrender tab.</summary>
    Private Sub cmbLSPlan_Name_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbLSPlan_Name.TextChanged
        Try
            If objcon15.conL.State = ConnectionState.Closed Then objcon15.conL.Open()
            cmd15 = New OleDbCommand("select * from Plans where (Plan_Name=?)", objcon15.conL)
            cmd15.Parameters.AddWithValue("@Plan_Name", cmbLSPlan_Name.Text)
            Dim REC15 As OleDbDataReader = cmd15.ExecuteReader
            ' An unmatched name leaves txtLSPlan_No unchanged, so the term list below still shows
            ' the last matched plan's terms.
            If REC15.Read Then txtLSPlan_No.Text = REC15("Plan_No").ToString
            REC15.Close()
            objcon15.conL.Close()

            If objcon2n.conL.State = ConnectionState.Closed Then objcon2n.conL.Open()
            cmd2 = New OleDbCommand("select * from PlanTerms where (Plan_No=?) order by Term", objcon2n.conL)
            cmd2.Parameters.AddWithValue("@Plan_No", Val(txtLSPlan_No.Text))
            Dim REC2 As OleDbDataReader = cmd2.ExecuteReader
            cmbLSTerm.Items.Clear()
            While REC2.Read
                cmbLSTerm.Items.Add(REC2("Term").ToString)
            End While
            REC2.Close()
            objcon2n.conL.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Paid-up value, surrender value and loan after the premium years paid, as the presentations
    ''' compute them: the paid share of the sum assured plus the accrued bonus (BonusChart, by the
    ''' issue month), the SVChart factor of it, and 90% of that as loan.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Blank or non-numeric entries give 0 through Val and stop here before any lookup.
        If Val(txtLSSA.Text) <= 0 Or Val(cmbLSTerm.Text) <= 0 Or Val(cmbLSPremiumYears.Text) <= 0 Then
            MsgBox("Please fill data properly", MsgBoxStyle.Information, "Information")
            Exit Sub
        End If
        ' PPT starts as the chosen term and is replaced only when PlanTerms has a row, the same
        ' fallback the premium tab uses.
        Dim PPT As Double = Val(cmbLSTerm.Text)
        txtLSMonth.Text = dtpLSIssue_Date.Value.Month
        ' The bonus and surrender factor are reset to 0 so that a missing chart row yields zero
        ' instead of the figures from the previous calculation.
        txtLSBonus.Text = 0
        txtLSSFactors.Text = 0
        Try
            ' This lookup goes through a ClassCon holder and its con connection, whereas the other
            ' lookups use conL.
            If objcon12.con.State = ConnectionState.Closed Then objcon12.con.Open()
            cmd12 = New OleDbCommand("select * from PlanTerms where (Plan_No=? and Term=?)", objcon12.con)
            cmd12.Parameters.AddWithValue("@Plan_No", Val(txtLSPlan_No.Text))
            cmd12.Parameters.AddWithValue("@Term", Val(cmbLSTerm.Text))
            Dim REC12 As OleDbDataReader = cmd12.ExecuteReader
            If REC12.Read Then PPT = REC12("PPT")
            REC12.Close()
            objcon12.con.Close()

            ' Policies begun in January to March take the CMJM50 bonus, the others CMAD50.
            If objcon11.conL.State = ConnectionState.Closed Then objcon11.conL.Open()
            ' BonusChart is keyed by the premium paying term found above, not by the chosen policy
            ' term.
            cmd11 = New OleDbCommand("select * from BonusChart where (Plan_No=? and Terms=? and Premium_Years=?)", objcon11.conL)
            cmd11.Parameters.AddWithValue("@Plan_No", Val(txtLSPlan_No.Text))
            cmd11.Parameters.AddWithValue("@Terms", PPT)
            cmd11.Parameters.AddWithValue("@Premium_Years", Val(cmbLSPremiumYears.Text))
            Dim REC11 As OleDbDataReader = cmd11.ExecuteReader
            If REC11.Read Then
                ' Months are 1 to 12, so the first branch covers January, February and March.
                If CDbl(txtLSMonth.Text) <= 3 Then
                    If Not IsDBNull(REC11("CMJM50")) Then txtLSBonus.Text = REC11("CMJM50")
                Else
                    If Not IsDBNull(REC11("CMAD50")) Then txtLSBonus.Text = REC11("CMAD50")
                End If
            End If
            REC11.Close()
            objcon11.conL.Close()

            If objcon10.conL.State = ConnectionState.Closed Then objcon10.conL.Open()
            ' SVChart is looked up only by premium years and paying term; the plan number plays no
            ' part.
            cmd10 = New OleDbCommand("select * from SVChart where (Premium_Years=? and Term=?)", objcon10.conL)
            cmd10.Parameters.AddWithValue("@Premium_Years", Val(cmbLSPremiumYears.Text))
            cmd10.Parameters.AddWithValue("@Term", PPT)
            Dim REC10 As OleDbDataReader = cmd10.ExecuteReader
            If REC10.Read Then
                If Not IsDBNull(REC10("Factors")) Then txtLSSFactors.Text = REC10("Factors")
            End If
            REC10.Close()
            objcon10.conL.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        ' With 10 premium years, a PPT of 20, a sum assured of 100000 and a bonus of 400, the
        ' paid-up value is 10 / 20 * 100000 + 400 / 1000 * 100000 = 50000 + 40000 = 90000.
        TextBox3.Text = CLng((Val(cmbLSPremiumYears.Text) / PPT * Val(txtLSSA.Text)) + (CDbl(txtLSBonus.Text) / 1000 * Val(txtLSSA.Text)))
        ' The surrender value works from the rounded paid-up text in TextBox3: a factor of 30 on
        ' 90000 gives 27000.
        TextBox1.Text = CLng(CDbl(txtLSSFactors.Text) * CDbl(TextBox3.Text) / 100)
        ' The loan is 90% of the rounded surrender value, so 27000 gives 24300.
        TextBox2.Text = CLng(CDbl(TextBox1.Text) * 90 / 100)
    End Sub
End Class
