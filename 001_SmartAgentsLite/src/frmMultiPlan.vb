' Builds the year-by-year table of a multi-plan quotation, and fills the form's plan choices and
' limits from the plan tables. Loops walks the years 1 to txtTerm for the plan on screen. For each
' year it works out the premium, tax, net premium and simple bonus, and looks up bonus and
' surrender factors in the chart tables to set TextBox4, TextBox2 and TextBox3. It then applies
' the plan's money-back and 8% reinvestment schedule and inserts one mpTemp row keyed by
' txtQuotNo, which QuotNo sets. Text boxes such as txtLSBonus, txtLSSFactors, txtMoneyBack,
' txtReinvestment and txtRev double as working variables that carry values from one year to the
' next, so a lookup that finds no row reuses the previous year's figure.
Imports System.Data.OleDb

Partial Public Class frmMultiPlan
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The con of objcon2 receives the mpTemp rows written by Loops. The conL of objcon10 serves
    ''' the SVChart lookups and the conL of objcon11Y serves the bonus-chart lookups, each opened
    ''' and closed around its own query.
    ''' </summary>
    Dim objcon2 As New ClassCon
    Dim objcon10 As New ClassLIC
    Dim cmd10 As New OleDbCommand
    Dim objcon11Y As New ClassLIC
    Dim cmd11Y As New OleDbCommand

    ''' <summary>
    ''' Writes one mpTemp row for every year from 1 to txtTerm. Plan 178 takes its own branch with
    ''' its own premium and money-back rule, and every other plan shares the second branch, which
    ''' adds the plan-specific money-back schedule. All inputs are read as text, so an empty or
    ''' non-numeric txtTerm, txtAge, cmbPPT, txtPremium, txtTaxRate, txtSA, txtBonRate or txtLSMonth
    ''' can raise a conversion error, which Loops does not catch.
    ''' </summary>
    Private Sub Loops()

        ' In plan 178 a premium is charged only in the year equal to cmbPPT. Earlier years carry
        ' nothing, and each year after it pays 5.5% of the sum assured as money-back. Since 178
        ' appears only in the TW_BonusChart plan list below, only those two lookup branches can
        ' match here.
        If cmbPlan_No.Text = "178" Then
            ' The upper bound is converted from the text of txtTerm once, when the loop starts. A
            ' term of 0 writes no rows.
            For i As Integer = 1 To txtTerm.Text
                Dim pDate As Date = dtpCDate.Value
                ' Each row is dated i whole years after the commencement date, so the row for year
                ' 1 falls one year after dtpCDate.
                Dim currDate As Date = pDate.AddYears(i)
                ' Age at the end of year i: an entry age of 30 gives 31 in year 1 and 40 in year
                ' 10.
                Dim currAge As Integer = CInt(txtAge.Text) + i
                Dim currPremium As Integer

                ' The three-way test on cmbPPT also resets txtMoneyBack, txtReinvestment and
                ' txtRev, because these boxes supply the values inserted below and would otherwise
                ' keep last year's amounts.
                If i < CInt(cmbPPT.Text) Then
                    currPremium = 0
                    txtMoneyBack.Text = 0
                    txtReinvestment.Text = 0
                    txtRev.Text = 0
                ElseIf i > CInt(cmbPPT.Text) Then
                    currPremium = 0
                    ' A sum assured of 200000 gives a money-back of 200000 * 5.5 / 100 = 11000 for
                    ' every year past cmbPPT.
                    txtMoneyBack.Text = txtSA.Text * 5.5 / 100
                    txtReinvestment.Text = 0
                    txtRev.Text = 0
                Else
                    ' The instalment is scaled to a yearly amount: SSS and Monthly by 12,
                    ' Quarterly by 4, Half-Yearly by 2 and Yearly by 1. A mode outside these
                    ' leaves currPremium at 0. CInt first rounds the instalment to a whole number,
                    ' halves to even, so 1500.5 becomes 1500 before the multiplication.
                    If cmbMode.Text = "SSS" Then
                        currPremium = CInt(txtPremium.Text) * 12
                    ElseIf cmbMode.Text = "Monthly" Then
                        currPremium = CInt(txtPremium.Text) * 12
                    ElseIf cmbMode.Text = "Quarterly" Then
                        currPremium = CInt(txtPremium.Text) * 4
                    ElseIf cmbMode.Text = "Half-Yearly" Then
                        currPremium = CInt(txtPremium.Text) * 2
                    ElseIf cmbMode.Text = "Yearly" Then
                        currPremium = CInt(txtPremium.Text) * 1
                    End If
                End If
                ' The tax rate is used as entered; the Integer result is rounded. For example,
                ' a monthly premium of 1500 gives 18000 a year. At rate 4.5 that gives 810 tax
                ' and 17190 net; at rate 5 it gives 900 and 17100.
                Dim currTax As Integer = currPremium * CDbl(txtTaxRate.Text) / 100
                Dim currNetPremium As Integer = currPremium - currTax
                ' Simple bonus accrued up to year i at txtBonRate per thousand of sum assured. For
                ' example, 100000 at rate 45 gives 4500 a year and 13500 by year 3. Storing the
                ' Double in an Integer rounds it to a whole number.
                Dim currBon As Integer = txtSA.Text * txtBonRate.Text / 1000 * i

                ' First of four lookup branches, all limited to years within cmbPPT. The plan list
                ' picks the table (BonusChart for this list, TW_BonusChart for the second), and
                ' txtLSMonth picks the column: 3 or less reads CMJM50, 4 or more reads CMAD50. The
                ' comparison converts txtLSMonth to a number, so a value between 3 and 4, such as
                ' 3.5, matches none of the four branches.
                If (i <= cmbPPT.Text And txtLSMonth.Text <= 3 And (cmbPlan_No.Text = "102" Or cmbPlan_No.Text = "103" Or cmbPlan_No.Text = "133" Or cmbPlan_No.Text = "136" Or cmbPlan_No.Text = "147" _
                    Or cmbPlan_No.Text = "148" Or cmbPlan_No.Text = "159" Or cmbPlan_No.Text = "162" Or cmbPlan_No.Text = "165" Or cmbPlan_No.Text = "167" Or cmbPlan_No.Text = "169" Or cmbPlan_No.Text = "171" Or cmbPlan_No.Text = "184" _
                    Or cmbPlan_No.Text = "185" Or cmbPlan_No.Text = "186" Or cmbPlan_No.Text = "2" Or cmbPlan_No.Text = "5" Or cmbPlan_No.Text = "8" Or cmbPlan_No.Text = "41" Or cmbPlan_No.Text = "48" Or cmbPlan_No.Text = "50" Or cmbPlan_No.Text = "88" Or cmbPlan_No.Text = "89" Or cmbPlan_No.Text = "90" Or cmbPlan_No.Text = "91")) Then
                    ' A failed lookup is only shown in a message box. The loop goes on, and
                    ' txtLSBonus keeps whatever it held, so the year is computed with the previous
                    ' bonus.
                    Try
                        ' The connection is a form field and stays open if an error strikes before
                        ' Close. It is therefore opened only when closed, since opening an open
                        ' connection throws.
                        If objcon11Y.conL.State = ConnectionState.Closed Then
                            objcon11Y.conL.Open()
                        End If
                        ' The year is joined into the SQL text, while the plan number goes in as a
                        ' parameter. OleDb binds ? markers by position, not by name, so the
                        ' AddWithValue calls must follow the order of the markers.
                        cmd11Y = New OleDb.OleDbCommand("select * from BonusChart where (Plan_No=? and Premium_Years=" & i & ")", objcon11Y.conL)
                        cmd11Y.Parameters.AddWithValue("@Plan_No", cmbPlan_No.Text)
                        Dim dr11Y As OleDbDataReader = cmd11Y.ExecuteReader
                        ' Only the first matching row counts. No row leaves txtLSBonus at last
                        ' year's figure, and a null column gives 0.
                        If dr11Y.Read Then
                            If (IsDBNull(dr11Y.Item("CMJM50"))) Then txtLSBonus.Text = 0 Else txtLSBonus.Text = dr11Y.Item("CMJM50")
                        End If
                        dr11Y.Close()
                        ' Closed after each year's lookup, so the next year opens it again. The
                        ' two chart queries run once for each year within cmbPPT.
                        objcon11Y.conL.Close()
                    Catch ex As Exception
                        MessageBox.Show(ex.Message)
                    End Try
                    Try
                        If objcon10.conL.State = ConnectionState.Closed Then
                            objcon10.conL.Open()
                        End If
                        ' Looks up the surrender factor for year i of a cmbPPT-year payment term,
                        ' with the term passed as a Double. As with the bonus, no row keeps the
                        ' previous factor and a null gives 0.
                        cmd10 = New OleDb.OleDbCommand("select * from SVChart where (Premium_Years=" & i & " and Term=?)", objcon10.conL)
                        cmd10.Parameters.AddWithValue("@Term", CDbl(cmbPPT.Text))
                        Dim dr10 As OleDbDataReader = cmd10.ExecuteReader
                        If dr10.Read Then
                            If (IsDBNull(dr10.Item("Factors"))) Then txtLSSFactors.Text = 0 Else txtLSSFactors.Text = dr10.Item("Factors")
                        End If
                        dr10.Close()
                        objcon10.conL.Close()
                    Catch ex As Exception
                        MessageBox.Show(ex.Message)
                    End Try
                    ' TextBox4 is the paid-up share of the sum assured plus the bonus per
                    ' thousand. Year 5 of 20 with sum assured 100000 and bonus 40 gives
                    ' 5/20*100000 + 40/1000*100000 = 29000. TextBox2 applies the factor as a
                    ' percentage (30 gives 8700), and TextBox3 keeps 90% of that (7830). CLng
                    ' rounds each to a whole number.
                    TextBox4.Text = CLng((i / cmbPPT.Text * txtSA.Text) + (txtLSBonus.Text / 1000 * txtSA.Text))
                    TextBox2.Text = CLng(txtLSSFactors.Text * TextBox4.Text / 100)
                    TextBox3.Text = CLng(TextBox2.Text * 90 / 100)
                ElseIf (i <= cmbPPT.Text And txtLSMonth.Text >= 4 And (cmbPlan_No.Text = "102" Or cmbPlan_No.Text = "103" Or cmbPlan_No.Text = "133" Or cmbPlan_No.Text = "136" Or cmbPlan_No.Text = "147" _
                    Or cmbPlan_No.Text = "148" Or cmbPlan_No.Text = "159" Or cmbPlan_No.Text = "162" Or cmbPlan_No.Text = "165" Or cmbPlan_No.Text = "167" Or cmbPlan_No.Text = "169" Or cmbPlan_No.Text = "171" Or cmbPlan_No.Text = "184" _
                    Or cmbPlan_No.Text = "185" Or cmbPlan_No.Text = "186" Or cmbPlan_No.Text = "2" Or cmbPlan_No.Text = "5" Or cmbPlan_No.Text = "8" Or cmbPlan_No.Text = "41" Or cmbPlan_No.Text = "48" Or cmbPlan_No.Text = "50" Or cmbPlan_No.Text = "88" Or cmbPlan_No.Text = "89" Or cmbPlan_No.Text = "90" Or cmbPlan_No.Text = "91")) Then
                    Try
                        If objcon11Y.conL.State = ConnectionState.Closed Then
                            objcon11Y.conL.Open()
                        End If
                        cmd11Y = New OleDb.OleDbCommand("select * from BonusChart where (Plan_No=? and Premium_Years=" & i & ")", objcon11Y.conL)
                        cmd11Y.Parameters.AddWithValue("@Plan_No", cmbPlan_No.Text)
                        Dim dr11Y As OleDbDataReader = cmd11Y.ExecuteReader
                        If dr11Y.Read Then
                            If (IsDBNull(dr11Y.Item("CMAD50"))) Then txtLSBonus.Text = 0 Else txtLSBonus.Text = dr11Y.Item("CMAD50")
                        End If
                        dr11Y.Close()
                        objcon11Y.conL.Close()
                    Catch ex As Exception
                        MessageBox.Show(ex.Message)
                    End Try
                    Try
                        If objcon10.conL.State = ConnectionState.Closed Then
                            objcon10.conL.Open()
                        End If
                        cmd10 = New OleDb.OleDbCommand("select * from SVChart where (Premium_Years=" & i & " and Term=?)", objcon10.conL)
                        cmd10.Parameters.AddWithValue("@Term", CDbl(cmbPPT.Text))
                        Dim dr10 As OleDbDataReader = cmd10.ExecuteReader
                        If dr10.Read Then
                            If (IsDBNull(dr10.Item("Factors"))) Then txtLSSFactors.Text = 0 Else txtLSSFactors.Text = dr10.Item("Factors")
                        End If
                        dr10.Close()
                        objcon10.conL.Close()
                    Catch ex As Exception
                        MessageBox.Show(ex.Message)
                    End Try
                    TextBox4.Text = CLng((i / cmbPPT.Text * txtSA.Text) + (txtLSBonus.Text / 1000 * txtSA.Text))
                    TextBox2.Text = CLng(txtLSSFactors.Text * TextBox4.Text / 100)
                    TextBox3.Text = CLng(TextBox2.Text * 90 / 100)
                ElseIf (i <= cmbPPT.Text And txtLSMonth.Text <= 3 And (cmbPlan_No.Text = "106" Or cmbPlan_No.Text = "107" Or cmbPlan_No.Text = "108" Or cmbPlan_No.Text = "75" Or cmbPlan_No.Text = "93" _
                    Or cmbPlan_No.Text = "160" Or cmbPlan_No.Text = "149" Or cmbPlan_No.Text = "178" Or cmbPlan_No.Text = "168")) Then
                    Try
                        If objcon11Y.conL.State = ConnectionState.Closed Then
                            objcon11Y.conL.Open()
                        End If
                        ' The markers are Plan_No and then Terms, so the two parameters are added
                        ' in that order.
                        cmd11Y = New OleDb.OleDbCommand("select * from TW_BonusChart where (Plan_No=? and Terms=? and Premium_Years=" & i & ")", objcon11Y.conL)
                        cmd11Y.Parameters.AddWithValue("@Plan_No", cmbPlan_No.Text)
                        cmd11Y.Parameters.AddWithValue("@Terms", CDbl(cmbPPT.Text))
                        Dim dr11Y As OleDbDataReader = cmd11Y.ExecuteReader
                        If dr11Y.Read Then
                            If (IsDBNull(dr11Y.Item("CMJM50"))) Then txtLSBonus.Text = 0 Else txtLSBonus.Text = dr11Y.Item("CMJM50")
                        End If
                        dr11Y.Close()
                        objcon11Y.conL.Close()
                    Catch ex As Exception
                        MessageBox.Show(ex.Message)
                    End Try
                    Try
                        If objcon10.conL.State = ConnectionState.Closed Then
                            objcon10.conL.Open()
                        End If
                        cmd10 = New OleDb.OleDbCommand("select * from SVChart where (Premium_Years=" & i & " and Term=?)", objcon10.conL)
                        cmd10.Parameters.AddWithValue("@Term", CDbl(cmbPPT.Text))
                        Dim dr10 As OleDbDataReader = cmd10.ExecuteReader
                        If dr10.Read Then
                            If (IsDBNull(dr10.Item("Factors"))) Then txtLSSFactors.Text = 0 Else txtLSSFactors.Text = dr10.Item("Factors")
                        End If
                        dr10.Close()
                        objcon10.conL.Close()
                    Catch ex As Exception
                        MessageBox.Show(ex.Message)
                    End Try
                    TextBox4.Text = CLng((i / cmbPPT.Text * txtSA.Text) + (txtLSBonus.Text / 1000 * txtSA.Text))
                    TextBox2.Text = CLng(txtLSSFactors.Text * TextBox4.Text / 100)
                    TextBox3.Text = CLng(TextBox2.Text * 90 / 100)
                ElseIf (i <= cmbPPT.Text And txtLSMonth.Text >= 4 And (cmbPlan_No.Text = "106" Or cmbPlan_No.Text = "107" Or cmbPlan_No.Text = "108" Or cmbPlan_No.Text = "75" Or cmbPlan_No.Text = "93" _
                    Or cmbPlan_No.Text = "160" Or cmbPlan_No.Text = "149" Or cmbPlan_No.Text = "178" Or cmbPlan_No.Text = "168")) Then
                    Try
                        If objcon11Y.conL.State = ConnectionState.Closed Then
                            objcon11Y.conL.Open()
                        End If
                        cmd11Y = New OleDb.OleDbCommand("select * from TW_BonusChart where (Plan_No=? and Terms=? and Premium_Years=" & i & ")", objcon11Y.conL)
                        cmd11Y.Parameters.AddWithValue("@Plan_No", cmbPlan_No.Text)
                        cmd11Y.Parameters.AddWithValue("@Terms", CDbl(cmbPPT.Text))
                        Dim dr11Y As OleDbDataReader = cmd11Y.ExecuteReader
                        If dr11Y.Read Then
                            If (IsDBNull(dr11Y.Item("CMAD50"))) Then txtLSBonus.Text = 0 Else txtLSBonus.Text = dr11Y.Item("CMAD50")
                        End If
                        dr11Y.Close()
                        objcon11Y.conL.Close()
                    Catch ex As Exception
                        MessageBox.Show(ex.Message)
                    End Try
                    Try
                        If objcon10.conL.State = ConnectionState.Closed Then
                            objcon10.conL.Open()
                        End If
                        cmd10 = New OleDb.OleDbCommand("select * from SVChart where (Premium_Years=" & i & " and Term=?)", objcon10.conL)
                        cmd10.Parameters.AddWithValue("@Term", CDbl(cmbPPT.Text))
                        Dim dr10 As OleDbDataReader = cmd10.ExecuteReader
                        If dr10.Read Then
                            If (IsDBNull(dr10.Item("Factors"))) Then txtLSSFactors.Text = 0 Else txtLSSFactors.Text = dr10.Item("Factors")
                        End If
                        dr10.Close()
                        objcon10.conL.Close()
                    Catch ex As Exception
                        MessageBox.Show(ex.Message)
                    End Try
                    TextBox4.Text = CLng((i / cmbPPT.Text * txtSA.Text) + (txtLSBonus.Text / 1000 * txtSA.Text))
                    TextBox2.Text = CLng(txtLSSFactors.Text * TextBox4.Text / 100)
                    TextBox3.Text = CLng(TextBox2.Text * 90 / 100)
                End If
                ' Every year writes a row, whether or not a lookup ran. This branch has no
                ' fallback that zeroes TextBox2, TextBox3 and TextBox4, so years past cmbPPT
                ' repeat the figures of the last year that was looked up.
                If (objcon2.con.State = ConnectionState.Closed) Then objcon2.con.Open()
                ' mpTemp is filled without a column list, so its twelve columns must match this
                ' order: quotation number, year, date, age, premium, tax, net premium, bonus, then
                ' txtMoneyBack, txtRev, TextBox2 and TextBox3. The date, age and amounts are
                ' joined into the SQL inside quotes, the date in the current culture's format. The
                ' five markers take the parameters in the order they are added.
                cmd2 = New OleDbCommand("INSERT INTO mpTemp VALUES(?," & i & ",'" & currDate & "','" & currAge & "','" & currPremium & "','" & currTax & "','" & currNetPremium & "','" & currBon & "',?,?,?,?)", objcon2.con)
                cmd2.Parameters.AddWithValue("@QuotNo", txtQuotNo.Text)
                cmd2.Parameters.AddWithValue("@MoneyBack", txtMoneyBack.Text)
                cmd2.Parameters.AddWithValue("@Rev", txtRev.Text)
                cmd2.Parameters.AddWithValue("@SV", TextBox2.Text)
                cmd2.Parameters.AddWithValue("@SSV", TextBox3.Text)
                ' A failed insert is not caught here, so it leaves Loops and the remaining years
                ' are not written.
                cmd2.ExecuteNonQuery()
                objcon2.con.Close()
            Next
        Else
            ' Branch for all other plans. Unlike plan 178, the premium is charged in every year up
            ' to cmbPPT and in none after it, and money-back comes from the plan schedule further
            ' down.
            For i As Integer = 1 To txtTerm.Text
                Dim pDate As Date = dtpCDate.Value
                Dim currDate As Date = pDate.AddYears(i)
                Dim currAge As Integer = CInt(txtAge.Text) + i
                Dim currPremium As Integer

                ' Years past cmbPPT pay no premium, so tax and net premium are 0 as well, while
                ' the bonus below keeps growing with i.
                If i > CInt(cmbPPT.Text) Then
                    currPremium = 0
                Else
                    If cmbMode.Text = "SSS" Then
                        currPremium = CInt(txtPremium.Text) * 12
                    ElseIf cmbMode.Text = "Monthly" Then
                        currPremium = CInt(txtPremium.Text) * 12
                    ElseIf cmbMode.Text = "Quarterly" Then
                        currPremium = CInt(txtPremium.Text) * 4
                    ElseIf cmbMode.Text = "Half-Yearly" Then
                        currPremium = CInt(txtPremium.Text) * 2
                    ElseIf cmbMode.Text = "Yearly" Then
                        currPremium = CInt(txtPremium.Text) * 1
                    End If
                End If
                ' Same tax rule as the plan 178 branch.
                Dim currTax As Integer = currPremium * CDbl(txtTaxRate.Text) / 100
                Dim currNetPremium As Integer = currPremium - currTax
                ' Same cumulative bonus. For example, 250000 at rate 50 gives 12500 a year and
                ' 50000 by year 4.
                Dim currBon As Integer = txtSA.Text * txtBonRate.Text / 1000 * i

                ' The same four lookup branches as in the plan 178 branch, but here an Else
                ' follows that zeroes the surrender figures when none of them matches.
                If (i <= cmbPPT.Text And txtLSMonth.Text <= 3 And (cmbPlan_No.Text = "102" Or cmbPlan_No.Text = "103" Or cmbPlan_No.Text = "133" Or cmbPlan_No.Text = "136" Or cmbPlan_No.Text = "147" _
                    Or cmbPlan_No.Text = "148" Or cmbPlan_No.Text = "159" Or cmbPlan_No.Text = "162" Or cmbPlan_No.Text = "165" Or cmbPlan_No.Text = "167" Or cmbPlan_No.Text = "169" Or cmbPlan_No.Text = "171" Or cmbPlan_No.Text = "184" _
                    Or cmbPlan_No.Text = "185" Or cmbPlan_No.Text = "186" Or cmbPlan_No.Text = "2" Or cmbPlan_No.Text = "5" Or cmbPlan_No.Text = "8" Or cmbPlan_No.Text = "41" Or cmbPlan_No.Text = "48" Or cmbPlan_No.Text = "50" Or cmbPlan_No.Text = "88" Or cmbPlan_No.Text = "89" Or cmbPlan_No.Text = "90" Or cmbPlan_No.Text = "91")) Then
                    Try
                        If objcon11Y.conL.State = ConnectionState.Closed Then
                            objcon11Y.conL.Open()
                        End If
                        cmd11Y = New OleDb.OleDbCommand("select * from BonusChart where (Plan_No=? and Premium_Years=" & i & ")", objcon11Y.conL)
                        cmd11Y.Parameters.AddWithValue("@Plan_No", cmbPlan_No.Text)
                        Dim dr11Y As OleDbDataReader = cmd11Y.ExecuteReader
                        If dr11Y.Read Then
                            If (IsDBNull(dr11Y.Item("CMJM50"))) Then txtLSBonus.Text = 0 Else txtLSBonus.Text = dr11Y.Item("CMJM50")
                        End If
                        dr11Y.Close()
                        objcon11Y.conL.Close()
                    Catch ex As Exception
                        MessageBox.Show(ex.Message)
                    End Try
                    Try
                        If objcon10.conL.State = ConnectionState.Closed Then
                            objcon10.conL.Open()
                        End If
                        cmd10 = New OleDb.OleDbCommand("select * from SVChart where (Premium_Years=" & i & " and Term=?)", objcon10.conL)
                        cmd10.Parameters.AddWithValue("@Term", CDbl(cmbPPT.Text))
                        Dim dr10 As OleDbDataReader = cmd10.ExecuteReader
                        If dr10.Read Then
                            If (IsDBNull(dr10.Item("Factors"))) Then txtLSSFactors.Text = 0 Else txtLSSFactors.Text = dr10.Item("Factors")
                        End If
                        dr10.Close()
                        objcon10.conL.Close()
                    Catch ex As Exception
                        MessageBox.Show(ex.Message)
                    End Try
                    TextBox4.Text = CLng((i / cmbPPT.Text * txtSA.Text) + (txtLSBonus.Text / 1000 * txtSA.Text))
                    TextBox2.Text = CLng(txtLSSFactors.Text * TextBox4.Text / 100)
                    TextBox3.Text = CLng(TextBox2.Text * 90 / 100)
                ElseIf (i <= cmbPPT.Text And txtLSMonth.Text >= 4 And (cmbPlan_No.Text = "102" Or cmbPlan_No.Text = "103" Or cmbPlan_No.Text = "133" Or cmbPlan_No.Text = "136" Or cmbPlan_No.Text = "147" _
                    Or cmbPlan_No.Text = "148" Or cmbPlan_No.Text = "159" Or cmbPlan_No.Text = "162" Or cmbPlan_No.Text = "165" Or cmbPlan_No.Text = "167" Or cmbPlan_No.Text = "169" Or cmbPlan_No.Text = "171" Or cmbPlan_No.Text = "184" _
                    Or cmbPlan_No.Text = "185" Or cmbPlan_No.Text = "186" Or cmbPlan_No.Text = "2" Or cmbPlan_No.Text = "5" Or cmbPlan_No.Text = "8" Or cmbPlan_No.Text = "41" Or cmbPlan_No.Text = "48" Or cmbPlan_No.Text = "50" Or cmbPlan_No.Text = "88" Or cmbPlan_No.Text = "89" Or cmbPlan_No.Text = "90" Or cmbPlan_No.Text = "91")) Then
                    Try
                        If objcon11Y.conL.State = ConnectionState.Closed Then
                            objcon11Y.conL.Open()
                        End If
                        cmd11Y = New OleDb.OleDbCommand("select * from BonusChart where (Plan_No=? and Premium_Years=" & i & ")", objcon11Y.conL)
                        cmd11Y.Parameters.AddWithValue("@Plan_No", cmbPlan_No.Text)
                        Dim dr11Y As OleDbDataReader = cmd11Y.ExecuteReader
                        If dr11Y.Read Then
                            If (IsDBNull(dr11Y.Item("CMAD50"))) Then txtLSBonus.Text = 0 Else txtLSBonus.Text = dr11Y.Item("CMAD50")
                        End If
                        dr11Y.Close()
                        objcon11Y.conL.Close()
                    Catch ex As Exception
                        MessageBox.Show(ex.Message)
                    End Try
                    Try
                        If objcon10.conL.State = ConnectionState.Closed Then
                            objcon10.conL.Open()
                        End If
                        cmd10 = New OleDb.OleDbCommand("select * from SVChart where (Premium_Years=" & i & " and Term=?)", objcon10.conL)
                        cmd10.Parameters.AddWithValue("@Term", CDbl(cmbPPT.Text))
                        Dim dr10 As OleDbDataReader = cmd10.ExecuteReader
                        If dr10.Read Then
                            If (IsDBNull(dr10.Item("Factors"))) Then txtLSSFactors.Text = 0 Else txtLSSFactors.Text = dr10.Item("Factors")
                        End If
                        dr10.Close()
                        objcon10.conL.Close()
                    Catch ex As Exception
                        MessageBox.Show(ex.Message)
                    End Try
                    TextBox4.Text = CLng((i / cmbPPT.Text * txtSA.Text) + (txtLSBonus.Text / 1000 * txtSA.Text))
                    TextBox2.Text = CLng(txtLSSFactors.Text * TextBox4.Text / 100)
                    TextBox3.Text = CLng(TextBox2.Text * 90 / 100)
                ElseIf (i <= cmbPPT.Text And txtLSMonth.Text <= 3 And (cmbPlan_No.Text = "106" Or cmbPlan_No.Text = "107" Or cmbPlan_No.Text = "108" Or cmbPlan_No.Text = "75" Or cmbPlan_No.Text = "93" _
                    Or cmbPlan_No.Text = "160" Or cmbPlan_No.Text = "149" Or cmbPlan_No.Text = "178" Or cmbPlan_No.Text = "168")) Then
                    Try
                        If objcon11Y.conL.State = ConnectionState.Closed Then
                            objcon11Y.conL.Open()
                        End If
                        cmd11Y = New OleDb.OleDbCommand("select * from TW_BonusChart where (Plan_No=? and Terms=? and Premium_Years=" & i & ")", objcon11Y.conL)
                        cmd11Y.Parameters.AddWithValue("@Plan_No", cmbPlan_No.Text)
                        cmd11Y.Parameters.AddWithValue("@Terms", CDbl(cmbPPT.Text))
                        Dim dr11Y As OleDbDataReader = cmd11Y.ExecuteReader
                        If dr11Y.Read Then
                            If (IsDBNull(dr11Y.Item("CMJM50"))) Then txtLSBonus.Text = 0 Else txtLSBonus.Text = dr11Y.Item("CMJM50")
                        End If
                        dr11Y.Close()
                        objcon11Y.conL.Close()
                    Catch ex As Exception
                        MessageBox.Show(ex.Message)
                    End Try
                    Try
                        If objcon10.conL.State = ConnectionState.Closed Then
                            objcon10.conL.Open()
                        End If
                        cmd10 = New OleDb.OleDbCommand("select * from SVChart where (Premium_Years=" & i & " and Term=?)", objcon10.conL)
                        cmd10.Parameters.AddWithValue("@Term", CDbl(cmbPPT.Text))
                        Dim dr10 As OleDbDataReader = cmd10.ExecuteReader
                        If dr10.Read Then
                            If (IsDBNull(dr10.Item("Factors"))) Then txtLSSFactors.Text = 0 Else txtLSSFactors.Text = dr10.Item("Factors")
                        End If
                        dr10.Close()
                        objcon10.conL.Close()
                    Catch ex As Exception
                        MessageBox.Show(ex.Message)
                    End Try
                    TextBox4.Text = CLng((i / cmbPPT.Text * txtSA.Text) + (txtLSBonus.Text / 1000 * txtSA.Text))
                    TextBox2.Text = CLng(txtLSSFactors.Text * TextBox4.Text / 100)
                    TextBox3.Text = CLng(TextBox2.Text * 90 / 100)
                ElseIf (i <= cmbPPT.Text And txtLSMonth.Text >= 4 And (cmbPlan_No.Text = "106" Or cmbPlan_No.Text = "107" Or cmbPlan_No.Text = "108" Or cmbPlan_No.Text = "75" Or cmbPlan_No.Text = "93" _
                    Or cmbPlan_No.Text = "160" Or cmbPlan_No.Text = "149" Or cmbPlan_No.Text = "178" Or cmbPlan_No.Text = "168")) Then
                    Try
                        If objcon11Y.conL.State = ConnectionState.Closed Then
                            objcon11Y.conL.Open()
                        End If
                        cmd11Y = New OleDb.OleDbCommand("select * from TW_BonusChart where (Plan_No=? and Terms=? and Premium_Years=" & i & ")", objcon11Y.conL)
                        cmd11Y.Parameters.AddWithValue("@Plan_No", cmbPlan_No.Text)
                        cmd11Y.Parameters.AddWithValue("@Terms", CDbl(cmbPPT.Text))
                        Dim dr11Y As OleDbDataReader = cmd11Y.ExecuteReader
                        If dr11Y.Read Then
                            If (IsDBNull(dr11Y.Item("CMAD50"))) Then txtLSBonus.Text = 0 Else txtLSBonus.Text = dr11Y.Item("CMAD50")
                        End If
                        dr11Y.Close()
                        objcon11Y.conL.Close()
                    Catch ex As Exception
                        MessageBox.Show(ex.Message)
                    End Try
                    Try
                        If objcon10.conL.State = ConnectionState.Closed Then
                            objcon10.conL.Open()
                        End If
                        cmd10 = New OleDb.OleDbCommand("select * from SVChart where (Premium_Years=" & i & " and Term=?)", objcon10.conL)
                        cmd10.Parameters.AddWithValue("@Term", CDbl(cmbPPT.Text))
                        Dim dr10 As OleDbDataReader = cmd10.ExecuteReader
                        If dr10.Read Then
                            If (IsDBNull(dr10.Item("Factors"))) Then txtLSSFactors.Text = 0 Else txtLSSFactors.Text = dr10.Item("Factors")
                        End If
                        dr10.Close()
                        objcon10.conL.Close()
                    Catch ex As Exception
                        MessageBox.Show(ex.Message)
                    End Try
                    TextBox4.Text = CLng((i / cmbPPT.Text * txtSA.Text) + (txtLSBonus.Text / 1000 * txtSA.Text))
                    TextBox2.Text = CLng(txtLSSFactors.Text * TextBox4.Text / 100)
                    TextBox3.Text = CLng(TextBox2.Text * 90 / 100)
                Else
                    ' Years past cmbPPT, plans in neither list and a txtLSMonth between 3 and 4
                    ' all land here, so the row gets 0 surrender values.
                    TextBox4.Text = 0
                    TextBox2.Text = 0
                    TextBox3.Text = 0
                End If

                ' Money-back schedule. txtReinvestment is a running balance carried across years.
                ' In each payout year after the first, the previous balance plus the new
                ' money-back grows by 8% a year over the years since the last payout, and txtRev
                ' shows that balance in the payout year. This branch resets the balance only in
                ' plan 75 years past 20, so the box must hold a number, normally 0, when Loops
                ' starts.
                If cmbPlan_No.Text = "75" Then
                    ' Plan 75 pays 20% of the sum assured in years 5, 10 and 15, and 40% in year
                    ' 20. Year 5 only records the payout and starts no balance.
                    If i = 5 Then
                        txtMoneyBack.Text = txtSA.Text * 20 / 100
                    ElseIf i = 10 Then
                        txtMoneyBack.Text = txtSA.Text * 20 / 100
                        Dim j As Integer
                        ' First payout window. If the balance is still 0 at j = 6, it starts as
                        ' this year's money-back plus 8% and then compounds for years 7 to 10,
                        ' giving money-back × 1.08^5: 20000 grows to about 29386.56. A nonzero
                        ' balance only compounds here, and this year's money-back is not added.
                        For j = 6 To 10
                            Dim n As Double = Val(txtMoneyBack.Text * 8 / 100)
                            If txtReinvestment.Text = 0 Then
                                txtReinvestment.Text = txtMoneyBack.Text + n
                            ElseIf j > 5 Then
                                txtReinvestment.Text = txtReinvestment.Text + Val(txtReinvestment.Text * 8 / 100)
                            End If
                        Next
                        ' txtRev shows the balance only in the payout year. The next non-payout
                        ' year sets txtRev back to 0, while txtReinvestment keeps the balance.
                        txtRev.Text = txtReinvestment.Text
                    ElseIf i = 15 Then
                        txtMoneyBack.Text = txtSA.Text * 20 / 100
                        Dim j As Integer
                        For j = 11 To 15
                            ' n is recomputed for each j but used only at j = 11, where the
                            ' balance and the new money-back are added together with 8% of their
                            ' sum. Continuing the example, 29386.56 + 20000 becomes 53337.49 at
                            ' year 11 and about 72565.06 by year 15.
                            Dim n As Double = Val((CDbl(txtReinvestment.Text) + CDbl(txtMoneyBack.Text)) * 8 / 100)
                            If j = 11 Then
                                txtRev.Text = 0
                                txtReinvestment.Text = CDbl(txtReinvestment.Text) + CDbl(txtMoneyBack.Text) + n
                            ElseIf j > 11 Then
                                txtReinvestment.Text = txtReinvestment.Text + Val((txtReinvestment.Text) * 8 / 100)
                            End If
                        Next
                        txtRev.Text = txtReinvestment.Text
                    ElseIf i = 20 Then
                        ' Year 20 pays 40%. In the running example, 72565.06 + 40000 compounded
                        ' over years 16 to 20 gives about 165395.
                        txtMoneyBack.Text = txtSA.Text * 40 / 100
                        Dim j As Integer
                        For j = 16 To 20
                            Dim n As Double = Val((CDbl(txtReinvestment.Text) + CDbl(txtMoneyBack.Text)) * 8 / 100)
                            If j = 16 Then
                                txtRev.Text = 0
                                txtReinvestment.Text = CDbl(txtReinvestment.Text) + CDbl(txtMoneyBack.Text) + n
                            ElseIf j > 16 Then
                                txtReinvestment.Text = txtReinvestment.Text + Val((txtReinvestment.Text) * 8 / 100)
                            End If
                        Next
                        txtRev.Text = txtReinvestment.Text
                    ElseIf i > 20 Then
                        ' Past year 20 all three boxes are cleared, so later plan 75 rows show no
                        ' money-back or balance, and a term past 20 ends with the balance at 0.
                        txtMoneyBack.Text = 0
                        txtReinvestment.Text = 0
                        txtRev.Text = 0
                    Else
                        ' Non-payout years show no money-back or balance, but txtReinvestment is
                        ' kept so the next window can grow it.
                        txtMoneyBack.Text = 0
                        txtRev.Text = 0
                    End If
                ElseIf cmbPlan_No.Text = "93" Then
                    ' Plan 93 pays 15% in years 5, 10, 15 and 20, and 40% in year 25, each time
                    ' with the same windowed 8% growth of the balance.
                    If i = 5 Then
                        txtMoneyBack.Text = txtSA.Text * 15 / 100
                    ElseIf i = 10 Then
                        txtMoneyBack.Text = txtSA.Text * 15 / 100
                        For j As Integer = 6 To 10
                            Dim n As Double = Val(txtMoneyBack.Text * 8 / 100)
                            If txtReinvestment.Text = 0 Then
                                txtReinvestment.Text = txtMoneyBack.Text + n
                            Else
                                txtReinvestment.Text = txtReinvestment.Text + Val(txtReinvestment.Text * 8 / 100)
                            End If
                        Next
                        txtRev.Text = txtReinvestment.Text
                    ElseIf i = 15 Then
                        txtMoneyBack.Text = txtSA.Text * 15 / 100
                        For j As Integer = 11 To 15
                            Dim n As Double = Val((CDbl(txtReinvestment.Text) + CDbl(txtMoneyBack.Text)) * 8 / 100)
                            If j = 11 Then
                                txtReinvestment.Text = CDbl(txtReinvestment.Text) + CDbl(txtMoneyBack.Text) + n
                            ElseIf j > 11 Then
                                txtReinvestment.Text = txtReinvestment.Text + Val((txtReinvestment.Text) * 8 / 100)
                            End If
                        Next
                        txtRev.Text = txtReinvestment.Text
                    ElseIf i = 20 Then
                        txtMoneyBack.Text = txtSA.Text * 15 / 100
                        For j As Integer = 16 To 20
                            Dim n As Double = Val((CDbl(txtReinvestment.Text) + CDbl(txtMoneyBack.Text)) * 8 / 100)
                            If j = 16 Then
                                txtReinvestment.Text = CDbl(txtReinvestment.Text) + CDbl(txtMoneyBack.Text) + n
                            ElseIf j > 16 Then
                                txtReinvestment.Text = txtReinvestment.Text + Val((txtReinvestment.Text) * 8 / 100)
                            End If
                        Next
                        txtRev.Text = txtReinvestment.Text
                    ElseIf i = 25 Then
                        ' The 40% paid in year 25 is added to the balance at year 21 and
                        ' compounded through year 25.
                        txtMoneyBack.Text = txtSA.Text * 40 / 100
                        For j As Integer = 21 To 25
                            Dim n As Double = Val((CDbl(txtReinvestment.Text) + CDbl(txtMoneyBack.Text)) * 8 / 100)
                            If j = 21 Then
                                txtReinvestment.Text = CDbl(txtReinvestment.Text) + CDbl(txtMoneyBack.Text) + n
                            ElseIf j > 16 Then
                                txtReinvestment.Text = txtReinvestment.Text + Val((txtReinvestment.Text) * 8 / 100)
                            End If
                        Next
                        txtRev.Text = txtReinvestment.Text
                    Else
                        txtMoneyBack.Text = 0
                        txtRev.Text = 0
                    End If
                ElseIf cmbPlan_No.Text = "106" Then
                    ' Plan 106 pays 30% in years 4 and 8 and 40% in year 12, with windows of four
                    ' years.
                    If i = 4 Then
                        txtMoneyBack.Text = txtSA.Text * 30 / 100
                    ElseIf i = 8 Then
                        txtMoneyBack.Text = txtSA.Text * 30 / 100
                        For j As Integer = 5 To 8
                            Dim n As Double = Val(txtMoneyBack.Text * 8 / 100)
                            If txtReinvestment.Text = 0 Then
                                txtReinvestment.Text = txtMoneyBack.Text + n
                            Else
                                txtReinvestment.Text = txtReinvestment.Text + Val(txtReinvestment.Text * 8 / 100)
                            End If
                        Next
                        txtRev.Text = txtReinvestment.Text
                    ElseIf i = 12 Then
                        txtMoneyBack.Text = txtSA.Text * 40 / 100
                        For j As Integer = 9 To 12
                            Dim n As Double = Val((CDbl(txtReinvestment.Text) + CDbl(txtMoneyBack.Text)) * 8 / 100)
                            If j = 9 Then
                                txtReinvestment.Text = CDbl(txtReinvestment.Text) + CDbl(txtMoneyBack.Text) + n
                            ElseIf j > 9 Then
                                txtReinvestment.Text = txtReinvestment.Text + Val((txtReinvestment.Text) * 8 / 100)
                            End If
                        Next
                        txtRev.Text = txtReinvestment.Text
                    ElseIf i = 15 Then
                        ' Year 15 pays nothing new. txtMoneyBack still holds the 0 written in year
                        ' 14, so the balance only grows by 8% for each of years 13 to 15 before it
                        ' is shown.
                        For j As Integer = 13 To 15
                            Dim n As Double = Val((CDbl(txtReinvestment.Text) + CDbl(txtMoneyBack.Text)) * 8 / 100)
                            If j = 13 Then
                                txtReinvestment.Text = CDbl(txtReinvestment.Text) + CDbl(txtMoneyBack.Text) + n
                            ElseIf j > 13 Then
                                txtReinvestment.Text = txtReinvestment.Text + Val((txtReinvestment.Text) * 8 / 100)
                            End If
                        Next
                        txtRev.Text = txtReinvestment.Text
                    Else
                        txtMoneyBack.Text = 0
                        txtRev.Text = 0
                    End If
                ElseIf cmbPlan_No.Text = "107" Then
                    ' Plan 107 pays 25% in years 4, 8, 12 and 15. Year 20 has no payout of its
                    ' own: the balance, with the 0 left in txtMoneyBack by year 19, compounds over
                    ' years 16 to 20.
                    If i = 4 Then
                        txtMoneyBack.Text = txtSA.Text * 25 / 100
                    ElseIf i = 8 Then
                        txtMoneyBack.Text = txtSA.Text * 25 / 100
                        For j As Integer = 5 To 8
                            Dim n As Double = Val(txtMoneyBack.Text * 8 / 100)
                            If txtReinvestment.Text = 0 Then
                                txtReinvestment.Text = txtMoneyBack.Text + n
                            Else
                                txtReinvestment.Text = txtReinvestment.Text + Val(txtReinvestment.Text * 8 / 100)
                            End If
                        Next
                        txtRev.Text = txtReinvestment.Text
                    ElseIf i = 12 Then
                        txtMoneyBack.Text = txtSA.Text * 25 / 100
                        For j As Integer = 9 To 12
                            Dim n As Double = Val((CDbl(txtReinvestment.Text) + CDbl(txtMoneyBack.Text)) * 8 / 100)
                            If j = 9 Then
                                txtReinvestment.Text = CDbl(txtReinvestment.Text) + CDbl(txtMoneyBack.Text) + n
                            ElseIf j > 9 Then
                                txtReinvestment.Text = txtReinvestment.Text + Val((txtReinvestment.Text) * 8 / 100)
                            End If
                        Next
                        txtRev.Text = txtReinvestment.Text
                    ElseIf i = 15 Then
                        txtMoneyBack.Text = txtSA.Text * 25 / 100
                        For j As Integer = 13 To 15
                            Dim n As Double = Val((CDbl(txtReinvestment.Text) + CDbl(txtMoneyBack.Text)) * 8 / 100)
                            If j = 13 Then
                                txtReinvestment.Text = CDbl(txtReinvestment.Text) + CDbl(txtMoneyBack.Text) + n
                            ElseIf j > 13 Then
                                txtReinvestment.Text = txtReinvestment.Text + Val((txtReinvestment.Text) * 8 / 100)
                            End If
                        Next
                        txtRev.Text = txtReinvestment.Text
                    ElseIf i = 20 Then
                        For j As Integer = 16 To 20
                            Dim n As Double = Val((CDbl(txtReinvestment.Text) + CDbl(txtMoneyBack.Text)) * 8 / 100)
                            If j = 16 Then
                                txtReinvestment.Text = CDbl(txtReinvestment.Text) + CDbl(txtMoneyBack.Text) + n
                            ElseIf j > 16 Then
                                txtReinvestment.Text = txtReinvestment.Text + Val((txtReinvestment.Text) * 8 / 100)
                            End If
                        Next
                        txtRev.Text = txtReinvestment.Text
                    Else
                        txtMoneyBack.Text = 0
                        txtRev.Text = 0
                    End If
                ElseIf cmbPlan_No.Text = "108" Then
                    ' Plan 108 pays 20% in years 4, 8, 12, 15 and 18. Year 25 then compounds the
                    ' balance over the seven years 19 to 25 without a new payout.
                    If i = 4 Then
                        txtMoneyBack.Text = txtSA.Text * 20 / 100
                    ElseIf i = 8 Then
                        txtMoneyBack.Text = txtSA.Text * 20 / 100
                        For j As Integer = 5 To 8
                            Dim n As Double = Val(txtMoneyBack.Text * 8 / 100)
                            If txtReinvestment.Text = 0 Then
                                txtReinvestment.Text = txtMoneyBack.Text + n
                            Else
                                txtReinvestment.Text = txtReinvestment.Text + Val(txtReinvestment.Text * 8 / 100)
                            End If
                        Next
                        txtRev.Text = txtReinvestment.Text
                    ElseIf i = 12 Then
                        txtMoneyBack.Text = txtSA.Text * 20 / 100
                        For j As Integer = 9 To 12
                            Dim n As Double = Val((CDbl(txtReinvestment.Text) + CDbl(txtMoneyBack.Text)) * 8 / 100)
                            If j = 9 Then
                                txtReinvestment.Text = CDbl(txtReinvestment.Text) + CDbl(txtMoneyBack.Text) + n
                            ElseIf j > 9 Then
                                txtReinvestment.Text = txtReinvestment.Text + Val((txtReinvestment.Text) * 8 / 100)
                            End If
                        Next
                        txtRev.Text = txtReinvestment.Text
                    ElseIf i = 15 Then
                        txtMoneyBack.Text = txtSA.Text * 20 / 100
                        For j As Integer = 13 To 15
                            Dim n As Double = Val((CDbl(txtReinvestment.Text) + CDbl(txtMoneyBack.Text)) * 8 / 100)
                            If j = 13 Then
                                txtReinvestment.Text = CDbl(txtReinvestment.Text) + CDbl(txtMoneyBack.Text) + n
                            ElseIf j > 13 Then
                                txtReinvestment.Text = txtReinvestment.Text + Val((txtReinvestment.Text) * 8 / 100)
                            End If
                        Next
                        txtRev.Text = txtReinvestment.Text
                    ElseIf i = 18 Then
                        txtMoneyBack.Text = txtSA.Text * 20 / 100
                        For j As Integer = 16 To 18
                            Dim n As Double = Val((CDbl(txtReinvestment.Text) + CDbl(txtMoneyBack.Text)) * 8 / 100)
                            If j = 16 Then
                                txtReinvestment.Text = CDbl(txtReinvestment.Text) + CDbl(txtMoneyBack.Text) + n
                            ElseIf j > 16 Then
                                txtReinvestment.Text = txtReinvestment.Text + Val((txtReinvestment.Text) * 8 / 100)
                            End If
                        Next
                        txtRev.Text = txtReinvestment.Text
                    ElseIf i = 25 Then
                        For j As Integer = 19 To 25
                            Dim n As Double = Val((CDbl(txtReinvestment.Text) + CDbl(txtMoneyBack.Text)) * 8 / 100)
                            If j = 19 Then
                                txtReinvestment.Text = CDbl(txtReinvestment.Text) + CDbl(txtMoneyBack.Text) + n
                            ElseIf j > 19 Then
                                txtReinvestment.Text = txtReinvestment.Text + Val((txtReinvestment.Text) * 8 / 100)
                            End If
                        Next
                        txtRev.Text = txtReinvestment.Text
                    Else
                        txtMoneyBack.Text = 0
                        txtRev.Text = 0
                    End If
                ElseIf cmbPlan_No.Text = "159" Then
                    ' Plan 159 pays by attained age, not by policy year: 20% at ages 18 and 20,
                    ' 30% at 22 and 24, and 75 per thousand at 26 (7500 on a sum assured of
                    ' 100000). An entry age of 10 reaches 18 in year 8. No reinvestment balance is
                    ' kept.
                    If currAge = 18 Then
                        txtMoneyBack.Text = txtSA.Text * 20 / 100
                        txtRev.Text = 0
                    ElseIf currAge = 20 Then
                        txtMoneyBack.Text = txtSA.Text * 20 / 100
                        txtRev.Text = 0
                    ElseIf currAge = 22 Then
                        txtMoneyBack.Text = txtSA.Text * 30 / 100
                        txtRev.Text = 0
                    ElseIf currAge = 24 Then
                        txtMoneyBack.Text = txtSA.Text * 30 / 100
                        txtRev.Text = 0
                    ElseIf currAge = 26 Then
                        txtMoneyBack.Text = txtSA.Text / 1000 * 75
                        txtRev.Text = 0
                    Else
                        txtMoneyBack.Text = 0
                        txtRev.Text = 0
                    End If
                ElseIf cmbPlan_No.Text = "160" And txtTerm.Text = "15" Then
                    If i = 5 Then
                        txtMoneyBack.Text = txtSA.Text * 20 / 100
                    ElseIf i = 10 Then
                        txtMoneyBack.Text = txtSA.Text * 20 / 100
                        Dim j As Integer
                        For j = 6 To 10
                            Dim n As Double = Val(txtMoneyBack.Text * 8 / 100)
                            If txtReinvestment.Text = 0 Then
                                txtReinvestment.Text = txtMoneyBack.Text + n
                            Else
                                txtReinvestment.Text = txtReinvestment.Text + Val(txtReinvestment.Text * 8 / 100)
                            End If
                        Next
                        txtRev.Text = txtReinvestment.Text

                    ElseIf i = 15 Then
                        txtMoneyBack.Text = txtSA.Text * 60 / 100
                        Dim j As Integer
                        For j = 11 To 15
                            Dim n As Double = Val((CDbl(txtReinvestment.Text) + CDbl(txtMoneyBack.Text)) * 8 / 100)
                            If j = 11 Then
                                txtReinvestment.Text = CDbl(txtReinvestment.Text) + CDbl(txtMoneyBack.Text) + n
                            ElseIf j > 11 Then
                                txtReinvestment.Text = txtReinvestment.Text + Val((txtReinvestment.Text) * 8 / 100)
                            End If
                        Next
                        txtRev.Text = txtReinvestment.Text
                    Else
                        txtMoneyBack.Text = 0
                        txtRev.Text = 0
                    End If
                ElseIf cmbPlan_No.Text = "160" And txtTerm.Text = "20" Then
                    If i = 5 Then
                        txtMoneyBack.Text = txtSA.Text * 20 / 100
                    ElseIf i = 10 Then
                        txtMoneyBack.Text = txtSA.Text * 20 / 100
                        Dim j As Integer
                        For j = 6 To 10
                            Dim n As Double = Val(txtMoneyBack.Text * 8 / 100)
                            If txtReinvestment.Text = 0 Then
                                txtReinvestment.Text = txtMoneyBack.Text + n
                            Else
                                txtReinvestment.Text = txtReinvestment.Text + Val(txtReinvestment.Text * 8 / 100)
                            End If
                        Next
                        txtRev.Text = txtReinvestment.Text

                    ElseIf i = 15 Then
                        txtMoneyBack.Text = txtSA.Text * 20 / 100
                        Dim j As Integer
                        For j = 11 To 15
                            Dim n As Double = Val((CDbl(txtReinvestment.Text) + CDbl(txtMoneyBack.Text)) * 8 / 100)
                            If j = 11 Then
                                txtReinvestment.Text = CDbl(txtReinvestment.Text) + CDbl(txtMoneyBack.Text) + n
                            ElseIf j > 11 Then
                                txtReinvestment.Text = txtReinvestment.Text + Val((txtReinvestment.Text) * 8 / 100)
                            End If
                        Next
                        txtRev.Text = txtReinvestment.Text
                    ElseIf i = 20 Then
                        txtMoneyBack.Text = txtSA.Text * 40 / 100
                        Dim j As Integer
                        For j = 16 To 20
                            Dim n As Double = Val((CDbl(txtReinvestment.Text) + CDbl(txtMoneyBack.Text)) * 8 / 100)
                            If j = 16 Then
                                txtReinvestment.Text = CDbl(txtReinvestment.Text) + CDbl(txtMoneyBack.Text) + n
                            ElseIf j > 16 Then
                                txtReinvestment.Text = txtReinvestment.Text + Val((txtReinvestment.Text) * 8 / 100)
                            End If
                        Next
                        txtRev.Text = txtReinvestment.Text
                    Else
                        txtMoneyBack.Text = 0
                        txtRev.Text = 0
                    End If
                ElseIf cmbPlan_No.Text = "175" And txtTerm.Text = "9" Then
                    If i = 3 Then
                        txtMoneyBack.Text = txtSA.Text * 15 / 100
                    ElseIf i = 6 Then
                        txtMoneyBack.Text = txtSA.Text * 15 / 100
                    Else
                        txtMoneyBack.Text = 0
                        txtRev.Text = 0
                    End If
                ElseIf cmbPlan_No.Text = "175" And txtTerm.Text = "12" Then
                    If i = 3 Then
                        txtMoneyBack.Text = txtSA.Text * 15 / 100
                    ElseIf i = 6 Then
                        txtMoneyBack.Text = txtSA.Text * 15 / 100
                    ElseIf i = 9 Then
                        txtMoneyBack.Text = txtSA.Text * 15 / 100
                    Else
                        txtMoneyBack.Text = 0
                        txtRev.Text = 0
                    End If
                ElseIf cmbPlan_No.Text = "175" And txtTerm.Text = "15" Then
                    If i = 3 Then
                        txtMoneyBack.Text = txtSA.Text * 15 / 100
                    ElseIf i = 6 Then
                        txtMoneyBack.Text = txtSA.Text * 15 / 100
                    ElseIf i = 9 Then
                        txtMoneyBack.Text = txtSA.Text * 15 / 100
                    ElseIf i = 12 Then
                        txtMoneyBack.Text = txtSA.Text * 15 / 100
                    Else
                        txtMoneyBack.Text = 0
                        txtRev.Text = 0
                    End If
                ElseIf cmbPlan_No.Text = "179" And txtTerm.Text = "12" Then
                    If i = 4 Then
                        txtMoneyBack.Text = txtSA.Text * 15 / 100
                    ElseIf i = 8 Then
                        txtMoneyBack.Text = txtSA.Text * 15 / 100
                    Else
                        txtMoneyBack.Text = 0
                        txtRev.Text = 0
                    End If
                ElseIf cmbPlan_No.Text = "179" And txtTerm.Text = "16" Then
                    If i = 4 Then
                        txtMoneyBack.Text = txtSA.Text * 15 / 100
                    ElseIf i = 8 Then
                        txtMoneyBack.Text = txtSA.Text * 15 / 100
                    ElseIf i = 12 Then
                        txtMoneyBack.Text = txtSA.Text * 15 / 100
                    Else
                        txtMoneyBack.Text = 0
                        txtRev.Text = 0
                    End If
                ElseIf cmbPlan_No.Text = "179" And txtTerm.Text = "20" Then
                    If i = 4 Then
                        txtMoneyBack.Text = txtSA.Text * 10 / 100
                    ElseIf i = 8 Then
                        txtMoneyBack.Text = txtSA.Text * 10 / 100
                    ElseIf i = 12 Then
                        txtMoneyBack.Text = txtSA.Text * 10 / 100
                    ElseIf i = 16 Then
                        txtMoneyBack.Text = txtSA.Text * 10 / 100
                    Else
                        txtMoneyBack.Text = 0
                        txtRev.Text = 0
                    End If
                ElseIf cmbPlan_No.Text = "184" Then
                    If i = txtTerm.Text - 5 Then
                        txtMoneyBack.Text = txtSA.Text * 30 / 100
                    ElseIf i = txtTerm.Text - 4 Then
                        txtMoneyBack.Text = txtSA.Text * 15 / 100
                    ElseIf i = txtTerm.Text - 3 Then
                        txtMoneyBack.Text = txtSA.Text * 15 / 100
                    ElseIf i = txtTerm.Text - 2 Then
                        txtMoneyBack.Text = txtSA.Text * 15 / 100
                    ElseIf i = txtTerm.Text - 1 Then
                        txtMoneyBack.Text = txtSA.Text * 15 / 100
                    Else
                        txtMoneyBack.Text = 0
                        txtRev.Text = 0
                    End If
                ElseIf cmbPlan_No.Text = "185" Then
                    If i = txtTerm.Text - 5 Then
                        txtMoneyBack.Text = txtSA.Text * 25 / 100
                    ElseIf i = txtTerm.Text - 4 Then
                        txtMoneyBack.Text = txtSA.Text * 10 / 100
                    ElseIf i = txtTerm.Text - 3 Then
                        txtMoneyBack.Text = txtSA.Text * 10 / 100
                    ElseIf i = txtTerm.Text - 2 Then
                        txtMoneyBack.Text = txtSA.Text * 10 / 100
                    ElseIf i = txtTerm.Text - 1 Then
                        txtMoneyBack.Text = txtSA.Text * 10 / 100
                    Else
                        txtMoneyBack.Text = 0
                        txtRev.Text = 0
                    End If
                ElseIf cmbPlan_No.Text = "103" Then
                    If i = txtTerm.Text - 5 Then
                        txtMoneyBack.Text = txtSA.Text * 25 / 100
                    ElseIf i = txtTerm.Text - 4 Then
                        txtMoneyBack.Text = txtSA.Text * 25 / 100
                    ElseIf i = txtTerm.Text - 3 Then
                        txtMoneyBack.Text = txtSA.Text * 25 / 100
                    Else
                        txtMoneyBack.Text = 0
                        txtRev.Text = 0
                    End If
                Else
                    ' Any other plan has no money-back in any year.
                    txtMoneyBack.Text = 0
                    txtRev.Text = 0
                End If

                If (objcon2.con.State = ConnectionState.Closed) Then objcon2.con.Open()
                ' Same insert as in the plan 178 branch, except that the year number is quoted
                ' too. The column order and the parameter order rules are unchanged.
                cmd2 = New OleDbCommand("INSERT INTO mpTemp VALUES(?,'" & i & "','" & currDate & "','" & currAge & "','" & currPremium & "','" & currTax & "','" & currNetPremium & "','" & currBon & "',?,?,?,?)", objcon2.con)
                cmd2.Parameters.AddWithValue("@QuotNo", txtQuotNo.Text)
                cmd2.Parameters.AddWithValue("@MoneyBack", txtMoneyBack.Text)
                cmd2.Parameters.AddWithValue("@Rev", txtRev.Text)
                cmd2.Parameters.AddWithValue("@SV", TextBox2.Text)
                cmd2.Parameters.AddWithValue("@SSV", TextBox3.Text)
                cmd2.ExecuteNonQuery()
                objcon2.con.Close()
            Next
        End If
    End Sub

    ''' <summary>
    ''' objcon4's conL reads the plan tables Plans and PlanTerms, and objcon5's con reaches mpTemp,
    ''' mpRecords, mpClients and mpQuotations. Both are shared by the methods below, each of which
    ''' opens the connection only when closed and closes it when done.
    ''' </summary>
    Dim objcon4 As New ClassLIC
    Dim cmd4 As New OleDbCommand
    Dim objcon5 As New ClassCon
    Dim cmd5 As New OleDbCommand

    ''' <summary>
    ''' Empties mpTemp, so that the year rows of a new quotation are not summed with older ones.
    ''' </summary>
    Private Sub ClearDB()
        Try
            If objcon5.con.State = ConnectionState.Closed Then objcon5.con.Open()
            ' With no WHERE clause, every row of every quotation is removed, not just those for
            ' txtQuotNo.
            cmd5 = New OleDbCommand("DELETE FROM mpTemp", objcon5.con)
            cmd5.ExecuteNonQuery()
            objcon5.con.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Drops mpRecords, so that "Create Now" can make it again with SELECT ... INTO.
    ''' </summary>
    Private Sub DelDB()
        Try
            ' Drop Table fails on a missing table, so the drop runs only when IsExistingTable
            ' reports mpRecords in clientDB.mdb in the program folder. Any error is only shown in
            ' a message box.
            If IsExistingTable(Application.StartupPath & "\clientDB.mdb", "mpRecords") Then
                If objcon5.con.State = ConnectionState.Closed Then objcon5.con.Open()
                cmd5 = New OleDbCommand("Drop Table mpRecords", objcon5.con)
                cmd5.ExecuteNonQuery()
                objcon5.con.Close()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The next quotation number: one above the highest number saved in mpClients or mpQuotations.
    ''' </summary>
    Private Sub QuotNo()
        Try
            If objcon5.con.State = ConnectionState.Closed Then objcon5.con.Open()
            ' UNION merges the numbers from both tables and drops duplicates. No ordering is
            ' needed, because the loop below keeps the running maximum.
            cmd5 = New OleDbCommand("select QuotationNo from mpClients union select QuotationNo from mpQuotations", objcon5.con)
            Dim dr5 As OleDbDataReader = cmd5.ExecuteReader
            ' txtQuot holds the running maximum and starts at 0, so with no saved quotations the
            ' new number is 1.
            txtQuot.Text = 0
            While dr5.Read
                ' Val compares numerically, so 10 ranks above 9. A null joined with an empty
                ' string counts as 0, and text with leading digits counts by those digits, so 12A
                ' counts as 12. With 7 and 12 saved, txtQuotNo becomes 13.
                If Val(dr5.Item("QuotationNo") & "") > Val(txtQuot.Text) Then txtQuot.Text = Val(dr5.Item("QuotationNo") & "")
            End While
            dr5.Close()
            objcon5.con.Close()
            txtQuotNo.Text = Val(txtQuot.Text) + 1
        Catch ex As Exception
            ' An error before the last assignment leaves txtQuotNo at its earlier value.
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the plan's yearly premium per thousand for the entry age and term, with its yearly and
    ''' half-yearly rebates in percent. With no matching row the boxes keep what they held.
    ''' </summary>
    Private Sub Factors()
        PlanFigures.Factors(cmbPlan_No.Text, txtAge.Text, txtTerm.Text, txtMainFactors, txtYRebate, txtHyRebate)
    End Sub

    ''' <summary>
    ''' Sets txtAccidentFigure from the plan number, as frmNewClient does: one unit per thousand of
    ''' sum assured, 0, or the tabled rate per thousand of Acc_162, Acc_168 and Acc_169. A plan not
    ''' listed keeps the previous figure.
    ''' </summary>
    Private Sub AccidentBenefit()
        PlanFigures.AccidentBenefit(cmbPlan_No, txtTerm, cmbPPT, txtSA, txtAccidentFigure)
    End Sub

    ''' <summary>
    ''' Writes the large-sum rebate for the chosen plan into txtB, as frmPresentation does.
    ''' </summary>
    Private Sub LargeSum()
        PlanFigures.LargeSum(txtSA, cmbPlan_No, cmbPPT, cmbYer, txtB)
    End Sub

    ''' <summary>
    ''' Builds txtPremium for the mode from the factor, rebates, txtB and the accident figure, as
    ''' frmPresentation does.
    ''' </summary>
    Private Sub Premium_Calc()
        ' The factor, rebate, txtB and accident boxes it reads are the ones Factors, LargeSum and
        ' AccidentBenefit write, so those run first for current figures.
        PlanFigures.Premium_Calc(cmbMode, txtMainFactors, txtYRebate, txtHyRebate, txtB, txtSA, txtAccidentFigure, txtPremium)
    End Sub

    ''' <summary>
    ''' One row in the grid for the plan just added to the quotation.
    ''' </summary>
    Private Sub AddingDataRow()
        ' Values fill the cells in column order, so the grid's columns must be plan name, plan
        ' number, term, premium term, sum assured, mode, premium, date, bonus rate and tax rate.
        ' Each value is the control's text as shown, so dtpCDate gives its formatted date.
        DataGridView1.Rows.Add(cmbPlan_Name.Text, cmbPlan_No.Text, txtTerm.Text, cmbPPT.Text, txtSA.Text, cmbMode.Text, txtPremium.Text, dtpCDate.Text, txtBonRate.Text, txtTaxRate.Text)
    End Sub

    ''' <summary>
    ''' The premium paying term of the plan for the chosen term, from PlanTerms.
    ''' </summary>
    Private Sub PlanPPT()
        PlanFigures.PlanPPT(cmbPlan_No.Text, txtTerm.Text, cmbPPT)
    End Sub

    ''' <summary>
    ''' The plan's limits and rebates from Plans into the Calculas boxes.
    ''' </summary>
    Private Sub Loader()
        Try
            If objcon4.conL.State = ConnectionState.Closed Then objcon4.conL.Open()
            cmd4 = New OleDbCommand("select * from Plans where Plan_No=?", objcon4.conL)
            ' The parameter name is ignored, because OleDb binds the single ? marker by position.
            cmd4.Parameters.AddWithValue("?", cmbPlan_No.Text)
            Dim dr4 As OleDbDataReader = cmd4.ExecuteReader
            ' No matching plan leaves all eight boxes unchanged. A null column cannot be converted
            ' to text and throws, so that box and the ones after it keep their old values, and the
            ' error is shown.
            If dr4.Read Then
                txtMinAge.Text = dr4.Item("Min_Age")
                txtMaxAge.Text = dr4.Item("Max_Age")
                txtMinTerm.Text = dr4.Item("Min_Term")
                txtMaxTerm.Text = dr4.Item("Max_Term")
                txtAccident.Text = dr4.Item("Accident")
                txtLsa50.Text = dr4.Item("LSA_50")
                txtLsa100.Text = dr4.Item("LSA_100")
                txtLsa1000.Text = dr4.Item("LSA_1000")
            End If
            dr4.Close()
            objcon4.conL.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The plan's terms from PlanTerms become the choices of txtTerm, after the 0 that stands for
    ''' no term (as in the designer's list; Load and "Calculate /Add New" set it).
    ''' </summary>
    Private Sub PlanTerms()
        Try
            If objcon4.conL.State = ConnectionState.Closed Then objcon4.conL.Open()
            cmd4 = New OleDbCommand("select Term from PlanTerms where Plan_No=? order by Term", objcon4.conL)
            cmd4.Parameters.AddWithValue("?", cmbPlan_No.Text)
            Dim dr4 As OleDbDataReader = cmd4.ExecuteReader
            ' The list is cleared first so the terms of a previously chosen plan do not remain.
            ' The terms from the query follow the 0 in ascending order.
            txtTerm.Items.Clear()
            txtTerm.Items.Add(0)
            While dr4.Read
                txtTerm.Items.Add(dr4.Item("Term"))
            End While
            dr4.Close()
            objcon4.conL.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The plans of the Plans table, by name, become the choices of cmbPlan_Name.
    ''' </summary>
    Private Sub ComboPlanName()
        Try
            If objcon4.conL.State = ConnectionState.Closed Then objcon4.conL.Open()
            ' The adapter reads the whole Plans table into a DataSet, which stays in memory as the
            ' combo's data source, so the connection can be closed right after Fill.
            Dim da As New OleDbDataAdapter("select * from Plans order by Plan_Name", objcon4.conL)
            Dim DS As New DataSet
            da.Fill(DS, "Plans")
            objcon4.conL.Close()
            ' DisplayMember is set before DataSource so the list shows the Plan_Name column as
            ' soon as it is bound. Each item is a row of the table, with every Plans column
            ' available.
            cmbPlan_Name.DisplayMember = "Plan_Name"
            cmbPlan_Name.DataSource = DS.Tables("Plans")
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
End Class
