Imports SmartAgentsLite

''' <summary>Transactions: premium received (whole or in part) and premium submission.</summary>
Public Class MoneyTests

    ''' <summary>Runs SQL on clientDB.mdb through the program's connection class.</summary>
    Friend Shared Sub Exec(ByVal ParamArray sqls() As String)
        ' One connection from ClassCon runs all the statements in order. The Finally closes it
        ' even when a statement throws, which skips the statements after that one.
        Dim con As Common.DbConnection = New ClassCon().con
        con.Open()
        Try
            For Each sql As String In sqls
                Dim cmd As Common.DbCommand = con.CreateCommand()
                cmd.CommandText = sql
                cmd.ExecuteNonQuery()
            Next
        Finally
            con.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Inserts a Customers row straight through SQL. Values are spliced into the text: numbers
    ''' bare, text in single quotes. doc, term 20, mode Yearly and agent AG1 are fixed, and midnight
    ''' is appended to fup.
    ''' </summary>
    Friend Shared Sub AddClient(ByVal policy As String, ByVal name As String, ByVal plan As Integer, ByVal status As Integer, ByVal premium As Integer, ByVal fup As String)
        Exec(String.Format("INSERT INTO Customers (policy_no, short_name, status, doc, plan, term, mode, instl_prem, fup, agent_code) " &
                           "VALUES ('{0}', '{1}', {2}, '2020-01-15 00:00:00', {3}, 20, 'Yearly', {4}, '{5} 00:00:00', 'AG1')", policy, name, status, plan, premium, fup))
    End Sub

    ''' <summary>
    ''' Also accepts frmRecevPremInPart, which is therefore a frmDeposits. Button3 loads policy 501,
    ''' which must already exist, before the date and amount are set; Button1 then saves and the
    ''' form is closed.
    ''' </summary>
    Private Shared Sub Receive(ByVal f As frmDeposits, ByVal amount As String)
        f.Show()
        f.cmbSlectPolicy.Text = "501"
        f.Button3.PerformClick()
        f.dtpRecDate.Value = #3/10/2026#
        f.txtAmount.Text = amount
        f.Button1.PerformClick()
        f.Close()
    End Sub

    <Fact>
    Public Sub ReceiptAndPartReceiptAreSaved()
        Ui.ResetDB()
        AddClient("501", "Ravi Kumar", 14, 21, 1200, "2026-03-15")
        ' The premium is 1200. The part receipts leave 1200 - 400 = 800 due and then 800 - 500 =
        ' 300, and the 300 received whole leaves 0. Ordered by amount, the rows run 500, 400, 300.
        Receive(New frmRecevPremInPart, "400")
        Receive(New frmRecevPremInPart, "500")
        Receive(New frmDeposits, "300")
        Dim rows As DataTable = Ui.Rows("select * from Receipts order by amount desc")
        Assert.Equal(3, rows.Rows.Count)
        Assert.Equal("Ravi Kumar", rows.Rows(0)("client_name"))
        Assert.Equal(1200.0, CDbl(rows.Rows(0)("premium")))
        Assert.Equal(#3/15/2026#, CDate(rows.Rows(0)("fup")))
        Assert.Equal(#3/10/2026#, CDate(rows.Rows(0)("rec_date")))
        Assert.Equal(300.0, CDbl(rows.Rows(0)("due")))
        Assert.Equal(800.0, CDbl(rows.Rows(1)("due")))
        Assert.Equal(0.0, CDbl(rows.Rows(2)("due")))
    End Sub

    <Fact>
    Public Sub ReceiptWithoutAmountWritesNothing()
        Ui.ResetDB()
        AddClient("501", "Ravi Kumar", 14, 21, 1200, "2026-03-15")
        ' An empty amount must stop the save with a message and write no receipt.
        Receive(New frmDeposits, "")
        Assert.Contains("Please enter the amount received", Ui.Boxes)
        Assert.Equal(0, Ui.Rows("select * from Receipts").Rows.Count)
    End Sub

    <Fact>
    Public Sub SubmissionIsSaved()
        Ui.ResetDB()
        AddClient("501", "Ravi Kumar", 14, 21, 1200, "2026-03-15")
        Dim f As New frmPremiumSubmission
        f.Show()
        f.cmbSlectPolicy.Text = "501"
        f.Button3.PerformClick()
        f.dtpSubDate.Value = #3/12/2026#
        f.cmbPaymenType.Text = "Cheque"
        f.txtCDNo.Text = "CHQ77"
        f.Button1.PerformClick()
        f.Close()
        Assert.Contains("Record Inserted Successfully ...", Ui.Boxes)
        Dim rows As DataTable = Ui.Rows("select * from Submission")
        Assert.Equal(1, rows.Rows.Count)
        Dim r As DataRow = rows.Rows(0)
        ' The row is compared by column position, so this depends on the Submission table's column
        ' order. It holds the client's details set by AddClient, then the submission date, payment
        ' type and cheque number from the form.
        Assert.Equal(New Object() {"501", "Ravi Kumar", #1/15/2020#, 14.0, 20.0, "Yearly", 1200.0, "AG1", #3/12/2026#, "Cheque", "CHQ77"},
                     New Object() {r(0), r(1), CDate(r(2)), CDbl(r(3)), CDbl(r(4)), r(5), CDbl(r(6)), r(7), CDate(r(8)), r(9), r(10)})
    End Sub
End Class
