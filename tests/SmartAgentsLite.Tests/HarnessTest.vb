Public Class HarnessTest
    <Fact>
    Public Sub BoxIsClosed()
        Ui.ResetDB()
        MsgBox("hello there", MsgBoxStyle.Information, "x")
        Assert.Contains("hello there", Ui.Boxes)
    End Sub
End Class
