Imports System.Reflection
Imports System.IO

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the program's forms as a user would: starts each test on a fresh copy of clientDB.mdb and closes
''' the message boxes the program shows, keeping their texts.
''' </summary>
Public Class Ui
    Public Shared ReadOnly Boxes As New List(Of String)
    Private Shared WithEvents BoxTimer As Timer

    ''' <summary>clientDB.mdb in the startup folder, back to the fresh database of the build.</summary>
    Public Shared Sub ResetDB()
        Dim dir As String = Application.StartupPath
        File.Copy(Path.Combine(dir, "clientDB.fresh"), Path.Combine(dir, "clientDB.mdb"), True)
        Boxes.Clear()
        If BoxTimer Is Nothing Then
            BoxTimer = New Timer With {.Interval = 50}
            BoxTimer.Start()
        End If
    End Sub

    Private Shared Sub BoxTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles BoxTimer.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If f.GetType().Name = "MessageBoxForm" Then
                Dim field As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                Boxes.Add(CStr(field.GetValue(f)))
                f.Close()
            End If
        Next
    End Sub

    ''' <summary>Lets the form's events and timers run for a while.</summary>
    Public Shared Sub Pump(Optional ByVal ms As Integer = 200)
        Dim stopAt As Date = Now.AddMilliseconds(ms)
        Do While Now < stopAt
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>Rows of a query on clientDB.mdb, read through the program's own connection class.</summary>
    Public Shared Function Rows(ByVal sql As String) As DataTable
        Dim con As Common.DbConnection = New ClassCon().con
        con.Open()
        Try
            Dim cmd As Common.DbCommand = con.CreateCommand()
            cmd.CommandText = sql
            Dim table As New DataTable
            table.Load(cmd.ExecuteReader())
            Return table
        Finally
            con.Close()
        End Try
    End Function
End Class
