<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRecevPremInPart
    Inherits frmDeposits

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        'frmRecevPremInPart
        '
        Me.Name = "frmRecevPremInPart"
        Me.Text = "Receive Part Premium"
        Me.ResumeLayout(False)

    End Sub
End Class
