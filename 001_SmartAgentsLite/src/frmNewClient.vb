Partial Public Class frmNewClient
    Inherits System.Windows.Forms.Form

    Friend WithEvents cmbPlan_Name As System.Windows.Forms.ComboBox
    Friend WithEvents txtSA As System.Windows.Forms.TextBox
    Friend WithEvents cmbMode As System.Windows.Forms.ComboBox
    Friend WithEvents cmbTerm As System.Windows.Forms.ComboBox
    Friend WithEvents txtPremium As System.Windows.Forms.TextBox
    Friend WithEvents cmbPPT As System.Windows.Forms.ComboBox
    Friend WithEvents txtHyRebate As System.Windows.Forms.TextBox
    Friend WithEvents txtYRebate As System.Windows.Forms.TextBox
    Friend WithEvents txtMainFactors As System.Windows.Forms.TextBox
    Friend WithEvents txtAccidentFigure As System.Windows.Forms.TextBox
    Friend WithEvents txtB As System.Windows.Forms.TextBox

    Private objcon13 As New ClassLIC
    Private cmd13 As New System.Data.OleDb.OleDbCommand
    Private objcon14 As New ClassLIC
    Private cmd14 As New System.Data.OleDb.OleDbCommand
    Private objcon15 As New ClassLIC
    Private cmd15 As New System.Data.OleDb.OleDbCommand

    ''' <summary>
    ''' Builds the shown premium from the per-thousand rate in txtMainFactors, the deduction in
    ''' txtB, the sum assured and txtAccidentFigure, which must already hold the figure for the
    ''' current plan and sum assured. A mode not listed here leaves txtPremium unchanged. A blank or
    ''' non-numeric value in any box it reads makes CDbl throw.
    ''' </summary>
    Private Sub Premium_Calc()
        Dim BRate As Double
        Dim x As Double
        Dim PFactors As Double
        Dim STP As Double
        If cmbMode.Text = "Y" Or cmbMode.Text = "YLY" Then
            ' The yearly rebate is a percentage of the main rate only and is taken before txtB is
            ' subtracted. The accident figure is added afterwards, so it gets no rebate. Example:
            ' rate 50 with rebate 3 gives 48.5, less B of 2 gives 46.5, times 100000/1000 gives
            ' 4650, plus accident 100 gives 4750.
            BRate = CDbl(txtMainFactors.Text) * CDbl(txtYRebate.Text) / 100
            x = CDbl(txtMainFactors.Text) - BRate
            PFactors = x - CDbl(txtB.Text)
            STP = CDbl(txtSA.Text) / 1000
            ' CLng rounds to the nearest whole number, and an exact half goes to the even
            ' neighbour.
            txtPremium.Text = CLng(PFactors * STP + CDbl(txtAccidentFigure.Text))
        ElseIf cmbMode.Text = "H" Or cmbMode.Text = "HLY" Then
            BRate = CDbl(txtMainFactors.Text) * CDbl(txtHyRebate.Text) / 100
            x = CDbl(txtMainFactors.Text) - BRate
            PFactors = x - CDbl(txtB.Text)
            STP = CDbl(txtSA.Text) / 1000
            ' Half-yearly uses its own rebate box and halves the whole total, so the accident
            ' figure is split across both instalments too.
            txtPremium.Text = CLng((PFactors * STP + CDbl(txtAccidentFigure.Text)) / 2)
        ElseIf cmbMode.Text = "Q" Or cmbMode.Text = "QLY" Then
            ' Quarterly gets no rebate: the full rate less B, with the total divided by four.
            PFactors = CDbl(txtMainFactors.Text) - CDbl(txtB.Text)
            STP = CDbl(txtSA.Text) / 1000
            txtPremium.Text = CLng((PFactors * STP + CDbl(txtAccidentFigure.Text)) / 4)
        ElseIf cmbMode.Text = "M" Or cmbMode.Text = "MLY" Then
            PFactors = CDbl(txtMainFactors.Text) - CDbl(txtB.Text)
            STP = CDbl(txtSA.Text) / 1000
            x = PFactors * STP + CDbl(txtAccidentFigure.Text)
            ' Monthly adds a 5% loading on the whole annual amount before dividing by 12. Example:
            ' an annual 4800 becomes 5040, which gives 420 a month.
            BRate = x * 5 / 100 + x
            txtPremium.Text = CLng(BRate / 12)
        ElseIf cmbMode.Text = "SSS" Then
            PFactors = CDbl(txtMainFactors.Text) - CDbl(txtB.Text)
            STP = CDbl(txtSA.Text) / 1000
            ' Salary deduction is also paid twelve times a year, but without the 5% monthly
            ' loading.
            txtPremium.Text = CLng((PFactors * STP + CDbl(txtAccidentFigure.Text)) / 12)
        ElseIf cmbMode.Text = "S" Or cmbMode.Text = "SGL" Then
            PFactors = CDbl(txtMainFactors.Text) - CDbl(txtB.Text)
            STP = CDbl(txtSA.Text) / 1000
            ' Single payment charges the total once, with no rebate and no division.
            txtPremium.Text = CLng(PFactors * STP + CDbl(txtAccidentFigure.Text))
        End If
    End Sub
    ''' <summary>
    ''' Sets txtAccidentFigure from the plan code. Most plans use one unit per thousand of sum
    ''' assured, so 100000 gives 100. Some plans use 0, and 162, 168 and 169 use a tabled rate. A
    ''' plan code not listed here leaves the previous figure in place.
    ''' </summary>
    Private Sub AccidentBenefit()
        If cmbPlan_Name.Text = "2" Then
            ' Plan 2 converts the sum assured with CLng, so a fractional entry is rounded before
            ' the division, unlike the other plans.
            txtAccidentFigure.Text = (CLng(txtSA.Text) / 1000).ToString()
        End If
        If cmbPlan_Name.Text = "5" Then
            txtAccidentFigure.Text = CDbl(txtSA.Text) / 1000
        End If
        If cmbPlan_Name.Text = "14" Then
            txtAccidentFigure.Text = CDbl(txtSA.Text) / 1000
        End If
        If cmbPlan_Name.Text = "41" Then
            txtAccidentFigure.Text = 0
        End If
        If cmbPlan_Name.Text = "50" Then
            txtAccidentFigure.Text = 0
        End If
        If cmbPlan_Name.Text = "43" Then
            txtAccidentFigure.Text = 0
        End If
        If cmbPlan_Name.Text = "48" Then
            txtAccidentFigure.Text = CDbl(txtSA.Text) / 1000
        End If
        If cmbPlan_Name.Text = "75" Then
            txtAccidentFigure.Text = CDbl(txtSA.Text) / 1000
        End If
        If cmbPlan_Name.Text = "88" Then
            txtAccidentFigure.Text = CDbl(txtSA.Text) / 1000
        End If
        If cmbPlan_Name.Text = "89" Then
            ' Plan 89 adds a flat 100 on top of the per-thousand figure.
            txtAccidentFigure.Text = CDbl(txtSA.Text) / 1000 + 100
        End If
        If cmbPlan_Name.Text = "90" Then
            txtAccidentFigure.Text = CDbl(txtSA.Text) / 1000
        End If
        If cmbPlan_Name.Text = "91" Then
            txtAccidentFigure.Text = 0
        End If
        If cmbPlan_Name.Text = "93" Then
            txtAccidentFigure.Text = CDbl(txtSA.Text) / 1000
        End If
        If cmbPlan_Name.Text = "102" Then
            txtAccidentFigure.Text = 0
        End If
        If cmbPlan_Name.Text = "103" Then
            txtAccidentFigure.Text = CDbl(txtSA.Text) / 1000
        End If
        If cmbPlan_Name.Text = "106" Then
            txtAccidentFigure.Text = CDbl(txtSA.Text) / 1000
        End If
        If cmbPlan_Name.Text = "107" Then
            txtAccidentFigure.Text = CDbl(txtSA.Text) / 1000
        End If
        If cmbPlan_Name.Text = "108" Then
            txtAccidentFigure.Text = CDbl(txtSA.Text) / 1000
        End If
        If cmbPlan_Name.Text = "114" Then
            txtAccidentFigure.Text = CDbl(txtSA.Text) / 1000
        End If
        If cmbPlan_Name.Text = "133" Then
            txtAccidentFigure.Text = CDbl(txtSA.Text) / 1000
        End If
        If cmbPlan_Name.Text = "136" Then
            txtAccidentFigure.Text = CDbl(txtSA.Text) / 1000
        End If
        If cmbPlan_Name.Text = "147" Then
            txtAccidentFigure.Text = 0
        End If
        If cmbPlan_Name.Text = "148" Then
            txtAccidentFigure.Text = 0
        End If
        If cmbPlan_Name.Text = "149" Then
            txtAccidentFigure.Text = 0
        End If
        If cmbPlan_Name.Text = "159" Then
            txtAccidentFigure.Text = 0
        End If
        If cmbPlan_Name.Text = "160" Then
            txtAccidentFigure.Text = CDbl(txtSA.Text) / 1000
        End If
        If cmbPlan_Name.Text = "162" Then
            Dim dr13 As OleDb.OleDbDataReader
            Try
                If objcon13.conL.State = ConnectionState.Closed Then
                    objcon13.conL.Open()
                End If
                ' OLE DB binds the ? placeholders by position, not by name, so the parameters must
                ' be added Term first, then PPT.
                cmd13 = New OleDb.OleDbCommand("select Rates from Acc_162 where (Term=? and PPT=?)", objcon13.conL)
                cmd13.Parameters.AddWithValue("@Term", cmbTerm.Text)
                cmd13.Parameters.AddWithValue("@PPT", cmbPPT.Text)
                dr13 = cmd13.ExecuteReader()
                ' If no row matches this term and paying term, the box keeps whatever figure it
                ' held before.
                If dr13.Read Then
                    If IsDBNull(dr13("Rates")) Then
                        txtAccidentFigure.Text = 0
                    Else
                        ' The tabled rate applies per thousand of sum assured: a rate of 1.5 with
                        ' 200000 gives 300.
                        txtAccidentFigure.Text = dr13("Rates") * (CDbl(txtSA.Text) / 1000)
                    End If
                End If
                dr13.Close()
                objcon13.conL.Close()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If
        If cmbPlan_Name.Text = "164" Then
            txtAccidentFigure.Text = 0
        End If
        If cmbPlan_Name.Text = "165" Then
            txtAccidentFigure.Text = CDbl(txtSA.Text) / 1000
        End If
        If cmbPlan_Name.Text = "167" Then
            txtAccidentFigure.Text = 0
        End If
        If cmbPlan_Name.Text = "168" Then
            Dim dr14 As OleDb.OleDbDataReader
            Try
                If objcon14.conL.State = ConnectionState.Closed Then
                    objcon14.conL.Open()
                End If
                cmd14 = New OleDb.OleDbCommand("select Rates from Acc_168 where (Term=? and PPT=?)", objcon14.conL)
                cmd14.Parameters.AddWithValue("@Term", cmbTerm.Text)
                cmd14.Parameters.AddWithValue("@PPT", cmbPPT.Text)
                dr14 = cmd14.ExecuteReader()
                If dr14.Read Then
                    If IsDBNull(dr14("Rates")) Then
                        txtAccidentFigure.Text = 0
                    Else
                        txtAccidentFigure.Text = dr14("Rates") * (CDbl(txtSA.Text) / 1000)
                    End If
                End If
                dr14.Close()
                objcon14.conL.Close()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If
        If cmbPlan_Name.Text = "169" Then
            Dim dr15 As OleDb.OleDbDataReader
            Try
                If objcon15.conL.State = ConnectionState.Closed Then
                    objcon15.conL.Open()
                End If
                cmd15 = New OleDb.OleDbCommand("select Rates from Acc_169 where (Term=? and PPT=?)", objcon15.conL)
                cmd15.Parameters.AddWithValue("@Term", cmbTerm.Text)
                cmd15.Parameters.AddWithValue("@PPT", cmbPPT.Text)
                dr15 = cmd15.ExecuteReader()
                If dr15.Read Then
                    If IsDBNull(dr15("Rates")) Then
                        txtAccidentFigure.Text = 0
                    Else
                        txtAccidentFigure.Text = dr15("Rates") * (CDbl(txtSA.Text) / 1000)
                    End If
                End If
                dr15.Close()
                objcon15.conL.Close()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If
        If cmbPlan_Name.Text = "171" Then
            txtAccidentFigure.Text = 0
        End If
        If cmbPlan_Name.Text = "175" Then
            txtAccidentFigure.Text = 0
        End If
        If cmbPlan_Name.Text = "177" Then
            txtAccidentFigure.Text = 0
        End If
        If cmbPlan_Name.Text = "178" Then
            txtAccidentFigure.Text = CDbl(txtSA.Text) / 1000
        End If
        If cmbPlan_Name.Text = "179" Then
            txtAccidentFigure.Text = CDbl(txtSA.Text) / 1000
        End If
        If cmbPlan_Name.Text = "180" Then
            txtAccidentFigure.Text = CDbl(txtSA.Text) / 1000
        End If
        If cmbPlan_Name.Text = "181" Then
            txtAccidentFigure.Text = CDbl(txtSA.Text) / 1000
        End If
        If cmbPlan_Name.Text = "183" Then
            txtAccidentFigure.Text = 0
        End If
        If cmbPlan_Name.Text = "184" Then
            txtAccidentFigure.Text = 0
        End If
        If cmbPlan_Name.Text = "185" Then
            txtAccidentFigure.Text = 0
        End If
        If cmbPlan_Name.Text = "186" Then
            txtAccidentFigure.Text = 0
        End If
    End Sub
    Private objcon16 As New ClassLIC
    Private cmd16 As New System.Data.OleDb.OleDbCommand
    Private objcon17 As New ClassLIC
    Private cmd17 As New System.Data.OleDb.OleDbCommand

    ''' <summary>
    ''' Sets cmbPPT to the premium paying term of the plan and term in PlanTerms. If no row
    ''' matches, the box keeps the term it held before.
    ''' </summary>
    Private Sub PlanPPT()
        Dim dr17 As OleDb.OleDbDataReader
        Try
            If objcon17.conL.State = ConnectionState.Closed Then
                objcon17.conL.Open()
            End If
            cmd17 = New OleDb.OleDbCommand("select PPT from PlanTerms where (Plan_No=? and Term=?)", objcon17.conL)
            cmd17.Parameters.AddWithValue("@Plan_No", cmbPlan_Name.Text)
            cmd17.Parameters.AddWithValue("@Term", cmbTerm.Text)
            dr17 = cmd17.ExecuteReader()
            If dr17.Read Then
                If IsDBNull(dr17("PPT")) Then
                    cmbPPT.Text = 0
                Else
                    cmbPPT.Text = dr17("PPT")
                End If
            End If
            dr17.Close()
            objcon17.conL.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Reads the yearly premium per thousand sum assured for the plan, age and term from
    ''' PremiumRates into txtMainFactors, with the yearly and half-yearly rebates in percent. If no
    ''' row matches, the three boxes keep what they held before.
    ''' </summary>
    Private Sub Faktors()
        Dim dr16 As OleDb.OleDbDataReader
        Try
            If objcon16.conL.State = ConnectionState.Closed Then
                objcon16.conL.Open()
            End If
            cmd16 = New OleDb.OleDbCommand("select * from PremiumRates where (Plan_No=? and Age=? and Term=?)", objcon16.conL)
            cmd16.Parameters.AddWithValue("@Plan_No", cmbPlan_Name.Text)
            cmd16.Parameters.AddWithValue("@Age", txtAge.Text)
            cmd16.Parameters.AddWithValue("@Term", cmbTerm.Text)
            dr16 = cmd16.ExecuteReader()
            If dr16.Read Then
                If IsDBNull(dr16("Factors")) Then
                    txtMainFactors.Text = 0
                Else
                    txtMainFactors.Text = dr16("Factors")
                End If
                If IsDBNull(dr16("Y_Rebate")) Then
                    txtYRebate.Text = 0
                Else
                    txtYRebate.Text = dr16("Y_Rebate")
                End If
                If IsDBNull(dr16("HY_Rebate")) Then
                    txtHyRebate.Text = 0
                Else
                    txtHyRebate.Text = dr16("HY_Rebate")
                End If
            End If
            dr16.Close()
            objcon16.conL.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Writes the large-sum rebate for the plan in cmbPlan_Name into txtB, as frmPresentation does.
    ''' Branches are tested in order and the first match wins; no match leaves txtB as it was.
    ''' </summary>
    Private Sub LargeSum()
        LargeSumRebate.LargeSum(txtSA, cmbPlan_Name, cmbPPT, cmbYer, txtB)
    End Sub
End Class
