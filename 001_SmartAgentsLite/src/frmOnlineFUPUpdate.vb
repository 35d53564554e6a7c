' Scrapes follow-up rows from a policy tracker page in a web portal into a local OleDb table, then
' uses them to update or add Customers rows. Load empties FUPDATES, writes schema.ini and opens
' the login page. Button4 logs in, Button1 submits the date-range search and Button2 walks the
' result pages. Button5 dumps the current page's cells to listview.txt, and FormatFile regroups
' them into ten-field records that it imports one at a time through NewData.txt into FUPDATES.
' Button3 or Button8 then loads FUPDATES into ListView1 and updates or inserts Customers rows, and
' the working files in StartupPath are deleted on close.
Imports System.Data
Imports System.Data.OleDb
Imports System.IO
Imports System.Text
Public Class frmOnlineFUPUpdate
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each ClassCon here serves one path: AccessConn the text import, objcon12 the list fill,
    ''' objcon the Customers writes, and objcon5 the table purge. Every path opens its connection
    ''' only when it is closed and closes it when done.
    ''' </summary>
    Dim AccessConn As New ClassCon
    Dim cmd As New OleDb.OleDbCommand
    Dim sSql As String

    Dim objcon12 As New ClassCon
    Dim cmd11 As New System.Data.OleDb.OleDbCommand
    Dim dr As OleDbDataReader

    Dim cmd1 As New System.Data.OleDb.OleDbCommand
    Dim objcon As New ClassCon

    Dim cmd6 As New System.Data.OleDb.OleDbCommand
    Dim objcon5 As New ClassCon
    ''' <summary>
    ''' Removes the working files that the scrape and import steps leave in StartupPath. Any file
    ''' error is swallowed, so closing the form is never blocked.
    ''' </summary>
    Private Sub frmOnlineFUPUpdate_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            If File.Exists(Application.StartupPath & "\listview.txt") Then
                Kill(Application.StartupPath & "\listview.txt")
            End If
            If File.Exists(Application.StartupPath & "\listview2.txt") Then
                Kill(Application.StartupPath & "\listview2.txt")
            End If
            If (File.Exists(Application.StartupPath & "\NewData.txt")) Then
                Kill(Application.StartupPath & "\NewData.txt")
            End If
            If (File.Exists(Application.StartupPath & "\schema.ini")) Then
                Kill(Application.StartupPath & "\schema.ini")
            End If
        Catch ex As Exception
        End Try

  End Sub

    Private Sub frmOnlineFUPUpdate_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Width = 800
        ' FUPDATES is emptied first so that the list and the Customers writes later see only rows
        ' scraped in this session.
        DeleteAll()
        Dim IsNetConnected As Boolean
        Dim InternetPermission As New clsCheckInternetConnection
        IsNetConnected = InternetPermission.IsConnected
        If IsNetConnected = False Then
            MessageBox.Show("Internet connection is not available. Please check the connection.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Exit Sub
        Else
            ' schema.ini must exist before FormatFile's import, because the text driver reads the
            ' column layout of NewData.txt from it.
            SchemaINI()
            WebBrowser1.Navigate("https://customer.onlinelic.in/epslogin.htm")
        End If
       
    End Sub

    ''' <summary>
    ''' Writes the InnerText of every td whose class is commonTableBorder, one per line, in document
    ''' order. FormatFile relies on that order to rebuild the records.
    ''' </summary>
    Private Sub ReadPageCells()
        Dim sw As StreamWriter
        Try
            sw = File.CreateText(Application.StartupPath & "\listview.txt")
            Dim ele As HtmlElementCollection = WebBrowser1.Document.GetElementsByTagName("td")
            For Each el As HtmlElement In ele
                If el.GetAttribute("className") = "commonTableBorder" Then
                    sw.WriteLine(el.GetAttribute("InnerText"))
                End If
            Next
            sw.Close()
            FormatFile()
        Catch ex As Exception
            If sw IsNot Nothing Then sw.Close()
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Me.Cursor = Cursors.WaitCursor
        ReadPageCells()
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.WebBrowser1.Hide()
        FillListView(ListView1)
        UpdateDatabase()
    End Sub

    ''' <summary>
    ''' Runs only when Timer1 has copied an empty or "Done" browser status. It clicks the "&gt;|"
    ''' pager button and then copies the page's goToPage field into TextBox3, which FirstPage then
    ''' compares with 1.
    ''' </summary>
    Private Sub LastPage()
        If ToolStripStatusLabel1.Text = "" Or ToolStripStatusLabel1.Text = "Done" Then
            If TextBox3.Text >= 0 Then
                Dim elems As HtmlElementCollection = WebBrowser1.Document.All
                For Each elem As HtmlElement In elems
                    If elem.GetAttribute("value") = ">|" Then
                        elem.InvokeMember("click")
                        TextBox3.Text = WebBrowser1.Document.GetElementById("Agent_policy_tracker_portlet{actionForm.goToPage}").GetAttribute("value")
                    End If
                Next
            End If
            Button2.Text = "Count Records"
            Label8.Text = "Click Count Records button to start record counting"
        Else
            Label8.Text = "Browser is busy, please wait..."
        End If

    End Sub

    Private Sub FirstPage()
        If ToolStripStatusLabel1.Text = "" Or ToolStripStatusLabel1.Text = "Done" Then
            ' A single page needs no jump, so the "|<" button is clicked only when TextBox3 holds
            ' a page number above 1.
            If TextBox3.Text > 1 Then
                Dim elems As HtmlElementCollection = WebBrowser1.Document.All
                For Each elem As HtmlElement In elems
                    If elem.GetAttribute("value") = "|<" Then
                        elem.InvokeMember("click")
                    End If
                Next
            End If
        Else
            Label8.Text = "Browser is busy, please wait..."
        End If

    End Sub
    ''' <summary>
    ''' Uses Jet-style "delete *" syntax. On error the message is shown and loading goes on.
    ''' </summary>
    Private Sub DeleteAll()
        Try
            If objcon5.con.State = ConnectionState.Closed Then
                objcon5.con.Open()
            End If
            cmd6 = New System.Data.OleDb.OleDbCommand("delete * from FUPDATES", objcon5.con)
            cmd6.ExecuteNonQuery()
            objcon5.con.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub SchemaINI()
        If (File.Exists(Application.StartupPath & "\schema.ini")) Then
            Kill(Application.StartupPath & "\schema.ini")
        End If
        ' Sets out the text driver's view of NewData.txt: tab-delimited, no header row, dates as
        ' day/month/year, and ten named columns. Insert INTO FUPDATES select * maps these columns
        ' by position, so their order must match the table.
        Dim objWriter1 As New System.IO.StreamWriter(Application.StartupPath & "\schema.ini")
        objWriter1.WriteLine("[NewData.txt]")
        objWriter1.WriteLine("MaxScanRows=1")
        objWriter1.WriteLine("Format=TabDelimited")
        objWriter1.WriteLine("ColNameHeader=False")
        objWriter1.WriteLine("DateTimeFormat=dd/MM/yyyy")
        objWriter1.WriteLine("CharacterSet=OEM")
        objWriter1.WriteLine("Col1=Sr_No Integer")
        objWriter1.WriteLine("Col2=Policy_Number Integer")
        objWriter1.WriteLine("Col3=Name Char Width 250")
        objWriter1.WriteLine("Col4=Plan Integer")
        objWriter1.WriteLine("Col5=Term Integer")
        objWriter1.WriteLine("Col6=Sum_Assured Long")
        objWriter1.WriteLine("Col7=Premium Char width 10")
        objWriter1.WriteLine("Col8=FUP_Date DateTime")
        objWriter1.WriteLine("Col9=DOC DateTime")
        objWriter1.WriteLine("Col10=Comm Char Width 10")
        objWriter1.Close()

    End Sub

    ''' <summary>
    ''' Pairs each list row with a Customers row by policy number. SubItems(7) is FUP_Date and
    ''' SubItems(1) is Policy_Number, following the order FillListView adds them.
    ''' </summary>
    Private Sub UpdateDatabase()
        Dim l As Integer
        For l = 0 To ListView1.Items.Count - 1
            If objcon.con.State = ConnectionState.Closed Then
                objcon.con.Open()
            End If
            cmd1 = New System.Data.OleDb.OleDbCommand("UPDATE [Customers] SET fup = ? WHERE policy_no = ?", objcon.con)
            ' OleDb binds ? placeholders by position, not by name, so the fup parameter has to be
            ' added before policy_no. CDate uses the current culture, and a date it cannot parse
            ' throws out of the loop, which leaves the remaining rows unchanged.
            cmd1.Parameters.Add("@fup", OleDbType.Date).Value = CDate(ListView1.Items(l).SubItems(7).Text)
            cmd1.Parameters.AddWithValue("@policy_no", ListView1.Items(l).SubItems(1).Text)
            cmd1.ExecuteNonQuery()
            objcon.con.Close()
        Next
        MsgBox("Record Updated Successfully ...", MsgBoxStyle.Information, "Success")
    End Sub

    ''' <summary>
    ''' Turns the cell dump in StartupPath\listview.txt into FUPDATES rows. It depends on the page's cell
    ''' order: every ten lines form one record, in the column order that SchemaINI declares.
    ''' </summary>
    Private Sub FormatFile()
        Try
            Dim objReader As New StreamReader(Application.StartupPath & "\listview.txt")

            'Then we assign the contents of that file into our string builder.
            Dim changeText As New StringBuilder(objReader.ReadToEnd())
            objReader.Close()

            ' Nine removals from the start drop a fixed 87 characters (8+14+4+5+12+7+12+9+16) in
            ' total. This only lines up if the leading text of the dump is always exactly that
            ' long.
            changeText.Remove(0, 8)
            changeText.Remove(0, 14)
            changeText.Remove(0, 4)
            changeText.Remove(0, 5)
            changeText.Remove(0, 12)
            changeText.Remove(0, 7)
            changeText.Remove(0, 12)
            changeText.Remove(0, 9)
            changeText.Remove(0, 16)

            Dim objWriter As New StreamWriter(Application.StartupPath & "\listview2.txt")
            objWriter.Write(changeText)
            objWriter.Close()
        Catch ex As Exception
        End Try

        Try
            Dim reader As New IO.StreamReader(Application.StartupPath & "\listview2.txt")
            While Not reader.EndOfStream
                Dim record(9) As String
                record(0) = reader.ReadLine
                record(1) = reader.ReadLine
                record(2) = reader.ReadLine
                record(3) = reader.ReadLine
                record(4) = reader.ReadLine
                record(5) = reader.ReadLine
                record(6) = reader.ReadLine
                record(7) = reader.ReadLine
                record(8) = reader.ReadLine
                record(9) = reader.ReadLine
                Dim sLine As String = String.Join(Chr(9), record)
                ' NewData.txt is rewritten for each record, so each select * imports exactly one
                ' row.
                Dim outWriter = New System.IO.StreamWriter(Application.StartupPath & "\NewData.txt")
                outWriter.WriteLine(sLine)
                outWriter.Close()

                'Import it
                If AccessConn.con.State = ConnectionState.Closed Then AccessConn.con.Open()
                ' The Text ISAM source names the StartupPath folder as the database and
                ' NewData.txt as the table, with schema.ini in that folder supplying the column
                ' types.
                Dim importCmd = New OleDbCommand("Insert INTO [FUPDATES] select * FROM [Text;Database=" & Application.StartupPath & "\;Hdr=No].[NewData.txt]", AccessConn.con)

                ' A record that fails is reported and skipped; the next records still go in.
                Try
                    importCmd.ExecuteNonQuery()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
                AccessConn.con.Close()
            End While
            reader.Close()
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Clicks every element whose value is "&gt;", under the same idle-status check as LastPage and
    ''' FirstPage.
    ''' </summary>
    Private Sub NextPage()
        If ToolStripStatusLabel1.Text = "" Or ToolStripStatusLabel1.Text = "Done" Then
            Dim elems As HtmlElementCollection = WebBrowser1.Document.All
            For Each elem As HtmlElement In elems
                If elem.GetAttribute("value") = ">" Then
                    elem.InvokeMember("click")
                End If
            Next
        Else
            Label8.Text = "Browser is busy, please wait..."
        End If
    End Sub

    ''' <summary>
    ''' The parameter hides the form's own ListView1 field, so whichever list is passed in gets
    ''' filled. The list holds nine columns, Sr_No to DOC, and Comm is not shown. An empty table
    ''' leaves the list cleared.
    ''' </summary>
    Public Sub FillListView(ByVal ListView1 As System.Windows.Forms.ListView)

        'open connection
        Try
            ListView1.Items.Clear()
            sSql = "select * from FUPDATES"

            If objcon12.con.State = ConnectionState.Closed Then
                objcon12.con.Open()
            End If
            'the line below will retrieve records
            cmd11 = New System.Data.OleDb.OleDbCommand(sSql, objcon12.con)
            dr = cmd11.ExecuteReader
            If Not dr.HasRows Then
                dr.Close()
                objcon12.con.Close()
                Exit Sub
            End If

            While dr.Read
                Dim item = New ListViewItem(dr("Sr_No").ToString)
                item.SubItems.Add(dr("Policy_Number"))
                item.SubItems.Add(dr("Name"))
                item.SubItems.Add(dr("Plan"))
                item.SubItems.Add(dr("Term"))
                item.SubItems.Add(dr("Sum_Assured"))
                item.SubItems.Add(dr("Premium"))
                item.SubItems.Add(dr("FUP_Date"))
                item.SubItems.Add(dr("DOC"))
                ListView1.Items.Add(item)
            End While
            dr.Close()
            objcon12.con.Close()
        Catch ex As OleDbException
            MessageBox.Show(ex.Message)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
        End Try

    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim IsNetConnected As Boolean
        Dim InternetPermission As New clsCheckInternetConnection
        IsNetConnected = InternetPermission.IsConnected
        If IsNetConnected = False Then
            MessageBox.Show("Internet connection is not available. Please check the connection.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Exit Sub
        Else
            ' Fills the portal login form's fields by element id and clicks its submit button. The
            ' ids must match the loaded page, otherwise GetElementById returns Nothing and the
            ' call throws.
            WebBrowser1.Document.GetElementById("portlet_5_6{actionForm.userName}").SetAttribute("value", TextBox1.Text)
            WebBrowser1.Document.GetElementById("portlet_5_6{actionForm.password}").SetAttribute("value", TextBox2.Text)
            WebBrowser1.Document.GetElementById("B1").InvokeMember("click")
            Label8.Text = "Please wait while login procedure complets"
        End If
        
    End Sub

    Private Sub WebBrowser1_DocumentCompleted(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim IsNetConnected As Boolean
        Dim InternetPermission As New clsCheckInternetConnection
        IsNetConnected = InternetPermission.IsConnected
        If IsNetConnected = False Then
            MessageBox.Show("Internet connection is not available. Please check the connection.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Exit Sub
        Else
            ' The search is submitted only once the browser has finished loading. Otherwise the
            ' click does nothing. Button1 is then disabled so that the search goes out once.
            If WebBrowser1.ReadyState = WebBrowserReadyState.Complete Then
                WebBrowser1.Document.GetElementById("Agent_policy_tracker_portlet{actionForm.FUPFromDate}").SetAttribute("value", dtpOne.Text)
                WebBrowser1.Document.GetElementById("Agent_policy_tracker_portlet{actionForm.FUPToDate}").SetAttribute("value", dtpTwo.Text)
                ' The radio group's value is set from RadioButton1.Checked, converted to its text
                ' form.
                WebBrowser1.Document.GetElementById("Agent_policy_tracker_portletwlw-radio_button_group_key:{actionForm.radioSelectOption}").SetAttribute("value", RadioButton1.Checked)
                WebBrowser1.Document.InvokeScript("agentPolicySubmit")
                Button1.Enabled = False
                Button2.Text = "Count Pages"
                Label8.Text = "Click Count Pages button to start counting"
            End If
        End If
        
    End Sub

    ''' <summary>
    ''' Jumps to the last page so that TextBox3 gets the page count, then jumps back to page 1 when
    ''' there is more than one page.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        LastPage()
        FirstPage()
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        FillListView(ListView1)
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        UpdateDatabase()
    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
        ' Turns on full-row selection and keeps the selection visible when the list loses focus.
        ' These are set again on each selection change.
        ListView1.FullRowSelect = True
        ListView1.HideSelection = False
    End Sub

    Private Sub Label4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label4.Click
        ' Clicking Label4 returns the form to its 800-pixel load width, and Label5 narrows it to
        ' 552.
        Me.Width = 800
    End Sub

    Private Sub Label5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label5.Click
        Me.Width = 552
    End Sub

    ''' <summary>
    ''' Timer1 runs from startup and feeds the idle check used by LastPage, FirstPage and NextPage.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ToolStripStatusLabel1.Text = WebBrowser1.StatusText
    End Sub

    ''' <summary>
    ''' Adds a new Customers row for each list row, with literal defaults in the columns the page
    ''' does not supply. The VALUES list is positional, so it must match the table's column order
    ''' and count. It has eleven ? placeholders for the eleven parameters below.
    ''' </summary>
    Private Sub InsertPolicy()
        Dim l As Integer
        Dim n As Integer
        For l = 0 To ListView1.Items.Count - 1
            ' Premium text is converted to Integer here; blank or non-numeric text counts as 0.
            n = Val(ListView1.Items(l).SubItems(6).Text)
            If objcon.con.State = ConnectionState.Closed Then
                objcon.con.Open()
            End If
            cmd1 = New System.Data.OleDb.OleDbCommand("INSERT INTO Customers VALUES ('O','---',?,?,'---',21,?,?,?,?,?,'-',?,?,?,'00','S','-','S','S','Edit Address','Edit Address','Edit Address','Edit Address','-','-','---','---','-','-',?,'-','-','-','-','-')", objcon.con)
            ' Parameters bind in the order they are added. In order they are policy number, name,
            ' DOC, plan, term twice, sum assured, premium, today's date, FUP date and today's date
            ' again.
            cmd1.Parameters.AddWithValue("@p1", ListView1.Items(l).SubItems(1).Text)
            cmd1.Parameters.AddWithValue("@p2", ListView1.Items(l).SubItems(2).Text)
            cmd1.Parameters.AddWithValue("@p3", ListView1.Items(l).SubItems(8).Text)
            cmd1.Parameters.AddWithValue("@p4", ListView1.Items(l).SubItems(3).Text)
            cmd1.Parameters.AddWithValue("@p5", ListView1.Items(l).SubItems(4).Text)
            cmd1.Parameters.AddWithValue("@p6", ListView1.Items(l).SubItems(4).Text)
            cmd1.Parameters.AddWithValue("@p7", ListView1.Items(l).SubItems(5).Text)
            cmd1.Parameters.AddWithValue("@p8", CStr(n))
            cmd1.Parameters.AddWithValue("@p9", CStr(Today))
            cmd1.Parameters.AddWithValue("@p10", ListView1.Items(l).SubItems(7).Text)
            cmd1.Parameters.AddWithValue("@p11", CStr(Today))
            cmd1.ExecuteNonQuery()
            objcon.con.Close()
        Next
        MsgBox("Record Updated Successfully ...", MsgBoxStyle.Information, "Success")
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        ' Same flow as Button3, but it inserts new Customers rows from the list instead of
        ' updating the fup date of existing ones.
        Me.WebBrowser1.Hide()
        FillListView(ListView1)
        InsertPolicy()
    End Sub
End Class
