Imports System.Data.OleDb
Public Class frmSVCALC

    ''' <summary>
    ''' objcon reaches the database holding MoneyBack; objcon1 and objcon2 are separate ClassLIC
    ''' connections through which Plans and PlanTerms are read.
    ''' </summary>
    Dim objcon As New ClassCon
    Dim cmd As New OleDbCommand
    Dim objcon1 As New ClassLIC
    Dim cmd1 As New OleDbCommand
    Dim objcon2 As New ClassLIC
    Dim cmd2 As New OleDbCommand
    Dim DS As New DataSet

    Private Sub frmSVCALC_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If objcon1.conL.State = ConnectionState.Closed Then objcon1.conL.Open()
            Dim da As New OleDbDataAdapter("select * from Plans order by Plan_Name", objcon1.conL)
            DS.Clear()
            da.Fill(DS, "Plans")
            objcon1.conL.Close()
            cmbPlan_Name.DisplayMember = "Plan_Name"
            ' DisplayMember is set before DataSource; binding selects the first plan, and that
            ' text change lists its terms through cmbPlan_Name_TextChanged.
            cmbPlan_Name.DataSource = DS.Tables("Plans")
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub cmbPlan_Name_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPlan_Name.TextChanged
        Try
            If objcon2.conL.State = ConnectionState.Closed Then objcon2.conL.Open()
            ' The plan's number is looked up by its name; when no plan matches, txtPlan_No keeps
            ' what it held before.
            cmd2 = New OleDbCommand("select * from Plans where (Plan_Name=?)", objcon2.conL)
            cmd2.Parameters.AddWithValue("@Plan_Name", cmbPlan_Name.Text)
            Dim dr As OleDbDataReader = cmd2.ExecuteReader
            If dr.Read Then txtPlan_No.Text = dr("Plan_No").ToString
            dr.Close()
            cmd2 = New OleDbCommand("select * from PlanTerms where (Plan_No=?) order by Term", objcon2.conL)
            ' Val makes the plan number numeric for the Plan_No comparison, and the term list is
            ' refilled in ascending term order.
            cmd2.Parameters.AddWithValue("@Plan_No", Val(txtPlan_No.Text))
            dr = cmd2.ExecuteReader
            cmbTerm.Items.Clear()
            While dr.Read
                cmbTerm.Items.Add(dr("Term").ToString)
            End While
            dr.Close()
            objcon2.conL.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Percent of the sum assured a plan pays back in a policy year, by the presentations' money
    ''' back years; 0 in other years and for plans without money back.
    ''' </summary>
    Private Function MoneyBackPercent(ByVal Plan As String, ByVal Term As Integer, ByVal Yr As Integer) As Double
        ' Plan is txtPlan_No's text and is matched as text; plans 75, 93, 106, 107 and 108 pay in
        ' fixed policy years, the others here also by Term. Example: plan 175 with term 12 pays 15
        ' in years 3, 6 and 9 but not in 12; plan 184 with term 20 pays 30 in year 15 and 15 in
        ' each of years 16 to 19.
        Select Case Plan
            Case "75"
                If Yr = 5 Or Yr = 10 Or Yr = 15 Then Return 20
                If Yr = 20 Then Return 40
            Case "93"
                If Yr = 5 Or Yr = 10 Or Yr = 15 Or Yr = 20 Then Return 15
                If Yr = 25 Then Return 40
            Case "106"
                If Yr = 4 Or Yr = 8 Then Return 30
                If Yr = 12 Then Return 40
            Case "107"
                If Yr = 4 Or Yr = 8 Or Yr = 12 Or Yr = 15 Then Return 25
            Case "108"
                If Yr = 4 Or Yr = 8 Or Yr = 12 Or Yr = 15 Or Yr = 18 Then Return 20
            Case "160"
                If (Term = 15 Or Term = 20) And (Yr = 5 Or Yr = 10) Then Return 20
                If Term = 15 And Yr = 15 Then Return 60
                If Term = 20 And Yr = 15 Then Return 20
                If Term = 20 And Yr = 20 Then Return 40
            Case "175"
                If (Term = 9 Or Term = 12 Or Term = 15) And Yr Mod 3 = 0 And Yr < Term Then Return 15
            Case "179"
                If (Term = 12 Or Term = 16) And Yr Mod 4 = 0 And Yr < Term Then Return 15
                If Term = 20 And Yr Mod 4 = 0 And Yr < Term Then Return 10
            Case "184"
                If Yr = Term - 5 Then Return 30
                If Yr > Term - 5 And Yr < Term Then Return 15
            Case "185"
                If Yr = Term - 5 Then Return 25
                If Yr > Term - 5 And Yr < Term Then Return 10
            Case "103"
                ' Plan 103 with term 20 pays 25 in each of years 15, 16 and 17.
                If Yr >= Term - 5 And Yr <= Term - 3 Then Return 25
        End Select
        Return 0
    End Function

    ''' <summary>
    ''' Stores the policy's money back instalments in MoneyBack, replacing its earlier schedule:
    ''' policy year, due date, amount, and what the earlier instalments reinvested at 8% a year
    ''' have grown to by that date.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' A policy number and a positive sum assured and term are needed; Val reads anything not
        ' numeric as 0, which is refused here.
        If txtPolicyNo.Text = "" Or Val(txtSA.Text) <= 0 Or Val(cmbTerm.Text) <= 0 Then
            MsgBox("Please fill data properly", MsgBoxStyle.Information, "Information")
            Exit Sub
        End If
        ListView1.Items.Clear()
        Try
            If objcon.con.State = ConnectionState.Closed Then objcon.con.Open()
            ' The policy's earlier rows are deleted first, so running again replaces the schedule
            ' instead of adding to it.
            cmd = New OleDbCommand("DELETE FROM MoneyBack WHERE (policyno=?)", objcon.con)
            cmd.Parameters.AddWithValue("@policyno", txtPolicyNo.Text)
            cmd.ExecuteNonQuery()
            Dim Fund As Double = 0
            For Yr As Integer = 1 To CInt(Val(cmbTerm.Text))
                ' Fund grows by 8% at the start of each year, before that year's instalment is
                ' added at the end of the loop, so the reinvestment shown for a year counts
                ' earlier instalments only. Example: plan 75, sum assured 100000, term 20: year 5
                ' pays 20000 with fund 0; year 10 shows 20000 × 1.08^5 ≈ 29387 and pays 20000
                ' more.
                Fund = Fund * 1.08
                Dim Percent As Double = MoneyBackPercent(txtPlan_No.Text, CInt(Val(cmbTerm.Text)), Yr)
                If Percent > 0 Then
                    ' The due date is the commencement date plus Yr whole years.
                    Dim MDate As DateTime = dtpDOC.Value.Date.AddYears(Yr)
                    ' CLng rounds the amount to a whole number, halves going to the even one.
                    Dim MB As Long = CLng(Val(txtSA.Text) * Percent / 100)
                    ' With no column list, the five values must follow MoneyBack's column order;
                    ' the year and the amounts go in as text.
                    cmd = New OleDbCommand("INSERT INTO MoneyBack VALUES(?,?,?,?,?)", objcon.con)
                    cmd.Parameters.AddWithValue("@counter", CStr(Yr))
                    cmd.Parameters.AddWithValue("@policyno", txtPolicyNo.Text)
                    cmd.Parameters.AddWithValue("@years", MDate)
                    cmd.Parameters.AddWithValue("@moneyback", CStr(MB))
                    cmd.Parameters.AddWithValue("@reinvestment", CStr(CLng(Fund)))
                    cmd.ExecuteNonQuery()
                    Dim lvi As New ListViewItem(CStr(Yr))
                    lvi.SubItems.Add(MDate.ToShortDateString)
                    lvi.SubItems.Add(CStr(MB))
                    lvi.SubItems.Add(CStr(CLng(Fund)))
                    ListView1.Items.Add(lvi)
                    Fund = Fund + MB
                End If
            Next
            objcon.con.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            objcon.con.Close()
            Exit Sub
        End Try
        ' An empty list means this plan and term have no money back year.
        If ListView1.Items.Count = 0 Then
            MsgBox("This plan and term pay no money back", MsgBoxStyle.Information, "Information")
        Else
            MsgBox("Record Inserted Successfully ...", MsgBoxStyle.Information, "Success")
        End If
    End Sub
End Class
