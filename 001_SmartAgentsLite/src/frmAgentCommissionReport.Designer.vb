<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAgentCommissionReport
    Inherits frmRegisterBase

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        'frmAgentCommissionReport
        '
        Me.Name = "frmAgentCommissionReport"
        Me.Text = "Agent Commission Register"
        Me.ResumeLayout(False)

    End Sub
End Class
