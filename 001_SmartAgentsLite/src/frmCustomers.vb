Imports System.Data
Imports System.Data.OleDb
Imports System.Globalization
''' <summary>
''' Imports clients from the data file on the insurer's CD: one policy a line, its fields separated
''' by commas or tabs in the order of the list's columns, dates as dd/MM/yyyy. The file is shown in
''' the list first; Import adds the policies that Customers does not hold yet.
''' </summary>
Public Class frmCustomers

    ''' <summary>
    ''' One connection holder serves every duplicate check and insert of an import run. It is opened
    ''' once, then closed after the loop or on error.
    ''' </summary>
    Dim objcon As New ClassCon
    Dim cmd As New OleDbCommand

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtFile.Text = OpenFileDialog1.FileName
            ' Triggers the preview at once, so the chosen file is parsed into the list.
            Button2.PerformClick()
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ListView1.Items.Clear()
        Try
            ' Fields are split on commas or tabs. A parse error or a missing file shows its
            ' message and exits, which leaves the rows read so far in the list and the count label
            ' unchanged.
            Using parser As New FileIO.TextFieldParser(txtFile.Text)
                parser.SetDelimiters(",", vbTab)
                While Not parser.EndOfData
                    Dim fields() As String = parser.ReadFields()
                    ' Lines of another shape (a heading, a blank line) are not policies.
                    If fields.Length = ListView1.Columns.Count Then
                        ListView1.Items.Add(New ListViewItem(fields))
                    End If
                End While
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Exit Sub
        End Try
        Label2.Text = ListView1.Items.Count & " client(s) in the file"
        If ListView1.Items.Count = 0 Then
            MsgBox("The file holds no client records.", MsgBoxStyle.Exclamation, "Import Data")
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim added As Integer = 0
        Dim skipped As Integer = 0
        Try
            If objcon.con.State = ConnectionState.Closed Then
                objcon.con.Open()
            End If
            ' Import works from the previewed list, not from the file. It reads SubItems 0 to 13,
            ' so the list needs at least 14 columns.
            For Each item As ListViewItem In ListView1.Items
                ' A policy already in Customers is skipped. Each row is checked against the table
                ' after the earlier inserts, so a policy repeated in the file is added once and
                ' then counted as skipped.
                cmd = New OleDbCommand("select count(*) from Customers where policy_no = ?", objcon.con)
                cmd.Parameters.AddWithValue("@policy_no", item.SubItems(0).Text)
                If CInt(cmd.ExecuteScalar()) > 0 Then
                    skipped = skipped + 1
                Else
                    ' Every Customers column in table order; the columns the CD does not give get the
                    ' same placeholders as frmOnlineFUPUpdate.InsertPolicy.
                    cmd = New OleDbCommand("INSERT INTO Customers VALUES ('O','---',?,?,'---',21,?,?,?,?,?,?,?,?,?,'00','S','-','S','S',?,'Edit Address','Edit Address','Edit Address','-',?,'---','---','-','-',?,?,'-','-','-','-')", objcon.con)
                    ' OleDb binds by position, so these names are ignored; the fifteen values must
                    ' follow the fifteen ? marks of the INSERT in order.
                    cmd.Parameters.AddWithValue("@policy_no", item.SubItems(0).Text)
                    cmd.Parameters.AddWithValue("@short_name", item.SubItems(1).Text)
                    cmd.Parameters.AddWithValue("@doc", CDateDMY(item.SubItems(2).Text))
                    ' Val reads the leading number and stops at other text, so "5 yrs" gives 5 and
                    ' an empty field gives 0.
                    cmd.Parameters.AddWithValue("@plan", Val(item.SubItems(3).Text))
                    cmd.Parameters.AddWithValue("@term", Val(item.SubItems(4).Text))
                    cmd.Parameters.AddWithValue("@ppt", Val(item.SubItems(5).Text))
                    cmd.Parameters.AddWithValue("@sum_assured", Val(item.SubItems(6).Text))
                    cmd.Parameters.AddWithValue("@mode", item.SubItems(7).Text)
                    cmd.Parameters.AddWithValue("@instl_prem", Val(item.SubItems(8).Text))
                    cmd.Parameters.AddWithValue("@birth_date", CDateDMY(item.SubItems(9).Text))
                    cmd.Parameters.AddWithValue("@fup", CDateDMY(item.SubItems(10).Text))
                    cmd.Parameters.AddWithValue("@address1", item.SubItems(11).Text)
                    cmd.Parameters.AddWithValue("@phone", item.SubItems(12).Text)
                    ' The entry date is the day of the import, not a value from the file.
                    cmd.Parameters.AddWithValue("@entry_date", Today)
                    cmd.Parameters.AddWithValue("@email", item.SubItems(13).Text)
                    cmd.ExecuteNonQuery()
                    added = added + 1
                End If
            Next
            objcon.con.Close()
            MsgBox(added & " client(s) imported, " & skipped & " already there.", MsgBoxStyle.Information, "Import Data")
        Catch ex As Exception
            ' Close also runs here because the loop can fail midway. Rows inserted before the
            ' failure stay, since no transaction wraps the run.
            objcon.con.Close()
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Parses with the invariant culture, so the slashes are literal on any machine. The text needs
    ''' a two-digit day and month and a four-digit year; a day written without its leading zero
    ''' throws and ends the import at that row.
    ''' </summary>
    Private Function CDateDMY(ByVal text As String) As Date
        Return Date.ParseExact(text, "dd/MM/yyyy", CultureInfo.InvariantCulture)
    End Function
End Class
