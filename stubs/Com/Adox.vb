' Stand-in for the COM classes ADODB.Connection and ADOX.Catalog (there is no COM here) with the
' members Module1.IsExistingTable calls. CreateObject("ADOX.Catalog") finds them by full name; the
' catalog lists the tables of the Jet stand-in's database (stubs/OleDb).
Imports System.Data.OleDb

Namespace Global.ADODB

    Public Class Connection
        Friend Con As OleDbConnection

        Public Sub Open(ByVal ConnectionString As String)
            Con = New OleDbConnection(ConnectionString)
            Con.Open()
        End Sub

        Public Sub Close()
            Con.Close()
        End Sub
    End Class

End Namespace

Namespace Global.ADOX

    Public Class Catalog
        Public Property ActiveConnection As Object

        Public ReadOnly Property Tables As List(Of Table)
            Get
                Dim l As New List(Of Table)
                For Each r As DataRow In CType(ActiveConnection, ADODB.Connection).Con.GetSchema("Tables").Rows
                    l.Add(New Table With {.Name = CStr(r("TABLE_NAME"))})
                Next
                Return l
            End Get
        End Property
    End Class

    Public Class Table
        Public Property Name As String
    End Class

End Namespace
