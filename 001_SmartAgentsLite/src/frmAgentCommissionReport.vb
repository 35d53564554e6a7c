''' <summary>
''' Sets up a two-date FUPDATES query ordered by FUP_Date and totalled on Comm.
''' </summary>
Public Class frmAgentCommissionReport

    Public Sub New()
        InitializeComponent()
        Dates = 2
        Sql = "select * from FUPDATES where FUP_Date between ? and ? order by FUP_Date"
        TotalColumn = "Comm"
    End Sub
End Class
