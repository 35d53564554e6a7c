<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEditClients
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmbSlectPolicy = New System.Windows.Forms.ComboBox
        Me.Button3 = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtClient_Name = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtShortName = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.dtpBirth_Date = New System.Windows.Forms.DateTimePicker
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtAge = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.cmbSex = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtAddress1 = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtAddress2 = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtAddress3 = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtAddress4 = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtPin = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtPhone = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtEmail = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.txtAgeProof = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtMedicalCode = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.txtNomineeRlen = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.txtIncomeCode = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.txtPlan_No = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.txtPlan_Name = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.dtpIssue_Date = New System.Windows.Forms.DateTimePicker
        Me.Label21 = New System.Windows.Forms.Label
        Me.txtTerm = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.txtPPT = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.txtSA = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.cmbMode = New System.Windows.Forms.ComboBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.txtPremium = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.txtStatus = New System.Windows.Forms.TextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.txtBranch = New System.Windows.Forms.TextBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.txtAgent_Code = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.txtDivOffrCode = New System.Windows.Forms.TextBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.txtAccident = New System.Windows.Forms.TextBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.txtPhoto = New System.Windows.Forms.TextBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.txtSign = New System.Windows.Forms.TextBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.SuspendLayout()
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(20, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Policy No:"
        Me.cmbSlectPolicy.FormattingEnabled = True
        Me.cmbSlectPolicy.Location = New System.Drawing.Point(120, 20)
        Me.cmbSlectPolicy.Name = "cmbSlectPolicy"
        Me.cmbSlectPolicy.Size = New System.Drawing.Size(150, 21)
        Me.cmbSlectPolicy.TabIndex = 1
        Me.Button3.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.Button3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.Button3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightGray
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Location = New System.Drawing.Point(276, 19)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(40, 23)
        Me.Button3.TabIndex = 2
        Me.Button3.Text = "..."
        Me.Button3.UseVisualStyleBackColor = True
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(20, 63)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Client Name"
        Me.txtClient_Name.Location = New System.Drawing.Point(120, 60)
        Me.txtClient_Name.Name = "txtClient_Name"
        Me.txtClient_Name.Size = New System.Drawing.Size(150, 20)
        Me.txtClient_Name.TabIndex = 4
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(20, 90)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Initial [Name]"
        Me.txtShortName.Location = New System.Drawing.Point(120, 87)
        Me.txtShortName.Name = "txtShortName"
        Me.txtShortName.Size = New System.Drawing.Size(150, 20)
        Me.txtShortName.TabIndex = 6
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(20, 117)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Birth Date"
        Me.dtpBirth_Date.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpBirth_Date.Location = New System.Drawing.Point(120, 114)
        Me.dtpBirth_Date.Name = "dtpBirth_Date"
        Me.dtpBirth_Date.Size = New System.Drawing.Size(150, 20)
        Me.dtpBirth_Date.TabIndex = 8
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(20, 144)
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Age"
        Me.txtAge.Location = New System.Drawing.Point(120, 141)
        Me.txtAge.Name = "txtAge"
        Me.txtAge.Size = New System.Drawing.Size(150, 20)
        Me.txtAge.TabIndex = 10
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(20, 171)
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Sex"
        Me.cmbSex.FormattingEnabled = True
        Me.cmbSex.Items.AddRange(New Object() {"M", "F", "C", "J"})
        Me.cmbSex.Location = New System.Drawing.Point(120, 168)
        Me.cmbSex.Name = "cmbSex"
        Me.cmbSex.Size = New System.Drawing.Size(150, 21)
        Me.cmbSex.TabIndex = 12
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(20, 198)
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "Address"
        Me.txtAddress1.Location = New System.Drawing.Point(120, 195)
        Me.txtAddress1.Name = "txtAddress1"
        Me.txtAddress1.Size = New System.Drawing.Size(150, 20)
        Me.txtAddress1.TabIndex = 14
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(20, 225)
        Me.Label8.Name = "Label8"
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "Address"
        Me.txtAddress2.Location = New System.Drawing.Point(120, 222)
        Me.txtAddress2.Name = "txtAddress2"
        Me.txtAddress2.Size = New System.Drawing.Size(150, 20)
        Me.txtAddress2.TabIndex = 16
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(20, 252)
        Me.Label9.Name = "Label9"
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "City"
        Me.txtAddress3.Location = New System.Drawing.Point(120, 249)
        Me.txtAddress3.Name = "txtAddress3"
        Me.txtAddress3.Size = New System.Drawing.Size(150, 20)
        Me.txtAddress3.TabIndex = 18
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(20, 279)
        Me.Label10.Name = "Label10"
        Me.Label10.TabIndex = 19
        Me.Label10.Text = "State"
        Me.txtAddress4.Location = New System.Drawing.Point(120, 276)
        Me.txtAddress4.Name = "txtAddress4"
        Me.txtAddress4.Size = New System.Drawing.Size(150, 20)
        Me.txtAddress4.TabIndex = 20
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(20, 306)
        Me.Label11.Name = "Label11"
        Me.Label11.TabIndex = 21
        Me.Label11.Text = "Pin"
        Me.txtPin.Location = New System.Drawing.Point(120, 303)
        Me.txtPin.Name = "txtPin"
        Me.txtPin.Size = New System.Drawing.Size(150, 20)
        Me.txtPin.TabIndex = 22
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(20, 333)
        Me.Label12.Name = "Label12"
        Me.Label12.TabIndex = 23
        Me.Label12.Text = "Phone"
        Me.txtPhone.Location = New System.Drawing.Point(120, 330)
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.Size = New System.Drawing.Size(150, 20)
        Me.txtPhone.TabIndex = 24
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(20, 360)
        Me.Label13.Name = "Label13"
        Me.Label13.TabIndex = 25
        Me.Label13.Text = "Email"
        Me.txtEmail.Location = New System.Drawing.Point(120, 357)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(150, 20)
        Me.txtEmail.TabIndex = 26
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Location = New System.Drawing.Point(20, 387)
        Me.Label14.Name = "Label14"
        Me.Label14.TabIndex = 27
        Me.Label14.Text = "Age Proof"
        Me.txtAgeProof.Location = New System.Drawing.Point(120, 384)
        Me.txtAgeProof.Name = "txtAgeProof"
        Me.txtAgeProof.Size = New System.Drawing.Size(150, 20)
        Me.txtAgeProof.TabIndex = 28
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Location = New System.Drawing.Point(20, 414)
        Me.Label15.Name = "Label15"
        Me.Label15.TabIndex = 29
        Me.Label15.Text = "Medical Code"
        Me.txtMedicalCode.Location = New System.Drawing.Point(120, 411)
        Me.txtMedicalCode.Name = "txtMedicalCode"
        Me.txtMedicalCode.Size = New System.Drawing.Size(150, 20)
        Me.txtMedicalCode.TabIndex = 30
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Location = New System.Drawing.Point(20, 441)
        Me.Label16.Name = "Label16"
        Me.Label16.TabIndex = 31
        Me.Label16.Text = "Nominee Reln."
        Me.txtNomineeRlen.Location = New System.Drawing.Point(120, 438)
        Me.txtNomineeRlen.Name = "txtNomineeRlen"
        Me.txtNomineeRlen.Size = New System.Drawing.Size(150, 20)
        Me.txtNomineeRlen.TabIndex = 32
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Location = New System.Drawing.Point(20, 468)
        Me.Label17.Name = "Label17"
        Me.Label17.TabIndex = 33
        Me.Label17.Text = "Income Code"
        Me.txtIncomeCode.Location = New System.Drawing.Point(120, 465)
        Me.txtIncomeCode.Name = "txtIncomeCode"
        Me.txtIncomeCode.Size = New System.Drawing.Size(150, 20)
        Me.txtIncomeCode.TabIndex = 34
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Location = New System.Drawing.Point(300, 63)
        Me.Label18.Name = "Label18"
        Me.Label18.TabIndex = 35
        Me.Label18.Text = "Plan No"
        Me.txtPlan_No.Location = New System.Drawing.Point(400, 60)
        Me.txtPlan_No.Name = "txtPlan_No"
        Me.txtPlan_No.Size = New System.Drawing.Size(150, 20)
        Me.txtPlan_No.TabIndex = 36
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Location = New System.Drawing.Point(300, 90)
        Me.Label19.Name = "Label19"
        Me.Label19.TabIndex = 37
        Me.Label19.Text = "Plan Name"
        Me.txtPlan_Name.Location = New System.Drawing.Point(400, 87)
        Me.txtPlan_Name.Name = "txtPlan_Name"
        Me.txtPlan_Name.Size = New System.Drawing.Size(150, 20)
        Me.txtPlan_Name.TabIndex = 38
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Location = New System.Drawing.Point(300, 117)
        Me.Label20.Name = "Label20"
        Me.Label20.TabIndex = 39
        Me.Label20.Text = "Issue Date"
        Me.dtpIssue_Date.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpIssue_Date.Location = New System.Drawing.Point(400, 114)
        Me.dtpIssue_Date.Name = "dtpIssue_Date"
        Me.dtpIssue_Date.Size = New System.Drawing.Size(150, 20)
        Me.dtpIssue_Date.TabIndex = 40
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Location = New System.Drawing.Point(300, 144)
        Me.Label21.Name = "Label21"
        Me.Label21.TabIndex = 41
        Me.Label21.Text = "Term"
        Me.txtTerm.Location = New System.Drawing.Point(400, 141)
        Me.txtTerm.Name = "txtTerm"
        Me.txtTerm.Size = New System.Drawing.Size(150, 20)
        Me.txtTerm.TabIndex = 42
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Location = New System.Drawing.Point(300, 171)
        Me.Label22.Name = "Label22"
        Me.Label22.TabIndex = 43
        Me.Label22.Text = "PPT"
        Me.txtPPT.Location = New System.Drawing.Point(400, 168)
        Me.txtPPT.Name = "txtPPT"
        Me.txtPPT.Size = New System.Drawing.Size(150, 20)
        Me.txtPPT.TabIndex = 44
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Location = New System.Drawing.Point(300, 198)
        Me.Label23.Name = "Label23"
        Me.Label23.TabIndex = 45
        Me.Label23.Text = "Sum Assured"
        Me.txtSA.Location = New System.Drawing.Point(400, 195)
        Me.txtSA.Name = "txtSA"
        Me.txtSA.Size = New System.Drawing.Size(150, 20)
        Me.txtSA.TabIndex = 46
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Location = New System.Drawing.Point(300, 225)
        Me.Label24.Name = "Label24"
        Me.Label24.TabIndex = 47
        Me.Label24.Text = "Mode"
        Me.cmbMode.FormattingEnabled = True
        Me.cmbMode.Items.AddRange(New Object() {"MLY", "QLY", "HLY", "YLY", "SGL"})
        Me.cmbMode.Location = New System.Drawing.Point(400, 222)
        Me.cmbMode.Name = "cmbMode"
        Me.cmbMode.Size = New System.Drawing.Size(150, 21)
        Me.cmbMode.TabIndex = 48
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Location = New System.Drawing.Point(300, 252)
        Me.Label25.Name = "Label25"
        Me.Label25.TabIndex = 49
        Me.Label25.Text = "Premium"
        Me.txtPremium.Location = New System.Drawing.Point(400, 249)
        Me.txtPremium.Name = "txtPremium"
        Me.txtPremium.Size = New System.Drawing.Size(150, 20)
        Me.txtPremium.TabIndex = 50
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Location = New System.Drawing.Point(300, 279)
        Me.Label26.Name = "Label26"
        Me.Label26.TabIndex = 51
        Me.Label26.Text = "Status"
        Me.txtStatus.Location = New System.Drawing.Point(400, 276)
        Me.txtStatus.Name = "txtStatus"
        Me.txtStatus.Size = New System.Drawing.Size(150, 20)
        Me.txtStatus.TabIndex = 52
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Location = New System.Drawing.Point(300, 306)
        Me.Label27.Name = "Label27"
        Me.Label27.TabIndex = 53
        Me.Label27.Text = "Branch"
        Me.txtBranch.Location = New System.Drawing.Point(400, 303)
        Me.txtBranch.Name = "txtBranch"
        Me.txtBranch.Size = New System.Drawing.Size(150, 20)
        Me.txtBranch.TabIndex = 54
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Location = New System.Drawing.Point(300, 333)
        Me.Label28.Name = "Label28"
        Me.Label28.TabIndex = 55
        Me.Label28.Text = "Agent Code"
        Me.txtAgent_Code.Location = New System.Drawing.Point(400, 330)
        Me.txtAgent_Code.Name = "txtAgent_Code"
        Me.txtAgent_Code.Size = New System.Drawing.Size(150, 20)
        Me.txtAgent_Code.TabIndex = 56
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Location = New System.Drawing.Point(300, 360)
        Me.Label29.Name = "Label29"
        Me.Label29.TabIndex = 57
        Me.Label29.Text = "Div. Offr. Code"
        Me.txtDivOffrCode.Location = New System.Drawing.Point(400, 357)
        Me.txtDivOffrCode.Name = "txtDivOffrCode"
        Me.txtDivOffrCode.Size = New System.Drawing.Size(150, 20)
        Me.txtDivOffrCode.TabIndex = 58
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Location = New System.Drawing.Point(300, 387)
        Me.Label30.Name = "Label30"
        Me.Label30.TabIndex = 59
        Me.Label30.Text = "Accidental"
        Me.txtAccident.Location = New System.Drawing.Point(400, 384)
        Me.txtAccident.Name = "txtAccident"
        Me.txtAccident.Size = New System.Drawing.Size(150, 20)
        Me.txtAccident.TabIndex = 60
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Location = New System.Drawing.Point(300, 414)
        Me.Label31.Name = "Label31"
        Me.Label31.TabIndex = 61
        Me.Label31.Text = "Client Photo"
        Me.txtPhoto.Location = New System.Drawing.Point(400, 411)
        Me.txtPhoto.Name = "txtPhoto"
        Me.txtPhoto.Size = New System.Drawing.Size(150, 20)
        Me.txtPhoto.TabIndex = 62
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Location = New System.Drawing.Point(300, 441)
        Me.Label32.Name = "Label32"
        Me.Label32.TabIndex = 63
        Me.Label32.Text = "Client Signature"
        Me.txtSign.Location = New System.Drawing.Point(400, 438)
        Me.txtSign.Name = "txtSign"
        Me.txtSign.Size = New System.Drawing.Size(150, 20)
        Me.txtSign.TabIndex = 64
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.Button1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightGray
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Location = New System.Drawing.Point(300, 502)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 65
        Me.Button1.Text = "Save"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.Button2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.Button2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightGray
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Location = New System.Drawing.Point(381, 502)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 66
        Me.Button2.Text = "Close"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'frmEditClients
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Global.SmartAgentsLite.My.Resources.Resources.banner_background
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(580, 542)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.txtSign)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.txtPhoto)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.txtAccident)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.txtDivOffrCode)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.txtAgent_Code)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.txtBranch)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.txtStatus)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.txtPremium)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.cmbMode)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.txtSA)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.txtPPT)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.txtTerm)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.dtpIssue_Date)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.txtPlan_Name)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.txtPlan_No)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.txtIncomeCode)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.txtNomineeRlen)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.txtMedicalCode)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.txtAgeProof)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.txtEmail)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.txtPhone)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.txtPin)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txtAddress4)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txtAddress3)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txtAddress2)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txtAddress1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.cmbSex)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtAge)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.dtpBirth_Date)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtShortName)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtClient_Name)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.cmbSlectPolicy)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmEditClients"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "View / Edit Client"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbSlectPolicy As System.Windows.Forms.ComboBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtClient_Name As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtShortName As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents dtpBirth_Date As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtAge As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cmbSex As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtAddress1 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtAddress2 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtAddress3 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtAddress4 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtPin As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtPhone As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtAgeProof As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtMedicalCode As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtNomineeRlen As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtIncomeCode As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtPlan_No As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtPlan_Name As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents dtpIssue_Date As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtTerm As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txtPPT As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txtSA As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents cmbMode As System.Windows.Forms.ComboBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents txtPremium As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents txtStatus As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents txtBranch As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents txtAgent_Code As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents txtDivOffrCode As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents txtAccident As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents txtPhoto As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents txtSign As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
End Class
