Imports System.Data
Imports System.Data.OleDb
Imports System.Globalization
Imports System.IO
''' <summary>
''' Imports the policy list of the insurer's site. Capture Page writes the list shown in the browser
''' to a policy file: one policy a line, tab-separated Sr_No, Policy_Number, Plan, Sum_Assured, Mode
''' and DOC (dd/MM/yyyy). Show puts the rows of such a file into PolicyImport and the list; Import
''' adds the policies that Customers does not hold yet.
''' </summary>
Public Class frmImportPolicy

    ''' <summary>
    ''' One connection for Show, FillListView and Import; each opens it when closed and closes it
    ''' when done.
    ''' </summary>
    Dim objcon As New ClassCon
    Dim cmd As New OleDbCommand

    ''' <summary>
    ''' When offline only the message shows and the browser stays empty; picking a file with Button3
    ''' still works.
    ''' </summary>
    Private Sub frmImportPolicy_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim InternetPermission As New clsCheckInternetConnection
        If InternetPermission.IsConnected = False Then
            MessageBox.Show("Internet connection is not available. Please check the connection.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Stop)
        Else
            WebBrowser1.Navigate("https://customer.onlinelic.in/epslogin.htm")
        End If
    End Sub

    ''' <summary>
    ''' Capture Page overwrites PolicyData.txt in the application folder, then runs Show on it
    ''' through Button2.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            Dim sw As StreamWriter = File.CreateText(Application.StartupPath & "\PolicyData.txt")
            For Each row As HtmlElement In WebBrowser1.Document.GetElementsByTagName("tr")
                Dim cells As New List(Of String)
                For Each cell As HtmlElement In row.GetElementsByTagName("td")
                    ' Only cells with the class commonTableBorder count; the WebBrowser DOM
                    ' exposes the class attribute as className.
                    If cell.GetAttribute("className") = "commonTableBorder" Then
                        cells.Add(cell.InnerText)
                    End If
                Next
                ' A row with exactly six such cells is one policy; rows with any other count are
                ' skipped.
                If cells.Count = 6 Then
                    sw.WriteLine(String.Join(vbTab, cells.ToArray()))
                End If
            Next
            sw.Close()
            txtFile.Text = Application.StartupPath & "\PolicyData.txt"
            Button2.PerformClick()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Picking a file sets txtFile and shows it at once; cancelling leaves everything as it
        ' was.
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtFile.Text = OpenFileDialog1.FileName
            Button2.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Show replaces PolicyImport with the six-field lines of txtFile, then refills the list from
    ''' the table.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            If objcon.con.State = ConnectionState.Closed Then
                objcon.con.Open()
            End If
            ' PolicyImport only holds the latest file, so it is emptied first.
            cmd = New OleDbCommand("delete * from PolicyImport", objcon.con)
            cmd.ExecuteNonQuery()
            For Each line As String In File.ReadAllLines(txtFile.Text)
                Dim f() As String = line.Split(vbTab)
                ' Lines that do not split into exactly six tab-separated fields, such as blank
                ' lines, are skipped.
                If f.Length = 6 Then
                    cmd = New OleDbCommand("INSERT INTO PolicyImport VALUES (?,?,?,?,?,?)", objcon.con)
                    ' OleDb ignores these names and binds by order, so the Add calls must follow
                    ' the PolicyImport column order.
                    cmd.Parameters.AddWithValue("@Sr_No", Val(f(0)))
                    cmd.Parameters.AddWithValue("@Policy_Number", f(1))
                    cmd.Parameters.AddWithValue("@Plan", Val(f(2)))
                    cmd.Parameters.AddWithValue("@Sum_Assured", f(3))
                    cmd.Parameters.AddWithValue("@Mode", f(4))
                    ' A DOC not in dd/MM/yyyy throws and stops the loop; rows inserted before it
                    ' stay in PolicyImport.
                    cmd.Parameters.AddWithValue("@DOC", Date.ParseExact(f(5), "dd/MM/yyyy", CultureInfo.InvariantCulture))
                    cmd.ExecuteNonQuery()
                End If
            Next
            objcon.con.Close()
        Catch ex As Exception
            objcon.con.Close()
            MessageBox.Show(ex.Message)
        End Try
        ' Runs even after an error, so the list shows whatever reached PolicyImport; an empty list
        ' means no line was inserted.
        FillListView()
        If ListView1.Items.Count = 0 Then
            MsgBox("The file holds no policies.", MsgBoxStyle.Exclamation, "Import Policy")
        End If
    End Sub

    ''' <summary>
    ''' Builds one list item per PolicyImport row in Sr_No order, in the column order Import reads
    ''' back by index: 1 policy, 2 plan, 3 sum assured, 4 mode.
    ''' </summary>
    Private Sub FillListView()
        ListView1.Items.Clear()
        If objcon.con.State = ConnectionState.Closed Then
            objcon.con.Open()
        End If
        cmd = New OleDbCommand("select * from PolicyImport order by Sr_No", objcon.con)
        Dim dr As OleDbDataReader = cmd.ExecuteReader
        While dr.Read
            Dim item = New ListViewItem(dr("Sr_No").ToString)
            item.SubItems.Add(dr("Policy_Number").ToString)
            item.SubItems.Add(dr("Plan").ToString)
            item.SubItems.Add(dr("Sum_Assured").ToString)
            item.SubItems.Add(dr("Mode").ToString)
            item.SubItems.Add(CDate(dr("DOC")).ToShortDateString)
            ' The raw DOC value goes in Tag so Import stores the date itself, not the short-date
            ' text shown.
            item.Tag = dr("DOC")
            ListView1.Items.Add(item)
        End While
        dr.Close()
        objcon.con.Close()
    End Sub

    ''' <summary>
    ''' Adds a Customers row for each listed policy not yet there. Each check runs after earlier
    ''' inserts, so a policy listed twice is added once; with 10 items of which 3 exist, the message
    ''' reads 7 imported, 3 already there.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim added As Integer = 0
        Try
            If objcon.con.State = ConnectionState.Closed Then
                objcon.con.Open()
            End If
            For Each item As ListViewItem In ListView1.Items
                cmd = New OleDbCommand("select count(*) from Customers where policy_no = ?", objcon.con)
                cmd.Parameters.AddWithValue("@policy_no", item.SubItems(1).Text)
                If CInt(cmd.ExecuteScalar()) = 0 Then
                    ' The Customers columns of frmOnlineFUPUpdate.InsertPolicy; the list gives no name,
                    ' term or premium, and its DOC stands for the first unpaid premium.
                    cmd = New OleDbCommand("INSERT INTO Customers VALUES ('O','---',?,'---','---',21,?,?,0,0,?,?,0,?,?,'00','S','-','S','S','Edit Address','Edit Address','Edit Address','Edit Address','-','-','---','---','-','-',?,'-','-','-','-','-')", objcon.con)
                    cmd.Parameters.AddWithValue("@policy_no", item.SubItems(1).Text)
                    cmd.Parameters.AddWithValue("@doc", item.Tag)
                    cmd.Parameters.AddWithValue("@plan", Val(item.SubItems(2).Text))
                    ' Commas are removed before Val, which stops at a comma: 2,50,000 becomes
                    ' 250000 instead of 2.
                    cmd.Parameters.AddWithValue("@sum_assured", Val(item.SubItems(3).Text.Replace(",", "")))
                    cmd.Parameters.AddWithValue("@mode", item.SubItems(4).Text)
                    ' birth_date and entry_date both receive today's date, while the Tag date
                    ' fills both doc and fup.
                    cmd.Parameters.AddWithValue("@birth_date", Today)
                    cmd.Parameters.AddWithValue("@fup", item.Tag)
                    cmd.Parameters.AddWithValue("@entry_date", Today)
                    cmd.ExecuteNonQuery()
                    added = added + 1
                End If
            Next
            objcon.con.Close()
            MsgBox(added & " policy(ies) imported, " & (ListView1.Items.Count - added) & " already there.", MsgBoxStyle.Information, "Import Policy")
        Catch ex As Exception
            ' Policies added before the failure stay in Customers, but the count message is not
            ' shown.
            objcon.con.Close()
            MessageBox.Show(ex.Message)
        End Try
    End Sub
End Class
