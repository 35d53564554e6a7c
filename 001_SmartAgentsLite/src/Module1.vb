''' <summary>
''' Opens a password-protected Jet database through late-bound ADO and scans its ADOX table catalog
''' to report whether a named table exists.
''' </summary>
Module Module1
    Public Function IsExistingTable(ByVal Database As String, ByVal TableName As String) As Boolean
        Dim _Catalog
        Dim _Connection
        Dim Table
        Dim sConnectionString As String

        sConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Jet OLEDB:Database Password=YOUR_DATABASE_PASSWORD;data source=" & Database

        _Catalog = CreateObject("ADOX.Catalog")
        _Connection = CreateObject("ADODB.Connection")

        _Connection.Open(sConnectionString)
        _Catalog.ActiveConnection = _Connection

        For Each Table In _Catalog.Tables
            ' Names are compared case-insensitively, so "orders" matches "ORDERS"; if nothing
            ' matches, the function returns its default False.
            If LCase(Table.Name) = LCase(TableName) Then
                IsExistingTable = True
                Exit For
            End If
        Next

        ' Closing the connection releases the database file.
        _Connection.Close()
    End Function
End Module
