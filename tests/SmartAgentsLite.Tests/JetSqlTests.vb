''' <summary>
''' Checks that Module1.IsExistingTable finds tables in clientDB.mdb whatever the letter case of the
''' name, and returns False for a table that does not exist.
''' </summary>
Public Class JetSqlTests
    <Fact>
    Public Sub IsExistingTableAnswersForAnyCaseAndFalseForAMissingTable()
        Ui.ResetDB()
        Dim db As String = Application.StartupPath & "\clientDB.mdb"
        Assert.True(SmartAgentsLite.Module1.IsExistingTable(db, "CUSTOMERS"))
        Assert.True(SmartAgentsLite.Module1.IsExistingTable(db, "moneyback"))
        Assert.False(SmartAgentsLite.Module1.IsExistingTable(db, "NoSuchTable"))
    End Sub
End Class
