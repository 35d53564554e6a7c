Imports System.Net
''' <summary>
''' Tells whether the machine can reach the internet: the version server's host answers an HTTP request.
''' </summary>
Public Class clsCheckInternetConnection
    Public ReadOnly Property IsConnected() As Boolean
        Get
            Try
                Dim request As HttpWebRequest = CType(WebRequest.Create("http://www.vendor.example/"), HttpWebRequest)
                request.Method = "HEAD"
                request.Timeout = 5000
                Using response As WebResponse = request.GetResponse()
                    Return True
                End Using
            Catch ex As WebException
                Return ex.Response IsNot Nothing
            End Try
        End Get
    End Property
End Class
