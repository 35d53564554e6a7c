Imports System
Imports System.Drawing.Printing
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Drawing.Drawing2D

Partial Public Class frmPresentation
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' objcon2's con connection serves the Quotation header insert in Button1_Click, every Qdata
    ''' row insert in Loops and the max read in QuotNo. Each use opens it only when it is closed and
    ''' closes it right after the statement.
    ''' </summary>
    Dim objcon2 As New ClassCon
    ''' <summary>
    ''' Every use assigns a new OleDbCommand before it executes, so the instance created here is
    ''' replaced each time. Only the field itself is shared between the methods.
    ''' </summary>
    Dim cmd2 As New OleDbCommand
    ''' <summary>
    ''' objcon10's conL is used for the plan list in Load, for the plan lookup when the name
    ''' changes, and for every SVChart factor read in Loops.
    ''' </summary>
    Dim objcon10 As New ClassLIC
    Dim cmd10 As New OleDbCommand
    ''' <summary>
    ''' objcon11Y's conL is used only by Loops, for the BonusChart and TW_BonusChart reads, one open
    ''' and close per year that reaches a lookup branch.
    ''' </summary>
    Dim objcon11Y As New ClassLIC
    Dim cmd11Y As New OleDbCommand

    ''' <summary>
    ''' Writes one Qdata row per policy year from 1 to txtTerm. Plan "178" runs this first loop,
    ''' whose only money-back rule is a flat 5.5% of the sum assured once the year passes cmbPPT.
    ''' Every other plan runs the second loop, with its per-plan money-back schedule. The form's
    ''' text boxes serve as running state across years: txtLSBonus, txtLSSFactors, TextBox4,
    ''' TextBox2, TextBox3, txtMoneyBack, txtReinvestment and txtRev keep their last value until a
    ''' branch reassigns them, and a row stores whatever they hold at insert time.
    ''' </summary>
    Private Sub Loops()
        '///////////////////////////////////////////////////////////////////////////// LOOP THROUGH TERM
        If cmbPlan_No.Text = "178" Then
            ' The upper bound is read once, when the loop starts. CInt rounds a fractional term
            ' half to even, so "12.5" runs 12 years. A term of 0 writes no rows, and non-numeric
            ' text throws before any row is written.
            For LTERM As Integer = 1 To CInt(txtTerm.Text)
                ' AddYears keeps the day and month. A 29 February start falls on 28 February in
                ' non-leap years.
                Dim PDate As DateTime = dtpCDate.Value.AddYears(LTERM)
                ' This is the attained age in that year, for example entry age 30 → 31 in year 1.
                ' Plan 159's payouts key on it.
                Dim PAge As Integer = CInt(txtAge.Text) + LTERM
                ' In VB a local declared inside a loop body without an initializer keeps its value
                ' from the previous pass. If cmbMode matches none of the modes below, PYrPre
                ' repeats the last computed figure, which is 0 in year 1.
                Dim PYrPre As Integer
                ' Years beyond the premium paying term carry no premium, tax or net premium.
                If LTERM > CInt(cmbPPT.Text) Then
                    ' With PPT 15 and term 20, years 16 to 20 take this branch. Their tax and net
                    ' premium below therefore also come out as 0.
                    PYrPre = 0
                    ' Only years after the premium paying term set the money back here, for
                    ' example SA 100000 → 5500. Within the term, this loop leaves txtMoneyBack as
                    ' it was before the call. txtRev is never assigned in this loop, so every row
                    ' stores the value it held on entry.
                    txtMoneyBack.Text = CDbl(txtSA.Text) * 5.5 / 100
                Else
                    ' Converts the instalment to an annual premium: SSS and Monthly × 12,
                    ' Quarterly × 4, Half-Yearly × 2, Yearly × 1. For example, 1500 quarterly →
                    ' 6000. CInt rounds a fractional premium half to even, and Integer
                    ' multiplication throws OverflowException past Int32.MaxValue.
                    If cmbMode.Text = "SSS" Then
                        PYrPre = CInt(txtPremium.Text) * 12
                    ElseIf cmbMode.Text = "Monthly" Then
                        PYrPre = CInt(txtPremium.Text) * 12
                    ElseIf cmbMode.Text = "Quarterly" Then
                        PYrPre = CInt(txtPremium.Text) * 4
                    ElseIf cmbMode.Text = "Half-Yearly" Then
                        PYrPre = CInt(txtPremium.Text) * 2
                    ElseIf cmbMode.Text = "Yearly" Then
                        PYrPre = CInt(txtPremium.Text) * 1
                    End If
                End If
                ' The rate is used as entered, so 4.5 stays 4.5. With an annual premium of 6000
                ' and a rate of 4, tax is 240. A zero-premium year gives tax 0.
                Dim PTax As Integer = CInt(PYrPre * CDbl(txtTaxRate.Text) / 100)
                ' For example, 6000 − 240 = 5760.
                Dim PNetP As Integer = PYrPre - PTax
                ' Accrued bonus grows linearly with the year, including years past the premium
                ' paying term. For example, SA 100000 at rate 45 per thousand gives 13500 in year
                ' 3. The string txtSA.Text is converted to Double implicitly.
                Dim PBonus As Integer = CInt(txtSA.Text * CDbl(txtBonRate.Text) / 1000 * LTERM)


                ' VB's And evaluates every operand, so CDbl(txtLSMonth.Text) runs even in years
                ' past the premium paying term and throws on non-numeric text. Plan 178 appears
                ' only in the plan lists of the two TW_BonusChart branches further down, so inside
                ' this loop this list and the next one never match.
                If LTERM <= CDbl(cmbPPT.Text) And CDbl(txtLSMonth.Text) <= 3 And (cmbPlan_No.Text = "102" Or cmbPlan_No.Text = "103" Or cmbPlan_No.Text = "133" Or cmbPlan_No.Text = "136" Or cmbPlan_No.Text = "147" Or cmbPlan_No.Text = "148" Or cmbPlan_No.Text = "159" Or cmbPlan_No.Text = "162" Or cmbPlan_No.Text = "165" Or cmbPlan_No.Text = "167" Or cmbPlan_No.Text = "169" Or cmbPlan_No.Text = "171" Or cmbPlan_No.Text = "184" Or cmbPlan_No.Text = "185" Or cmbPlan_No.Text = "186" Or cmbPlan_No.Text = "2" Or cmbPlan_No.Text = "5" Or cmbPlan_No.Text = "8" Or cmbPlan_No.Text = "41" Or cmbPlan_No.Text = "48" Or cmbPlan_No.Text = "50" Or cmbPlan_No.Text = "88" Or cmbPlan_No.Text = "89" Or cmbPlan_No.Text = "90" Or cmbPlan_No.Text = "91") Then
                    Try
                        ' The state check lets a connection that an earlier failed block left open
                        ' be reused. Calling Open on an already open connection throws
                        ' InvalidOperationException.
                        If objcon11Y.conL.State = ConnectionState.Closed Then objcon11Y.conL.Open()
                        ' OLE DB binds ? placeholders by position and ignores the parameter names,
                        ' so the AddWithValue calls must stay in the same order as the ? marks in
                        ' the SQL.
                        cmd11Y = New OleDbCommand("select * from BonusChart where (Plan_No=? and Premium_Years=?)", objcon11Y.conL)
                        cmd11Y.Parameters.AddWithValue("@Plan_No", cmbPlan_No.Text)
                        cmd11Y.Parameters.AddWithValue("@Premium_Years", LTERM)
                        Dim REC11Y As OleDbDataReader = cmd11Y.ExecuteReader
                        ' Only the first matching row is read. If no row matches, txtLSBonus keeps
                        ' its previous value; a null column becomes 0.
                        If REC11Y.Read Then
                            ' A null CMJM50 is stored as 0, so that year's paid-up value is only
                            ' the share of premiums paid, with no bonus part.
                            If IsDBNull(REC11Y("CMJM50")) Then
                                txtLSBonus.Text = 0
                            Else
                                txtLSBonus.Text = REC11Y("CMJM50")
                            End If
                        End If
                        REC11Y.Close()
                        ' Each year that reaches a lookup opens and closes both chart connections
                        ' again. A 20-year term with every year in range does 40 lookup opens,
                        ' plus one open per insert.
                        objcon11Y.conL.Close()
                    Catch ex As Exception
                        ' A failed lookup only shows the message. The loop carries on using
                        ' whatever bonus or factor the text box held before, and that value goes
                        ' into this year's row.
                        MessageBox.Show(ex.Message)
                    End Try
                    Try
                        If objcon10.conL.State = ConnectionState.Closed Then objcon10.conL.Open()
                        ' The surrender factor is keyed only by policy year and the premium paying
                        ' term from cmbPPT. The plan is not a parameter, so every plan shares one
                        ' factor table.
                        cmd10 = New OleDbCommand("select * from SVChart where (Premium_Years=? and Term=?)", objcon10.conL)
                        cmd10.Parameters.AddWithValue("@Premium_Years", LTERM)
                        cmd10.Parameters.AddWithValue("@Term", CDbl(cmbPPT.Text))
                        Dim REC10 As OleDbDataReader = cmd10.ExecuteReader
                        ' When SVChart has no row for this year and term, txtLSSFactors keeps the
                        ' factor from the last year that had one, and this year's surrender value
                        ' is computed with it.
                        If REC10.Read Then
                            If IsDBNull(REC10("Factors")) Then
                                txtLSSFactors.Text = 0
                            Else
                                txtLSSFactors.Text = REC10("Factors")
                            End If
                        End If
                        REC10.Close()
                        objcon10.conL.Close()
                    Catch ex As Exception
                        MessageBox.Show(ex.Message)
                    End Try
                    ' Paid-up value is the share of premiums paid times the sum assured, plus
                    ' bonus per thousand on the sum assured. For example, SA 100000, PPT 20, year
                    ' 5, bonus 150 gives 25000 + 15000 = 40000. "/" is floating division, so 5/20
                    ' is 0.25 and not 0. A PPT of 0 produces Infinity, and CLng then throws
                    ' OverflowException. That exception is outside any Try, so rows for earlier
                    ' years are already stored.
                    TextBox4.Text = CLng((LTERM / CDbl(cmbPPT.Text) * CDbl(txtSA.Text)) + ((CDbl(txtLSBonus.Text) / 1000) * CDbl(txtSA.Text)))
                    ' Surrender value is the factor, taken as a percentage, of the paid-up value.
                    ' It parses TextBox4 back from text, so it works on the rounded figure. With
                    ' factor 30: 40000 × 30 / 100 = 12000.
                    TextBox2.Text = CLng(CDbl(txtLSSFactors.Text) * CDbl(TextBox4.Text) / 100)
                    ' Stored as SSV at 90% of the surrender value, for example 12000 → 10800. The
                    ' three lines must run in this order because each one reads the box written by
                    ' the one before.
                    TextBox3.Text = CLng(CDbl(TextBox2.Text) * 90 / 100)
                Else
                    ' Commencement months 4 to 12 land here. The branch differs from the one above
                    ' only in reading CMAD50 instead of CMJM50.
                    If LTERM <= CDbl(cmbPPT.Text) And CDbl(txtLSMonth.Text) >= 4 And (cmbPlan_No.Text = "102" Or cmbPlan_No.Text = "103" Or cmbPlan_No.Text = "133" Or cmbPlan_No.Text = "136" Or cmbPlan_No.Text = "147" Or cmbPlan_No.Text = "148" Or cmbPlan_No.Text = "159" Or cmbPlan_No.Text = "162" Or cmbPlan_No.Text = "165" Or cmbPlan_No.Text = "167" Or cmbPlan_No.Text = "169" Or cmbPlan_No.Text = "171" Or cmbPlan_No.Text = "184" Or cmbPlan_No.Text = "185" Or cmbPlan_No.Text = "186" Or cmbPlan_No.Text = "2" Or cmbPlan_No.Text = "5" Or cmbPlan_No.Text = "8" Or cmbPlan_No.Text = "41" Or cmbPlan_No.Text = "48" Or cmbPlan_No.Text = "50" Or cmbPlan_No.Text = "88" Or cmbPlan_No.Text = "89" Or cmbPlan_No.Text = "90" Or cmbPlan_No.Text = "91") Then
                        Try
                            If objcon11Y.conL.State = ConnectionState.Closed Then objcon11Y.conL.Open()
                            cmd11Y = New OleDbCommand("select * from BonusChart where (Plan_No=? and Premium_Years=?)", objcon11Y.conL)
                            cmd11Y.Parameters.AddWithValue("@Plan_No", cmbPlan_No.Text)
                            cmd11Y.Parameters.AddWithValue("@Premium_Years", LTERM)
                            Dim REC11Y As OleDbDataReader = cmd11Y.ExecuteReader
                            If REC11Y.Read Then
                                If IsDBNull(REC11Y("CMAD50")) Then
                                    txtLSBonus.Text = 0
                                Else
                                    txtLSBonus.Text = REC11Y("CMAD50")
                                End If
                            End If
                            REC11Y.Close()
                            objcon11Y.conL.Close()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try

                        Try
                            If objcon10.conL.State = ConnectionState.Closed Then objcon10.conL.Open()
                            cmd10 = New OleDbCommand("select * from SVChart where (Premium_Years=? and Term=?)", objcon10.conL)
                            cmd10.Parameters.AddWithValue("@Premium_Years", LTERM)
                            cmd10.Parameters.AddWithValue("@Term", CDbl(cmbPPT.Text))
                            Dim REC10 As OleDbDataReader = cmd10.ExecuteReader
                            If REC10.Read Then
                                If IsDBNull(REC10("Factors")) Then
                                    txtLSSFactors.Text = 0
                                Else
                                    txtLSSFactors.Text = REC10("Factors")
                                End If
                            End If
                            REC10.Close()
                            objcon10.conL.Close()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                        TextBox4.Text = CLng((LTERM / CDbl(cmbPPT.Text) * CDbl(txtSA.Text)) + ((CDbl(txtLSBonus.Text) / 1000) * CDbl(txtSA.Text)))
                        TextBox2.Text = CLng(CDbl(txtLSSFactors.Text) * CDbl(TextBox4.Text) / 100)
                        TextBox3.Text = CLng(CDbl(TextBox2.Text) * 90 / 100)
                    Else
                        ' Plan 178 is in this list. In this loop, every year within the premium
                        ' paying term whose month is 3 or less takes this branch.
                        If LTERM <= CDbl(cmbPPT.Text) And CDbl(txtLSMonth.Text) <= 3 And (cmbPlan_No.Text = "106" Or cmbPlan_No.Text = "107" Or cmbPlan_No.Text = "108" Or cmbPlan_No.Text = "75" Or cmbPlan_No.Text = "93" Or cmbPlan_No.Text = "160" Or cmbPlan_No.Text = "149" Or cmbPlan_No.Text = "178" Or cmbPlan_No.Text = "168") Then
                            Try
                                If objcon11Y.conL.State = ConnectionState.Closed Then objcon11Y.conL.Open()
                                ' These plans also match on term, so Terms sits between Plan_No
                                ' and Premium_Years, the same order as the ? marks.
                                cmd11Y = New OleDbCommand("select * from TW_BonusChart where (Plan_No=? and Terms=? and Premium_Years=?)", objcon11Y.conL)
                                cmd11Y.Parameters.AddWithValue("@Plan_No", cmbPlan_No.Text)
                                ' Terms is matched against cmbPPT, not txtTerm. Two quotations
                                ' with the same premium paying term but different policy terms
                                ' therefore read the same bonus row.
                                cmd11Y.Parameters.AddWithValue("@Terms", CDbl(cmbPPT.Text))
                                cmd11Y.Parameters.AddWithValue("@Premium_Years", LTERM)
                                Dim REC11Y As OleDbDataReader = cmd11Y.ExecuteReader
                                If REC11Y.Read Then
                                    If IsDBNull(REC11Y("CMJM50")) Then
                                        txtLSBonus.Text = 0
                                    Else
                                        txtLSBonus.Text = REC11Y("CMJM50")
                                    End If
                                End If
                                REC11Y.Close()
                                objcon11Y.conL.Close()
                            Catch ex As Exception
                                MessageBox.Show(ex.Message)
                            End Try

                            Try
                                If objcon10.conL.State = ConnectionState.Closed Then objcon10.conL.Open()
                                cmd10 = New OleDbCommand("select * from SVChart where (Premium_Years=? and Term=?)", objcon10.conL)
                                cmd10.Parameters.AddWithValue("@Premium_Years", LTERM)
                                cmd10.Parameters.AddWithValue("@Term", CDbl(cmbPPT.Text))
                                Dim REC10 As OleDbDataReader = cmd10.ExecuteReader
                                If REC10.Read Then
                                    If IsDBNull(REC10("Factors")) Then
                                        txtLSSFactors.Text = 0
                                    Else
                                        txtLSSFactors.Text = REC10("Factors")
                                    End If
                                End If
                                REC10.Close()
                                objcon10.conL.Close()
                            Catch ex As Exception
                                MessageBox.Show(ex.Message)
                            End Try

                            ' For plan 178 with PPT 12, year 3, SA 100000 and a bonus of 0, the
                            ' paid-up value is 3 / 12 × 100000 = 25000. A factor of 40 then gives
                            ' 10000, and SSV gives 9000.
                            TextBox4.Text = CLng((LTERM / CDbl(cmbPPT.Text) * CDbl(txtSA.Text)) + ((CDbl(txtLSBonus.Text) / 1000) * CDbl(txtSA.Text)))
                            TextBox2.Text = CLng(CDbl(txtLSSFactors.Text) * CDbl(TextBox4.Text) / 100)
                            TextBox3.Text = CLng(CDbl(TextBox2.Text) * 90 / 100)
                        Else
                            ' This is the same lookup as the branch above, but it reads CMAD50,
                            ' for commencement months 4 and later.
                            If LTERM <= CDbl(cmbPPT.Text) And CDbl(txtLSMonth.Text) >= 4 And (cmbPlan_No.Text = "106" Or cmbPlan_No.Text = "107" Or cmbPlan_No.Text = "108" Or cmbPlan_No.Text = "75" Or cmbPlan_No.Text = "93" Or cmbPlan_No.Text = "160" Or cmbPlan_No.Text = "149" Or cmbPlan_No.Text = "178" Or cmbPlan_No.Text = "168") Then
                                Try
                                    If objcon11Y.conL.State = ConnectionState.Closed Then objcon11Y.conL.Open()
                                    cmd11Y = New OleDbCommand("select * from TW_BonusChart where (Plan_No=? and Terms=? and Premium_Years=?)", objcon11Y.conL)
                                    cmd11Y.Parameters.AddWithValue("@Plan_No", cmbPlan_No.Text)
                                    cmd11Y.Parameters.AddWithValue("@Terms", CDbl(cmbPPT.Text))
                                    cmd11Y.Parameters.AddWithValue("@Premium_Years", LTERM)
                                    Dim REC11Y As OleDbDataReader = cmd11Y.ExecuteReader
                                    If REC11Y.Read Then
                                        If IsDBNull(REC11Y("CMAD50")) Then
                                            txtLSBonus.Text = 0
                                        Else
                                            txtLSBonus.Text = REC11Y("CMAD50")
                                        End If
                                    End If
                                    REC11Y.Close()
                                    objcon11Y.conL.Close()
                                Catch ex As Exception
                                    MessageBox.Show(ex.Message)
                                End Try
                                Try
                                    If objcon10.conL.State = ConnectionState.Closed Then objcon10.conL.Open()
                                    cmd10 = New OleDbCommand("select * from SVChart where (Premium_Years=? and Term=?)", objcon10.conL)
                                    cmd10.Parameters.AddWithValue("@Premium_Years", LTERM)
                                    cmd10.Parameters.AddWithValue("@Term", CDbl(cmbPPT.Text))
                                    Dim REC10 As OleDbDataReader = cmd10.ExecuteReader
                                    If REC10.Read Then
                                        If IsDBNull(REC10("Factors")) Then
                                            txtLSSFactors.Text = 0
                                        Else
                                            txtLSSFactors.Text = REC10("Factors")
                                        End If
                                    End If
                                    REC10.Close()
                                    objcon10.conL.Close()
                                Catch ex As Exception
                                    MessageBox.Show(ex.Message)
                                End Try
                                TextBox4.Text = CLng((LTERM / CDbl(cmbPPT.Text) * CDbl(txtSA.Text)) + ((CDbl(txtLSBonus.Text) / 1000) * CDbl(txtSA.Text)))
                                TextBox2.Text = CLng(CDbl(txtLSSFactors.Text) * CDbl(TextBox4.Text) / 100)
                                TextBox3.Text = CLng(CDbl(TextBox2.Text) * 90 / 100)
                            End If
                        End If
                    End If
                End If


                ' Each year opens, inserts and closes on its own, with no transaction and no Try.
                ' An insert failure stops the loop, keeps the rows already written and skips the
                ' success message.
                If objcon2.con.State = ConnectionState.Closed Then objcon2.con.Open()
                ' The INSERT lists no columns, so the twelve parameters below must follow Qdata's
                ' column order exactly. Adding, removing or reordering a column in the table
                ' breaks this statement.
                cmd2 = New OleDbCommand("INSERT INTO Qdata VALUES(?,?,?,?,?,?,?,?,?,?,?,?)", objcon2.con)
                ' txtQuotNo ties every row to the Quotation header that Button1_Click saves just
                ' before it calls Loops, so the header and its year rows share the number that
                ' QuotNo produced.
                cmd2.Parameters.AddWithValue("@QuotNo", txtQuotNo.Text)
                ' LTERM goes in as an Integer, while the computed premium, tax, bonus, date and
                ' age figures go in as strings through CStr.
                cmd2.Parameters.AddWithValue("@Year", LTERM)
                ' CStr formats the date with the current culture, so the stored text depends on
                ' the machine's regional settings.
                cmd2.Parameters.AddWithValue("@PDate", CStr(PDate))
                cmd2.Parameters.AddWithValue("@PAge", CStr(PAge))
                cmd2.Parameters.AddWithValue("@PYrPre", CStr(PYrPre))
                cmd2.Parameters.AddWithValue("@PTax", CStr(PTax))
                cmd2.Parameters.AddWithValue("@PNetP", CStr(PNetP))
                cmd2.Parameters.AddWithValue("@PBonus", CStr(PBonus))
                ' These four values come from the text boxes, so they hold whatever the branches
                ' above last left in them, including values from earlier years.
                cmd2.Parameters.AddWithValue("@MoneyBack", txtMoneyBack.Text)
                cmd2.Parameters.AddWithValue("@Rev", txtRev.Text)
                ' Only the surrender value and SSV are stored. TextBox4, the paid-up value they
                ' derive from, is not part of the row.
                cmd2.Parameters.AddWithValue("@SV", TextBox2.Text)
                cmd2.Parameters.AddWithValue("@SSV", TextBox3.Text)
                cmd2.ExecuteNonQuery()
                objcon2.con.Close()
            Next LTERM
        Else
            '///////////////////////////////////////////////////////////////////////////// LOOP THROUGH TERM
            For LTERM As Integer = 1 To CInt(txtTerm.Text)
                ' This loop repeats the premium, tax and bonus steps of the plan-178 loop. Money
                ' back is left to the per-plan schedule further down.
                Dim PDate As DateTime = dtpCDate.Value.AddYears(LTERM)
                ' Plan 159's schedule below compares this age. An entry age of 15 reaches 18 in
                ' year 3, so the payouts fall in years 3, 5, 7, 9 and 11.
                Dim PAge As Integer = CInt(txtAge.Text) + LTERM
                Dim PYrPre As Integer
                If LTERM > CInt(cmbPPT.Text) Then
                    PYrPre = 0
                Else
                    If cmbMode.Text = "SSS" Then
                        PYrPre = CInt(txtPremium.Text) * 12
                    ElseIf cmbMode.Text = "Monthly" Then
                        PYrPre = CInt(txtPremium.Text) * 12
                    ElseIf cmbMode.Text = "Quarterly" Then
                        PYrPre = CInt(txtPremium.Text) * 4
                    ElseIf cmbMode.Text = "Half-Yearly" Then
                        PYrPre = CInt(txtPremium.Text) * 2
                    ElseIf cmbMode.Text = "Yearly" Then
                        PYrPre = CInt(txtPremium.Text) * 1
                    End If
                End If
                ' Tax is computed for every year, including zero-premium ones. An empty tax-rate
                ' box makes CDbl throw outside any Try, which ends the loop with the earlier
                ' years' rows already inserted.
                Dim PTax As Integer = CInt(PYrPre * CDbl(txtTaxRate.Text) / 100)
                Dim PNetP As Integer = PYrPre - PTax
                Dim PBonus As Integer = CInt(txtSA.Text * CDbl(txtBonRate.Text) / 1000 * LTERM)


                ' In this loop every plan in these lists can reach its branch. Each branch runs
                ' the bonus lookup, then the factor lookup, then the three value lines. That order
                ' matters because the value lines read txtLSBonus and txtLSSFactors as the lookups
                ' left them.
                If LTERM <= CDbl(cmbPPT.Text) And CDbl(txtLSMonth.Text) <= 3 And (cmbPlan_No.Text = "102" Or cmbPlan_No.Text = "103" Or cmbPlan_No.Text = "133" Or cmbPlan_No.Text = "136" Or cmbPlan_No.Text = "147" Or cmbPlan_No.Text = "148" Or cmbPlan_No.Text = "159" Or cmbPlan_No.Text = "162" Or cmbPlan_No.Text = "165" Or cmbPlan_No.Text = "167" Or cmbPlan_No.Text = "169" Or cmbPlan_No.Text = "171" Or cmbPlan_No.Text = "184" Or cmbPlan_No.Text = "185" Or cmbPlan_No.Text = "186" Or cmbPlan_No.Text = "2" Or cmbPlan_No.Text = "5" Or cmbPlan_No.Text = "8" Or cmbPlan_No.Text = "41" Or cmbPlan_No.Text = "48" Or cmbPlan_No.Text = "50" Or cmbPlan_No.Text = "88" Or cmbPlan_No.Text = "89" Or cmbPlan_No.Text = "90" Or cmbPlan_No.Text = "91") Then
                    Try
                        If objcon11Y.conL.State = ConnectionState.Closed Then objcon11Y.conL.Open()
                        cmd11Y = New OleDbCommand("select * from BonusChart where (Plan_No=? and Premium_Years=?)", objcon11Y.conL)
                        cmd11Y.Parameters.AddWithValue("@Plan_No", cmbPlan_No.Text)
                        cmd11Y.Parameters.AddWithValue("@Premium_Years", LTERM)
                        Dim REC11Y As OleDbDataReader = cmd11Y.ExecuteReader
                        If REC11Y.Read Then
                            If IsDBNull(REC11Y("CMJM50")) Then
                                txtLSBonus.Text = 0
                            Else
                                txtLSBonus.Text = REC11Y("CMJM50")
                            End If
                        End If
                        REC11Y.Close()
                        objcon11Y.conL.Close()
                    Catch ex As Exception
                        MessageBox.Show(ex.Message)
                    End Try
                    Try
                        If objcon10.conL.State = ConnectionState.Closed Then objcon10.conL.Open()
                        cmd10 = New OleDbCommand("select * from SVChart where (Premium_Years=? and Term=?)", objcon10.conL)
                        cmd10.Parameters.AddWithValue("@Premium_Years", LTERM)
                        cmd10.Parameters.AddWithValue("@Term", CDbl(cmbPPT.Text))
                        Dim REC10 As OleDbDataReader = cmd10.ExecuteReader
                        If REC10.Read Then
                            If IsDBNull(REC10("Factors")) Then
                                txtLSSFactors.Text = 0
                            Else
                                txtLSSFactors.Text = REC10("Factors")
                            End If
                        End If
                        REC10.Close()
                        objcon10.conL.Close()
                    Catch ex As Exception
                        MessageBox.Show(ex.Message)
                    End Try
                    ' With a null bonus and a null factor, both become 0. For year 4 of PPT 16 on
                    ' SA 160000, the paid-up value is 40000, and the surrender value and SSV are
                    ' 0.
                    TextBox4.Text = CLng((LTERM / CDbl(cmbPPT.Text) * CDbl(txtSA.Text)) + ((CDbl(txtLSBonus.Text) / 1000) * CDbl(txtSA.Text)))
                    TextBox2.Text = CLng(CDbl(txtLSSFactors.Text) * CDbl(TextBox4.Text) / 100)
                    TextBox3.Text = CLng(CDbl(TextBox2.Text) * 90 / 100)
                Else
                    If LTERM <= CDbl(cmbPPT.Text) And CDbl(txtLSMonth.Text) >= 4 And (cmbPlan_No.Text = "102" Or cmbPlan_No.Text = "103" Or cmbPlan_No.Text = "133" Or cmbPlan_No.Text = "136" Or cmbPlan_No.Text = "147" Or cmbPlan_No.Text = "148" Or cmbPlan_No.Text = "159" Or cmbPlan_No.Text = "162" Or cmbPlan_No.Text = "165" Or cmbPlan_No.Text = "167" Or cmbPlan_No.Text = "169" Or cmbPlan_No.Text = "171" Or cmbPlan_No.Text = "184" Or cmbPlan_No.Text = "185" Or cmbPlan_No.Text = "186" Or cmbPlan_No.Text = "2" Or cmbPlan_No.Text = "5" Or cmbPlan_No.Text = "8" Or cmbPlan_No.Text = "41" Or cmbPlan_No.Text = "48" Or cmbPlan_No.Text = "50" Or cmbPlan_No.Text = "88" Or cmbPlan_No.Text = "89" Or cmbPlan_No.Text = "90" Or cmbPlan_No.Text = "91") Then
                        Try
                            If objcon11Y.conL.State = ConnectionState.Closed Then objcon11Y.conL.Open()
                            cmd11Y = New OleDbCommand("select * from BonusChart where (Plan_No=? and Premium_Years=?)", objcon11Y.conL)
                            cmd11Y.Parameters.AddWithValue("@Plan_No", cmbPlan_No.Text)
                            cmd11Y.Parameters.AddWithValue("@Premium_Years", LTERM)
                            Dim REC11Y As OleDbDataReader = cmd11Y.ExecuteReader
                            If REC11Y.Read Then
                                If IsDBNull(REC11Y("CMAD50")) Then
                                    txtLSBonus.Text = 0
                                Else
                                    txtLSBonus.Text = REC11Y("CMAD50")
                                End If
                            End If
                            REC11Y.Close()
                            objcon11Y.conL.Close()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try

                        Try
                            If objcon10.conL.State = ConnectionState.Closed Then objcon10.conL.Open()
                            cmd10 = New OleDbCommand("select * from SVChart where (Premium_Years=? and Term=?)", objcon10.conL)
                            cmd10.Parameters.AddWithValue("@Premium_Years", LTERM)
                            cmd10.Parameters.AddWithValue("@Term", CDbl(cmbPPT.Text))
                            Dim REC10 As OleDbDataReader = cmd10.ExecuteReader
                            If REC10.Read Then
                                If IsDBNull(REC10("Factors")) Then
                                    txtLSSFactors.Text = 0
                                Else
                                    txtLSSFactors.Text = REC10("Factors")
                                End If
                            End If
                            REC10.Close()
                            objcon10.conL.Close()
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try
                        TextBox4.Text = CLng((LTERM / CDbl(cmbPPT.Text) * CDbl(txtSA.Text)) + ((CDbl(txtLSBonus.Text) / 1000) * CDbl(txtSA.Text)))
                        TextBox2.Text = CLng(CDbl(txtLSSFactors.Text) * CDbl(TextBox4.Text) / 100)
                        TextBox3.Text = CLng(CDbl(TextBox2.Text) * 90 / 100)
                    Else
                        ' Plans 106, 107, 108, 75, 93, 160, 149, 178 and 168 read TW_BonusChart,
                        ' which is matched on the premium paying term as well.
                        If LTERM <= CDbl(cmbPPT.Text) And CDbl(txtLSMonth.Text) <= 3 And (cmbPlan_No.Text = "106" Or cmbPlan_No.Text = "107" Or cmbPlan_No.Text = "108" Or cmbPlan_No.Text = "75" Or cmbPlan_No.Text = "93" Or cmbPlan_No.Text = "160" Or cmbPlan_No.Text = "149" Or cmbPlan_No.Text = "178" Or cmbPlan_No.Text = "168") Then
                            Try
                                If objcon11Y.conL.State = ConnectionState.Closed Then objcon11Y.conL.Open()
                                cmd11Y = New OleDbCommand("select * from TW_BonusChart where (Plan_No=? and Terms=? and Premium_Years=?)", objcon11Y.conL)
                                cmd11Y.Parameters.AddWithValue("@Plan_No", cmbPlan_No.Text)
                                cmd11Y.Parameters.AddWithValue("@Terms", CDbl(cmbPPT.Text))
                                cmd11Y.Parameters.AddWithValue("@Premium_Years", LTERM)
                                Dim REC11Y As OleDbDataReader = cmd11Y.ExecuteReader
                                If REC11Y.Read Then
                                    If IsDBNull(REC11Y("CMJM50")) Then
                                        txtLSBonus.Text = 0
                                    Else
                                        txtLSBonus.Text = REC11Y("CMJM50")
                                    End If
                                End If
                                REC11Y.Close()
                                objcon11Y.conL.Close()
                            Catch ex As Exception
                                MessageBox.Show(ex.Message)
                            End Try
                            Try
                                If objcon10.conL.State = ConnectionState.Closed Then objcon10.conL.Open()
                                cmd10 = New OleDbCommand("select * from SVChart where (Premium_Years=? and Term=?)", objcon10.conL)
                                cmd10.Parameters.AddWithValue("@Premium_Years", LTERM)
                                cmd10.Parameters.AddWithValue("@Term", CDbl(cmbPPT.Text))
                                Dim REC10 As OleDbDataReader = cmd10.ExecuteReader
                                If REC10.Read Then
                                    If IsDBNull(REC10("Factors")) Then
                                        txtLSSFactors.Text = 0
                                    Else
                                        txtLSSFactors.Text = REC10("Factors")
                                    End If
                                End If
                                REC10.Close()
                                objcon10.conL.Close()
                            Catch ex As Exception
                                MessageBox.Show(ex.Message)
                            End Try
                            TextBox4.Text = CLng((LTERM / CDbl(cmbPPT.Text) * CDbl(txtSA.Text)) + ((CDbl(txtLSBonus.Text) / 1000) * CDbl(txtSA.Text)))
                            TextBox2.Text = CLng(CDbl(txtLSSFactors.Text) * CDbl(TextBox4.Text) / 100)
                            TextBox3.Text = CLng(CDbl(TextBox2.Text) * 90 / 100)
                        Else
                            ' Years past the premium paying term fail every test in this chain.
                            ' Even a listed plan therefore gets surrender values only up to that
                            ' term, and later rows store 0.
                            If LTERM <= CDbl(cmbPPT.Text) And CDbl(txtLSMonth.Text) >= 4 And (cmbPlan_No.Text = "106" Or cmbPlan_No.Text = "107" Or cmbPlan_No.Text = "108" Or cmbPlan_No.Text = "75" Or cmbPlan_No.Text = "93" Or cmbPlan_No.Text = "160" Or cmbPlan_No.Text = "149" Or cmbPlan_No.Text = "178" Or cmbPlan_No.Text = "168") Then
                                Try
                                    If objcon11Y.conL.State = ConnectionState.Closed Then objcon11Y.conL.Open()
                                    cmd11Y = New OleDbCommand("select * from TW_BonusChart where (Plan_No=? and Terms=? and Premium_Years=?)", objcon11Y.conL)
                                    cmd11Y.Parameters.AddWithValue("@Plan_No", cmbPlan_No.Text)
                                    cmd11Y.Parameters.AddWithValue("@Terms", CDbl(cmbPPT.Text))
                                    cmd11Y.Parameters.AddWithValue("@Premium_Years", LTERM)
                                    Dim REC11Y As OleDbDataReader = cmd11Y.ExecuteReader
                                    If REC11Y.Read Then
                                        If IsDBNull(REC11Y("CMAD50")) Then
                                            txtLSBonus.Text = 0
                                        Else
                                            txtLSBonus.Text = REC11Y("CMAD50")
                                        End If
                                    End If
                                    REC11Y.Close()
                                    objcon11Y.conL.Close()
                                Catch ex As Exception
                                    MessageBox.Show(ex.Message)
                                End Try
                                Try
                                    If objcon10.conL.State = ConnectionState.Closed Then objcon10.conL.Open()
                                    cmd10 = New OleDbCommand("select * from SVChart where (Premium_Years=? and Term=?)", objcon10.conL)
                                    cmd10.Parameters.AddWithValue("@Premium_Years", LTERM)
                                    cmd10.Parameters.AddWithValue("@Term", CDbl(cmbPPT.Text))
                                    Dim REC10 As OleDbDataReader = cmd10.ExecuteReader
                                    If REC10.Read Then
                                        If IsDBNull(REC10("Factors")) Then
                                            txtLSSFactors.Text = 0
                                        Else
                                            txtLSSFactors.Text = REC10("Factors")
                                        End If
                                    End If
                                    REC10.Close()
                                    objcon10.conL.Close()
                                Catch ex As Exception
                                    MessageBox.Show(ex.Message)
                                End Try
                                TextBox4.Text = CLng((LTERM / CDbl(cmbPPT.Text) * CDbl(txtSA.Text)) + ((CDbl(txtLSBonus.Text) / 1000) * CDbl(txtSA.Text)))
                                TextBox2.Text = CLng(CDbl(txtLSSFactors.Text) * CDbl(TextBox4.Text) / 100)
                                TextBox3.Text = CLng(CDbl(TextBox2.Text) * 90 / 100)
                            Else
                                ' When no list branch matches, this row's paid-up, surrender and
                                ' SSV values are zeroed. The plan-178 loop has no such reset and
                                ' carries the previous year's figures forward.
                                TextBox4.Text = 0
                                TextBox2.Text = 0
                                TextBox3.Text = 0
                            End If
                        End If
                    End If
                End If

                'Money back and reinvestment
                If cmbPlan_No.Text = "75" Then
                    ' Plan 75 pays 20% of SA in years 5, 10 and 15 and 40% in year 20, for example
                    ' SA 100000 → 20000 in year 5. Years 10, 15 and 20 also compound the
                    ' reinvested payouts at 8% a year for five years. Other years zero both money
                    ' back and Rev.
                    If LTERM = 5 Then
                        ' Year 5 sets only txtMoneyBack. txtRev keeps the 0 written in year 4 by
                        ' the Else, so this row's Rev is 0. The payout is not added to
                        ' txtReinvestment in this year.
                        txtMoneyBack.Text = CDbl(txtSA.Text) * 20 / 100
                    ElseIf LTERM = 10 Then
                        ' Year 10 overwrites txtMoneyBack with its own payout before the
                        ' compounding. The loop therefore works from the year-10 figure, and the
                        ' year-5 payout is not read again.
                        txtMoneyBack.Text = CDbl(txtSA.Text) * 20 / 100
                        ' For year 10, if txtReinvestment starts at 0, the first pass sets it to
                        ' the payout plus 8%, and the later passes add 8% each. For example, 20000
                        ' → 21600 → … → 29386.56 (20000 × 1.08^5). If txtReinvestment is not 0 on
                        ' entry, all five passes compound the existing balance and this year's
                        ' payout is not added. This method never resets txtReinvestment, so its
                        ' starting value carries over from before the call.
                        For RYear As Integer = 6 To 10
                            ' RInt is recomputed on every pass, but it is used only on a pass
                            ' where the balance is still 0.
                            Dim RInt As Double = Val(CDbl(txtMoneyBack.Text) * 8 / 100)
                            If CDbl(txtReinvestment.Text) = 0 Then
                                txtReinvestment.Text = CDbl(txtMoneyBack.Text) + RInt
                            ElseIf RYear > 5 Then
                                txtReinvestment.Text = CDbl(txtReinvestment.Text) + Val(CDbl(txtReinvestment.Text) * 8 / 100)
                            End If
                        Next
                        ' The row stores the compounded balance as Rev. txtReinvestment keeps the
                        ' same figure as the starting balance for year 15.
                        txtRev.Text = txtReinvestment.Text
                    ElseIf LTERM = 15 Then
                        txtMoneyBack.Text = CDbl(txtSA.Text) * 20 / 100
                        ' The first pass sets the balance to (balance + payout) × 1.08, and four
                        ' more passes multiply it by 1.08 again. With SA 100000 and a year-10
                        ' balance of 29386.56, the result is 49386.56 × 1.08^5 ≈ 72565.06.
                        For RYear As Integer = 11 To 15
                            Dim RInt As Double = Val((CDbl(txtReinvestment.Text) + CDbl(txtMoneyBack.Text)) * 8 / 100)
                            If RYear = 11 Then
                                ' txtRev is zeroed on the first pass but overwritten after the
                                ' loop, so the row still stores the new balance.
                                txtRev.Text = 0
                                txtReinvestment.Text = CDbl(txtReinvestment.Text) + CDbl(txtMoneyBack.Text) + RInt
                            ElseIf RYear > 11 Then
                                txtReinvestment.Text = CDbl(txtReinvestment.Text) + Val(CDbl(txtReinvestment.Text) * 8 / 100)
                            End If
                        Next
                        txtRev.Text = txtReinvestment.Text
                    ElseIf LTERM = 20 Then
                        ' Year 20 pays 40%, which is 40000 on SA 100000. The balance then becomes
                        ' (year-15 balance + 40000) × 1.08^5, in the same way as year 15.
                        txtMoneyBack.Text = CDbl(txtSA.Text) * 40 / 100
                        For RYear As Integer = 16 To 20
                            Dim RInt As Double = Val((CDbl(txtReinvestment.Text) + CDbl(txtMoneyBack.Text)) * 8 / 100)
                            If RYear = 16 Then
                                txtRev.Text = 0
                                txtReinvestment.Text = CDbl(txtReinvestment.Text) + CDbl(txtMoneyBack.Text) + RInt
                            ElseIf RYear > 16 Then
                                txtReinvestment.Text = CDbl(txtReinvestment.Text) + Val(CDbl(txtReinvestment.Text) * 8 / 100)
                            End If
                        Next
                        txtRev.Text = txtReinvestment.Text
                    Else
                        ' Years that are neither payout years nor reinvestment years store 0 for
                        ' both fields. This is also why the next five-year payout row shows a Rev
                        ' of 0.
                        txtMoneyBack.Text = 0
                        txtRev.Text = 0
                    End If
                ElseIf cmbPlan_No.Text = "93" Then
                    ' Plan 93 pays 15% of SA in years 5, 10, 15 and 20 and 40% in year 25, each
                    ' followed by five years of 8% compounding.
                    If LTERM = 5 Then
                        txtMoneyBack.Text = CDbl(txtSA.Text) * 15 / 100
                    ElseIf LTERM = 10 Then
                        txtMoneyBack.Text = CDbl(txtSA.Text) * 15 / 100
                        ' There is no RYear test in this loop. With a zero starting balance, SA
                        ' 100000 gives 15000 × 1.08^5 ≈ 22039.92. With a non-zero starting
                        ' balance, all five passes compound that balance and the year-10 payout is
                        ' not added.
                        For RYear As Integer = 6 To 10
                            Dim RInt As Double = Val(CDbl(txtMoneyBack.Text) * 8 / 100)
                            If CDbl(txtReinvestment.Text) = 0 Then
                                txtReinvestment.Text = CDbl(txtMoneyBack.Text) + RInt
                            Else
                                txtReinvestment.Text = CDbl(txtReinvestment.Text) + Val(CDbl(txtReinvestment.Text) * 8 / 100)
                            End If
                        Next
                        txtRev.Text = txtReinvestment.Text
                    ElseIf LTERM = 15 Then
                        txtMoneyBack.Text = CDbl(txtSA.Text) * 15 / 100
                        For RYear As Integer = 11 To 15
                            Dim RInt As Double = Val((CDbl(txtReinvestment.Text) + CDbl(txtMoneyBack.Text)) * 8 / 100)
                            If RYear = 11 Then
                                txtReinvestment.Text = CDbl(txtReinvestment.Text) + CDbl(txtMoneyBack.Text) + RInt
                            ElseIf RYear > 11 Then
                                txtReinvestment.Text = CDbl(txtReinvestment.Text) + Val(CDbl(txtReinvestment.Text) * 8 / 100)
                            End If
                        Next
                        txtRev.Text = txtReinvestment.Text
                    ElseIf LTERM = 20 Then
                        txtMoneyBack.Text = CDbl(txtSA.Text) * 15 / 100
                        For RYear As Integer = 16 To 20
                            Dim RInt As Double = Val((CDbl(txtReinvestment.Text) + CDbl(txtMoneyBack.Text)) * 8 / 100)
                            If RYear = 16 Then
                                txtReinvestment.Text = CDbl(txtReinvestment.Text) + CDbl(txtMoneyBack.Text) + RInt
                            ElseIf RYear > 16 Then
                                txtReinvestment.Text = CDbl(txtReinvestment.Text) + Val(CDbl(txtReinvestment.Text) * 8 / 100)
                            End If
                        Next
                        txtRev.Text = txtReinvestment.Text
                    ElseIf LTERM = 25 Then
                        ' Year 25 pays 40% of SA and compounds (balance + payout) × 1.08^5, like
                        ' the earlier five-year steps.
                        txtMoneyBack.Text = CDbl(txtSA.Text) * 40 / 100
                        For RYear As Integer = 21 To 25
                            Dim RInt As Double = Val((CDbl(txtReinvestment.Text) + CDbl(txtMoneyBack.Text)) * 8 / 100)
                            If RYear = 21 Then
                                txtReinvestment.Text = CDbl(txtReinvestment.Text) + CDbl(txtMoneyBack.Text) + RInt
                            ElseIf RYear > 16 Then
                                txtReinvestment.Text = CDbl(txtReinvestment.Text) + Val(CDbl(txtReinvestment.Text) * 8 / 100)
                            End If
                        Next
                        txtRev.Text = txtReinvestment.Text
                    Else
                        txtMoneyBack.Text = 0
                        txtRev.Text = 0
                    End If
                ElseIf cmbPlan_No.Text = "106" Then
                    ' Plan 106 pays 30% in years 4 and 8 and 40% in year 12. Year 15 only
                    ' compounds the reinvestment.
                    If LTERM = 4 Then
                        txtMoneyBack.Text = CDbl(txtSA.Text) * 30 / 100
                    ElseIf LTERM = 8 Then
                        txtMoneyBack.Text = CDbl(txtSA.Text) * 30 / 100
                        ' This loop has four passes, not five. With a zero balance and SA 100000,
                        ' the result is 30000 × 1.08^4 ≈ 40814.67.
                        For RYear As Integer = 5 To 8
                            Dim RInt As Double = Val(CDbl(txtMoneyBack.Text) * 8 / 100)
                            If CDbl(txtReinvestment.Text) = 0 Then
                                txtReinvestment.Text = CDbl(txtMoneyBack.Text) + RInt
                            Else
                                txtReinvestment.Text = CDbl(txtReinvestment.Text) + Val(CDbl(txtReinvestment.Text) * 8 / 100)
                            End If
                        Next
                        txtRev.Text = txtReinvestment.Text
                    ElseIf LTERM = 12 Then
                        txtMoneyBack.Text = CDbl(txtSA.Text) * 40 / 100
                        ' The loop has four passes again: (balance + 40% of SA) × 1.08^4. With SA
                        ' 100000 and the year-8 balance above, that is 80814.67 × 1.36048896 ≈
                        ' 109947.46.
                        For RYear As Integer = 9 To 12
                            Dim RInt As Double = Val((CDbl(txtReinvestment.Text) + CDbl(txtMoneyBack.Text)) * 8 / 100)
                            If RYear = 9 Then
                                txtReinvestment.Text = CDbl(txtReinvestment.Text) + CDbl(txtMoneyBack.Text) + RInt
                            ElseIf RYear > 9 Then
                                txtReinvestment.Text = CDbl(txtReinvestment.Text) + Val(CDbl(txtReinvestment.Text) * 8 / 100)
                            End If
                        Next
                        txtRev.Text = txtReinvestment.Text
                    ElseIf LTERM = 15 Then
                        ' Years 13 and 14 fall to the Else and zero txtMoneyBack. Year 15
                        ' therefore grows only the reinvestment balance and stores a money back of
                        ' 0.
                        For RYear As Integer = 13 To 15
                            ' There are three passes with no new payout, so the balance grows by
                            ' 1.08^3 = 1.259712. For example, 100000 becomes 125971.2.
                            Dim RInt As Double = Val((CDbl(txtReinvestment.Text) + CDbl(txtMoneyBack.Text)) * 8 / 100)
                            If RYear = 13 Then
                                txtReinvestment.Text = CDbl(txtReinvestment.Text) + CDbl(txtMoneyBack.Text) + RInt
                            ElseIf RYear > 13 Then
                                txtReinvestment.Text = CDbl(txtReinvestment.Text) + Val(CDbl(txtReinvestment.Text) * 8 / 100)
                            End If
                        Next
                        txtRev.Text = txtReinvestment.Text
                    Else
                        txtMoneyBack.Text = 0
                        txtRev.Text = 0
                    End If
                ElseIf cmbPlan_No.Text = "107" Then
                    ' Plan 107 pays 25% in years 4, 8, 12 and 15. Year 20 only compounds the
                    ' reinvestment.
                    If LTERM = 4 Then
                        txtMoneyBack.Text = CDbl(txtSA.Text) * 25 / 100
                    ElseIf LTERM = 8 Then
                        txtMoneyBack.Text = CDbl(txtSA.Text) * 25 / 100
                        ' With a zero balance and SA 100000, four passes give 25000 × 1.08^4 ≈
                        ' 34012.22.
                        For RYear As Integer = 5 To 8
                            Dim RInt As Double = Val(CDbl(txtMoneyBack.Text) * 8 / 100)
                            If CDbl(txtReinvestment.Text) = 0 Then
                                txtReinvestment.Text = CDbl(txtMoneyBack.Text) + RInt
                            Else
                                txtReinvestment.Text = CDbl(txtReinvestment.Text) + Val(CDbl(txtReinvestment.Text) * 8 / 100)
                            End If
                        Next
                        txtRev.Text = txtReinvestment.Text
                    ElseIf LTERM = 12 Then
                        txtMoneyBack.Text = CDbl(txtSA.Text) * 25 / 100
                        For RYear As Integer = 9 To 12
                            Dim RInt As Double = Val((CDbl(txtReinvestment.Text) + CDbl(txtMoneyBack.Text)) * 8 / 100)
                            If RYear = 9 Then
                                txtReinvestment.Text = CDbl(txtReinvestment.Text) + CDbl(txtMoneyBack.Text) + RInt
                            ElseIf RYear > 9 Then
                                txtReinvestment.Text = CDbl(txtReinvestment.Text) + Val(CDbl(txtReinvestment.Text) * 8 / 100)
                            End If
                        Next
                        txtRev.Text = txtReinvestment.Text
                    ElseIf LTERM = 15 Then
                        txtMoneyBack.Text = CDbl(txtSA.Text) * 25 / 100
                        ' Year 15 follows year 12 by three years, so this loop has three passes:
                        ' (balance + 25% of SA) × 1.08^3.
                        For RYear As Integer = 13 To 15
                            Dim RInt As Double = Val((CDbl(txtReinvestment.Text) + CDbl(txtMoneyBack.Text)) * 8 / 100)
                            If RYear = 13 Then
                                txtReinvestment.Text = CDbl(txtReinvestment.Text) + CDbl(txtMoneyBack.Text) + RInt
                            ElseIf RYear > 13 Then
                                txtReinvestment.Text = CDbl(txtReinvestment.Text) + Val(CDbl(txtReinvestment.Text) * 8 / 100)
                            End If
                        Next
                        txtRev.Text = txtReinvestment.Text
                    ElseIf LTERM = 20 Then
                        ' Years 16 to 19 zero txtMoneyBack through the Else, so year 20 compounds
                        ' the existing balance only and records no payout.
                        For RYear As Integer = 16 To 20
                            ' There are five passes over years 16 to 20. With txtMoneyBack at 0,
                            ' the first pass adds only 8% of the balance, so the result is balance
                            ' × 1.08^5.
                            Dim RInt As Double = Val((CDbl(txtReinvestment.Text) + CDbl(txtMoneyBack.Text)) * 8 / 100)
                            If RYear = 16 Then
                                txtReinvestment.Text = CDbl(txtReinvestment.Text) + CDbl(txtMoneyBack.Text) + RInt
                            ElseIf RYear > 16 Then
                                txtReinvestment.Text = CDbl(txtReinvestment.Text) + Val(CDbl(txtReinvestment.Text) * 8 / 100)
                            End If
                        Next
                        txtRev.Text = txtReinvestment.Text
                    Else
                        txtMoneyBack.Text = 0
                        txtRev.Text = 0
                    End If
                ElseIf cmbPlan_No.Text = "108" Then
                    ' Plan 108 pays 20% in years 4, 8, 12, 15 and 18. Year 25 only compounds the
                    ' reinvestment.
                    If LTERM = 4 Then
                        txtMoneyBack.Text = CDbl(txtSA.Text) * 20 / 100
                    ElseIf LTERM = 8 Then
                        txtMoneyBack.Text = CDbl(txtSA.Text) * 20 / 100
                        ' With a zero balance and SA 100000, four passes give 20000 × 1.08^4 ≈
                        ' 27209.78.
                        For RYear As Integer = 5 To 8
                            Dim RInt As Double = Val(CDbl(txtMoneyBack.Text) * 8 / 100)
                            If CDbl(txtReinvestment.Text) = 0 Then
                                txtReinvestment.Text = CDbl(txtMoneyBack.Text) + RInt
                            Else
                                txtReinvestment.Text = CDbl(txtReinvestment.Text) + Val(CDbl(txtReinvestment.Text) * 8 / 100)
                            End If
                        Next
                        txtRev.Text = txtReinvestment.Text
                    ElseIf LTERM = 12 Then
                        txtMoneyBack.Text = CDbl(txtSA.Text) * 20 / 100
                        For RYear As Integer = 9 To 12
                            Dim RInt As Double = Val((CDbl(txtReinvestment.Text) + CDbl(txtMoneyBack.Text)) * 8 / 100)
                            If RYear = 9 Then
                                txtReinvestment.Text = CDbl(txtReinvestment.Text) + CDbl(txtMoneyBack.Text) + RInt
                            ElseIf RYear > 9 Then
                                txtReinvestment.Text = CDbl(txtReinvestment.Text) + Val(CDbl(txtReinvestment.Text) * 8 / 100)
                            End If
                        Next
                        txtRev.Text = txtReinvestment.Text
                    ElseIf LTERM = 15 Then
                        txtMoneyBack.Text = CDbl(txtSA.Text) * 20 / 100
                        For RYear As Integer = 13 To 15
                            Dim RInt As Double = Val((CDbl(txtReinvestment.Text) + CDbl(txtMoneyBack.Text)) * 8 / 100)
                            If RYear = 13 Then
                                txtReinvestment.Text = CDbl(txtReinvestment.Text) + CDbl(txtMoneyBack.Text) + RInt
                            ElseIf RYear > 13 Then
                                txtReinvestment.Text = CDbl(txtReinvestment.Text) + Val(CDbl(txtReinvestment.Text) * 8 / 100)
                            End If
                        Next
                        txtRev.Text = txtReinvestment.Text
                    ElseIf LTERM = 18 Then
                        txtMoneyBack.Text = CDbl(txtSA.Text) * 20 / 100
                        ' Year 18 is three years after year 15, so this loop has three passes:
                        ' (balance + 20% of SA) × 1.08^3.
                        For RYear As Integer = 16 To 18
                            Dim RInt As Double = Val((CDbl(txtReinvestment.Text) + CDbl(txtMoneyBack.Text)) * 8 / 100)
                            If RYear = 16 Then
                                txtReinvestment.Text = CDbl(txtReinvestment.Text) + CDbl(txtMoneyBack.Text) + RInt
                            ElseIf RYear > 16 Then
                                txtReinvestment.Text = CDbl(txtReinvestment.Text) + Val(CDbl(txtReinvestment.Text) * 8 / 100)
                            End If
                        Next
                        txtRev.Text = txtReinvestment.Text
                    ElseIf LTERM = 25 Then
                        ' Years 19 to 24 zero txtMoneyBack, so year 25 compounds the balance over
                        ' seven years with no new payout.
                        For RYear As Integer = 19 To 25
                            Dim RInt As Double = Val((CDbl(txtReinvestment.Text) + CDbl(txtMoneyBack.Text)) * 8 / 100)
                            If RYear = 19 Then
                                txtReinvestment.Text = CDbl(txtReinvestment.Text) + CDbl(txtMoneyBack.Text) + RInt
                            ElseIf RYear > 19 Then
                                txtReinvestment.Text = CDbl(txtReinvestment.Text) + Val(CDbl(txtReinvestment.Text) * 8 / 100)
                            End If
                        Next
                        txtRev.Text = txtReinvestment.Text
                    Else
                        txtMoneyBack.Text = 0
                        txtRev.Text = 0
                    End If
                ElseIf cmbPlan_No.Text = "159" Then
                    ' Plan 159 keys on attained age rather than policy year: 20% at ages 18 and
                    ' 20, 30% at 22 and 24, and 75 per thousand at 26 (SA 100000 → 7500). Rev is 0
                    ' in every row.
                    If PAge = 18 Then
                        ' PAge is entry age plus policy year, so its first value is entry age + 1.
                        ' An entry age of 26 or more is already past every payout age in year 1,
                        ' and every row stores 0.
                        txtMoneyBack.Text = CDbl(txtSA.Text) * 20 / 100
                        txtRev.Text = 0
                    ElseIf PAge = 20 Then
                        txtMoneyBack.Text = CDbl(txtSA.Text) * 20 / 100
                        txtRev.Text = 0
                    ElseIf PAge = 22 Then
                        txtMoneyBack.Text = CDbl(txtSA.Text) * 30 / 100
                        txtRev.Text = 0
                    ElseIf PAge = 24 Then
                        txtMoneyBack.Text = CDbl(txtSA.Text) * 30 / 100
                        txtRev.Text = 0
                    ElseIf PAge = 26 Then
                        txtMoneyBack.Text = CDbl(txtSA.Text) / 1000 * 75
                        txtRev.Text = 0
                    Else
                        txtMoneyBack.Text = 0
                        txtRev.Text = 0
                    End If
                ElseIf cmbPlan_No.Text = "160" And txtTerm.Text = "15" Then
                    ' This branch and the next compare txtTerm as exact text, so only "15" or "20"
                    ' reach them. Any other term for plan 160 ends in the final Else with no money
                    ' back.
                    If LTERM = 5 Then
                        ' With term "15", the payouts are 20% in years 5 and 10 and 60% in year
                        ' 15. Years 5 and 10 follow the same balance rules as plan 75.
                        txtMoneyBack.Text = CDbl(txtSA.Text) * 20 / 100
                    ElseIf LTERM = 10 Then
                        txtMoneyBack.Text = CDbl(txtSA.Text) * 20 / 100
                        For RYear As Integer = 6 To 10
                            Dim RInt As Double = Val(CDbl(txtMoneyBack.Text) * 8 / 100)
                            If CDbl(txtReinvestment.Text) = 0 Then
                                txtReinvestment.Text = CDbl(txtMoneyBack.Text) + RInt
                            Else
                                txtReinvestment.Text = CDbl(txtReinvestment.Text) + Val(CDbl(txtReinvestment.Text) * 8 / 100)
                            End If
                        Next
                        txtRev.Text = txtReinvestment.Text
                    ElseIf LTERM = 15 Then
                        ' 60% of SA 100000 is 60000. The stored balance is (year-10 balance +
                        ' 60000) × 1.08^5.
                        txtMoneyBack.Text = CDbl(txtSA.Text) * 60 / 100
                        For RYear As Integer = 11 To 15
                            Dim RInt As Double = Val((CDbl(txtReinvestment.Text) + CDbl(txtMoneyBack.Text)) * 8 / 100)
                            If RYear = 11 Then
                                txtReinvestment.Text = CDbl(txtReinvestment.Text) + CDbl(txtMoneyBack.Text) + RInt
                            ElseIf RYear > 11 Then
                                txtReinvestment.Text = CDbl(txtReinvestment.Text) + Val(CDbl(txtReinvestment.Text) * 8 / 100)
                            End If
                        Next
                        txtRev.Text = txtReinvestment.Text
                    Else
                        txtMoneyBack.Text = 0
                        txtRev.Text = 0
                    End If
                ElseIf cmbPlan_No.Text = "160" And txtTerm.Text = "20" Then
                    ' With term "20", the payouts are 20% in years 5, 10 and 15 and 40% in year
                    ' 20. Each payout after the first compounds over five years, as for plan 75.
                    If LTERM = 5 Then
                        txtMoneyBack.Text = CDbl(txtSA.Text) * 20 / 100
                    ElseIf LTERM = 10 Then
                        txtMoneyBack.Text = CDbl(txtSA.Text) * 20 / 100
                        For RYear As Integer = 6 To 10
                            Dim RInt As Double = Val(CDbl(txtMoneyBack.Text) * 8 / 100)
                            If CDbl(txtReinvestment.Text) = 0 Then
                                txtReinvestment.Text = CDbl(txtMoneyBack.Text) + RInt
                            Else
                                txtReinvestment.Text = CDbl(txtReinvestment.Text) + Val(CDbl(txtReinvestment.Text) * 8 / 100)
                            End If
                        Next
                        txtRev.Text = txtReinvestment.Text
                    ElseIf LTERM = 15 Then
                        txtMoneyBack.Text = CDbl(txtSA.Text) * 20 / 100
                        For RYear As Integer = 11 To 15
                            Dim RInt As Double = Val((CDbl(txtReinvestment.Text) + CDbl(txtMoneyBack.Text)) * 8 / 100)
                            If RYear = 11 Then
                                txtReinvestment.Text = CDbl(txtReinvestment.Text) + CDbl(txtMoneyBack.Text) + RInt
                            ElseIf RYear > 11 Then
                                txtReinvestment.Text = CDbl(txtReinvestment.Text) + Val(CDbl(txtReinvestment.Text) * 8 / 100)
                            End If
                        Next
                        txtRev.Text = txtReinvestment.Text
                    ElseIf LTERM = 20 Then
                        txtMoneyBack.Text = CDbl(txtSA.Text) * 40 / 100
                        For RYear As Integer = 16 To 20
                            Dim RInt As Double = Val((CDbl(txtReinvestment.Text) + CDbl(txtMoneyBack.Text)) * 8 / 100)
                            If RYear = 16 Then
                                txtReinvestment.Text = CDbl(txtReinvestment.Text) + CDbl(txtMoneyBack.Text) + RInt
                            ElseIf RYear > 16 Then
                                txtReinvestment.Text = CDbl(txtReinvestment.Text) + Val(CDbl(txtReinvestment.Text) * 8 / 100)
                            End If
                        Next
                        txtRev.Text = txtReinvestment.Text
                    Else
                        txtMoneyBack.Text = 0
                        txtRev.Text = 0
                    End If
                ElseIf cmbPlan_No.Text = "175" And txtTerm.Text = "9" Then
                    ' Plan 175 pays 15% every third year before the term ends. Payout years leave
                    ' txtRev unchanged.
                    If LTERM = 3 Then
                        ' Term 9 pays in years 3 and 6, term 12 adds year 9, and term 15 adds year
                        ' 12. Each payout is 15000 on SA 100000. Plan 175 never touches
                        ' txtReinvestment, and any other term text falls to the final Else with no
                        ' money back.
                        txtMoneyBack.Text = CDbl(txtSA.Text) * 15 / 100
                    ElseIf LTERM = 6 Then
                        txtMoneyBack.Text = CDbl(txtSA.Text) * 15 / 100
                    Else
                        txtMoneyBack.Text = 0
                        txtRev.Text = 0
                    End If
                ElseIf cmbPlan_No.Text = "175" And txtTerm.Text = "12" Then
                    If LTERM = 3 Then
                        txtMoneyBack.Text = CDbl(txtSA.Text) * 15 / 100
                    ElseIf LTERM = 6 Then
                        txtMoneyBack.Text = CDbl(txtSA.Text) * 15 / 100
                    ElseIf LTERM = 9 Then
                        txtMoneyBack.Text = CDbl(txtSA.Text) * 15 / 100
                    Else
                        txtMoneyBack.Text = 0
                        txtRev.Text = 0
                    End If
                ElseIf cmbPlan_No.Text = "175" And txtTerm.Text = "15" Then
                    If LTERM = 3 Then
                        txtMoneyBack.Text = CDbl(txtSA.Text) * 15 / 100
                    ElseIf LTERM = 6 Then
                        txtMoneyBack.Text = CDbl(txtSA.Text) * 15 / 100
                    ElseIf LTERM = 9 Then
                        txtMoneyBack.Text = CDbl(txtSA.Text) * 15 / 100
                    ElseIf LTERM = 12 Then
                        txtMoneyBack.Text = CDbl(txtSA.Text) * 15 / 100
                    Else
                        txtMoneyBack.Text = 0
                        txtRev.Text = 0
                    End If
                ElseIf cmbPlan_No.Text = "179" And txtTerm.Text = "12" Then
                    ' Plan 179 pays every fourth year before the term ends: 15% for terms 12 and
                    ' 16, 10% for term 20.
                    If LTERM = 4 Then
                        ' Term 12 pays 15% in years 4 and 8, and term 16 adds year 12. Term 20
                        ' pays 10% in years 4, 8, 12 and 16, which is 10000 each on SA 100000.
                        txtMoneyBack.Text = CDbl(txtSA.Text) * 15 / 100
                    ElseIf LTERM = 8 Then
                        txtMoneyBack.Text = CDbl(txtSA.Text) * 15 / 100
                    Else
                        txtMoneyBack.Text = 0
                        txtRev.Text = 0
                    End If
                ElseIf cmbPlan_No.Text = "179" And txtTerm.Text = "16" Then
                    If LTERM = 4 Then
                        txtMoneyBack.Text = CDbl(txtSA.Text) * 15 / 100
                    ElseIf LTERM = 8 Then
                        txtMoneyBack.Text = CDbl(txtSA.Text) * 15 / 100
                    ElseIf LTERM = 12 Then
                        txtMoneyBack.Text = CDbl(txtSA.Text) * 15 / 100
                    Else
                        txtMoneyBack.Text = 0
                        txtRev.Text = 0
                    End If
                ElseIf cmbPlan_No.Text = "179" And txtTerm.Text = "20" Then
                    If LTERM = 4 Then
                        txtMoneyBack.Text = CDbl(txtSA.Text) * 10 / 100
                    ElseIf LTERM = 8 Then
                        txtMoneyBack.Text = CDbl(txtSA.Text) * 10 / 100
                    ElseIf LTERM = 12 Then
                        txtMoneyBack.Text = CDbl(txtSA.Text) * 10 / 100
                    ElseIf LTERM = 16 Then
                        txtMoneyBack.Text = CDbl(txtSA.Text) * 10 / 100
                    Else
                        txtMoneyBack.Text = 0
                        txtRev.Text = 0
                    End If
                ElseIf cmbPlan_No.Text = "184" Then
                    ' Plan 184 counts back from the end of the term, comparing against a Double,
                    ' so a fractional term matches no year. For a term of 20: 30% in year 15, then
                    ' 15% in each of years 16 to 19.
                    If LTERM = CDbl(txtTerm.Text) - 5 Then
                        ' With a term of 5, term − 5 is 0, which no year reaches. Only the four
                        ' 15% payouts are then made, in years 1 to 4. A term of 20 pays 30000 in
                        ' year 15 and 15000 in each of years 16 to 19 on SA 100000.
                        txtMoneyBack.Text = CDbl(txtSA.Text) * 30 / 100
                    ElseIf LTERM = CDbl(txtTerm.Text) - 4 Then
                        txtMoneyBack.Text = CDbl(txtSA.Text) * 15 / 100
                    ElseIf LTERM = CDbl(txtTerm.Text) - 3 Then
                        txtMoneyBack.Text = CDbl(txtSA.Text) * 15 / 100
                    ElseIf LTERM = CDbl(txtTerm.Text) - 2 Then
                        txtMoneyBack.Text = CDbl(txtSA.Text) * 15 / 100
                    ElseIf LTERM = CDbl(txtTerm.Text) - 1 Then
                        txtMoneyBack.Text = CDbl(txtSA.Text) * 15 / 100
                    Else
                        txtMoneyBack.Text = 0
                        txtRev.Text = 0
                    End If
                ElseIf cmbPlan_No.Text = "185" Then
                    ' Plan 185 pays 25% five years before the term ends, then 10% in each of the
                    ' next four years.
                    If LTERM = CDbl(txtTerm.Text) - 5 Then
                        ' For a term of 20 on SA 100000, this pays 25000 in year 15 and 10000 in
                        ' each of years 16 to 19, which is 65% of SA in total.
                        txtMoneyBack.Text = CDbl(txtSA.Text) * 25 / 100
                    ElseIf LTERM = CDbl(txtTerm.Text) - 4 Then
                        txtMoneyBack.Text = CDbl(txtSA.Text) * 10 / 100
                    ElseIf LTERM = CDbl(txtTerm.Text) - 3 Then
                        txtMoneyBack.Text = CDbl(txtSA.Text) * 10 / 100
                    ElseIf LTERM = CDbl(txtTerm.Text) - 2 Then
                        txtMoneyBack.Text = CDbl(txtSA.Text) * 10 / 100
                    ElseIf LTERM = CDbl(txtTerm.Text) - 1 Then
                        txtMoneyBack.Text = CDbl(txtSA.Text) * 10 / 100
                    Else
                        txtMoneyBack.Text = 0
                        txtRev.Text = 0
                    End If
                ElseIf cmbPlan_No.Text = "103" Then
                    ' Plan 103 pays 25% in each of the fifth, fourth and third years before the
                    ' term ends.
                    If LTERM = CDbl(txtTerm.Text) - 5 Then
                        ' For a term of 20, the payouts fall in years 15, 16 and 17, at 25000 each
                        ' on SA 100000. Years 18 to 20 store 0.
                        txtMoneyBack.Text = CDbl(txtSA.Text) * 25 / 100
                    ElseIf LTERM = CDbl(txtTerm.Text) - 4 Then
                        txtMoneyBack.Text = CDbl(txtSA.Text) * 25 / 100
                    ElseIf LTERM = CDbl(txtTerm.Text) - 3 Then
                        txtMoneyBack.Text = CDbl(txtSA.Text) * 25 / 100
                    Else
                        txtMoneyBack.Text = 0
                        txtRev.Text = 0
                    End If
                Else
                    ' Plans without a schedule store no money back and no reinvestment for any
                    ' year.
                    txtMoneyBack.Text = 0
                    txtRev.Text = 0
                End If

                ' This insert is the same twelve-column statement as in the plan-178 loop. Here,
                ' money back and Rev are the figures the schedule above just set, or the ones kept
                ' from the previous year where a payout year leaves txtRev alone.
                If objcon2.con.State = ConnectionState.Closed Then objcon2.con.Open()
                cmd2 = New OleDbCommand("INSERT INTO Qdata VALUES(?,?,?,?,?,?,?,?,?,?,?,?)", objcon2.con)
                cmd2.Parameters.AddWithValue("@QuotNo", txtQuotNo.Text)
                cmd2.Parameters.AddWithValue("@Year", LTERM)
                cmd2.Parameters.AddWithValue("@PDate", CStr(PDate))
                cmd2.Parameters.AddWithValue("@PAge", CStr(PAge))
                cmd2.Parameters.AddWithValue("@PYrPre", CStr(PYrPre))
                cmd2.Parameters.AddWithValue("@PTax", CStr(PTax))
                cmd2.Parameters.AddWithValue("@PNetP", CStr(PNetP))
                cmd2.Parameters.AddWithValue("@PBonus", CStr(PBonus))
                ' The money back is stored as the text of a Double, such as "15000". It is
                ' formatted with the current culture, like the date.
                cmd2.Parameters.AddWithValue("@MoneyBack", txtMoneyBack.Text)
                cmd2.Parameters.AddWithValue("@Rev", txtRev.Text)
                cmd2.Parameters.AddWithValue("@SV", TextBox2.Text)
                cmd2.Parameters.AddWithValue("@SSV", TextBox3.Text)
                cmd2.ExecuteNonQuery()
                objcon2.con.Close()
            Next LTERM
        End If
        ' Reached even when lookups failed, since those failures only showed a message. A term of
        ' 0 or less inserts nothing and still shows this.
        MsgBox("Record Inserted Successfully ...", MsgBoxStyle.Information, "Success")

    End Sub
    ''' <summary>
    ''' Each Load appends every Plans row to cmbPlan_Name in Plan_Name order, duplicates included.
    ''' If the plan query fails, the message is shown and the quotation number and defaults are
    ''' still set.
    ''' </summary>
    Private Sub frmPresentation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Label19 and txtBasic stay hidden until cmbPlan_Name_TextChanged shows them for the one
        ' plan name it checks.
        Label19.Visible = False
        txtBasic.Visible = False
        Try
            If objcon10.conL.State = ConnectionState.Closed Then objcon10.conL.Open()
            cmd10 = New OleDbCommand("select Plan_Name from Plans order by Plan_Name", objcon10.conL)
            Dim REC10 As OleDbDataReader = cmd10.ExecuteReader
            While REC10.Read
                cmbPlan_Name.Items.Add(REC10("Plan_Name"))
            End While
            REC10.Close()
            objcon10.conL.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        ' QuotNo runs after the plan query's Try block, so a failed plan list still yields a
        ' quotation number.
        QuotNo()
        ' "Select" matches none of the modes that Loops converts. The annual premium therefore
        ' stays 0 until a real mode is chosen, although Button1 checks only txtPremium.
        cmbMode.Text = "Select"
        ' Month gives 1 to 12. Loops uses CMJM50 for January to March and CMAD50 for later months,
        ' taken from dtpCDate as it stands when the form loads.
        txtLSMonth.Text = dtpCDate.Value.Month
    End Sub

    ''' <summary>
    ''' The next quotation number: one more than the highest saved in Quotation, kept in txtQuot.
    ''' </summary>
    Private Sub QuotNo()
        Try
            If objcon2.con.State = ConnectionState.Closed Then objcon2.con.Open()
            ' On an empty Quotation table, max returns a single NULL, which becomes 0, so the
            ' first number is 1. With 41 as the highest saved number, the next is 42.
            cmd2 = New OleDbCommand("select max(QuotationNo) from Quotation", objcon2.con)
            Dim Q As Object = cmd2.ExecuteScalar
            If IsDBNull(Q) Then
                txtQuot.Text = 0
            Else
                ' The scalar is converted to text implicitly, so a numeric maximum of 41 shows as
                ' "41".
                txtQuot.Text = Q
            End If
            objcon2.con.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        ' This line is outside the Try block. If the query fails, txtQuot keeps its earlier text,
        ' and empty or non-numeric text then throws from this method. The number is only computed
        ' here and nothing is reserved; no row exists until Button1 saves the header.
        txtQuotNo.Text = CDbl(txtQuot.Text) + 1
    End Sub

    ''' <summary>
    ''' This handler runs on every text change, including each typed character. The Plans lookup
    ''' must finish before PlanPPT, because PlanPPT reads the cmbPlan_No it sets.
    ''' </summary>
    Private Sub cmbPlan_Name_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPlan_Name.TextChanged
        ' Only that exact name shows the two controls. Any other text, including a partly typed
        ' name, hides them again.
        Label19.Visible = (cmbPlan_Name.Text = "Jeevan Saral")
        txtBasic.Visible = (cmbPlan_Name.Text = "Jeevan Saral")
        Try
            If objcon10.conL.State = ConnectionState.Closed Then objcon10.conL.Open()
            cmd10 = New OleDbCommand("select * from Plans where (Plan_Name=?)", objcon10.conL)
            cmd10.Parameters.AddWithValue("@Plan_Name", cmbPlan_Name.Text)
            Dim REC10 As OleDbDataReader = cmd10.ExecuteReader
            ' Only the first row is used. A name with no row, such as partial typing, leaves
            ' cmbPlan_No and the limit boxes with the previous plan's values, and PlanPPT then
            ' runs with them.
            If REC10.Read Then
                ' A null in any of these columns makes the conversion to text throw at that
                ' assignment. The boxes after it keep their old values and the error message is
                ' shown.
                cmbPlan_No.Text = REC10("Plan_No")
                txtMinAge.Text = REC10("Min_Age")
                txtMaxAge.Text = REC10("Max_Age")
                txtMinTerm.Text = REC10("Min_Term")
                txtMaxTerm.Text = REC10("Max_Term")
                txtAccident.Text = REC10("Accident")
                txtLsa50.Text = REC10("LSA_50")
                txtLsa100.Text = REC10("LSA_100")
                txtLsa1000.Text = REC10("LSA_1000")
            End If
            REC10.Close()
            objcon10.conL.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        PlanPPT()
    End Sub

    ''' <summary>
    ''' The yearly premium per thousand for plan, age and term into txtMainFactors, with the yearly
    ''' and half-yearly rebates. No matching rate leaves the boxes as they were.
    ''' </summary>
    Private Sub Factors()
        ' The plan, age and term go in as text. The three result boxes are passed as the controls
        ' themselves.
        PlanFigures.Factors(cmbPlan_No.Text, txtAge.Text, txtTerm.Text, txtMainFactors, txtYRebate, txtHyRebate)
    End Sub

    ''' <summary>
    ''' The premium paying term of the plan and term into cmbPPT.
    ''' </summary>
    Private Sub PlanPPT()
        ' After a plan change this sees the new cmbPlan_No, together with whatever txtTerm holds
        ' at that moment.
        PlanFigures.PlanPPT(cmbPlan_No.Text, txtTerm.Text, cmbPPT)
    End Sub

    ''' <summary>
    ''' Sets txtAccidentFigure from the plan number, as frmNewClient does: one unit per thousand of
    ''' sum assured, 0, or the tabled rate of Acc_162/168/169. Other plans keep the previous figure.
    ''' </summary>
    Private Sub AccidentBenefit()
        ' The controls themselves are passed, so the figure is computed from their contents at
        ' call time.
        PlanFigures.AccidentBenefit(cmbPlan_No, txtTerm, cmbPPT, txtSA, txtAccidentFigure)
    End Sub

    ''' <summary>
    ''' Saves the client and plan of the quotation, then its year rows (Loops). Saving stays off
    ''' until New starts the next quotation.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Val reads only leading digits, so "", "0", "abc" and negative premiums are refused,
        ' while "1500x" passes this check and later fails in CInt inside Loops. The age is checked
        ' only for being empty.
        If (txtAge.Text = "") Or Val(txtPremium.Text) <= 0 Then
            MsgBox("Please fill data properly", MsgBoxStyle.Information, "Information")
            Exit Sub
        End If
        Try
            If objcon2.con.State = ConnectionState.Closed Then objcon2.con.Open()
            ' The INSERT names no columns, so the eighteen parameters must follow Quotation's
            ' column order. The two dates go in as the pickers' display text.
            cmd2 = New OleDbCommand("INSERT INTO Quotation VALUES(?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)", objcon2.con)
            cmd2.Parameters.AddWithValue("@QuotNo", txtQuotNo.Text)
            cmd2.Parameters.AddWithValue("@CName", txtCName.Text)
            cmd2.Parameters.AddWithValue("@DOB", dtpDOB.Text)
            cmd2.Parameters.AddWithValue("@Age", txtAge.Text)
            cmd2.Parameters.AddWithValue("@Add1", txtAdd1.Text)
            cmd2.Parameters.AddWithValue("@Add2", txtAdd2.Text)
            cmd2.Parameters.AddWithValue("@Add3", txtAdd3.Text)
            cmd2.Parameters.AddWithValue("@Phone", txtPhone.Text)
            cmd2.Parameters.AddWithValue("@Plan_Name", cmbPlan_Name.Text)
            cmd2.Parameters.AddWithValue("@Plan_No", cmbPlan_No.Text)
            cmd2.Parameters.AddWithValue("@Term", txtTerm.Text)
            cmd2.Parameters.AddWithValue("@PPT", cmbPPT.Text)
            cmd2.Parameters.AddWithValue("@DOC", dtpCDate.Text)
            cmd2.Parameters.AddWithValue("@SA", txtSA.Text)
            cmd2.Parameters.AddWithValue("@Mode", cmbMode.Text)
            cmd2.Parameters.AddWithValue("@Premium", txtPremium.Text)
            cmd2.Parameters.AddWithValue("@BonRate", txtBonRate.Text)
            cmd2.Parameters.AddWithValue("@TaxRate", txtTaxRate.Text)
            ' A failed header insert shows the message and exits before Loops. No Qdata rows are
            ' written and Button1 stays enabled.
            cmd2.ExecuteNonQuery()
            objcon2.con.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Exit Sub
        End Try
        ' Loops runs only after the header row is saved. An exception escaping Loops skips the
        ' disabling below, and the header and any year rows already inserted remain.
        Loops()
        ' This blocks a second save under the same txtQuotNo. Button3 enables it again after it
        ' fetches a new number.
        Button1.Enabled = False
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Every insert has already run on its own by this point, so closing the form discards only
        ' unsaved input.
        Close()
    End Sub

    ''' <summary>
    ''' Clears the form for the next quotation, with the boxes Loops keeps its running state in.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' The numeric resets below assign 0, which becomes the text "0" through implicit
        ' conversion.
        txtCName.Text = ""
        dtpDOB.Value = Today
        txtAge.Text = ""
        txtAdd1.Text = ""
        txtAdd2.Text = ""
        txtAdd3.Text = ""
        txtPhone.Text = 0
        ' dtpCDate is reset to today, but this handler leaves txtLSMonth as it was. The bonus
        ' column choice in Loops stays with the month set earlier.
        dtpCDate.Value = Today
        txtTerm.Text = 0
        cmbPPT.Text = 0
        txtSA.Text = 0
        txtBasic.Text = 0
        cmbMode.Text = "Select"
        txtPremium.Text = 0
        txtBonRate.Text = 0
        txtTaxRate.Text = 0
        ' These resets matter because Loops reads these boxes as running state. A leftover
        ' non-zero txtReinvestment would make the first reinvestment year compound the old balance
        ' instead of starting from the payout. A leftover txtRev would appear in plan-178 rows.
        txtMoneyBack.Text = 0
        txtReinvestment.Text = 0
        txtRev.Text = 0
        txtLSBonus.Text = 0
        txtLSSFactors.Text = 0
        TextBox2.Text = 0
        TextBox3.Text = 0
        TextBox4.Text = 0
        ' QuotNo reads the maximum again after the save, so the new number is one past the
        ' quotation just stored, for example 42 → 43.
        QuotNo()
        Button1.Enabled = True
    End Sub
End Class

