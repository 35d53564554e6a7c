''' <summary>
''' Sets the report query to all Customers rows, ordered by short_name.
''' </summary>
Public Class frmAllClients

    Public Sub New()
        InitializeComponent()
        Sql = "select * from Customers order by short_name"
    End Sub
End Class
