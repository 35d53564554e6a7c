Imports System.Data.OleDb
''' <summary>
''' The calculator's connection: each instance holds its own connection to clientDB.mdb in the startup folder.
''' </summary>
Public Class ClassLIC
    Dim STR As String = Application.StartupPath
    Dim Filepath As String = STR & "\clientDB.mdb;"
    Public constring As String = _
    "Provider=Microsoft.Jet.OLEDB.4.0;Persist Security Info=False;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;data source=" + Filepath
    Public conL As New OleDbConnection(constring)

End Class
