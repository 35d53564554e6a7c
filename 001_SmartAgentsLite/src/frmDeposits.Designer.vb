<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDeposits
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
        Me.txtPlan_No = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.cmbMode = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtPremium_Amount = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.dtpFUP = New System.Windows.Forms.DateTimePicker
        Me.Label7 = New System.Windows.Forms.Label
        Me.dtpRecDate = New System.Windows.Forms.DateTimePicker
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtAmount = New System.Windows.Forms.TextBox
        Me.lblDue = New System.Windows.Forms.Label
        Me.txtDue = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.cmbPaymenType = New System.Windows.Forms.ComboBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtCDNo = New System.Windows.Forms.TextBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(80, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Policy No:"
        '
        'cmbSlectPolicy
        '
        Me.cmbSlectPolicy.FormattingEnabled = True
        Me.cmbSlectPolicy.Location = New System.Drawing.Point(141, 26)
        Me.cmbSlectPolicy.Name = "cmbSlectPolicy"
        Me.cmbSlectPolicy.Size = New System.Drawing.Size(121, 21)
        Me.cmbSlectPolicy.TabIndex = 1
        '
        'Button3
        '
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Location = New System.Drawing.Point(268, 25)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(40, 23)
        Me.Button3.TabIndex = 2
        Me.Button3.Text = "..."
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(69, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Client Name:"
        '
        'txtClient_Name
        '
        Me.txtClient_Name.Location = New System.Drawing.Point(141, 53)
        Me.txtClient_Name.Name = "txtClient_Name"
        Me.txtClient_Name.Size = New System.Drawing.Size(168, 20)
        Me.txtClient_Name.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(88, 82)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Plan No:"
        '
        'txtPlan_No
        '
        Me.txtPlan_No.Location = New System.Drawing.Point(141, 79)
        Me.txtPlan_No.Name = "txtPlan_No"
        Me.txtPlan_No.Size = New System.Drawing.Size(53, 20)
        Me.txtPlan_No.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(99, 108)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Mode:"
        '
        'cmbMode
        '
        Me.cmbMode.FormattingEnabled = True
        Me.cmbMode.Items.AddRange(New Object() {"SSS", "Monthly", "Quarterly", "Half-Yearly", "Yearly"})
        Me.cmbMode.Location = New System.Drawing.Point(141, 105)
        Me.cmbMode.Name = "cmbMode"
        Me.cmbMode.Size = New System.Drawing.Size(121, 21)
        Me.cmbMode.TabIndex = 5
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(47, 135)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "Premium Amount:"
        '
        'txtPremium_Amount
        '
        Me.txtPremium_Amount.Location = New System.Drawing.Point(141, 132)
        Me.txtPremium_Amount.Name = "txtPremium_Amount"
        Me.txtPremium_Amount.Size = New System.Drawing.Size(100, 20)
        Me.txtPremium_Amount.TabIndex = 6
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(104, 161)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "FUP:"
        '
        'dtpFUP
        '
        Me.dtpFUP.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFUP.Location = New System.Drawing.Point(141, 158)
        Me.dtpFUP.Name = "dtpFUP"
        Me.dtpFUP.Size = New System.Drawing.Size(100, 20)
        Me.dtpFUP.TabIndex = 7
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(62, 187)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "Received On:"
        '
        'dtpRecDate
        '
        Me.dtpRecDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpRecDate.Location = New System.Drawing.Point(141, 184)
        Me.dtpRecDate.Name = "dtpRecDate"
        Me.dtpRecDate.Size = New System.Drawing.Size(100, 20)
        Me.dtpRecDate.TabIndex = 8
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(45, 213)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "Amount Received:"
        '
        'txtAmount
        '
        Me.txtAmount.Location = New System.Drawing.Point(141, 210)
        Me.txtAmount.Name = "txtAmount"
        Me.txtAmount.Size = New System.Drawing.Size(100, 20)
        Me.txtAmount.TabIndex = 9
        '
        'lblDue
        '
        Me.lblDue.AutoSize = True
        Me.lblDue.Location = New System.Drawing.Point(68, 239)
        Me.lblDue.Name = "lblDue"
        Me.lblDue.Text = "Amount Due:"
        Me.lblDue.Visible = False
        '
        'txtDue
        '
        Me.txtDue.Location = New System.Drawing.Point(141, 236)
        Me.txtDue.Name = "txtDue"
        Me.txtDue.ReadOnly = True
        Me.txtDue.Size = New System.Drawing.Size(100, 20)
        Me.txtDue.TabIndex = 10
        Me.txtDue.Visible = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(59, 265)
        Me.Label10.Name = "Label10"
        Me.Label10.Text = "Payment Type:"
        '
        'cmbPaymenType
        '
        Me.cmbPaymenType.FormattingEnabled = True
        Me.cmbPaymenType.Items.AddRange(New Object() {"Cash", "Cheque", "Draft"})
        Me.cmbPaymenType.Location = New System.Drawing.Point(141, 262)
        Me.cmbPaymenType.Name = "cmbPaymenType"
        Me.cmbPaymenType.Size = New System.Drawing.Size(100, 21)
        Me.cmbPaymenType.TabIndex = 11
        Me.cmbPaymenType.Text = "Cash"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(45, 292)
        Me.Label11.Name = "Label11"
        Me.Label11.Text = "Cheque/Draft No:"
        '
        'txtCDNo
        '
        Me.txtCDNo.Location = New System.Drawing.Point(141, 289)
        Me.txtCDNo.Name = "txtCDNo"
        Me.txtCDNo.Size = New System.Drawing.Size(100, 20)
        Me.txtCDNo.TabIndex = 12
        '
        'Button1
        '
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Location = New System.Drawing.Point(100, 325)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 13
        Me.Button1.Text = "Save"
        '
        'Button2
        '
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Location = New System.Drawing.Point(182, 325)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 14
        Me.Button2.Text = "Cancel"
        '
        'frmDeposits
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Global.SmartAgentsLite.My.Resources.Resources.banner_background
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(356, 365)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.txtCDNo)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.cmbPaymenType)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txtDue)
        Me.Controls.Add(Me.lblDue)
        Me.Controls.Add(Me.txtAmount)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.dtpRecDate)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.dtpFUP)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtPremium_Amount)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.cmbMode)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtPlan_No)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtClient_Name)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.cmbSlectPolicy)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDeposits"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Receive Premium"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbSlectPolicy As System.Windows.Forms.ComboBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtClient_Name As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtPlan_No As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmbMode As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtPremium_Amount As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents dtpFUP As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents dtpRecDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtAmount As System.Windows.Forms.TextBox
    Friend WithEvents lblDue As System.Windows.Forms.Label
    Friend WithEvents txtDue As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents cmbPaymenType As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtCDNo As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
End Class
