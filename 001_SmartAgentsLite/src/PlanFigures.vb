''' <summary>
''' The premium figures shared by frmPresentation, frmNewClient and frmMultiPlan (and the premium of frmCalc): each
''' form hands in its own plan, age and term and the boxes that hold the rates, rebates and premium.
''' </summary>
Module PlanFigures

    ''' <summary>
    ''' Each lookup method below owns one of these connection and command pairs. Pairs 13, 14 and 15
    ''' serve the accident tables of plans 162, 168 and 169, 16 serves Factors, and 17 serves
    ''' PlanPPT. Each ClassLIC builds its own connection, so the five connections are created once
    ''' with the module and persist for as long as it does. No lookup shares an open connection or
    ''' reader with another.
    ''' </summary>
    Private objcon13 As New ClassLIC
    ''' <summary>
    ''' The command is replaced with a new one on every lookup; only the connection carries over
    ''' between calls.
    ''' </summary>
    Private cmd13 As New System.Data.OleDb.OleDbCommand
    Private objcon14 As New ClassLIC
    Private cmd14 As New System.Data.OleDb.OleDbCommand
    Private objcon15 As New ClassLIC
    Private cmd15 As New System.Data.OleDb.OleDbCommand
    Private objcon16 As New ClassLIC
    Private cmd16 As New System.Data.OleDb.OleDbCommand
    Private objcon17 As New ClassLIC
    Private cmd17 As New System.Data.OleDb.OleDbCommand

    ''' <summary>
    ''' Writes the large-sum rebate for the chosen plan into txtB. Branches are tested in order and
    ''' the first match wins. If no branch matches, txtB keeps whatever it held before.
    ''' </summary>
    Friend Sub LargeSum(ByVal txtSA As Control, ByVal cmbPlan_No As Control, ByVal cmbPPT As Control, ByVal cmbYer As Control, ByVal txtB As Control)
        ' CInt throws on empty or non-numeric text, and throws OverflowException above
        ' 2,147,483,647. So every CDbl(txtSA.Text) test below only runs on text that already
        ' converted once.
        Dim sumAssured As Integer = CInt(txtSA.Text)
        ' The plan number is rounded to an Integer here. Every branch below compares against this
        ' value, not the combo text.
        Dim planNo As Integer = CInt(cmbPlan_No.Text)

        ' For the common plans the bands assume whole-number sums: up to 50,000 gives 0, 50,001 to
        ' 100,000 gives 1, and 100,001 and above gives 2. For example, 75,000 on plan 2 gives 1.
        If planNo = 2 And CDbl(txtSA.Text) <= 50000 Then
            ' Assigning a number to Text relies on Option Strict Off. The number becomes text in
            ' the current culture, so 1.5 can appear as "1,5".
            txtB.Text = 0

        ElseIf planNo = 2 And CDbl(txtSA.Text) >= 50001 And CDbl(txtSA.Text) <= 100000 Then
            txtB.Text = 1

        ElseIf planNo = 2 And CDbl(txtSA.Text) >= 100001 Then
            txtB.Text = 2

        ElseIf planNo = 5 And CDbl(txtSA.Text) <= 50000 Then
            ' Plan 5 repeats plan 2's bands and results exactly, and so do plans 14, 48, 75, 88,
            ' 89, 90, 91, 93, 102, 103, 106, 107, 108 and 133. Changing one band's limits means
            ' changing each of these copies.
            txtB.Text = 0

        ElseIf planNo = 5 And CDbl(txtSA.Text) >= 50001 And CDbl(txtSA.Text) <= 100000 Then
            txtB.Text = 1

        ElseIf planNo = 5 And CDbl(txtSA.Text) >= 100001 Then
            txtB.Text = 2

        ElseIf planNo = 14 And CDbl(txtSA.Text) <= 50000 Then
            txtB.Text = 0

        ElseIf planNo = 14 And CDbl(txtSA.Text) >= 50001 And CDbl(txtSA.Text) <= 100000 Then
            txtB.Text = 1

        ElseIf planNo = 14 And CDbl(txtSA.Text) >= 100001 Then
            txtB.Text = 2

        ElseIf planNo = 43 And CDbl(txtSA.Text) < 500000 Then
            ' Plan 43 starts its bands at 500,000, so 499,999 gives 0 and 500,000 gives 1.
            txtB.Text = 0
        ElseIf planNo = 43 And CDbl(txtSA.Text) >= 500000 And CDbl(txtSA.Text) <= 2000000 Then
            ' Exactly 2,000,000 is caught here and gives 1, not 1.5, because this branch is tested
            ' first. Likewise, exactly 5,000,000 gives 1.5.
            txtB.Text = 1
        ElseIf planNo = 43 And CDbl(txtSA.Text) >= 2000000 And CDbl(txtSA.Text) <= 5000000 Then
            ' For example, 3,000,000 on plan 43 gives 1.5.
            txtB.Text = 1.5
        ElseIf planNo = 43 And CDbl(txtSA.Text) >= 5000000 Then
            txtB.Text = 2

        ElseIf planNo = 48 And CDbl(txtSA.Text) <= 50000 Then
            txtB.Text = 0
        ElseIf planNo = 48 And CDbl(txtSA.Text) >= 50001 And CDbl(txtSA.Text) <= 100000 Then
            txtB.Text = 1
        ElseIf planNo = 48 And CDbl(txtSA.Text) >= 100001 Then
            txtB.Text = 2

        ElseIf planNo = 75 And CDbl(txtSA.Text) <= 50000 Then
            txtB.Text = 0
        ElseIf planNo = 75 And CDbl(txtSA.Text) >= 50001 And CDbl(txtSA.Text) <= 100000 Then
            txtB.Text = 1
        ElseIf planNo = 75 And CDbl(txtSA.Text) >= 100001 Then
            txtB.Text = 2

        ElseIf planNo = 88 And CDbl(txtSA.Text) <= 50000 Then
            txtB.Text = 0
        ElseIf planNo = 88 And CDbl(txtSA.Text) >= 50001 And CDbl(txtSA.Text) <= 100000 Then
            txtB.Text = 1
        ElseIf planNo = 88 And CDbl(txtSA.Text) >= 100001 Then
            txtB.Text = 2
        ElseIf planNo = 89 And CDbl(txtSA.Text) <= 50000 Then
            txtB.Text = 0
        ElseIf planNo = 89 And CDbl(txtSA.Text) >= 50001 And CDbl(txtSA.Text) <= 100000 Then
            txtB.Text = 1
        ElseIf planNo = 89 And CDbl(txtSA.Text) >= 100001 Then
            txtB.Text = 2
        ElseIf planNo = 90 And CDbl(txtSA.Text) <= 50000 Then
            txtB.Text = 0
        ElseIf planNo = 90 And CDbl(txtSA.Text) >= 50001 And CDbl(txtSA.Text) <= 100000 Then
            txtB.Text = 1

        ElseIf planNo = 90 And CDbl(txtSA.Text) >= 100001 Then
            txtB.Text = 2

        ElseIf planNo = 91 And CDbl(txtSA.Text) <= 50000 Then
            txtB.Text = 0

        ElseIf planNo = 91 And CDbl(txtSA.Text) >= 50001 And CDbl(txtSA.Text) <= 100000 Then
            txtB.Text = 1
        ElseIf planNo = 91 And CDbl(txtSA.Text) >= 100001 Then
            txtB.Text = 2
        ElseIf planNo = 93 And CDbl(txtSA.Text) <= 50000 Then
            txtB.Text = 0
        ElseIf planNo = 93 And CDbl(txtSA.Text) >= 50001 And CDbl(txtSA.Text) <= 100000 Then
            txtB.Text = 1
        ElseIf planNo = 93 And CDbl(txtSA.Text) >= 100001 Then
            txtB.Text = 2

        ElseIf planNo = 102 And CDbl(txtSA.Text) <= 50000 Then
            txtB.Text = 0
        ElseIf planNo = 102 And CDbl(txtSA.Text) >= 50001 And CDbl(txtSA.Text) <= 100000 Then
            txtB.Text = 1
        ElseIf planNo = 102 And CDbl(txtSA.Text) >= 100001 Then
            txtB.Text = 2

        ElseIf planNo = 103 And CDbl(txtSA.Text) <= 50000 Then
            txtB.Text = 0
        ElseIf planNo = 103 And CDbl(txtSA.Text) >= 50001 And CDbl(txtSA.Text) <= 100000 Then
            txtB.Text = 1

        ElseIf planNo = 103 And CDbl(txtSA.Text) >= 100001 Then
            txtB.Text = 2

        ElseIf planNo = 106 And CDbl(txtSA.Text) <= 50000 Then
            txtB.Text = 0

        ElseIf planNo = 106 And CDbl(txtSA.Text) >= 50001 And CDbl(txtSA.Text) <= 100000 Then
            txtB.Text = 1

        ElseIf planNo = 106 And CDbl(txtSA.Text) >= 100001 Then
            txtB.Text = 2

        ElseIf planNo = 107 And CDbl(txtSA.Text) <= 50000 Then
            txtB.Text = 0

        ElseIf planNo = 107 And CDbl(txtSA.Text) >= 50001 And CDbl(txtSA.Text) <= 100000 Then
            txtB.Text = 1
        ElseIf planNo = 107 And CDbl(txtSA.Text) >= 100001 Then
            txtB.Text = 2

        ElseIf planNo = 108 And CDbl(txtSA.Text) <= 50000 Then
            txtB.Text = 0

        ElseIf planNo = 108 And CDbl(txtSA.Text) >= 50001 And CDbl(txtSA.Text) <= 100000 Then
            txtB.Text = 1

        ElseIf planNo = 108 And CDbl(txtSA.Text) >= 100001 Then
            txtB.Text = 2

        ElseIf planNo = 114 And CDbl(txtSA.Text) <= 50000 Then
            ' Plan 114 gets 2 in every band, whatever the sum.
            txtB.Text = 2

        ElseIf planNo = 114 And CDbl(txtSA.Text) >= 50001 And CDbl(txtSA.Text) <= 100000 Then
            txtB.Text = 2
        ElseIf planNo = 114 And CDbl(txtSA.Text) >= 100001 Then
            txtB.Text = 2

        ElseIf planNo = 133 And CDbl(txtSA.Text) <= 50000 Then
            txtB.Text = 0

        ElseIf planNo = 133 And CDbl(txtSA.Text) >= 50001 And CDbl(txtSA.Text) <= 100000 Then
            txtB.Text = 1
        ElseIf planNo = 133 And CDbl(txtSA.Text) >= 100001 Then
            txtB.Text = 2

        ElseIf planNo = 136 And CDbl(txtSA.Text) <= 50000 Then
            ' Plan 136 gives 0 below 100,000. It then steps 1 to 5 across six bands up to
            ' 5,000,000 and above.
            txtB.Text = 0
        ElseIf planNo = 136 And CDbl(txtSA.Text) >= 50001 And CDbl(txtSA.Text) < 100000 Then
            txtB.Text = 0
        ElseIf planNo = 136 And CDbl(txtSA.Text) >= 100000 And CDbl(txtSA.Text) <= 249999 Then
            ' Exactly 100,000 gives 1 here, because the plan 136 band before it stops below
            ' 100,000.
            txtB.Text = 1
        ElseIf planNo = 136 And CDbl(txtSA.Text) >= 250000 And CDbl(txtSA.Text) <= 499999 Then
            txtB.Text = 2
        ElseIf planNo = 136 And CDbl(txtSA.Text) >= 500000 And CDbl(txtSA.Text) <= 1999999 Then
            ' For example, 1,000,000 on plan 136 falls in the 500,000 to 1,999,999 band and gives
            ' 3.
            txtB.Text = 3
        ElseIf planNo = 136 And CDbl(txtSA.Text) >= 2000000 And CDbl(txtSA.Text) <= 4999999 Then
            txtB.Text = 4
        ElseIf planNo = 136 And CDbl(txtSA.Text) >= 5000000 Then
            txtB.Text = 5
        ElseIf planNo = 140 And CDbl(txtSA.Text) <= 50000 Then
            txtB.Text = 0
        ElseIf planNo = 140 And CDbl(txtSA.Text) >= 50001 And CDbl(txtSA.Text) <= 100000 Then
            ' Plan 140 gives 0 in all three bands.
            txtB.Text = 0
        ElseIf planNo = 140 And CDbl(txtSA.Text) >= 100001 Then
            txtB.Text = 0
        ElseIf planNo = 147 And CDbl(txtSA.Text) >= 500000 Then
            ' Plans 147 and 148 test the highest band first. Exactly 100,000 meets the 100,000 to
            ' 199,999 branch before the last one, so it gives 6, and only sums below 100,000 give
            ' 0.
            txtB.Text = 8
        ElseIf planNo = 147 And CDbl(txtSA.Text) >= 200000 And CDbl(txtSA.Text) <= 499999 Then
            txtB.Text = 7
        ElseIf planNo = 147 And CDbl(txtSA.Text) >= 100000 And CDbl(txtSA.Text) <= 199999 Then
            txtB.Text = 6

        ElseIf planNo = 147 And CDbl(txtSA.Text) <= 100000 Then
            txtB.Text = 0

        ElseIf planNo = 148 And CDbl(txtSA.Text) >= 500000 Then
            ' Plan 148 copies plan 147's bands and results.
            txtB.Text = 8
        ElseIf planNo = 148 And CDbl(txtSA.Text) >= 200000 And CDbl(txtSA.Text) <= 499999 Then
            txtB.Text = 7
        ElseIf planNo = 148 And CDbl(txtSA.Text) >= 100000 And CDbl(txtSA.Text) <= 199999 Then
            txtB.Text = 6

        ElseIf planNo = 148 And CDbl(txtSA.Text) <= 100000 Then
            txtB.Text = 0

        ElseIf planNo = 149 And CDbl(txtSA.Text) < 300000 Then
            txtB.Text = 0
        ElseIf planNo = 149 And CDbl(txtSA.Text) >= 300000 And CDbl(txtSA.Text) < 500000 Then
            txtB.Text = 1
        ElseIf planNo = 149 And CDbl(txtSA.Text) >= 500000 And CDbl(txtSA.Text) < 1000000 Then
            ' Plan 149 uses strict upper limits, so 500,000 itself already gives 1.5, as does
            ' 750,000.
            txtB.Text = 1.5
        ElseIf planNo = 149 And CDbl(txtSA.Text) >= 1000000 Then
            txtB.Text = 1.75

        ElseIf planNo = 152 And CDbl(txtSA.Text) < 300000 Then
            txtB.Text = 0
        ElseIf planNo = 152 And CDbl(txtSA.Text) >= 300000 And CDbl(txtSA.Text) < 500000 Then
            ' Plan 152 keeps plan 149's band limits with smaller results, so 400,000 gives 0.2.
            txtB.Text = 0.2
        ElseIf planNo = 152 And CDbl(txtSA.Text) >= 500000 And CDbl(txtSA.Text) < 1000000 Then
            txtB.Text = 0.4
        ElseIf planNo = 152 And CDbl(txtSA.Text) >= 1000000 Then
            txtB.Text = 0.5

        ElseIf planNo = 159 And CDbl(txtSA.Text) < 200000 Then
            txtB.Text = 0
        ElseIf planNo = 159 And CDbl(txtSA.Text) >= 200000 Then
            ' Exactly 200,000 on plan 159 gives 1.
            txtB.Text = 1

        ElseIf planNo = 160 And CDbl(txtSA.Text) < 100000 Then
            txtB.Text = 0
        ElseIf planNo = 160 And CDbl(txtSA.Text) >= 100000 And CDbl(txtSA.Text) <= 199999 Then
            ' For example, 150,000 on plan 160 gives 1, and 200,000 gives 2.
            txtB.Text = 1
        ElseIf planNo = 160 And CDbl(txtSA.Text) >= 200000 Then
            txtB.Text = 2


        ElseIf planNo = 162 And CDbl(txtSA.Text) < 5000000 Then
            txtB.Text = 0
        ElseIf planNo = 162 And CDbl(txtSA.Text) >= 5000000 Then
            ' Plan 162 only gets 0.5 from 5,000,000 upward; every sum below that gives 0.
            txtB.Text = 0.5

        ElseIf planNo = 164 And CDbl(txtSA.Text) > 0 Then
            ' Plans 164 and 165 give 0 for any positive sum.
            txtB.Text = 0

        ElseIf planNo = 165 And CDbl(txtSA.Text) > 0 Then
            txtB.Text = 0

        ElseIf planNo = 167 And CDbl(txtSA.Text) < 5000000 Then
            txtB.Text = 0
        ElseIf planNo = 167 And CDbl(txtSA.Text) > 5000000 Then
            txtB.Text = 0.5


        ElseIf planNo = 168 And CDbl(txtSA.Text) <= 105000 Then
            txtB.Text = 0
        ElseIf planNo = 168 And CDbl(txtSA.Text) >= 105000 Then
            ' Both plan 168 tests include 105,000, and the first one is tested first, so 105,000
            ' itself gives 0 while 105,001 gives 2.
            txtB.Text = 2

        ElseIf planNo = 169 And CDbl(txtSA.Text) <= 100000 Then
            txtB.Text = 0
        ElseIf planNo = 169 And CDbl(txtSA.Text) >= 105000 And CDbl(txtSA.Text) <= 300000 Then
            ' For example, 200,000 on plan 169 gives 1, and 305,000 gives 2.
            txtB.Text = 1
        ElseIf planNo = 169 And CDbl(txtSA.Text) >= 305000 Then
            txtB.Text = 2
        ElseIf planNo = 174 And CDbl(txtSA.Text) <= 50000 Then
            txtB.Text = 0
        ElseIf planNo = 174 And CDbl(txtSA.Text) >= 50001 And CDbl(txtSA.Text) <= 100000 Then
            txtB.Text = 1
        ElseIf planNo = 174 And CDbl(txtSA.Text) >= 100001 Then
            ' Plan 174 follows the common bands but tops out at 1.5 instead of 2.
            txtB.Text = 1.5
        ElseIf planNo = 175 And CDbl(txtSA.Text) < 50000 Then
            txtB.Text = 0
        ElseIf planNo = 175 And CDbl(txtSA.Text) >= 50000 And CDbl(txtSA.Text) <= 99999 Then
            ' Plan 175 starts its bands at exactly 50,000: 49,999 gives 0, 50,000 gives 5 and
            ' 150,000 gives 7.
            txtB.Text = 5
        ElseIf planNo = 175 And CDbl(txtSA.Text) >= 100000 And CDbl(txtSA.Text) <= 199999 Then
            txtB.Text = 7
        ElseIf planNo = 175 And CDbl(txtSA.Text) >= 200000 Then
            txtB.Text = 8
        ElseIf planNo = 177 And CDbl(txtSA.Text) >= 0 Then
            ' Plans 177, 180, 181 and 183 give 0 for any sum of zero or more.
            txtB.Text = 0
        ElseIf planNo = 178 And CDbl(txtSA.Text) < 200000 Then
            txtB.Text = 0
        ElseIf planNo = 178 And CDbl(txtSA.Text) >= 200000 And CDbl(txtSA.Text) <= 499999 Then
            ' For example, 300,000 on plan 178 gives 1.25, and 500,000 gives 2.25.
            txtB.Text = 1.25
        ElseIf planNo = 178 And CDbl(txtSA.Text) >= 500000 Then
            txtB.Text = 2.25
        ElseIf planNo = 179 And CDbl(txtSA.Text) < 100000 Then
            txtB.Text = 0
        ElseIf planNo = 179 And CDbl(txtSA.Text) >= 100000 And CDbl(txtSA.Text) <= 199999 Then
            ' For example, 150,000 on plan 179 gives 5, and 250,000 gives 7.5.
            txtB.Text = 5
        ElseIf planNo = 179 And CDbl(txtSA.Text) >= 200000 Then
            txtB.Text = 7.5
        ElseIf planNo = 180 And CDbl(txtSA.Text) >= 0 Then
            txtB.Text = 0
        ElseIf planNo = 181 And CDbl(txtSA.Text) >= 0 Then
            txtB.Text = 0
        ElseIf planNo = 183 And CDbl(txtSA.Text) >= 0 Then
            txtB.Text = 0
        ElseIf planNo = 184 And CDbl(txtSA.Text) < 300000 Then
            txtB.Text = 0
        ElseIf planNo = 184 And CDbl(txtSA.Text) >= 300000 And CDbl(txtSA.Text) <= 499999 Then
            ' Plans 184 and 185 share the same bands: 300,000 to 499,999 gives 1.5, and 500,000
            ' and above gives 2.
            txtB.Text = 1.5
        ElseIf planNo = 184 And CDbl(txtSA.Text) >= 500000 Then
            txtB.Text = 2
        ElseIf planNo = 185 And CDbl(txtSA.Text) < 300000 Then
            txtB.Text = 0
        ElseIf planNo = 185 And CDbl(txtSA.Text) >= 300000 And CDbl(txtSA.Text) <= 499999 Then
            txtB.Text = 1.5
        ElseIf planNo = 185 And CDbl(txtSA.Text) >= 500000 Then
            txtB.Text = 2
        ElseIf planNo = 807 And CDbl(txtSA.Text) < 199999 Then
            txtB.Text = 0
        ElseIf planNo = 807 And CDbl(txtSA.Text) >= 200000 And CDbl(txtSA.Text) <= 499999 Then
            ' For example, 300,000 on plan 807 gives 2, and 600,000 gives 3.
            txtB.Text = 2
        ElseIf planNo = 807 And CDbl(txtSA.Text) >= 500000 Then
            txtB.Text = 3

        ElseIf planNo = 807 And CDbl(txtSA.Text) < 199999 And CDbl(cmbPPT.Text) = 1 Then
            ' Any plan not matched above reaches the plan 807 paying-term tests. Because And
            ' evaluates every operand, cmbPPT.Text goes through CDbl there whatever the plan, so
            ' an empty or non-numeric paying term throws InvalidCastException at that point.
            txtB.Text = 0
        ElseIf planNo = 807 And CDbl(txtSA.Text) >= 200000 And CDbl(txtSA.Text) <= 499999 And CDbl(cmbPPT.Text) = 1 Then
            txtB.Text = 4
        ElseIf planNo = 807 And CDbl(txtSA.Text) >= 500000 And CDbl(cmbPPT.Text) = 1 Then
            txtB.Text = 6


        ElseIf planNo = 186 And cmbPPT.Text = 3 And cmbYer.Text = "1st" And CDbl(txtSA.Text) < 200000 Then
            ' Comparing cmbPPT.Text with the number 3 converts the text to Double, so "3" and
            ' "3.0" both match. cmbYer.Text must equal "1st" or "Sub" exactly. Any other term or
            ' year text for plan 186 leaves txtB unchanged.
            txtB.Text = 0
        ElseIf planNo = 186 And cmbPPT.Text = 3 And cmbYer.Text = "Sub" And CDbl(txtSA.Text) < 200000 Then
            ' Below 200,000, plan 186 gives 0 in both years for each of terms 3, 4 and 5.
            txtB.Text = 0

        ElseIf planNo = 186 And cmbPPT.Text = 3 And cmbYer.Text = "1st" And CDbl(txtSA.Text) >= 200000 And CDbl(txtSA.Text) < 300000 Then
            ' First-year rates for plan 186 are the same for every term: 7.5, 10, 12.5, then 15 as
            ' the sum rises through 200,000, 300,000, 500,000 and 1,000,000.
            txtB.Text = 7.5
        ElseIf planNo = 186 And cmbPPT.Text = 3 And cmbYer.Text = "Sub" And CDbl(txtSA.Text) >= 200000 And CDbl(txtSA.Text) < 300000 Then
            ' Each "Sub" rate equals the first-year rate divided by (term − 1), rounded down to a
            ' multiple of 0.05. For term 3: 7.5 / 2 = 3.75.
            txtB.Text = 3.75

        ElseIf planNo = 186 And cmbPPT.Text = 3 And cmbYer.Text = "1st" And CDbl(txtSA.Text) >= 300000 And CDbl(txtSA.Text) < 500000 Then
            txtB.Text = 10
        ElseIf planNo = 186 And cmbPPT.Text = 3 And cmbYer.Text = "Sub" And CDbl(txtSA.Text) >= 300000 And CDbl(txtSA.Text) < 500000 Then
            ' For term 3: 10 / 2 = 5.
            txtB.Text = 5

        ElseIf planNo = 186 And cmbPPT.Text = 3 And cmbYer.Text = "1st" And CDbl(txtSA.Text) >= 500000 And CDbl(txtSA.Text) < 1000000 Then
            txtB.Text = 12.5
        ElseIf planNo = 186 And cmbPPT.Text = 3 And cmbYer.Text = "Sub" And CDbl(txtSA.Text) >= 500000 And CDbl(txtSA.Text) < 1000000 Then
            txtB.Text = 6.25

        ElseIf planNo = 186 And cmbPPT.Text = 3 And cmbYer.Text = "1st" And CDbl(txtSA.Text) >= 1000000 Then
            txtB.Text = 15
        ElseIf planNo = 186 And cmbPPT.Text = 3 And cmbYer.Text = "Sub" And CDbl(txtSA.Text) >= 1000000 Then
            ' For term 3: 15 / 2 = 7.5.
            txtB.Text = 7.5

        ElseIf planNo = 186 And cmbPPT.Text = 4 And cmbYer.Text = "1st" And CDbl(txtSA.Text) < 200000 Then
            txtB.Text = 0
        ElseIf planNo = 186 And cmbPPT.Text = 4 And cmbYer.Text = "Sub" And CDbl(txtSA.Text) < 200000 Then
            txtB.Text = 0

        ElseIf planNo = 186 And cmbPPT.Text = 4 And cmbYer.Text = "1st" And CDbl(txtSA.Text) >= 200000 And CDbl(txtSA.Text) < 300000 Then
            txtB.Text = 7.5
        ElseIf planNo = 186 And cmbPPT.Text = 4 And cmbYer.Text = "Sub" And CDbl(txtSA.Text) >= 200000 And CDbl(txtSA.Text) < 300000 Then
            ' For term 4: 7.5 / 3 = 2.5.
            txtB.Text = 2.5


        ElseIf planNo = 186 And cmbPPT.Text = 4 And cmbYer.Text = "1st" And CDbl(txtSA.Text) >= 300000 And CDbl(txtSA.Text) < 500000 Then
            txtB.Text = 10
        ElseIf planNo = 186 And cmbPPT.Text = 4 And cmbYer.Text = "Sub" And CDbl(txtSA.Text) >= 300000 And CDbl(txtSA.Text) < 500000 Then
            ' For term 4: 10 / 3 = 3.333, which rounds down to 3.3.
            txtB.Text = 3.3

        ElseIf planNo = 186 And cmbPPT.Text = 4 And cmbYer.Text = "1st" And CDbl(txtSA.Text) >= 500000 And CDbl(txtSA.Text) < 1000000 Then
            txtB.Text = 12.5
        ElseIf planNo = 186 And cmbPPT.Text = 4 And cmbYer.Text = "Sub" And CDbl(txtSA.Text) >= 500000 And CDbl(txtSA.Text) < 1000000 Then
            ' For term 4: 12.5 / 3 = 4.1667, which rounds down to 4.15.
            txtB.Text = 4.15

        ElseIf planNo = 186 And cmbPPT.Text = 4 And cmbYer.Text = "1st" And CDbl(txtSA.Text) >= 1000000 Then
            txtB.Text = 15
        ElseIf planNo = 186 And cmbPPT.Text = 4 And cmbYer.Text = "Sub" And CDbl(txtSA.Text) >= 1000000 Then
            ' For term 4: 15 / 3 = 5.
            txtB.Text = 5

        ElseIf planNo = 186 And cmbPPT.Text = 5 And cmbYer.Text = "1st" And CDbl(txtSA.Text) < 200000 Then
            txtB.Text = 0
        ElseIf planNo = 186 And cmbPPT.Text = 5 And cmbYer.Text = "Sub" And CDbl(txtSA.Text) < 200000 Then
            txtB.Text = 0

        ElseIf planNo = 186 And cmbPPT.Text = 5 And cmbYer.Text = "1st" And CDbl(txtSA.Text) >= 200000 And CDbl(txtSA.Text) < 300000 Then
            txtB.Text = 7.5
        ElseIf planNo = 186 And cmbPPT.Text = 5 And cmbYer.Text = "Sub" And CDbl(txtSA.Text) >= 200000 And CDbl(txtSA.Text) < 300000 Then
            ' For term 5: 7.5 / 4 = 1.875, which rounds down to 1.85.
            txtB.Text = 1.85


        ElseIf planNo = 186 And cmbPPT.Text = 5 And cmbYer.Text = "1st" And CDbl(txtSA.Text) >= 300000 And CDbl(txtSA.Text) < 500000 Then
            txtB.Text = 10
        ElseIf planNo = 186 And cmbPPT.Text = 5 And cmbYer.Text = "Sub" And CDbl(txtSA.Text) >= 300000 And CDbl(txtSA.Text) < 500000 Then
            ' For term 5: 10 / 4 = 2.5.
            txtB.Text = 2.5

        ElseIf planNo = 186 And cmbPPT.Text = 5 And cmbYer.Text = "1st" And CDbl(txtSA.Text) >= 500000 And CDbl(txtSA.Text) < 1000000 Then
            txtB.Text = 12.5
        ElseIf planNo = 186 And cmbPPT.Text = 5 And cmbYer.Text = "Sub" And CDbl(txtSA.Text) >= 500000 And CDbl(txtSA.Text) < 1000000 Then
            ' For term 5: 12.5 / 4 = 3.125, which rounds down to 3.1.
            txtB.Text = 3.1

        ElseIf planNo = 186 And cmbPPT.Text = 5 And cmbYer.Text = "1st" And CDbl(txtSA.Text) >= 1000000 Then
            txtB.Text = 15
        ElseIf planNo = 186 And cmbPPT.Text = 5 And cmbYer.Text = "Sub" And CDbl(txtSA.Text) >= 1000000 Then
            ' For term 5: 15 / 4 = 3.75.
            txtB.Text = 3.75

        End If
    End Sub

    ''' <summary>
    ''' Each CDbl throws on empty or non-numeric text. Any mode other than these six exact strings
    ''' leaves txtPremium unchanged.
    ''' </summary>
    Friend Sub Premium_Calc(ByVal cmbMode As Control, ByVal txtMainFactors As Control, ByVal txtYRebate As Control, ByVal txtHyRebate As Control, ByVal txtB As Control, ByVal txtSA As Control, ByVal txtAccidentFigure As Control, ByVal txtPremium As Control)
        ' All seven locals are Doubles starting at 0, and each mode branch uses only some of them.
        ' The method reads boxes that other methods here fill: Factors fills the factor and both
        ' rebates, LargeSum fills txtB and AccidentBenefit fills the accident figure. Those must
        ' run first for the premium to match the current plan, age, term and sum.
        Dim Y_Before, YF, MF, Prem_B4, Sum_Assured, SA_Y, Prem As Double

        ' Mode is compared as exact text, including its capitals and the hyphen in Half-Yearly.
        If cmbMode.Text = "Yearly" Then
            ' Only Yearly and Half-Yearly take the rebate off the main factor. For example, factor
            ' 50 at 2% gives 49, less txtB 1 gives 48, times 100 for a sum assured of 100000 gives
            ' 4800.
            Y_Before = CDbl(txtMainFactors.Text) * CDbl(txtYRebate.Text) / 100
            YF = CDbl(txtMainFactors.Text) - Y_Before
            Prem_B4 = YF - CDbl(txtB.Text)
            ' Sum assured is counted in thousands because the factor is a premium per thousand, so
            ' 250,000 becomes 250.
            Sum_Assured = CDbl(txtSA.Text) / 1000
            ' The accident figure is added after the rebates and is not itself reduced by them.
            Prem = Prem_B4 * Sum_Assured + CDbl(txtAccidentFigure.Text)
            ' CLng rounds halves to the nearest even number, so 2.5 shows as 2.
            txtPremium.Text = CLng(Prem)

        ElseIf cmbMode.Text = "Half-Yearly" Then
            ' Half-Yearly uses the half-yearly rebate instead of the yearly one. For example,
            ' factor 50 at 1% gives 49.5, less txtB 1 gives 48.5, times 100 gives 4850, plus an
            ' accident figure of 100 gives 4950, and halving gives 2475.
            Y_Before = CDbl(txtMainFactors.Text) * CDbl(txtHyRebate.Text) / 100
            YF = CDbl(txtMainFactors.Text) - Y_Before
            Prem_B4 = YF - CDbl(txtB.Text)
            Sum_Assured = CDbl(txtSA.Text) / 1000
            ' The whole yearly amount, accident figure included, is halved.
            Prem = (Prem_B4 * Sum_Assured + CDbl(txtAccidentFigure.Text)) / 2
            txtPremium.Text = CLng(Prem)

        ElseIf cmbMode.Text = "Quarterly" Then
            ' Quarterly, Monthly, SSS and Single ignore both rebate percentages and use the factor
            ' less txtB directly. For example, factor 50 less 1 gives 49, times 100 gives 4900,
            ' plus 100 gives 5000, and a quarter of that is 1250.
            Prem_B4 = CDbl(txtMainFactors.Text) - CDbl(txtB.Text)
            Sum_Assured = CDbl(txtSA.Text) / 1000
            Prem = (Prem_B4 * Sum_Assured + CDbl(txtAccidentFigure.Text)) / 4
            txtPremium.Text = CLng(Prem)

        ElseIf cmbMode.Text = "Monthly" Then
            Prem_B4 = CDbl(txtMainFactors.Text) - CDbl(txtB.Text)
            SA_Y = CDbl(txtSA.Text) / 1000
            ' YF is reused here to hold the full yearly premium, accident figure included, rather
            ' than the rebated factor it holds in the first two modes.
            YF = Prem_B4 * SA_Y + CDbl(txtAccidentFigure.Text)
            ' Monthly adds a 5% loading before splitting by 12, so a yearly 1200 becomes 1260,
            ' then 105 a month.
            MF = (YF * 5 / 100) + YF
            Prem = MF / 12
            txtPremium.Text = CLng(Prem)

        ElseIf cmbMode.Text = "SSS" Then
            Prem_B4 = CDbl(txtMainFactors.Text) - CDbl(txtB.Text)
            Sum_Assured = CDbl(txtSA.Text) / 1000
            ' SSS divides by 12 with no loading, unlike Monthly.
            Prem = (Prem_B4 * Sum_Assured + CDbl(txtAccidentFigure.Text)) / 12
            ' With a yearly amount of 1200, SSS gives 100 where Monthly gives 105.
            txtPremium.Text = CLng(Prem)

        ElseIf cmbMode.Text = "Single" Then
            Prem_B4 = CDbl(txtMainFactors.Text) - CDbl(txtB.Text)
            Sum_Assured = CDbl(txtSA.Text) / 1000
            ' Single takes the full yearly amount with no division and no rebate: factor 50 less
            ' 1, times 100, plus 100 gives 5000.
            Prem = Prem_B4 * Sum_Assured + CDbl(txtAccidentFigure.Text)
            txtPremium.Text = CLng(Prem)
        End If
    End Sub

    ''' <summary>
    ''' Sets txtAccidentFigure from the plan code. Most plans use one unit per thousand of sum
    ''' assured, so 100000 gives 100. Some plans use 0, and 162, 168 and 169 use a tabled rate. A
    ''' plan code not listed here leaves the previous figure in place.
    ''' </summary>
    Friend Sub AccidentBenefit(ByVal cmbPlan_Name As Control, ByVal cmbTerm As Control, ByVal cmbPPT As Control, ByVal txtSA As Control, ByVal txtAccidentFigure As Control)
        ' Each plan test is a separate If rather than an ElseIf, so every one of them is checked
        ' on each call. The plan code is compared as exact text, so "05" or " 5" matches nothing
        ' here, while LargeSum, which converts the plan with CInt, treats "05" as 5.
        If cmbPlan_Name.Text = "2" Then
            ' Plan 2 converts the sum assured with CLng, so a fractional entry is rounded before
            ' the division, unlike the other plans.
            txtAccidentFigure.Text = (CLng(txtSA.Text) / 1000).ToString()
        End If
        If cmbPlan_Name.Text = "5" Then
            ' The / operator gives a Double, so a sum of 150500 gives 150.5.
            txtAccidentFigure.Text = CDbl(txtSA.Text) / 1000
        End If
        If cmbPlan_Name.Text = "14" Then
            txtAccidentFigure.Text = CDbl(txtSA.Text) / 1000
        End If
        If cmbPlan_Name.Text = "41" Then
            ' Plans 41, 50 and 43 carry no accident figure. Plans 41 and 50 are set here, although
            ' LargeSum has no branch for them.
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
        ' Plans 162, 168 and 169 read a rate per thousand from their own table, keyed by the term
        ' and paying term text, each through its own connection field.
        If cmbPlan_Name.Text = "162" Then
            Dim dr13 As OleDb.OleDbDataReader
            Try
                ' The connection opens only when closed, so one still open from an earlier call is
                ' reused rather than opened a second time, which would throw.
                If objcon13.conL.State = ConnectionState.Closed Then
                    objcon13.conL.Open()
                End If
                ' OLE DB binds the ? placeholders by position, not by name, so the parameters must
                ' be added Term first, then PPT.
                cmd13 = New OleDb.OleDbCommand("select Rates from Acc_162 where (Term=? and PPT=?)", objcon13.conL)
                cmd13.Parameters.AddWithValue("@Term", cmbTerm.Text)
                cmd13.Parameters.AddWithValue("@PPT", cmbPPT.Text)
                ' Only the first matching row is read; further rows with the same term and paying
                ' term are ignored.
                dr13 = cmd13.ExecuteReader()
                ' If no row matches this term and paying term, the box keeps whatever figure it
                ' held before.
                If dr13.Read Then
                    If IsDBNull(dr13("Rates")) Then
                        ' A stored null counts as a rate of 0.
                        txtAccidentFigure.Text = 0
                    Else
                        ' The tabled rate applies per thousand of sum assured: a rate of 1.5 with
                        ' 200000 gives 300.
                        txtAccidentFigure.Text = dr13("Rates") * (CDbl(txtSA.Text) / 1000)
                    End If
                End If
                ' The reader is closed before the connection, since a connection cannot run
                ' another command while a reader is open on it.
                dr13.Close()
                objcon13.conL.Close()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If
        ' Plan 164 has no accident figure, but plan 165, tested next, uses one unit per thousand.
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
                ' Plan 168 repeats the plan 162 lookup against Acc_168, with the same
                ' Term-then-PPT parameter order and the same handling of a null or missing row.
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
                ' Plan 169 does the same against Acc_169, through objcon15.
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
        ' Plan 171 is only set here; LargeSum has no branch for it.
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
            ' Plan 186 gets no accident figure for any term or paying term, although LargeSum's
            ' rebate for it depends on both.
            txtAccidentFigure.Text = 0
        End If
    End Sub

    ''' <summary>
    ''' Sets cmbPPT to the premium paying term of the plan and term in PlanTerms. If no row
    ''' matches, the box keeps the term it held before.
    ''' </summary>
    Friend Sub PlanPPT(ByVal planNo As String, ByVal term As String, ByVal cmbPPT As Control)
        ' AccidentBenefit for plans 162, 168 and 169, and LargeSum for plans 807 and 186, read the
        ' paying term from cmbPPT. This lookup therefore has to run before them whenever the plan
        ' or term changes.
        Dim dr17 As OleDb.OleDbDataReader
        Try
            If objcon17.conL.State = ConnectionState.Closed Then
                objcon17.conL.Open()
            End If
            ' Plan_No is bound before Term to match the order of the placeholders.
            cmd17 = New OleDb.OleDbCommand("select PPT from PlanTerms where (Plan_No=? and Term=?)", objcon17.conL)
            cmd17.Parameters.AddWithValue("@Plan_No", planNo)
            cmd17.Parameters.AddWithValue("@Term", term)
            dr17 = cmd17.ExecuteReader()
            If dr17.Read Then
                If IsDBNull(dr17("PPT")) Then
                    ' A null PPT writes 0, which matches none of the plan 186 terms that LargeSum
                    ' tests.
                    cmbPPT.Text = 0
                Else
                    ' The stored value is assigned as an object and turned into text by late
                    ' binding.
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
    Friend Sub Factors(ByVal planNo As String, ByVal age As String, ByVal term As String, ByVal txtMainFactors As Control, ByVal txtYRebate As Control, ByVal txtHyRebate As Control)
        ' The three output boxes are filled from one row, so Premium_Calc sees a factor and
        ' rebates from the same plan, age and term.
        Dim dr16 As OleDb.OleDbDataReader
        Try
            If objcon16.conL.State = ConnectionState.Closed Then
                objcon16.conL.Open()
            End If
            ' Select * lets the reader fetch Factors, Y_Rebate and HY_Rebate by name. If a column
            ' is missing, the read throws and the catch shows its message.
            cmd16 = New OleDb.OleDbCommand("select * from PremiumRates where (Plan_No=? and Age=? and Term=?)", objcon16.conL)
            ' Parameters are added in the order Plan_No, Age, Term, the same order as the
            ' placeholders.
            cmd16.Parameters.AddWithValue("@Plan_No", planNo)
            cmd16.Parameters.AddWithValue("@Age", age)
            cmd16.Parameters.AddWithValue("@Term", term)
            dr16 = cmd16.ExecuteReader()
            If dr16.Read Then
                ' Each null column becomes 0 on its own, so a row with a factor but no rebates
                ' still prices with no rebate.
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
End Module
