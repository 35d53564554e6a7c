Partial Class frmCalc
    Inherits System.Windows.Forms.Form

    'NOTE: The following PROCEDURE is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCalc))
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.txtPremPremium = New System.Windows.Forms.TextBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.Button4 = New System.Windows.Forms.Button
        Me.txtPremAge = New System.Windows.Forms.TextBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.cmbPremYer = New System.Windows.Forms.ComboBox
        Me.cmbPremPPT = New System.Windows.Forms.ComboBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.txtPremTerm = New System.Windows.Forms.ComboBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.cmbPremPlan_No = New System.Windows.Forms.ComboBox
        Me.cmbPremMode = New System.Windows.Forms.ComboBox
        Me.txtPremSA = New System.Windows.Forms.TextBox
        Me.cmbPremPlan_Name = New System.Windows.Forms.ComboBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Button1 = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtMatuAmt = New System.Windows.Forms.TextBox
        Me.txtMatuFAB = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtMatuBonusRate = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtMatuPTerm = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtMatuSA = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.Label6 = New System.Windows.Forms.Label
        Me.Button3 = New System.Windows.Forms.Button
        Me.Label7 = New System.Windows.Forms.Label
        Me.cmbLSPremiumYears = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.dtpLSIssue_Date = New System.Windows.Forms.DateTimePicker
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.txtLSSA = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.cmbLSTerm = New System.Windows.Forms.ComboBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.txtLSPlan_No = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.cmbLSPlan_Name = New System.Windows.Forms.ComboBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.txtLSRSurrender = New System.Windows.Forms.TextBox
        Me.txtLSRLoan = New System.Windows.Forms.TextBox
        Me.txtLSRPaidup = New System.Windows.Forms.TextBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.txtMoneyBack = New System.Windows.Forms.TextBox
        Me.txtHyRebate = New System.Windows.Forms.TextBox
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.txtMinTerm = New System.Windows.Forms.TextBox
        Me.txtReinvestment = New System.Windows.Forms.TextBox
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.txtAccident = New System.Windows.Forms.TextBox
        Me.txtB = New System.Windows.Forms.TextBox
        Me.txtYRebate = New System.Windows.Forms.TextBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.txtAccidentFigure = New System.Windows.Forms.TextBox
        Me.txtMinAge = New System.Windows.Forms.TextBox
        Me.txtLsa1000 = New System.Windows.Forms.TextBox
        Me.txtMainFactors = New System.Windows.Forms.TextBox
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.txtLsa100 = New System.Windows.Forms.TextBox
        Me.Label48 = New System.Windows.Forms.Label
        Me.txtMaxAge = New System.Windows.Forms.TextBox
        Me.txtLsa50 = New System.Windows.Forms.TextBox
        Me.txtMaxTerm = New System.Windows.Forms.TextBox
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.txtLSMonth = New System.Windows.Forms.TextBox
        Me.txtLSBonus = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.txtLSSFactors = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtRevBrokenFactor = New System.Windows.Forms.TextBox
        Me.txtRevFactor = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtRevModeCalcu = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtRevDay = New System.Windows.Forms.TextBox
        Me.txtRevMonth = New System.Windows.Forms.TextBox
        Me.txtRevYear = New System.Windows.Forms.TextBox
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(25, 27)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(434, 359)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.txtPremPremium)
        Me.TabPage1.Controls.Add(Me.Label36)
        Me.TabPage1.Controls.Add(Me.Button4)
        Me.TabPage1.Controls.Add(Me.txtPremAge)
        Me.TabPage1.Controls.Add(Me.Label35)
        Me.TabPage1.Controls.Add(Me.cmbPremYer)
        Me.TabPage1.Controls.Add(Me.cmbPremPPT)
        Me.TabPage1.Controls.Add(Me.Label28)
        Me.TabPage1.Controls.Add(Me.txtPremTerm)
        Me.TabPage1.Controls.Add(Me.Label29)
        Me.TabPage1.Controls.Add(Me.cmbPremPlan_No)
        Me.TabPage1.Controls.Add(Me.cmbPremMode)
        Me.TabPage1.Controls.Add(Me.txtPremSA)
        Me.TabPage1.Controls.Add(Me.cmbPremPlan_Name)
        Me.TabPage1.Controls.Add(Me.Label30)
        Me.TabPage1.Controls.Add(Me.Label31)
        Me.TabPage1.Controls.Add(Me.Label33)
        Me.TabPage1.Controls.Add(Me.Label34)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(426, 333)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Premium Calculator"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'txtPremPremium
        '
        Me.txtPremPremium.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPremPremium.Location = New System.Drawing.Point(197, 247)
        Me.txtPremPremium.Name = "txtPremPremium"
        Me.txtPremPremium.Size = New System.Drawing.Size(118, 23)
        Me.txtPremPremium.TabIndex = 107
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(127, 249)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(63, 17)
        Me.Label36.TabIndex = 106
        Me.Label36.Text = "Premium"
        '
        'Button4
        '
        Me.Button4.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.Button4.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.Button4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightGray
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.Location = New System.Drawing.Point(129, 170)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(186, 39)
        Me.Button4.TabIndex = 105
        Me.Button4.Text = "Calculate Premium"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'txtPremAge
        '
        Me.txtPremAge.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPremAge.Location = New System.Drawing.Point(269, 108)
        Me.txtPremAge.Name = "txtPremAge"
        Me.txtPremAge.Size = New System.Drawing.Size(30, 23)
        Me.txtPremAge.TabIndex = 104
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(226, 111)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(37, 17)
        Me.Label35.TabIndex = 103
        Me.Label35.Text = "Age:"
        '
        'cmbPremYer
        '
        Me.cmbPremYer.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPremYer.FormattingEnabled = True
        Me.cmbPremYer.Items.AddRange(New Object() {"1st", "Sub"})
        Me.cmbPremYer.Location = New System.Drawing.Point(328, 107)
        Me.cmbPremYer.Name = "cmbPremYer"
        Me.cmbPremYer.Size = New System.Drawing.Size(58, 24)
        Me.cmbPremYer.TabIndex = 102
        Me.cmbPremYer.Visible = False
        '
        'cmbPremPPT
        '
        Me.cmbPremPPT.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPremPPT.FormattingEnabled = True
        Me.cmbPremPPT.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50"})
        Me.cmbPremPPT.Location = New System.Drawing.Point(269, 80)
        Me.cmbPremPPT.Name = "cmbPremPPT"
        Me.cmbPremPPT.Size = New System.Drawing.Size(58, 24)
        Me.cmbPremPPT.TabIndex = 101
        Me.cmbPremPPT.Text = "0"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(224, 84)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(39, 17)
        Me.Label28.TabIndex = 100
        Me.Label28.Text = "PPT:"
        '
        'txtPremTerm
        '
        Me.txtPremTerm.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPremTerm.FormattingEnabled = True
        Me.txtPremTerm.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50"})
        Me.txtPremTerm.Location = New System.Drawing.Point(269, 52)
        Me.txtPremTerm.Name = "txtPremTerm"
        Me.txtPremTerm.Size = New System.Drawing.Size(58, 24)
        Me.txtPremTerm.TabIndex = 99
        Me.txtPremTerm.Text = "0"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(59, 55)
        Me.Label29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(62, 17)
        Me.Label29.TabIndex = 98
        Me.Label29.Text = "Plan No:"
        '
        'cmbPremPlan_No
        '
        Me.cmbPremPlan_No.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPremPlan_No.FormattingEnabled = True
        Me.cmbPremPlan_No.Location = New System.Drawing.Point(128, 53)
        Me.cmbPremPlan_No.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbPremPlan_No.Name = "cmbPremPlan_No"
        Me.cmbPremPlan_No.Size = New System.Drawing.Size(65, 24)
        Me.cmbPremPlan_No.TabIndex = 97
        '
        'cmbPremMode
        '
        Me.cmbPremMode.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPremMode.FormattingEnabled = True
        Me.cmbPremMode.Items.AddRange(New Object() {"Single", "Monthly", "Quarterly", "Half-Yearly", "Yearly", "SSS"})
        Me.cmbPremMode.Location = New System.Drawing.Point(128, 107)
        Me.cmbPremMode.Name = "cmbPremMode"
        Me.cmbPremMode.Size = New System.Drawing.Size(88, 24)
        Me.cmbPremMode.TabIndex = 96
        '
        'txtPremSA
        '
        Me.txtPremSA.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPremSA.Location = New System.Drawing.Point(128, 80)
        Me.txtPremSA.Name = "txtPremSA"
        Me.txtPremSA.Size = New System.Drawing.Size(88, 23)
        Me.txtPremSA.TabIndex = 95
        Me.txtPremSA.Text = "0"
        '
        'cmbPremPlan_Name
        '
        Me.cmbPremPlan_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPremPlan_Name.FormattingEnabled = True
        Me.cmbPremPlan_Name.Location = New System.Drawing.Point(128, 26)
        Me.cmbPremPlan_Name.Name = "cmbPremPlan_Name"
        Me.cmbPremPlan_Name.Size = New System.Drawing.Size(258, 24)
        Me.cmbPremPlan_Name.TabIndex = 94
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(15, 109)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(106, 17)
        Me.Label30.TabIndex = 93
        Me.Label30.Text = "Payment Mode:"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(25, 81)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(96, 17)
        Me.Label31.TabIndex = 92
        Me.Label31.Text = "Sum Assured:"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(218, 56)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(45, 17)
        Me.Label33.TabIndex = 91
        Me.Label33.Text = "Term:"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(40, 28)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(81, 17)
        Me.Label34.TabIndex = 90
        Me.Label34.Text = "Plan Name:"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Button1)
        Me.TabPage2.Controls.Add(Me.Label5)
        Me.TabPage2.Controls.Add(Me.txtMatuAmt)
        Me.TabPage2.Controls.Add(Me.txtMatuFAB)
        Me.TabPage2.Controls.Add(Me.Label4)
        Me.TabPage2.Controls.Add(Me.txtMatuBonusRate)
        Me.TabPage2.Controls.Add(Me.Label3)
        Me.TabPage2.Controls.Add(Me.txtMatuPTerm)
        Me.TabPage2.Controls.Add(Me.Label2)
        Me.TabPage2.Controls.Add(Me.txtMatuSA)
        Me.TabPage2.Controls.Add(Me.Label1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(426, 333)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Maturity Calculator"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.Button1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightGray
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(224, 190)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(100, 29)
        Me.Button1.TabIndex = 32
        Me.Button1.Text = "Calculate"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(77, 241)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(114, 17)
        Me.Label5.TabIndex = 31
        Me.Label5.Text = "Maturity Amount:"
        '
        'txtMatuAmt
        '
        Me.txtMatuAmt.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMatuAmt.Location = New System.Drawing.Point(206, 239)
        Me.txtMatuAmt.Name = "txtMatuAmt"
        Me.txtMatuAmt.Size = New System.Drawing.Size(147, 23)
        Me.txtMatuAmt.TabIndex = 30
        '
        'txtMatuFAB
        '
        Me.txtMatuFAB.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMatuFAB.Location = New System.Drawing.Point(206, 153)
        Me.txtMatuFAB.Name = "txtMatuFAB"
        Me.txtMatuFAB.Size = New System.Drawing.Size(147, 23)
        Me.txtMatuFAB.TabIndex = 29
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(39, 154)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(152, 17)
        Me.Label4.TabIndex = 28
        Me.Label4.Text = "Final Additional Bonus:"
        '
        'txtMatuBonusRate
        '
        Me.txtMatuBonusRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMatuBonusRate.Location = New System.Drawing.Point(206, 127)
        Me.txtMatuBonusRate.Name = "txtMatuBonusRate"
        Me.txtMatuBonusRate.Size = New System.Drawing.Size(147, 23)
        Me.txtMatuBonusRate.TabIndex = 27
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(105, 128)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(86, 17)
        Me.Label3.TabIndex = 26
        Me.Label3.Text = "Bonus Rate:"
        '
        'txtMatuPTerm
        '
        Me.txtMatuPTerm.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMatuPTerm.Location = New System.Drawing.Point(206, 101)
        Me.txtMatuPTerm.Name = "txtMatuPTerm"
        Me.txtMatuPTerm.Size = New System.Drawing.Size(147, 23)
        Me.txtMatuPTerm.TabIndex = 25
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(105, 102)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(86, 17)
        Me.Label2.TabIndex = 24
        Me.Label2.Text = "Policy Term:"
        '
        'txtMatuSA
        '
        Me.txtMatuSA.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMatuSA.Location = New System.Drawing.Point(206, 75)
        Me.txtMatuSA.Name = "txtMatuSA"
        Me.txtMatuSA.Size = New System.Drawing.Size(147, 23)
        Me.txtMatuSA.TabIndex = 23
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(95, 76)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 17)
        Me.Label1.TabIndex = 22
        Me.Label1.Text = "Sum Assured:"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Label6)
        Me.TabPage3.Controls.Add(Me.Button3)
        Me.TabPage3.Controls.Add(Me.Label7)
        Me.TabPage3.Controls.Add(Me.cmbLSPremiumYears)
        Me.TabPage3.Controls.Add(Me.Label8)
        Me.TabPage3.Controls.Add(Me.dtpLSIssue_Date)
        Me.TabPage3.Controls.Add(Me.TextBox1)
        Me.TabPage3.Controls.Add(Me.Label27)
        Me.TabPage3.Controls.Add(Me.TextBox2)
        Me.TabPage3.Controls.Add(Me.TextBox3)
        Me.TabPage3.Controls.Add(Me.Label26)
        Me.TabPage3.Controls.Add(Me.txtLSSA)
        Me.TabPage3.Controls.Add(Me.Label25)
        Me.TabPage3.Controls.Add(Me.cmbLSTerm)
        Me.TabPage3.Controls.Add(Me.Label24)
        Me.TabPage3.Controls.Add(Me.txtLSPlan_No)
        Me.TabPage3.Controls.Add(Me.Label23)
        Me.TabPage3.Controls.Add(Me.cmbLSPlan_Name)
        Me.TabPage3.Controls.Add(Me.Label22)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(426, 333)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Loan, Surrender Calculator"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(282, 263)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(112, 17)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Surrender Value"
        '
        'Button3
        '
        Me.Button3.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.Button3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.Button3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightGray
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Location = New System.Drawing.Point(240, 164)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(91, 25)
        Me.Button3.TabIndex = 49
        Me.Button3.Text = "Calculate"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(155, 263)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(80, 17)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "Loan Value"
        '
        'cmbLSPremiumYears
        '
        Me.cmbLSPremiumYears.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbLSPremiumYears.FormattingEnabled = True
        Me.cmbLSPremiumYears.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "60", "61", "62", "63", "64", "65", "66", "67", "68", "69", "70"})
        Me.cmbLSPremiumYears.Location = New System.Drawing.Point(158, 165)
        Me.cmbLSPremiumYears.Name = "cmbLSPremiumYears"
        Me.cmbLSPremiumYears.Size = New System.Drawing.Size(74, 24)
        Me.cmbLSPremiumYears.TabIndex = 47
        Me.cmbLSPremiumYears.Text = "0"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(28, 263)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(98, 17)
        Me.Label8.TabIndex = 9
        Me.Label8.Text = "Paid Up Value"
        '
        'dtpLSIssue_Date
        '
        Me.dtpLSIssue_Date.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpLSIssue_Date.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpLSIssue_Date.Location = New System.Drawing.Point(158, 136)
        Me.dtpLSIssue_Date.Name = "dtpLSIssue_Date"
        Me.dtpLSIssue_Date.Size = New System.Drawing.Size(85, 23)
        Me.dtpLSIssue_Date.TabIndex = 48
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(285, 282)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(109, 23)
        Me.TextBox1.TabIndex = 8
        Me.TextBox1.Text = "0"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(71, 26)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(81, 17)
        Me.Label27.TabIndex = 37
        Me.Label27.Text = "Plan Name:"
        '
        'TextBox2
        '
        Me.TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(158, 282)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(100, 23)
        Me.TextBox2.TabIndex = 7
        Me.TextBox2.Text = "0"
        '
        'TextBox3
        '
        Me.TextBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.Location = New System.Drawing.Point(31, 282)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(100, 23)
        Me.TextBox3.TabIndex = 6
        Me.TextBox3.Text = "0"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(90, 54)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(62, 17)
        Me.Label26.TabIndex = 38
        Me.Label26.Text = "Plan No:"
        '
        'txtLSSA
        '
        Me.txtLSSA.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLSSA.Location = New System.Drawing.Point(158, 107)
        Me.txtLSSA.Name = "txtLSSA"
        Me.txtLSSA.Size = New System.Drawing.Size(120, 23)
        Me.txtLSSA.TabIndex = 46
        Me.txtLSSA.Text = "0"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(107, 82)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(45, 17)
        Me.Label25.TabIndex = 39
        Me.Label25.Text = "Term:"
        '
        'cmbLSTerm
        '
        Me.cmbLSTerm.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbLSTerm.FormattingEnabled = True
        Me.cmbLSTerm.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "60", "61", "62", "63", "64", "65", "66", "67", "68", "69", "70"})
        Me.cmbLSTerm.Location = New System.Drawing.Point(158, 78)
        Me.cmbLSTerm.Name = "cmbLSTerm"
        Me.cmbLSTerm.Size = New System.Drawing.Size(50, 24)
        Me.cmbLSTerm.TabIndex = 45
        Me.cmbLSTerm.Text = "0"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(56, 110)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(96, 17)
        Me.Label24.TabIndex = 40
        Me.Label24.Text = "Sum Assured:"
        '
        'txtLSPlan_No
        '
        Me.txtLSPlan_No.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLSPlan_No.Location = New System.Drawing.Point(158, 50)
        Me.txtLSPlan_No.Name = "txtLSPlan_No"
        Me.txtLSPlan_No.Size = New System.Drawing.Size(50, 23)
        Me.txtLSPlan_No.TabIndex = 44
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(19, 168)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(133, 17)
        Me.Label23.TabIndex = 41
        Me.Label23.Text = "Premium Paid Upto:"
        '
        'cmbLSPlan_Name
        '
        Me.cmbLSPlan_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbLSPlan_Name.FormattingEnabled = True
        Me.cmbLSPlan_Name.Location = New System.Drawing.Point(158, 23)
        Me.cmbLSPlan_Name.Name = "cmbLSPlan_Name"
        Me.cmbLSPlan_Name.Size = New System.Drawing.Size(230, 24)
        Me.cmbLSPlan_Name.TabIndex = 43
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(73, 139)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(79, 17)
        Me.Label22.TabIndex = 42
        Me.Label22.Text = "Issue Date:"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(305, 8)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(98, 13)
        Me.Label19.TabIndex = 5
        Me.Label19.Text = "Surrender Value"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(178, 8)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(71, 13)
        Me.Label20.TabIndex = 4
        Me.Label20.Text = "Loan Value"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(51, 8)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(88, 13)
        Me.Label21.TabIndex = 3
        Me.Label21.Text = "Paid Up Value"
        '
        'txtLSRSurrender
        '
        Me.txtLSRSurrender.Location = New System.Drawing.Point(308, 27)
        Me.txtLSRSurrender.Name = "txtLSRSurrender"
        Me.txtLSRSurrender.Size = New System.Drawing.Size(100, 20)
        Me.txtLSRSurrender.TabIndex = 2
        Me.txtLSRSurrender.Text = "0"
        '
        'txtLSRLoan
        '
        Me.txtLSRLoan.Location = New System.Drawing.Point(181, 27)
        Me.txtLSRLoan.Name = "txtLSRLoan"
        Me.txtLSRLoan.Size = New System.Drawing.Size(100, 20)
        Me.txtLSRLoan.TabIndex = 1
        Me.txtLSRLoan.Text = "0"
        '
        'txtLSRPaidup
        '
        Me.txtLSRPaidup.Location = New System.Drawing.Point(54, 27)
        Me.txtLSRPaidup.Name = "txtLSRPaidup"
        Me.txtLSRPaidup.Size = New System.Drawing.Size(100, 20)
        Me.txtLSRPaidup.TabIndex = 0
        Me.txtLSRPaidup.Text = "0"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txtMoneyBack)
        Me.GroupBox3.Controls.Add(Me.txtHyRebate)
        Me.GroupBox3.Controls.Add(Me.Label44)
        Me.GroupBox3.Controls.Add(Me.Label40)
        Me.GroupBox3.Controls.Add(Me.Label45)
        Me.GroupBox3.Controls.Add(Me.txtMinTerm)
        Me.GroupBox3.Controls.Add(Me.txtReinvestment)
        Me.GroupBox3.Controls.Add(Me.Label43)
        Me.GroupBox3.Controls.Add(Me.Label46)
        Me.GroupBox3.Controls.Add(Me.txtAccident)
        Me.GroupBox3.Controls.Add(Me.txtB)
        Me.GroupBox3.Controls.Add(Me.txtYRebate)
        Me.GroupBox3.Controls.Add(Me.Label37)
        Me.GroupBox3.Controls.Add(Me.txtAccidentFigure)
        Me.GroupBox3.Controls.Add(Me.txtMinAge)
        Me.GroupBox3.Controls.Add(Me.txtLsa1000)
        Me.GroupBox3.Controls.Add(Me.txtMainFactors)
        Me.GroupBox3.Controls.Add(Me.Label47)
        Me.GroupBox3.Controls.Add(Me.Label42)
        Me.GroupBox3.Controls.Add(Me.Label38)
        Me.GroupBox3.Controls.Add(Me.txtLsa100)
        Me.GroupBox3.Controls.Add(Me.Label48)
        Me.GroupBox3.Controls.Add(Me.txtMaxAge)
        Me.GroupBox3.Controls.Add(Me.txtLsa50)
        Me.GroupBox3.Controls.Add(Me.txtMaxTerm)
        Me.GroupBox3.Controls.Add(Me.Label49)
        Me.GroupBox3.Controls.Add(Me.Label41)
        Me.GroupBox3.Controls.Add(Me.Label39)
        Me.GroupBox3.Location = New System.Drawing.Point(545, 44)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(301, 146)
        Me.GroupBox3.TabIndex = 6
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Premium"
        '
        'txtMoneyBack
        '
        Me.txtMoneyBack.Location = New System.Drawing.Point(227, 66)
        Me.txtMoneyBack.Name = "txtMoneyBack"
        Me.txtMoneyBack.Size = New System.Drawing.Size(39, 20)
        Me.txtMoneyBack.TabIndex = 87
        Me.txtMoneyBack.Text = "0"
        '
        'txtHyRebate
        '
        Me.txtHyRebate.Location = New System.Drawing.Point(105, 44)
        Me.txtHyRebate.Name = "txtHyRebate"
        Me.txtHyRebate.Size = New System.Drawing.Size(24, 20)
        Me.txtHyRebate.TabIndex = 27
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(227, 85)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(72, 13)
        Me.Label44.TabIndex = 90
        Me.Label44.Text = "Reinvestment"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(102, 29)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(45, 13)
        Me.Label40.TabIndex = 26
        Me.Label40.Text = "HYrReb"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(227, 50)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(64, 13)
        Me.Label45.TabIndex = 89
        Me.Label45.Text = "MoneyBack"
        '
        'txtMinTerm
        '
        Me.txtMinTerm.Location = New System.Drawing.Point(6, 120)
        Me.txtMinTerm.Name = "txtMinTerm"
        Me.txtMinTerm.Size = New System.Drawing.Size(24, 20)
        Me.txtMinTerm.TabIndex = 19
        '
        'txtReinvestment
        '
        Me.txtReinvestment.Location = New System.Drawing.Point(227, 101)
        Me.txtReinvestment.Name = "txtReinvestment"
        Me.txtReinvestment.Size = New System.Drawing.Size(39, 20)
        Me.txtReinvestment.TabIndex = 88
        Me.txtReinvestment.Text = "0"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(3, 29)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(43, 13)
        Me.Label43.TabIndex = 14
        Me.Label43.Text = "MinAge"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(169, 104)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(25, 13)
        Me.Label46.TabIndex = 85
        Me.Label46.Text = "txtB"
        '
        'txtAccident
        '
        Me.txtAccident.Location = New System.Drawing.Point(169, 82)
        Me.txtAccident.Name = "txtAccident"
        Me.txtAccident.Size = New System.Drawing.Size(25, 20)
        Me.txtAccident.TabIndex = 86
        '
        'txtB
        '
        Me.txtB.Location = New System.Drawing.Point(169, 120)
        Me.txtB.Name = "txtB"
        Me.txtB.Size = New System.Drawing.Size(39, 20)
        Me.txtB.TabIndex = 84
        '
        'txtYRebate
        '
        Me.txtYRebate.Location = New System.Drawing.Point(53, 120)
        Me.txtYRebate.Name = "txtYRebate"
        Me.txtYRebate.Size = New System.Drawing.Size(25, 20)
        Me.txtYRebate.TabIndex = 25
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(50, 105)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(44, 13)
        Me.Label37.TabIndex = 24
        Me.Label37.Text = "YrlyReb"
        '
        'txtAccidentFigure
        '
        Me.txtAccidentFigure.Location = New System.Drawing.Point(196, 82)
        Me.txtAccidentFigure.Name = "txtAccidentFigure"
        Me.txtAccidentFigure.Size = New System.Drawing.Size(26, 20)
        Me.txtAccidentFigure.TabIndex = 83
        '
        'txtMinAge
        '
        Me.txtMinAge.Location = New System.Drawing.Point(6, 44)
        Me.txtMinAge.Name = "txtMinAge"
        Me.txtMinAge.Size = New System.Drawing.Size(24, 20)
        Me.txtMinAge.TabIndex = 15
        '
        'txtLsa1000
        '
        Me.txtLsa1000.Location = New System.Drawing.Point(169, 45)
        Me.txtLsa1000.Name = "txtLsa1000"
        Me.txtLsa1000.Size = New System.Drawing.Size(39, 20)
        Me.txtLsa1000.TabIndex = 82
        '
        'txtMainFactors
        '
        Me.txtMainFactors.Location = New System.Drawing.Point(53, 82)
        Me.txtMainFactors.Name = "txtMainFactors"
        Me.txtMainFactors.Size = New System.Drawing.Size(25, 20)
        Me.txtMainFactors.TabIndex = 23
        Me.txtMainFactors.Text = "0"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(166, 30)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(69, 13)
        Me.Label47.TabIndex = 81
        Me.Label47.Text = "LSA above 1"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(3, 67)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(46, 13)
        Me.Label42.TabIndex = 16
        Me.Label42.Text = "MaxAge"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(50, 67)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(42, 13)
        Me.Label38.TabIndex = 22
        Me.Label38.Text = "Factors"
        '
        'txtLsa100
        '
        Me.txtLsa100.Location = New System.Drawing.Point(105, 120)
        Me.txtLsa100.Name = "txtLsa100"
        Me.txtLsa100.Size = New System.Drawing.Size(24, 20)
        Me.txtLsa100.TabIndex = 80
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(102, 105)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(63, 13)
        Me.Label48.TabIndex = 79
        Me.Label48.Text = "LSA 50 to 1"
        '
        'txtMaxAge
        '
        Me.txtMaxAge.Location = New System.Drawing.Point(6, 82)
        Me.txtMaxAge.Name = "txtMaxAge"
        Me.txtMaxAge.Size = New System.Drawing.Size(24, 20)
        Me.txtMaxAge.TabIndex = 17
        '
        'txtLsa50
        '
        Me.txtLsa50.Location = New System.Drawing.Point(105, 82)
        Me.txtLsa50.Name = "txtLsa50"
        Me.txtLsa50.Size = New System.Drawing.Size(24, 20)
        Me.txtLsa50.TabIndex = 78
        '
        'txtMaxTerm
        '
        Me.txtMaxTerm.Location = New System.Drawing.Point(53, 44)
        Me.txtMaxTerm.Name = "txtMaxTerm"
        Me.txtMaxTerm.Size = New System.Drawing.Size(25, 20)
        Me.txtMaxTerm.TabIndex = 21
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(102, 67)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(68, 13)
        Me.Label49.TabIndex = 77
        Me.Label49.Text = "LSA Upto 50"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(3, 105)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(48, 13)
        Me.Label41.TabIndex = 18
        Me.Label41.Text = "MinTerm"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(50, 29)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(51, 13)
        Me.Label39.TabIndex = 20
        Me.Label39.Text = "MaxTerm"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.txtLSMonth)
        Me.GroupBox2.Controls.Add(Me.txtLSBonus)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.txtLSSFactors)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Location = New System.Drawing.Point(683, 212)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(97, 146)
        Me.GroupBox2.TabIndex = 5
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Loan/Surrender"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(13, 103)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(37, 13)
        Me.Label16.TabIndex = 43
        Me.Label16.Text = "Month"
        '
        'txtLSMonth
        '
        Me.txtLSMonth.Location = New System.Drawing.Point(13, 120)
        Me.txtLSMonth.Name = "txtLSMonth"
        Me.txtLSMonth.Size = New System.Drawing.Size(63, 20)
        Me.txtLSMonth.TabIndex = 42
        Me.txtLSMonth.Text = "0"
        '
        'txtLSBonus
        '
        Me.txtLSBonus.Location = New System.Drawing.Point(13, 37)
        Me.txtLSBonus.Name = "txtLSBonus"
        Me.txtLSBonus.Size = New System.Drawing.Size(63, 20)
        Me.txtLSBonus.TabIndex = 38
        Me.txtLSBonus.Text = "0"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(13, 63)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(52, 13)
        Me.Label17.TabIndex = 41
        Me.Label17.Text = "S.Factors"
        '
        'txtLSSFactors
        '
        Me.txtLSSFactors.Location = New System.Drawing.Point(13, 80)
        Me.txtLSSFactors.Name = "txtLSSFactors"
        Me.txtLSSFactors.Size = New System.Drawing.Size(63, 20)
        Me.txtLSSFactors.TabIndex = 39
        Me.txtLSSFactors.Text = "0"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(13, 21)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(37, 13)
        Me.Label18.TabIndex = 40
        Me.Label18.Text = "Bonus"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.txtRevBrokenFactor)
        Me.GroupBox1.Controls.Add(Me.txtRevFactor)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.txtRevModeCalcu)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.txtRevDay)
        Me.GroupBox1.Controls.Add(Me.txtRevMonth)
        Me.GroupBox1.Controls.Add(Me.txtRevYear)
        Me.GroupBox1.Location = New System.Drawing.Point(545, 212)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(103, 146)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Revival"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(45, 103)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(49, 13)
        Me.Label12.TabIndex = 32
        Me.Label12.Text = "BFactors"
        '
        'txtRevBrokenFactor
        '
        Me.txtRevBrokenFactor.Location = New System.Drawing.Point(50, 120)
        Me.txtRevBrokenFactor.Name = "txtRevBrokenFactor"
        Me.txtRevBrokenFactor.Size = New System.Drawing.Size(44, 20)
        Me.txtRevBrokenFactor.TabIndex = 31
        '
        'txtRevFactor
        '
        Me.txtRevFactor.Location = New System.Drawing.Point(6, 120)
        Me.txtRevFactor.Name = "txtRevFactor"
        Me.txtRevFactor.Size = New System.Drawing.Size(41, 20)
        Me.txtRevFactor.TabIndex = 30
        Me.txtRevFactor.Text = "0"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(3, 104)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(42, 13)
        Me.Label13.TabIndex = 29
        Me.Label13.Text = "Factors"
        '
        'txtRevModeCalcu
        '
        Me.txtRevModeCalcu.Location = New System.Drawing.Point(6, 80)
        Me.txtRevModeCalcu.Name = "txtRevModeCalcu"
        Me.txtRevModeCalcu.Size = New System.Drawing.Size(41, 20)
        Me.txtRevModeCalcu.TabIndex = 28
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(6, 63)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(89, 13)
        Me.Label14.TabIndex = 27
        Me.Label14.Text = "Mode Calculation"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(5, 21)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(90, 13)
        Me.Label15.TabIndex = 26
        Me.Label15.Text = "Year, Month, Day"
        '
        'txtRevDay
        '
        Me.txtRevDay.Location = New System.Drawing.Point(72, 37)
        Me.txtRevDay.Name = "txtRevDay"
        Me.txtRevDay.Size = New System.Drawing.Size(22, 20)
        Me.txtRevDay.TabIndex = 25
        '
        'txtRevMonth
        '
        Me.txtRevMonth.Location = New System.Drawing.Point(38, 37)
        Me.txtRevMonth.Name = "txtRevMonth"
        Me.txtRevMonth.Size = New System.Drawing.Size(28, 20)
        Me.txtRevMonth.TabIndex = 24
        '
        'txtRevYear
        '
        Me.txtRevYear.Location = New System.Drawing.Point(6, 37)
        Me.txtRevYear.Name = "txtRevYear"
        Me.txtRevYear.Size = New System.Drawing.Size(26, 20)
        Me.txtRevYear.TabIndex = 23
        '
        'frmCalc
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.banner_background
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(484, 417)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.TabControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCalc"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "LIC Calculators"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
