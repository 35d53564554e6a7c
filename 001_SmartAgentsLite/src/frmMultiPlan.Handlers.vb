' Drives a multi-plan quotation form in a fixed order: Button3 starts a new quotation, Button5
' adds one plan at a time, and Button1 saves the client and builds the summary table. Choosing a
' plan name looks up its plan number and then calls Loader, PlanTerms and PlanPPT, while a new
' date of birth rewrites the age box, whose change calls Factors. Each added plan is written to
' mpQuotations under the current quotation number, and the plan inputs are then reset for the next
' plan. Each database step opens its connection only if it is closed, closes it afterwards, and
' shows any exception in a message box instead of stopping.
Partial Public Class frmMultiPlan
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Separate connection holders serve separate jobs: objcon3 for the Plans lookup through conL,
    ''' objcon for plan rows, objconM for the summary and objconcx for the client row.
    ''' </summary>
    Dim objcon3 As New ClassLIC
    Dim cmd As New OleDb.OleDbCommand
    Dim objcon As New ClassCon
    Dim cmd2 As New OleDb.OleDbCommand
    Dim cmdM As New OleDb.OleDbCommand
    Dim objconM As New ClassCon
    Dim cmdcx As New OleDb.OleDbCommand
    Dim objconcx As New ClassCon

    Friend WithEvents txtQuotNo As System.Windows.Forms.TextBox
    Friend WithEvents txtPhone As System.Windows.Forms.TextBox
    Friend WithEvents txtAdd3 As System.Windows.Forms.TextBox
    Friend WithEvents txtAdd2 As System.Windows.Forms.TextBox
    Friend WithEvents txtAdd1 As System.Windows.Forms.TextBox
    Friend WithEvents txtAge As System.Windows.Forms.TextBox
    Friend WithEvents dtpDOB As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtCName As System.Windows.Forms.TextBox
    Friend WithEvents cmbPlan_Name As System.Windows.Forms.ComboBox
    Friend WithEvents cmbPlan_No As System.Windows.Forms.ComboBox
    Friend WithEvents txtTerm As System.Windows.Forms.ComboBox
    Friend WithEvents cmbPPT As System.Windows.Forms.ComboBox
    Friend WithEvents txtTaxRate As System.Windows.Forms.TextBox
    Friend WithEvents txtBonRate As System.Windows.Forms.TextBox
    Friend WithEvents txtPremium As System.Windows.Forms.TextBox
    Friend WithEvents cmbMode As System.Windows.Forms.ComboBox
    Friend WithEvents txtSA As System.Windows.Forms.TextBox
    Friend WithEvents dtpCDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents txtLSMonth As System.Windows.Forms.TextBox
    Friend WithEvents txtBasic As System.Windows.Forms.TextBox
    Friend WithEvents lblBasic As System.Windows.Forms.Label

    ' Joined to ValueChanged: .NET raises it together with TextChanged, Mono's picker raises only it.
    Private Sub dtpDOB_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpDOB.ValueChanged
        ' Age in completed years: one less while this year's birthday is still to come.
        txtAge.Text = Today.Year - dtpDOB.Value.Year - If(dtpDOB.Value.Date.AddYears(Today.Year - dtpDOB.Value.Year) > Today, 1, 0)
        ' Sets txtAge and so, through txtAge_TextChanged, runs Factors each time the birth date
        ' moves. For example, a birthday in month 8 seen in month 3 of a year 34 years on gives 34
        ' - 1 = 33.
        txtLSMonth.Text = dtpCDate.Value.Month
    End Sub

    Private Sub txtAge_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAge.TextChanged
        ' Button3 blanks the age, and this early exit keeps Factors from running on an empty age.
        If txtAge.Text = "" Then Exit Sub
        Factors()
    End Sub

    Private Sub txtTerm_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTerm.TextChanged
        PlanPPT()
        If txtAge.Text = "" Then Exit Sub
    End Sub

    Private Sub cmbPlan_Name_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPlan_Name.TextChanged
        ' The basic-amount controls are shown only for this one plan name, whose premium and sum
        ' assured are derived from the basic amount.
        If cmbPlan_Name.Text = "Jeevan Saral" Then
            lblBasic.Visible = True
            txtBasic.Visible = True
        Else
            lblBasic.Visible = False
            txtBasic.Visible = False
        End If

        Try
            If objcon3.conL.State = ConnectionState.Closed Then objcon3.conL.Open()
            ' Only the first row read is used; if no plan matches, cmbPlan_No keeps its previous
            ' text, and only a null Plan_No gives "No Record".
            cmd2 = New OleDb.OleDbCommand("select * from Plans where [Plan_Name]=?", objcon3.conL)
            cmd2.Parameters.AddWithValue("?", cmbPlan_Name.Text)
            Dim dr As OleDb.OleDbDataReader
            dr = cmd2.ExecuteReader
            If dr.Read = True Then
                If IsDBNull(dr.Item("Plan_No")) Then
                    cmbPlan_No.Text = "No Record"
                Else
                    cmbPlan_No.Text = (dr.Item("Plan_No"))
                End If
            End If
            dr.Close()
            objcon3.conL.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        ' These run after the lookup, whether or not it succeeded, so they see the plan number
        ' just set.
        Loader()
        PlanTerms()
        PlanPPT()
    End Sub

    Private Sub frmMultiPlan_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Button1 stays disabled until Button3 has started a quotation.
        Button1.Enabled = False
        lblBasic.Visible = False
        txtBasic.Visible = False
        ComboPlanName()
        cmbMode.Text = "Select"
        ' A term of 0 marks "not chosen yet", which Button5's term check rejects.
        txtTerm.Text = 0
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            If objconcx.con.State = ConnectionState.Closed Then objconcx.con.Open()
            ' The eight values are positional, so their order must match the column order of
            ' mpClients.
            cmdcx = New OleDb.OleDbCommand("INSERT INTO mpClients VALUES(?,?,?,?,?,?,?,?)", objconcx.con)
            cmdcx.Parameters.AddWithValue("?", txtQuotNo.Text)
            cmdcx.Parameters.AddWithValue("?", txtCName.Text)
            cmdcx.Parameters.AddWithValue("?", dtpDOB.Text)
            cmdcx.Parameters.AddWithValue("?", txtAge.Text)
            cmdcx.Parameters.AddWithValue("?", txtAdd1.Text)
            cmdcx.Parameters.AddWithValue("?", txtAdd2.Text)
            cmdcx.Parameters.AddWithValue("?", txtAdd3.Text)
            cmdcx.Parameters.AddWithValue("?", txtPhone.Text)
            cmdcx.ExecuteNonQuery()
            objconcx.con.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        ' Runs in its own Try, so the summary is attempted even if the client insert failed; the
        ' success message appears only when the SELECT INTO completes.
        Try
            If objconM.con.State = ConnectionState.Closed Then objconM.con.Open()
            ' Writes into mpRecords in clientDB.mdb next to the executable, one row per distinct
            ' Age in mpTemp, with that group's sums.
            cmdM = New OleDb.OleDbCommand("SELECT First(QuotationNo) as QNO, Count(Year) as Doc, SUM(Age)/Doc as Ages, SUM(Premium) as SUMPREMIUM, SUM(Tax_Saved) as SUMTAX, SUM(Net_Premium) as SUMNET, SUM(Bonus) as SUMBON, SUM(MoneyBack) as SUMMON, SUM(Reinvestment) as SUMRE, SUM(Surrender) as Siren, SUM(Loan) as Luni INTO [;DATABASE=" + Application.StartupPath + "\clientDB.mdb;Hdr=No].[mpRecords] FROM mpTemp GROUP BY Age", objconM.con)

            cmdM.ExecuteNonQuery()
            objconM.con.Close()
            MsgBox("Presentation Created Successfully ...", MsgBoxStyle.Information, "Success")
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Close()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        txtCName.Text = ""
        dtpDOB.Text = Today
        txtAge.Text = ""
        txtAdd1.Text = ""
        txtAdd2.Text = ""
        txtAdd3.Text = ""
        txtPhone.Text = ""
        txtTerm.Text = 0
        dtpCDate.Text = Today
        txtSA.Text = ""
        cmbMode.Text = "Select"
        txtPremium.Text = ""
        txtBonRate.Text = 0
        txtTaxRate.Text = 0
        ' Enables Button1 and disables Button3, so a quotation is started once and then saved by
        ' Button1.
        Button1.Enabled = True
        ClearDB()
        DelDB()
        ' ClearDB and DelDB run before QuotNo, so the new quotation number follows the clearing.
        QuotNo()
        Button3.Enabled = False
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' Opens the report form's default instance without closing this form.
        frmMultiplePlanPresentationReport.Show()
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        If cmbPlan_Name.Text = "Jeevan Saral" Then
            ' For this plan only the age and a numeric basic amount are checked; term and mode are
            ' not validated on this path.
            If txtAge.Text = "" Or Not IsNumeric(txtBasic.Text) Then
                MsgBox("Please fill data properly", MsgBoxStyle.Information, "Information")
                txtBasic.Focus()
                Exit Sub
            End If
            ' The premium is the basic amount times a mode factor, times the instalments it
            ' covers, rounded to whole units. For example, basic 1000 Yearly gives 1000 * 1.00083
            ' * 12 = 12009.96, stored as 12010. Any other mode text leaves the premium unchanged.
            If cmbMode.Text = "Yearly" Then
                txtPremium.Text = CLng((txtBasic.Text * 1.00083) * 12)
            ElseIf cmbMode.Text = "Half-Yearly" Then
                txtPremium.Text = CLng((txtBasic.Text * 1.01083) * 6)
            ElseIf cmbMode.Text = "Quarterly" Then
                txtPremium.Text = CLng((txtBasic.Text * 1.02083) * 3)
            ElseIf cmbMode.Text = "SSS" Then
                ' SSS and Monthly use the same factor with no multiplier, so basic 1000 gives
                ' 1020.83, stored as 1021.
                txtPremium.Text = CLng(txtBasic.Text * 1.02083)
            ElseIf cmbMode.Text = "Monthly" Then
                txtPremium.Text = CLng(txtBasic.Text * 1.02083)
            End If

        Else
            ' Factors runs before the checks, so it always sees the current age even when
            ' validation then stops.
            Factors()
            If txtAge.Text = "" Then
                MsgBox("Please fill data properly", MsgBoxStyle.Information, "Information")
                txtAge.Focus()
                Exit Sub
            End If
            ' OrElse keeps the numeric comparison from running on non-numeric text.
            If Not IsNumeric(txtSA.Text) OrElse txtSA.Text <= 0 Then
                MsgBox("Please fill data properly", MsgBoxStyle.Information, "Information")
                txtSA.Focus()
                Exit Sub
            End If
            If Not IsNumeric(txtTerm.Text) OrElse txtTerm.Text = 0 Then
                MsgBox("Please fill data properly", MsgBoxStyle.Information, "Information")
                txtTerm.Focus()
                Exit Sub
            End If
            If cmbMode.Text = "Select" Then
                MsgBox("Please fill data properly", MsgBoxStyle.Information, "Information")
                cmbMode.Focus()
                Exit Sub
            End If

            ' These three run in this order and only after every check has passed.
            AccidentBenefit()
            LargeSum()
            Premium_Calc()
        End If
        ' TextBox1 counts the plans added to this quotation, one per added plan.
        TextBox1.Text = CDbl(TextBox1.Text) + 1
        AddingDataRow()

        ' The sum assured is held as an Integer, so the stored value is the whole-number form of
        ' the text.
        Dim sumAssured As Integer = txtSA.Text
        Dim bonusRate As Double = txtBonRate.Text
        ' The bonus rate applies per thousand of sum assured per year of term. For example, SA
        ' 100000 at rate 40 over 20 years gives bonus = 40 * 100 * 20 = 80000.
        Dim thousands As Double = txtSA.Text / 1000
        Dim bonus As Double = bonusRate * thousands * txtTerm.Text
        ' maturity is SA plus bonus (180000 in the example above), and riskCover counts SA twice
        ' (280000). Both are rounded to whole units.
        Dim maturity As Double = CLng(bonus + txtSA.Text)
        Dim riskCover As Double = CLng(bonus + txtSA.Text * 2)

        Try
            If objcon.con.State = ConnectionState.Closed Then objcon.con.Open()
            ' Nine positional values, whose order must match mpQuotations' columns; sum assured,
            ' maturity and risk cover are sent as text.
            cmd = New OleDb.OleDbCommand("INSERT INTO mpQuotations VALUES(?,?,?,?,?,?,?,?,?)", objcon.con)
            cmd.Parameters.AddWithValue("?", txtQuotNo.Text)
            cmd.Parameters.AddWithValue("?", cmbPlan_Name.Text)
            cmd.Parameters.AddWithValue("?", txtTerm.Text)
            cmd.Parameters.AddWithValue("?", dtpCDate.Text)
            cmd.Parameters.AddWithValue("?", CStr(sumAssured))
            cmd.Parameters.AddWithValue("?", cmbMode.Text)
            cmd.Parameters.AddWithValue("?", txtPremium.Text)
            cmd.Parameters.AddWithValue("?", CStr(maturity))
            cmd.Parameters.AddWithValue("?", CStr(riskCover))
            cmd.ExecuteNonQuery()

            objcon.con.Close()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        ' Runs after the plan row is inserted, even if the insert failed.
        Loops()

        cmbPlan_Name.Refresh()
        cmbPlan_No.Refresh()
        ' Resetting the term to 0 raises txtTerm_TextChanged, which calls PlanPPT again.
        txtTerm.Text = 0
        cmbPPT.Text = 0
        txtSA.Text = 0
        cmbMode.Text = "Select"
        txtPremium.Text = 0
        txtBonRate.Text = 0
        txtTaxRate.Text = 0
        ' Loops starts a plan's reinvestment fund only from 0, so the next plan must not inherit this one's.
        txtReinvestment.Text = 0

    End Sub

    Private Sub dtpCDate_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpCDate.ValueChanged
        ' Stores the commencement month as a number from 1 to 12.
        txtLSMonth.Text = dtpCDate.Value.Month
    End Sub

    Private Sub txtBasic_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBasic.TextChanged
        ' An empty basic amount leaves the sum assured unchanged.
        If txtBasic.Text = "" Then Exit Sub
        ' The sum assured is 250 times the basic amount, e.g. basic 1000 gives SA 250000, which
        ' Button5 then uses for bonus, maturity and risk cover.
        txtSA.Text = CLng(txtBasic.Text) * 250
    End Sub
End Class
