''' <summary>
''' Tests of the database-update program, run on a fresh copy of the database through the shared Ui
''' helpers. The first test clicks the update button twice. The first click creates the MoneyBack
''' table and reports completion; the second shows an "already exists" error, then completion, and
''' leaves the table in place. JetSchemaTests calls the form's non-public schema routines by name
''' through reflection, so renaming them breaks these tests only at run time. One test rebuilds
''' ClientFamily with a numeric policy column, runs two alter routines and checks that the data
''' survives under the TEXT(25) type. Another runs the same drop routine twice and expects only the
''' second run, with the table already gone, to show an error.
''' </summary>
Public Class UpdateTests
    Private Shared Function HasMoneyBack() As Boolean
        Return Ui.Rows("select name from sqlite_master where type='table' and name='MoneyBack'").Rows.Count = 1
    End Function

    <Fact>
    Public Sub ButtonCreatesMoneyBackOnceAndTheSecondClickLeavesIt()
        Ui.ResetDB()
        Assert.False(HasMoneyBack())
        Dim f As New updateDatabase.Form1
        f.Show()
        f.Button1.PerformClick()
        Ui.Pump()
        Assert.True(HasMoneyBack())
        Assert.Equal({"Update Complete"}, Ui.Boxes.ToArray())

        Ui.Boxes.Clear()
        f.Button1.PerformClick()
        Ui.Pump()
        Assert.Equal(2, Ui.Boxes.Count)
        Assert.Contains("already exists", Ui.Boxes(0))
        Assert.Equal("Update Complete", Ui.Boxes(1))
        Assert.True(HasMoneyBack())
        f.Close()
    End Sub
End Class

Public Class JetSchemaTests
    Private Shared Sub Run(ByVal f As updateDatabase.Form1, ByVal name As String)
        f.GetType().GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, Nothing)
    End Sub

    <Fact>
    Public Sub AlterColumnChangesTheTypeAndKeepsTheData()
        Ui.ResetDB()
        Dim con As Common.DbConnection = New updateDatabase.ClassCon().con
        con.Open()
        Dim cmd As Common.DbCommand = con.CreateCommand()
        For Each sql As String In {"DROP TABLE ClientFamily", "CREATE TABLE ClientFamily (policy_no NUMBER, Member_Name TEXT(100))",
                                   "INSERT INTO ClientFamily VALUES (12345, 'Asha')"}
            cmd.CommandText = sql
            cmd.ExecuteNonQuery()
        Next
        con.Close()
        Dim f As New updateDatabase.Form1
        Run(f, "AlterDB1")
        Run(f, "AlterTableCustomers")
        Assert.Empty(Ui.Boxes)
        Dim family As DataTable = Ui.Rows("select policy_no, Member_Name from ClientFamily")
        Assert.Equal("12345", family.Rows(0)("policy_no"))
        Assert.Equal("Asha", family.Rows(0)("Member_Name"))
        Assert.Contains("TEXT(25)", CStr(Ui.Rows("select sql from sqlite_master where name='ClientFamily'").Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub DroppingAMissingTableShowsTheError()
        Ui.ResetDB()
        Dim f As New updateDatabase.Form1
        Run(f, "DelDB2")
        Assert.Empty(Ui.Boxes)
        Run(f, "DelDB2")
        Assert.Single(Ui.Boxes)
        Assert.Contains("mpTemp", Ui.Boxes(0))
    End Sub
End Class
