''' <summary>
''' The large-sum rebate shared by frmPresentation, frmNewClient and frmMultiPlan: each form hands in its own
''' sum assured, plan number, paying term, year and rebate boxes.
''' </summary>
Module LargeSumRebate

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
            txtB.Text = 0
        ElseIf planNo = 43 And CDbl(txtSA.Text) >= 500000 And CDbl(txtSA.Text) <= 2000000 Then
            ' Exactly 2,000,000 is caught here and gives 1, not 1.5, because this branch is tested
            ' first. Likewise, exactly 5,000,000 gives 1.5.
            txtB.Text = 1
        ElseIf planNo = 43 And CDbl(txtSA.Text) >= 2000000 And CDbl(txtSA.Text) <= 5000000 Then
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
            txtB.Text = 1
        ElseIf planNo = 136 And CDbl(txtSA.Text) >= 250000 And CDbl(txtSA.Text) <= 499999 Then
            txtB.Text = 2
        ElseIf planNo = 136 And CDbl(txtSA.Text) >= 500000 And CDbl(txtSA.Text) <= 1999999 Then
            txtB.Text = 3
        ElseIf planNo = 136 And CDbl(txtSA.Text) >= 2000000 And CDbl(txtSA.Text) <= 4999999 Then
            txtB.Text = 4
        ElseIf planNo = 136 And CDbl(txtSA.Text) >= 5000000 Then
            txtB.Text = 5
        ElseIf planNo = 140 And CDbl(txtSA.Text) <= 50000 Then
            txtB.Text = 0
        ElseIf planNo = 140 And CDbl(txtSA.Text) >= 50001 And CDbl(txtSA.Text) <= 100000 Then
            txtB.Text = 0
        ElseIf planNo = 140 And CDbl(txtSA.Text) >= 100001 Then
            txtB.Text = 0
        ElseIf planNo = 147 And CDbl(txtSA.Text) >= 500000 Then
            txtB.Text = 8
        ElseIf planNo = 147 And CDbl(txtSA.Text) >= 200000 And CDbl(txtSA.Text) <= 499999 Then
            txtB.Text = 7
        ElseIf planNo = 147 And CDbl(txtSA.Text) >= 100000 And CDbl(txtSA.Text) <= 199999 Then
            txtB.Text = 6

        ElseIf planNo = 147 And CDbl(txtSA.Text) <= 100000 Then
            txtB.Text = 0

        ElseIf planNo = 148 And CDbl(txtSA.Text) >= 500000 Then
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
            txtB.Text = 1.5
        ElseIf planNo = 149 And CDbl(txtSA.Text) >= 1000000 Then
            txtB.Text = 1.75

        ElseIf planNo = 152 And CDbl(txtSA.Text) < 300000 Then
            txtB.Text = 0
        ElseIf planNo = 152 And CDbl(txtSA.Text) >= 300000 And CDbl(txtSA.Text) < 500000 Then
            txtB.Text = 0.2
        ElseIf planNo = 152 And CDbl(txtSA.Text) >= 500000 And CDbl(txtSA.Text) < 1000000 Then
            txtB.Text = 0.4
        ElseIf planNo = 152 And CDbl(txtSA.Text) >= 1000000 Then
            txtB.Text = 0.5

        ElseIf planNo = 159 And CDbl(txtSA.Text) < 200000 Then
            txtB.Text = 0
        ElseIf planNo = 159 And CDbl(txtSA.Text) >= 200000 Then
            txtB.Text = 1

        ElseIf planNo = 160 And CDbl(txtSA.Text) < 100000 Then
            txtB.Text = 0
        ElseIf planNo = 160 And CDbl(txtSA.Text) >= 100000 And CDbl(txtSA.Text) <= 199999 Then
            txtB.Text = 1
        ElseIf planNo = 160 And CDbl(txtSA.Text) >= 200000 Then
            txtB.Text = 2


        ElseIf planNo = 162 And CDbl(txtSA.Text) < 5000000 Then
            txtB.Text = 0
        ElseIf planNo = 162 And CDbl(txtSA.Text) >= 5000000 Then
            txtB.Text = 0.5

        ElseIf planNo = 164 And CDbl(txtSA.Text) > 0 Then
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
            txtB.Text = 2

        ElseIf planNo = 169 And CDbl(txtSA.Text) <= 100000 Then
            txtB.Text = 0
        ElseIf planNo = 169 And CDbl(txtSA.Text) >= 105000 And CDbl(txtSA.Text) <= 300000 Then
            txtB.Text = 1
        ElseIf planNo = 169 And CDbl(txtSA.Text) >= 305000 Then
            txtB.Text = 2
        ElseIf planNo = 174 And CDbl(txtSA.Text) <= 50000 Then
            txtB.Text = 0
        ElseIf planNo = 174 And CDbl(txtSA.Text) >= 50001 And CDbl(txtSA.Text) <= 100000 Then
            txtB.Text = 1
        ElseIf planNo = 174 And CDbl(txtSA.Text) >= 100001 Then
            txtB.Text = 1.5
        ElseIf planNo = 175 And CDbl(txtSA.Text) < 50000 Then
            txtB.Text = 0
        ElseIf planNo = 175 And CDbl(txtSA.Text) >= 50000 And CDbl(txtSA.Text) <= 99999 Then
            txtB.Text = 5
        ElseIf planNo = 175 And CDbl(txtSA.Text) >= 100000 And CDbl(txtSA.Text) <= 199999 Then
            txtB.Text = 7
        ElseIf planNo = 175 And CDbl(txtSA.Text) >= 200000 Then
            txtB.Text = 8
        ElseIf planNo = 177 And CDbl(txtSA.Text) >= 0 Then
            txtB.Text = 0
        ElseIf planNo = 178 And CDbl(txtSA.Text) < 200000 Then
            txtB.Text = 0
        ElseIf planNo = 178 And CDbl(txtSA.Text) >= 200000 And CDbl(txtSA.Text) <= 499999 Then
            txtB.Text = 1.25
        ElseIf planNo = 178 And CDbl(txtSA.Text) >= 500000 Then
            txtB.Text = 2.25
        ElseIf planNo = 179 And CDbl(txtSA.Text) < 100000 Then
            txtB.Text = 0
        ElseIf planNo = 179 And CDbl(txtSA.Text) >= 100000 And CDbl(txtSA.Text) <= 199999 Then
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
            txtB.Text = 2
        ElseIf planNo = 807 And CDbl(txtSA.Text) >= 500000 Then
            txtB.Text = 3

        ElseIf planNo = 807 And CDbl(txtSA.Text) < 199999 And CDbl(cmbPPT.Text) = 1 Then
            txtB.Text = 0
        ElseIf planNo = 807 And CDbl(txtSA.Text) >= 200000 And CDbl(txtSA.Text) <= 499999 And CDbl(cmbPPT.Text) = 1 Then
            txtB.Text = 4
        ElseIf planNo = 807 And CDbl(txtSA.Text) >= 500000 And CDbl(cmbPPT.Text) = 1 Then
            txtB.Text = 6


        ElseIf planNo = 186 And cmbPPT.Text = 3 And cmbYer.Text = "1st" And CDbl(txtSA.Text) < 200000 Then
            txtB.Text = 0
        ElseIf planNo = 186 And cmbPPT.Text = 3 And cmbYer.Text = "Sub" And CDbl(txtSA.Text) < 200000 Then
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
            txtB.Text = 5

        ElseIf planNo = 186 And cmbPPT.Text = 3 And cmbYer.Text = "1st" And CDbl(txtSA.Text) >= 500000 And CDbl(txtSA.Text) < 1000000 Then
            txtB.Text = 12.5
        ElseIf planNo = 186 And cmbPPT.Text = 3 And cmbYer.Text = "Sub" And CDbl(txtSA.Text) >= 500000 And CDbl(txtSA.Text) < 1000000 Then
            txtB.Text = 6.25

        ElseIf planNo = 186 And cmbPPT.Text = 3 And cmbYer.Text = "1st" And CDbl(txtSA.Text) >= 1000000 Then
            txtB.Text = 15
        ElseIf planNo = 186 And cmbPPT.Text = 3 And cmbYer.Text = "Sub" And CDbl(txtSA.Text) >= 1000000 Then
            txtB.Text = 7.5

        ElseIf planNo = 186 And cmbPPT.Text = 4 And cmbYer.Text = "1st" And CDbl(txtSA.Text) < 200000 Then
            txtB.Text = 0
        ElseIf planNo = 186 And cmbPPT.Text = 4 And cmbYer.Text = "Sub" And CDbl(txtSA.Text) < 200000 Then
            txtB.Text = 0

        ElseIf planNo = 186 And cmbPPT.Text = 4 And cmbYer.Text = "1st" And CDbl(txtSA.Text) >= 200000 And CDbl(txtSA.Text) < 300000 Then
            txtB.Text = 7.5
        ElseIf planNo = 186 And cmbPPT.Text = 4 And cmbYer.Text = "Sub" And CDbl(txtSA.Text) >= 200000 And CDbl(txtSA.Text) < 300000 Then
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
            txtB.Text = 2.5

        ElseIf planNo = 186 And cmbPPT.Text = 5 And cmbYer.Text = "1st" And CDbl(txtSA.Text) >= 500000 And CDbl(txtSA.Text) < 1000000 Then
            txtB.Text = 12.5
        ElseIf planNo = 186 And cmbPPT.Text = 5 And cmbYer.Text = "Sub" And CDbl(txtSA.Text) >= 500000 And CDbl(txtSA.Text) < 1000000 Then
            ' For term 5: 12.5 / 4 = 3.125, which rounds down to 3.1.
            txtB.Text = 3.1

        ElseIf planNo = 186 And cmbPPT.Text = 5 And cmbYer.Text = "1st" And CDbl(txtSA.Text) >= 1000000 Then
            txtB.Text = 15
        ElseIf planNo = 186 And cmbPPT.Text = 5 And cmbYer.Text = "Sub" And CDbl(txtSA.Text) >= 1000000 Then
            txtB.Text = 3.75

        End If
    End Sub
End Module
