Imports System.IO
Imports System.Net.Sockets
Imports System.Reflection

''' <summary>
''' Send Email, Send SMS (through the stand-in servers of stubs/), the CD import, the online FUP update
''' from a prepared cell dump and the online policy import from a prepared policy file.
''' </summary>
Public Class OnlineTests
    ''' <summary>
    ''' Five folders up from the test binaries lies the folder holding stubs/, and StandIn builds
    ''' its script paths from it.
    ''' </summary>
    Private Shared ReadOnly Root As String = Path.GetFullPath(Path.Combine(Application.StartupPath, "../../../../.."))
    ''' <summary>
    ''' Each import test rewrites this one fixed temp file before using it.
    ''' </summary>
    Private Shared ReadOnly Temp As String = Path.Combine(Path.GetTempPath(), "online-tests.txt")

    ''' <summary>
    ''' Runs one statement on a fresh ClassCon connection, opened and closed around it.
    ''' </summary>
    Private Shared Sub Exec(ByVal sql As String)
        Dim con As Common.DbConnection = New ClassCon().con
        con.Open()
        Dim cmd As Common.DbCommand = con.CreateCommand()
        cmd.CommandText = sql
        cmd.ExecuteNonQuery()
        con.Close()
    End Sub

    Private Shared Sub AddClients()
        ' Client 101 has both a phone and an email, while 102's phone is '-'. Email therefore
        ' reaches both clients, but SMS has only one number to send to.
        Exec("INSERT INTO Customers (policy_no, short_name, phone, email) VALUES ('101', 'Asha Rao', '9000000011', 'asha@mail.example')")
        Exec("INSERT INTO Customers (policy_no, short_name, phone, email) VALUES ('102', 'Vijay Shah', '-', 'vijay@mail.example')")
    End Sub

    ''' <summary>Starts a stand-in server of stubs/ on its port; its messages land in files in a new folder.</summary>
    Private Shared Function StandIn(ByVal script As String, ByVal port As Integer, ByVal folder As String) As Process
        ' Runs the script with python3, passing the message folder and the port; the script path
        ' and folder are quoted so that spaces survive.
        Dim server As Process = Process.Start("python3", String.Format("""{0}"" ""{1}"" {2}", Path.Combine(Root, script), folder, port))
        ' Polls the port up to 50 times, 100 ms apart (about 5 seconds), until a TCP connection
        ' succeeds; if none succeeds, the process is returned anyway.
        For i As Integer = 1 To 50
            Try
                Using New TcpClient("127.0.0.1", port)
                End Using
                Exit For
            Catch ex As SocketException
                Threading.Thread.Sleep(100)
            End Try
        Next
        Return server
    End Function

    Private Shared Function Messages(ByVal folder As String) As String()
        Dim files() As String = Directory.GetFiles(folder)
        ' File names are sorted so the messages come back in a stable order; the email test relies
        ' on that order for mail(0) and mail(1).
        Array.Sort(files)
        Return files.Select(Function(f) File.ReadAllText(f)).ToArray()
    End Function

    <Fact>
    Public Sub EmailToAllClientsReachesServer()
        Ui.ResetDB()
        Dim f As New frmEmail
        f.Show()
        ' Before any client is added, sending only reports that there is no one to send to.
        f.Button1.PerformClick()
        Assert.Contains("There is no client with an email address to send to.", Ui.Boxes)
        f.Close()

        AddClients()
        Dim c As New frmConfigureEmailAccount
        c.Show()
        c.txtServer.Text = "127.0.0.1"
        c.txtPort.Text = "2525"
        c.txtUser.Text = "agent@mail.example"
        ' Button1 saves the account settings that frmEmail then uses to reach the server on port
        ' 2525.
        c.Button1.PerformClick()
        Dim folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Dim server As Process = StandIn("stubs/Smtp/smtp.py", 2525, folder)
        Try
            f = New frmEmail
            f.Show()
            ' RadioButton2 sends to every client, and both clients' mails are asserted below.
            f.RadioButton2.Checked = True
            f.txtSubject.Text = "Premium due"
            f.txtMessage.Text = "Your premium falls due this month."
            f.Button1.PerformClick()
            f.Close()
            Dim mail() As String = Messages(folder)
            Assert.Equal(2, mail.Length)
            Assert.Contains("X-Recipients: <asha@mail.example>", mail(0))
            Assert.Contains("X-Recipients: <vijay@mail.example>", mail(1))
            Assert.All(mail, Sub(m) Assert.Contains("Your premium falls due this month.", m))
            Assert.All(mail, Sub(m) Assert.Contains("From: agent@mail.example", m))
        Finally
            ' The server process is killed in Finally, so its port is free again even if an assert
            ' fails.
            server.Kill()
        End Try
    End Sub

    <Fact>
    Public Sub SmsToOneClientReachesGateway()
        Ui.ResetDB()
        AddClients()
        Dim folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Dim server As Process = StandIn("stubs/Sms/sms.py", 8026, folder)
        Try
            Dim f As New frmSMS
            f.Show()
            ' Only one client has a usable phone, so the picker lists one number.
            Assert.Equal(1, f.ComboBox1.Items.Count)
            ' The '/' and '&' must arrive intact, since the stored message is compared verbatim
            ' after a To: line and a blank line.
            f.txtMessage.Text = "Premium due on 28/02 & thanks"
            f.Button1.PerformClick()
            f.Close()
            Assert.Equal({"To: 9000000011" & vbLf & vbLf & "Premium due on 28/02 & thanks"}, Messages(folder))
        Finally
            server.Kill()
        End Try
    End Sub

    <Fact>
    Public Sub FupCellDumpUpdatesClients()
        Ui.ResetDB()
        AddClients()
        ' What ReadPageCells writes from the page on Windows: 87 characters of headings, then ten cells a policy.
        File.WriteAllText(Path.Combine(Application.StartupPath, "listview.txt"), New String("x"c, 85) & vbCrLf & String.Join(vbCrLf, {
            "1", "101", "Asha Rao", "814", "20", "100000", "5000", "28/02/2027", "28/02/2020", "250",
            "2", "102", "Vijay Shah", "815", "15", "200000", "7000", "15/03/2027", "15/03/2021", "350"}) & vbCrLf)
        ' The dump is an 85-character line plus CRLF, then one cell per line, and the second
        ' policy's cells follow right after the first's ten.
        Dim f As New frmOnlineFUPUpdate
        f.Show()
        ' The page steps cannot run without a browser engine; the steps after them run as Button5 and Load call them.
        For Each name As String In {"SchemaINI", "FormatFile"}
            ' SchemaINI and FormatFile are non-public, so they are found by reflection and invoked
            ' on this form instance, in that order.
            GetType(frmOnlineFUPUpdate).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, Nothing)
        Next
        ' Button3 loads the formatted file into ListView1 with one item per policy, two here.
        f.Button3.PerformClick()
        Assert.Equal(2, f.ListView1.Items.Count)
        ' Capture with no page loaded says so.
        Dim shown As Integer = Ui.Boxes.Count
        ' Exactly one new message is expected, counted on top of the boxes already shown.
        f.Button5.PerformClick()
        Assert.Equal(shown + 1, Ui.Boxes.Count)
        f.Close()
        Assert.Equal(2, Ui.Rows("select * from FUPDATES").Rows.Count)
        ' FUPDATES gets one row per policy, and each client's fup takes the dump's day-first date.
        Assert.Equal(#2/28/2027#, CDate(Ui.Rows("select fup from Customers where policy_no='101'").Rows(0)(0)))
        Assert.Equal(#3/15/2027#, CDate(Ui.Rows("select fup from Customers where policy_no='102'").Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub CDFileLandsInCustomersOnce()
        Ui.ResetDB()
        ' An empty file must be refused with a message before anything is written.
        File.WriteAllText(Temp, "")
        Dim f As New frmCustomers
        f.Show()
        f.txtFile.Text = Temp
        f.Button2.PerformClick()
        Assert.Contains("The file holds no client records.", Ui.Boxes)

        ' One line is comma-separated and one tab-separated, so both delimiters are accepted; the
        ' second client's email is '-'.
        File.WriteAllLines(Temp, {
            "201,Ravi Kumar,15/06/2019,814,20,20,200000,Y,10500,01/01/1980,15/06/2027,12 Main Road,9000000021,ravi@mail.example",
            "202" & vbTab & "Meena Iyer" & vbTab & "01/12/2018" & vbTab & "815" & vbTab & "15" & vbTab & "15" & vbTab & "100000" &
            vbTab & "H" & vbTab & "4200" & vbTab & "05/05/1975" & vbTab & "01/06/2027" & vbTab & "3 Lake View" & vbTab & "9000000022" & vbTab & "-"})
        ' Button2 reads the file, then Button3 imports it twice; the second import finds both
        ' policies already present and adds nothing, which is the message asserted.
        f.Button2.PerformClick()
        f.Button3.PerformClick()
        f.Button3.PerformClick()
        f.Close()
        Assert.Contains("0 client(s) imported, 2 already there.", Ui.Boxes)
        Dim t As DataTable = Ui.Rows("select short_name, doc, sum_assured, fup from Customers order by policy_no")
        ' There are still two rows because the repeated import added no duplicates, and the dates
        ' were read day first.
        Assert.Equal(2, t.Rows.Count)
        Assert.Equal("Meena Iyer", t.Rows(1)("short_name"))
        Assert.Equal(#6/15/2019#, CDate(t.Rows(0)("doc")))
        Assert.Equal(100000, CDbl(t.Rows(1)("sum_assured")))
        Assert.Equal(#6/1/2027#, CDate(t.Rows(1)("fup")))
    End Sub

    <Fact>
    Public Sub PolicyFileLandsInPolicyImportAndCustomers()
        Ui.ResetDB()
        ' The sums are written with Indian digit grouping (1,00,000) and plain grouping (50,000),
        ' and both must be stored as plain numbers.
        File.WriteAllLines(Temp, {"1" & vbTab & "301" & vbTab & "814" & vbTab & "1,00,000" & vbTab & "Y" & vbTab & "10/03/2021",
                                  "2" & vbTab & "302" & vbTab & "815" & vbTab & "50,000" & vbTab & "H" & vbTab & "22/11/2022"})
        Dim f As New frmImportPolicy
        f.Show()
        f.txtFile.Text = Temp
        f.Button2.PerformClick()
        Assert.Equal(2, Ui.Rows("select * from PolicyImport").Rows.Count)
        ' Button2 fills only PolicyImport; Button4 then copies its rows into Customers.
        f.Button4.PerformClick()
        f.Close()
        Dim t As DataTable = Ui.Rows("select policy_no, plan, sum_assured, mode, doc, fup from Customers order by policy_no")
        Assert.Equal(2, t.Rows.Count)
        Assert.Equal(100000, CDbl(t.Rows(0)("sum_assured")))
        Assert.Equal("H", t.Rows(1)("mode"))
        ' The policy's start date also becomes its first fup.
        Assert.Equal(#11/22/2022#, CDate(t.Rows(1)("doc")))
        Assert.Equal(#11/22/2022#, CDate(t.Rows(1)("fup")))
    End Sub
End Class
