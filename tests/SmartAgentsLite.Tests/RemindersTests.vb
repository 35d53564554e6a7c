Imports App = SmartAgentsLite.My.MyProject
Public Class RemindersTests
    ''' <summary>
    ''' Runs one statement on a new connection from the program's connection class, binding each
    ''' value to the `?` placeholders by position, so values must come in placeholder order; the
    ''' connection is opened and closed on every call.
    ''' </summary>
    Private Shared Sub Exec(ByVal sql As String, ByVal ParamArray values() As Object)
        Dim con As Common.DbConnection = New ClassCon().con
        con.Open()
        Dim cmd As Common.DbCommand = con.CreateCommand()
        cmd.CommandText = sql
        For Each v In values
            Dim p = cmd.CreateParameter()
            p.Value = v
            cmd.Parameters.Add(p)
        Next
        cmd.ExecuteNonQuery()
        con.Close()
    End Sub

    ''' <summary>
    ''' Fills every field of a new reminder form, clicks save and pumps messages so the save and its
    ''' confirmation box finish. The form is returned still open so callers can read its grid. The
    ''' time picker gets the full moment and the date picker only its date.
    ''' </summary>
    Private Shared Function AddReminder(ByVal title As String, ByVal at As Date) As frmReminder
        Dim f As New frmReminder
        f.Show()
        f.txtEvent.Text = title
        f.cmbEvent_Type.Text = "Call"
        f.txtContact_Person.Text = "Ravi"
        f.txtContact_Number.Text = "9876500000"
        f.dtpTime.Value = at
        f.dtpDato.Value = at.Date
        f.txtDetails.Text = "Renewal talk"
        f.Button1.PerformClick()
        Ui.Pump()
        Return f
    End Function

    <Fact>
    Public Sub SavedReminderForTodayIsListedAndCanBeDeleted()
        Ui.ResetDB()
        ' Set to today so that the listing below keeps today's reminder and leaves out tomorrow's.
        App.Forms.frmMain.ToolStripLabel1.Text = Today.ToShortDateString
        ' After the delete only this reminder remains, so grid row 0, selected below, must hold
        ' today's reminder.
        AddReminder("Tomorrow's call", Now.AddDays(1)).Close()
        Dim f = AddReminder("Call Ravi", Now)
        ' The form's grid shows every saved reminder, not only today's.
        Assert.Equal(2, f.DataGridView1.Rows.Count)

        Dim list As New frmReminders
        list.Show()
        Ui.Pump()
        Assert.Equal(1, list.ListView1.Items.Count)
        Assert.Equal("Call Ravi", list.ListView1.Items(0).Text)
        ' SubItems(2) of a listed reminder holds the contact person.
        Assert.Equal("Ravi", list.ListView1.Items(0).SubItems(2).Text)
        list.Close()

        ' The current cell picks which reminder Button2 deletes.
        f.DataGridView1.CurrentCell = f.DataGridView1.Rows(0).Cells(0)
        f.Button2.PerformClick()
        Assert.Equal("Tomorrow's call", Ui.Rows("select Event from Reminder").Rows.Cast(Of DataRow).Single()(0))
        ' One confirmation per save; the delete adds no recorded message.
        Assert.Equal({"Reminder Saved Successfully ...", "Reminder Saved Successfully ..."}, Ui.Boxes.ToArray())
        f.Close()
    End Sub

    <Fact>
    Public Sub ListsShowPremiumsDueLapsedPoliciesAndMoneyBackOfThisMonth()
        Ui.ResetDB()
        App.Forms.frmMain.ToolStripLabel1.Text = Today.ToShortDateString
        ' The last two placeholders are the follow-up date and status. Policy 101 is due today.
        ' Policy 102 has the other status and next month's date, and is expected only in the
        ' lapsed list, ListView3.
        Dim cust As String = "insert into Customers (policy_no, short_name, mode, instl_prem, fup, status) values (?, ?, 'Yly', 5000, ?, ?)"
        Exec(cust, "101", "Due Now", Today, 11)
        Exec(cust, "102", "Lapsed", Today.AddMonths(1), 41)
        ' Policy 101's payout is dated today and 102's last month, so only 101 reaches the
        ' this-month list, ListView4.
        Dim mb As String = "insert into MoneyBack (counter, policyno, years, moneyback, reinvestment) values ('1', ?, ?, '10000', '0')"
        Exec(mb, "101", Today)
        Exec(mb, "102", Today.AddMonths(-1))
        Exec("insert into Reminder (Event, Dato) values ('Birthday', ?)", Today)

        Dim list As New frmReminders
        list.Show()
        Ui.Pump()
        ' No message box means that loading all four lists raised no error.
        Assert.Empty(Ui.Boxes)
        ' A reminder with empty fields is listed all the same.
        Assert.Equal({"Birthday"}, list.ListView1.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray())
        Assert.Equal({"101"}, list.ListView2.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray())
        Assert.Equal({"102"}, list.ListView3.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray())
        Assert.Equal({"101"}, list.ListView4.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray())
        list.Close()
    End Sub

    <Fact>
    Public Sub TimerOpensRemindersWhenAReminderIsDueThisMinute()
        Ui.ResetDB()
        ' Close to a minute's end, the reminder saved below could fall into the next minute before
        ' the timer checks. Waiting 4000 ms moves the test into the next minute first.
        If Now.Second >= 57 Then Threading.Thread.Sleep(4000)
        Dim main = App.Forms.frmMain
        main.ToolStripLabel1.Text = Today.ToShortDateString
        ' Closed first so that Visible reflects only what the timer does.
        If App.Forms.frmReminders.Visible Then App.Forms.frmReminders.Close()
        ' At 100 ms each 400 ms pump covers several ticks. Finally puts back 60000 because the
        ' main form is the shared default instance that other tests use.
        main.Timer1.Interval = 100
        Try
            Ui.Pump(400)
            Assert.False(App.Forms.frmReminders.Visible)
            AddReminder("Call Ravi", Now).Close()
            Ui.Pump(400)
            Assert.True(App.Forms.frmReminders.Visible)
        Finally
            main.Timer1.Interval = 60000
            App.Forms.frmReminders.Close()
        End Try
    End Sub

    <Fact>
    Public Sub BackupCopiesTheDatabase()
        Ui.ResetDB()
        Dim target As String = IO.Path.Combine(IO.Path.GetTempPath(), "clientDB_backup_test.mdb")
        ' Deleted first, so a leftover file from an earlier run cannot make the byte comparison
        ' pass.
        IO.File.Delete(target)
        Dim f As New frmDBBackup
        f.Show()
        f.txtPath.Text = target
        f.Button2.PerformClick()
        Ui.Pump()
        Assert.Equal(IO.File.ReadAllBytes(IO.Path.Combine(Application.StartupPath, "clientDB.mdb")), IO.File.ReadAllBytes(target))
        Assert.Equal(1, Ui.Boxes.Count)
        f.Close()
        IO.File.Delete(target)
    End Sub
End Class
