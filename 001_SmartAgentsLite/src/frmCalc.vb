Imports System.Data.OleDb
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmCalc
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the designer-created components that need disposal; Dispose releases them only when it
    ''' is called with disposing True.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls. Assigning a different instance to
    ''' one of these fields moves its handlers to the new object and detaches them from the old one.
    ''' </summary>
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtMatuAmt As System.Windows.Forms.TextBox
    Friend WithEvents txtMatuFAB As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtMatuBonusRate As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtMatuPTerm As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtMatuSA As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents cmbLSPremiumYears As System.Windows.Forms.ComboBox
    Friend WithEvents dtpLSIssue_Date As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents txtLSSA As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents cmbLSTerm As System.Windows.Forms.ComboBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents txtLSPlan_No As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents cmbLSPlan_Name As System.Windows.Forms.ComboBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtLSRSurrender As System.Windows.Forms.TextBox
    Friend WithEvents txtLSRLoan As System.Windows.Forms.TextBox
    Friend WithEvents txtLSRPaidup As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents txtPremPremium As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents txtPremAge As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents cmbPremYer As System.Windows.Forms.ComboBox
    Friend WithEvents cmbPremPPT As System.Windows.Forms.ComboBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    ''' <summary>
    ''' Despite its prefix, this field is a ComboBox. It offers a drop-down list and selection
    ''' events, unlike the txt-named TextBox fields.
    ''' </summary>
    Friend WithEvents txtPremTerm As System.Windows.Forms.ComboBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents cmbPremPlan_No As System.Windows.Forms.ComboBox
    Friend WithEvents cmbPremMode As System.Windows.Forms.ComboBox
    Friend WithEvents txtPremSA As System.Windows.Forms.TextBox
    Friend WithEvents cmbPremPlan_Name As System.Windows.Forms.ComboBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents txtMoneyBack As System.Windows.Forms.TextBox
    Friend WithEvents txtHyRebate As System.Windows.Forms.TextBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents txtMinTerm As System.Windows.Forms.TextBox
    Friend WithEvents txtReinvestment As System.Windows.Forms.TextBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents txtAccident As System.Windows.Forms.TextBox
    Friend WithEvents txtB As System.Windows.Forms.TextBox
    Friend WithEvents txtYRebate As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents txtAccidentFigure As System.Windows.Forms.TextBox
    Friend WithEvents txtMinAge As System.Windows.Forms.TextBox
    Friend WithEvents txtLsa1000 As System.Windows.Forms.TextBox
    Friend WithEvents txtMainFactors As System.Windows.Forms.TextBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents txtLsa100 As System.Windows.Forms.TextBox
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents txtMaxAge As System.Windows.Forms.TextBox
    Friend WithEvents txtLsa50 As System.Windows.Forms.TextBox
    Friend WithEvents txtMaxTerm As System.Windows.Forms.TextBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtLSMonth As System.Windows.Forms.TextBox
    Friend WithEvents txtLSBonus As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtLSSFactors As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtRevBrokenFactor As System.Windows.Forms.TextBox
    Friend WithEvents txtRevFactor As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtRevModeCalcu As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtRevDay As System.Windows.Forms.TextBox
    Friend WithEvents txtRevMonth As System.Windows.Forms.TextBox
    Friend WithEvents txtRevYear As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Each new frmCalc builds all of these objects at once, whether or not a tab ever uses them.
    ''' Opening the form several times creates a separate set for each instance.
    ''' </summary>
    Dim objcon As New ClassCon
    ''' <summary>
    ''' A command created this way has no connection and no command text. Whatever runs it must set
    ''' both first, or execution fails.
    ''' </summary>
    Dim cmd1 As New OleDbCommand
    Dim objcon1 As New ClassLIC
    Dim DS1 As New DataSet
    Dim objcon2 As New ClassCon
    Dim DS As New DataSet
    Dim objcon3 As New ClassLIC
    Dim cmd2 As New OleDbCommand
    Dim objcon111 As New ClassLIC
    Dim cmd111 As New OleDbCommand
    Dim objcon122 As New ClassLIC
    Dim cmd122 As New OleDbCommand
    Dim objcon13 As New ClassLIC
    Dim cmd13 As New OleDbCommand
    Dim objcon14 As New ClassLIC
    Dim cmd14 As New OleDbCommand
    Dim objcon15 As New ClassLIC
    Dim cmd15 As New OleDbCommand
    Dim objcon2n As New ClassLIC
    Dim objcon10 As New ClassLIC
    Dim cmd10 As New OleDbCommand
    Dim objcon11 As New ClassLIC
    Dim cmd11 As New OleDbCommand
    Dim objcon12 As New ClassCon
    Dim cmd12 As New OleDbCommand

    ''' <summary>
    ''' Field initializers run before this body, so every ClassCon, ClassLIC, DataSet and
    ''' OleDbCommand field is built before InitializeComponent creates any control. Their
    ''' constructors cannot reach the form's controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Disposing is False when called from the finalizer, where other managed objects may
            ' already be finalized and must not be touched. Components stays Nothing if the
            ' designer added nothing that needs the container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Running in Finally makes the base form release its window handle and child controls
            ' even when disposing the container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
