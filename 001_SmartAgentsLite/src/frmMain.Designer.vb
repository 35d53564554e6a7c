<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.ClientsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NewClientToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EditClientToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator
        Me.FamilyHistoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MedicalHistoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator
        Me.ClientNomineeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TransactionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ReceivePremiumToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.ReceivePartPremiumToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PremiumSubmissionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ImportDataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ImportCDDataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UpdateFUPOnlineToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ImportPolicyOnlineToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PresentationsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CreateCoverPageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MakeSinglePlanPresentationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MakeMultiplePlanPresentationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PlanDescriptionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.DeletePresentationSingleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DeletePresentationMultipleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ReportsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PlanRegisterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.DuePolicyRegisterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.LapsedPolicyRegisterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ReceivedPremiumRegisterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DepositedPremiumRegisterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.DailyCollectionRegisterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AgentCommissionRegisterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.PrintReportCoverToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SinglePlanPresentationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MultiplePlanPresentationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.AllCustomerRegisterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CustomerDetailsRegisterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RemindersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EditAgencyInformationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.BackupDatabaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.SendSMSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.SendEmailToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ConfigureEmailAccountToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.ViewCurrentNAVToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DeleteCustomerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RegisterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripDropDownButton
        Me.MaturityCalculatorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SVCalculatorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.WindowsCalculatorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton7 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripLabel4 = New System.Windows.Forms.ToolStripLabel
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.CachedrptQuotation1 = New SmartAgentsLite.CachedrptQuotation
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.RoyalBlue
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ClientsToolStripMenuItem, Me.TransactionsToolStripMenuItem, Me.ImportDataToolStripMenuItem, Me.PresentationsToolStripMenuItem, Me.ReportsToolStripMenuItem, Me.ToolsToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(784, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ClientsToolStripMenuItem
        '
        Me.ClientsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewClientToolStripMenuItem, Me.EditClientToolStripMenuItem, Me.ToolStripSeparator12, Me.FamilyHistoryToolStripMenuItem, Me.MedicalHistoryToolStripMenuItem, Me.ToolStripSeparator11, Me.ClientNomineeToolStripMenuItem})
        Me.ClientsToolStripMenuItem.Name = "ClientsToolStripMenuItem"
        Me.ClientsToolStripMenuItem.Size = New System.Drawing.Size(55, 20)
        Me.ClientsToolStripMenuItem.Text = "Clients"
        '
        'NewClientToolStripMenuItem
        '
        Me.NewClientToolStripMenuItem.Name = "NewClientToolStripMenuItem"
        Me.NewClientToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.NewClientToolStripMenuItem.Text = "New Client"
        '
        'EditClientToolStripMenuItem
        '
        Me.EditClientToolStripMenuItem.Name = "EditClientToolStripMenuItem"
        Me.EditClientToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.EditClientToolStripMenuItem.Text = "View/Edit Client"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(155, 6)
        '
        'FamilyHistoryToolStripMenuItem
        '
        Me.FamilyHistoryToolStripMenuItem.Name = "FamilyHistoryToolStripMenuItem"
        Me.FamilyHistoryToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.FamilyHistoryToolStripMenuItem.Text = "Family History"
        '
        'MedicalHistoryToolStripMenuItem
        '
        Me.MedicalHistoryToolStripMenuItem.Name = "MedicalHistoryToolStripMenuItem"
        Me.MedicalHistoryToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.MedicalHistoryToolStripMenuItem.Text = "Medical History"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(155, 6)
        '
        'ClientNomineeToolStripMenuItem
        '
        Me.ClientNomineeToolStripMenuItem.Name = "ClientNomineeToolStripMenuItem"
        Me.ClientNomineeToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.ClientNomineeToolStripMenuItem.Text = "Client Nominee"
        '
        'TransactionsToolStripMenuItem
        '
        Me.TransactionsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ReceivePremiumToolStripMenuItem, Me.ToolStripSeparator10, Me.ReceivePartPremiumToolStripMenuItem, Me.PremiumSubmissionToolStripMenuItem})
        Me.TransactionsToolStripMenuItem.Name = "TransactionsToolStripMenuItem"
        Me.TransactionsToolStripMenuItem.Size = New System.Drawing.Size(86, 20)
        Me.TransactionsToolStripMenuItem.Text = "Transactions"
        '
        'ReceivePremiumToolStripMenuItem
        '
        Me.ReceivePremiumToolStripMenuItem.Name = "ReceivePremiumToolStripMenuItem"
        Me.ReceivePremiumToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.ReceivePremiumToolStripMenuItem.Text = "Receive Premium"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(187, 6)
        '
        'ReceivePartPremiumToolStripMenuItem
        '
        Me.ReceivePartPremiumToolStripMenuItem.Name = "ReceivePartPremiumToolStripMenuItem"
        Me.ReceivePartPremiumToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.ReceivePartPremiumToolStripMenuItem.Text = "Receive Part Premium"
        '
        'PremiumSubmissionToolStripMenuItem
        '
        Me.PremiumSubmissionToolStripMenuItem.Name = "PremiumSubmissionToolStripMenuItem"
        Me.PremiumSubmissionToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.PremiumSubmissionToolStripMenuItem.Text = "Premium Submission"
        '
        'ImportDataToolStripMenuItem
        '
        Me.ImportDataToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ImportCDDataToolStripMenuItem, Me.UpdateFUPOnlineToolStripMenuItem, Me.ImportPolicyOnlineToolStripMenuItem})
        Me.ImportDataToolStripMenuItem.Name = "ImportDataToolStripMenuItem"
        Me.ImportDataToolStripMenuItem.Size = New System.Drawing.Size(85, 20)
        Me.ImportDataToolStripMenuItem.Text = " Import Data"
        '
        'ImportCDDataToolStripMenuItem
        '
        Me.ImportCDDataToolStripMenuItem.Name = "ImportCDDataToolStripMenuItem"
        Me.ImportCDDataToolStripMenuItem.Size = New System.Drawing.Size(191, 22)
        Me.ImportCDDataToolStripMenuItem.Text = "Import Data (CD)"
        '
        'UpdateFUPOnlineToolStripMenuItem
        '
        Me.UpdateFUPOnlineToolStripMenuItem.Name = "UpdateFUPOnlineToolStripMenuItem"
        Me.UpdateFUPOnlineToolStripMenuItem.Size = New System.Drawing.Size(191, 22)
        Me.UpdateFUPOnlineToolStripMenuItem.Text = "Update FUP (Online)"
        '
        'ImportPolicyOnlineToolStripMenuItem
        '
        Me.ImportPolicyOnlineToolStripMenuItem.Name = "ImportPolicyOnlineToolStripMenuItem"
        Me.ImportPolicyOnlineToolStripMenuItem.Size = New System.Drawing.Size(191, 22)
        Me.ImportPolicyOnlineToolStripMenuItem.Text = "Import Policy (Online)"
        '
        'PresentationsToolStripMenuItem
        '
        Me.PresentationsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CreateCoverPageToolStripMenuItem, Me.MakeSinglePlanPresentationToolStripMenuItem, Me.MakeMultiplePlanPresentationToolStripMenuItem, Me.PlanDescriptionToolStripMenuItem, Me.ToolStripSeparator5, Me.DeletePresentationSingleToolStripMenuItem, Me.DeletePresentationMultipleToolStripMenuItem})
        Me.PresentationsToolStripMenuItem.Name = "PresentationsToolStripMenuItem"
        Me.PresentationsToolStripMenuItem.Size = New System.Drawing.Size(93, 20)
        Me.PresentationsToolStripMenuItem.Text = " Presentations"
        '
        'CreateCoverPageToolStripMenuItem
        '
        Me.CreateCoverPageToolStripMenuItem.Name = "CreateCoverPageToolStripMenuItem"
        Me.CreateCoverPageToolStripMenuItem.Size = New System.Drawing.Size(245, 22)
        Me.CreateCoverPageToolStripMenuItem.Text = "Create Cover Page"
        '
        'MakeSinglePlanPresentationToolStripMenuItem
        '
        Me.MakeSinglePlanPresentationToolStripMenuItem.Name = "MakeSinglePlanPresentationToolStripMenuItem"
        Me.MakeSinglePlanPresentationToolStripMenuItem.Size = New System.Drawing.Size(245, 22)
        Me.MakeSinglePlanPresentationToolStripMenuItem.Text = "Make Single Plan Presentation"
        '
        'MakeMultiplePlanPresentationToolStripMenuItem
        '
        Me.MakeMultiplePlanPresentationToolStripMenuItem.Name = "MakeMultiplePlanPresentationToolStripMenuItem"
        Me.MakeMultiplePlanPresentationToolStripMenuItem.Size = New System.Drawing.Size(245, 22)
        Me.MakeMultiplePlanPresentationToolStripMenuItem.Text = "Make Multiple Plan Presentation"
        '
        'PlanDescriptionToolStripMenuItem
        '
        Me.PlanDescriptionToolStripMenuItem.Name = "PlanDescriptionToolStripMenuItem"
        Me.PlanDescriptionToolStripMenuItem.Size = New System.Drawing.Size(245, 22)
        Me.PlanDescriptionToolStripMenuItem.Text = "Plan Description"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(242, 6)
        '
        'DeletePresentationSingleToolStripMenuItem
        '
        Me.DeletePresentationSingleToolStripMenuItem.Name = "DeletePresentationSingleToolStripMenuItem"
        Me.DeletePresentationSingleToolStripMenuItem.Size = New System.Drawing.Size(245, 22)
        Me.DeletePresentationSingleToolStripMenuItem.Text = "Delete Presentation [Single]"
        '
        'DeletePresentationMultipleToolStripMenuItem
        '
        Me.DeletePresentationMultipleToolStripMenuItem.Name = "DeletePresentationMultipleToolStripMenuItem"
        Me.DeletePresentationMultipleToolStripMenuItem.Size = New System.Drawing.Size(245, 22)
        Me.DeletePresentationMultipleToolStripMenuItem.Text = "Delete Presentation [Multiple]"
        '
        'ReportsToolStripMenuItem
        '
        Me.ReportsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PlanRegisterToolStripMenuItem, Me.ToolStripSeparator9, Me.DuePolicyRegisterToolStripMenuItem, Me.ToolStripMenuItem1, Me.LapsedPolicyRegisterToolStripMenuItem, Me.ReceivedPremiumRegisterToolStripMenuItem, Me.DepositedPremiumRegisterToolStripMenuItem, Me.ToolStripSeparator7, Me.DailyCollectionRegisterToolStripMenuItem, Me.AgentCommissionRegisterToolStripMenuItem, Me.ToolStripSeparator6, Me.PrintReportCoverToolStripMenuItem, Me.SinglePlanPresentationToolStripMenuItem, Me.MultiplePlanPresentationToolStripMenuItem, Me.ToolStripSeparator8, Me.AllCustomerRegisterToolStripMenuItem, Me.CustomerDetailsRegisterToolStripMenuItem})
        Me.ReportsToolStripMenuItem.Name = "ReportsToolStripMenuItem"
        Me.ReportsToolStripMenuItem.Size = New System.Drawing.Size(62, 20)
        Me.ReportsToolStripMenuItem.Text = " Reports"
        '
        'PlanRegisterToolStripMenuItem
        '
        Me.PlanRegisterToolStripMenuItem.Name = "PlanRegisterToolStripMenuItem"
        Me.PlanRegisterToolStripMenuItem.Size = New System.Drawing.Size(244, 22)
        Me.PlanRegisterToolStripMenuItem.Text = "Plan Register"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(241, 6)
        '
        'DuePolicyRegisterToolStripMenuItem
        '
        Me.DuePolicyRegisterToolStripMenuItem.Name = "DuePolicyRegisterToolStripMenuItem"
        Me.DuePolicyRegisterToolStripMenuItem.Size = New System.Drawing.Size(244, 22)
        Me.DuePolicyRegisterToolStripMenuItem.Text = "Due Premium Register"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(244, 22)
        Me.ToolStripMenuItem1.Text = "Due Premium Ext. Register"
        '
        'LapsedPolicyRegisterToolStripMenuItem
        '
        Me.LapsedPolicyRegisterToolStripMenuItem.Name = "LapsedPolicyRegisterToolStripMenuItem"
        Me.LapsedPolicyRegisterToolStripMenuItem.Size = New System.Drawing.Size(244, 22)
        Me.LapsedPolicyRegisterToolStripMenuItem.Text = "Lapsed Policy Register"
        '
        'ReceivedPremiumRegisterToolStripMenuItem
        '
        Me.ReceivedPremiumRegisterToolStripMenuItem.Name = "ReceivedPremiumRegisterToolStripMenuItem"
        Me.ReceivedPremiumRegisterToolStripMenuItem.Size = New System.Drawing.Size(244, 22)
        Me.ReceivedPremiumRegisterToolStripMenuItem.Text = "Received Premium Register"
        '
        'DepositedPremiumRegisterToolStripMenuItem
        '
        Me.DepositedPremiumRegisterToolStripMenuItem.Name = "DepositedPremiumRegisterToolStripMenuItem"
        Me.DepositedPremiumRegisterToolStripMenuItem.Size = New System.Drawing.Size(244, 22)
        Me.DepositedPremiumRegisterToolStripMenuItem.Text = "Deposited Premium Register"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(241, 6)
        '
        'DailyCollectionRegisterToolStripMenuItem
        '
        Me.DailyCollectionRegisterToolStripMenuItem.Name = "DailyCollectionRegisterToolStripMenuItem"
        Me.DailyCollectionRegisterToolStripMenuItem.Size = New System.Drawing.Size(244, 22)
        Me.DailyCollectionRegisterToolStripMenuItem.Text = "Daily Collection Register"
        '
        'AgentCommissionRegisterToolStripMenuItem
        '
        Me.AgentCommissionRegisterToolStripMenuItem.Name = "AgentCommissionRegisterToolStripMenuItem"
        Me.AgentCommissionRegisterToolStripMenuItem.Size = New System.Drawing.Size(244, 22)
        Me.AgentCommissionRegisterToolStripMenuItem.Text = "Agent Commission Register"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(241, 6)
        '
        'PrintReportCoverToolStripMenuItem
        '
        Me.PrintReportCoverToolStripMenuItem.Name = "PrintReportCoverToolStripMenuItem"
        Me.PrintReportCoverToolStripMenuItem.Size = New System.Drawing.Size(244, 22)
        Me.PrintReportCoverToolStripMenuItem.Text = "Print Report Cover"
        '
        'SinglePlanPresentationToolStripMenuItem
        '
        Me.SinglePlanPresentationToolStripMenuItem.Name = "SinglePlanPresentationToolStripMenuItem"
        Me.SinglePlanPresentationToolStripMenuItem.Size = New System.Drawing.Size(244, 22)
        Me.SinglePlanPresentationToolStripMenuItem.Text = "Single Plan Presentation"
        '
        'MultiplePlanPresentationToolStripMenuItem
        '
        Me.MultiplePlanPresentationToolStripMenuItem.Name = "MultiplePlanPresentationToolStripMenuItem"
        Me.MultiplePlanPresentationToolStripMenuItem.Size = New System.Drawing.Size(244, 22)
        Me.MultiplePlanPresentationToolStripMenuItem.Text = "Multiple Plan Presentation"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(241, 6)
        '
        'AllCustomerRegisterToolStripMenuItem
        '
        Me.AllCustomerRegisterToolStripMenuItem.Name = "AllCustomerRegisterToolStripMenuItem"
        Me.AllCustomerRegisterToolStripMenuItem.Size = New System.Drawing.Size(244, 22)
        Me.AllCustomerRegisterToolStripMenuItem.Text = "All Customer Register"
        '
        'CustomerDetailsRegisterToolStripMenuItem
        '
        Me.CustomerDetailsRegisterToolStripMenuItem.Name = "CustomerDetailsRegisterToolStripMenuItem"
        Me.CustomerDetailsRegisterToolStripMenuItem.Size = New System.Drawing.Size(244, 22)
        Me.CustomerDetailsRegisterToolStripMenuItem.Text = "Customer Policy Details Register"
        '
        'ToolsToolStripMenuItem
        '
        Me.ToolsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RemindersToolStripMenuItem, Me.EditAgencyInformationToolStripMenuItem, Me.ToolStripSeparator2, Me.BackupDatabaseToolStripMenuItem, Me.ToolStripSeparator3, Me.SendSMSToolStripMenuItem, Me.ToolStripSeparator1, Me.SendEmailToolStripMenuItem, Me.ConfigureEmailAccountToolStripMenuItem, Me.ToolStripSeparator4, Me.ViewCurrentNAVToolStripMenuItem, Me.DeleteCustomerToolStripMenuItem})
        Me.ToolsToolStripMenuItem.Name = "ToolsToolStripMenuItem"
        Me.ToolsToolStripMenuItem.Size = New System.Drawing.Size(51, 20)
        Me.ToolsToolStripMenuItem.Text = " Tools"
        '
        'RemindersToolStripMenuItem
        '
        Me.RemindersToolStripMenuItem.Name = "RemindersToolStripMenuItem"
        Me.RemindersToolStripMenuItem.Size = New System.Drawing.Size(207, 22)
        Me.RemindersToolStripMenuItem.Text = "Reminders"
        '
        'EditAgencyInformationToolStripMenuItem
        '
        Me.EditAgencyInformationToolStripMenuItem.Name = "EditAgencyInformationToolStripMenuItem"
        Me.EditAgencyInformationToolStripMenuItem.Size = New System.Drawing.Size(207, 22)
        Me.EditAgencyInformationToolStripMenuItem.Text = "Edit Agency Information"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(204, 6)
        '
        'BackupDatabaseToolStripMenuItem
        '
        Me.BackupDatabaseToolStripMenuItem.Name = "BackupDatabaseToolStripMenuItem"
        Me.BackupDatabaseToolStripMenuItem.Size = New System.Drawing.Size(207, 22)
        Me.BackupDatabaseToolStripMenuItem.Text = "Backup Database"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(204, 6)
        '
        'SendSMSToolStripMenuItem
        '
        Me.SendSMSToolStripMenuItem.Name = "SendSMSToolStripMenuItem"
        Me.SendSMSToolStripMenuItem.Size = New System.Drawing.Size(207, 22)
        Me.SendSMSToolStripMenuItem.Text = "Send SMS"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(204, 6)
        '
        'SendEmailToolStripMenuItem
        '
        Me.SendEmailToolStripMenuItem.Name = "SendEmailToolStripMenuItem"
        Me.SendEmailToolStripMenuItem.Size = New System.Drawing.Size(207, 22)
        Me.SendEmailToolStripMenuItem.Text = "Send Email"
        '
        'ConfigureEmailAccountToolStripMenuItem
        '
        Me.ConfigureEmailAccountToolStripMenuItem.Name = "ConfigureEmailAccountToolStripMenuItem"
        Me.ConfigureEmailAccountToolStripMenuItem.Size = New System.Drawing.Size(207, 22)
        Me.ConfigureEmailAccountToolStripMenuItem.Text = "Configure Email Account"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(204, 6)
        '
        'ViewCurrentNAVToolStripMenuItem
        '
        Me.ViewCurrentNAVToolStripMenuItem.Name = "ViewCurrentNAVToolStripMenuItem"
        Me.ViewCurrentNAVToolStripMenuItem.Size = New System.Drawing.Size(207, 22)
        Me.ViewCurrentNAVToolStripMenuItem.Text = "View Current NAV"
        '
        'DeleteCustomerToolStripMenuItem
        '
        Me.DeleteCustomerToolStripMenuItem.Name = "DeleteCustomerToolStripMenuItem"
        Me.DeleteCustomerToolStripMenuItem.Size = New System.Drawing.Size(207, 22)
        Me.DeleteCustomerToolStripMenuItem.Text = "Delete Customer"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RegisterToolStripMenuItem, Me.AboutToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(47, 20)
        Me.HelpToolStripMenuItem.Text = " Help"
        '
        'RegisterToolStripMenuItem
        '
        Me.RegisterToolStripMenuItem.Name = "RegisterToolStripMenuItem"
        Me.RegisterToolStripMenuItem.Size = New System.Drawing.Size(116, 22)
        Me.RegisterToolStripMenuItem.Text = "Register"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(116, 22)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.RoyalBlue
        Me.ToolStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripButton2, Me.ToolStripButton3, Me.ToolStripButton6, Me.ToolStripButton7, Me.ToolStripLabel2, Me.ToolStripLabel1, Me.ToolStripSeparator13, Me.ToolStripLabel3, Me.ToolStripLabel4})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(784, 25)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ToolStripButton1.ForeColor = System.Drawing.Color.White
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(85, 22)
        Me.ToolStripButton1.Text = "New Client"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.ForeColor = System.Drawing.Color.White
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(119, 22)
        Me.ToolStripButton2.Text = "Receive Premium"
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MaturityCalculatorToolStripMenuItem, Me.SVCalculatorToolStripMenuItem, Me.WindowsCalculatorToolStripMenuItem})
        Me.ToolStripButton3.ForeColor = System.Drawing.Color.White
        Me.ToolStripButton3.Image = CType(resources.GetObject("ToolStripButton3.Image"), System.Drawing.Image)
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(95, 22)
        Me.ToolStripButton3.Text = "Calculators"
        '
        'MaturityCalculatorToolStripMenuItem
        '
        Me.MaturityCalculatorToolStripMenuItem.Name = "MaturityCalculatorToolStripMenuItem"
        Me.MaturityCalculatorToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.MaturityCalculatorToolStripMenuItem.Text = "LIC Calculator"
        '
        'SVCalculatorToolStripMenuItem
        '
        Me.SVCalculatorToolStripMenuItem.Name = "SVCalculatorToolStripMenuItem"
        Me.SVCalculatorToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.SVCalculatorToolStripMenuItem.Text = "SB Calculator"
        '
        'WindowsCalculatorToolStripMenuItem
        '
        Me.WindowsCalculatorToolStripMenuItem.Name = "WindowsCalculatorToolStripMenuItem"
        Me.WindowsCalculatorToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.WindowsCalculatorToolStripMenuItem.Text = "Windows Calculator"
        '
        'ToolStripButton6
        '
        Me.ToolStripButton6.ForeColor = System.Drawing.Color.White
        Me.ToolStripButton6.Image = CType(resources.GetObject("ToolStripButton6.Image"), System.Drawing.Image)
        Me.ToolStripButton6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton6.Name = "ToolStripButton6"
        Me.ToolStripButton6.Size = New System.Drawing.Size(83, 22)
        Me.ToolStripButton6.Text = "Reminders"
        '
        'ToolStripButton7
        '
        Me.ToolStripButton7.Name = "ToolStripButton7"
        Me.ToolStripButton7.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.ForeColor = System.Drawing.Color.White
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(54, 22)
        Me.ToolStripLabel2.Text = "Today is:"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.ForeColor = System.Drawing.Color.White
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(31, 22)
        Me.ToolStripLabel1.Text = "Date"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel3
        '
        Me.ToolStripLabel3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.ToolStripLabel3.ForeColor = System.Drawing.Color.White
        Me.ToolStripLabel3.Name = "ToolStripLabel3"
        Me.ToolStripLabel3.Size = New System.Drawing.Size(150, 22)
        Me.ToolStripLabel3.Text = "Your Agency Expiry Date :"
        '
        'ToolStripLabel4
        '
        Me.ToolStripLabel4.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.ToolStripLabel4.ForeColor = System.Drawing.Color.White
        Me.ToolStripLabel4.Name = "ToolStripLabel4"
        Me.ToolStripLabel4.Size = New System.Drawing.Size(0, 22)
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 60000
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 540)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(784, 22)
        Me.StatusStrip1.TabIndex = 3
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(930, 15)
        Me.ToolStripStatusLabel1.Text = "Vendor Co. :: Call: +91-9000000100 or +91-9000000200 for assistance. Email: i" & _
            "nfo@vendor.example, support@vendor.example :: Website: http://www.vendor." & _
            "example"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.Apple_aurora_blue
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(784, 562)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Smart Agents Lite 5.0"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ClientsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TransactionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImportDataToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PresentationsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReportsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewClientToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditClientToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClientNomineeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MedicalHistoryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FamilyHistoryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReceivePremiumToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReceivePartPremiumToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PremiumSubmissionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImportCDDataToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UpdateFUPOnlineToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CreateCoverPageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MakeSinglePlanPresentationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MakeMultiplePlanPresentationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PlanDescriptionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditAgencyInformationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BackupDatabaseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SendSMSToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SendEmailToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintReportCoverToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DuePolicyRegisterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LapsedPolicyRegisterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReceivedPremiumRegisterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DepositedPremiumRegisterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AgentCommissionRegisterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DailyCollectionRegisterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SinglePlanPresentationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MultiplePlanPresentationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ConfigureEmailAccountToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewCurrentNAVToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RemindersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AllCustomerRegisterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CustomerDetailsRegisterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents MaturityCalculatorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripButton6 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel3 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel4 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents PlanRegisterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DeletePresentationSingleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeletePresentationMultipleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents RegisterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WindowsCalculatorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteCustomerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImportPolicyOnlineToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SVCalculatorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents CachedrptQuotation1 As CachedrptQuotation

End Class
