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
