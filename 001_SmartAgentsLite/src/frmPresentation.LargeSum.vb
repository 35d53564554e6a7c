' Hands five of the form's controls to PlanFigures.LargeSum, so the form itself keeps no logic
' here.
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.SqlClient
Imports System.Resources

Partial Public Class frmPresentation
    Inherits System.Windows.Forms.Form

    Private Sub LargeSum()
        ' Arguments are positional, so this order must match the parameters PlanFigures.LargeSum
        ' declares.
        PlanFigures.LargeSum(txtSA, cmbPlan_No, cmbPPT, cmbYer, txtB)
    End Sub
End Class
