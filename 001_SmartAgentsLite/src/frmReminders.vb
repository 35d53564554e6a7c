' Plays a reminder sound when the form loads, then fills four list views, each from its own
' database query. The first view shows the Reminder rows whose Dato matches the date text on the
' main form's toolbar label. The second and fourth show Customers and MoneyBack rows whose date
' falls in the current calendar month. The third shows Customers rows with a fixed status value.
' Each fill method has its own ClassCon connection, command, reader and SQL string field, and
' closes its reader and connection before it returns.
Option Explicit On

Imports System.Data.OleDb
Imports System.Media
Imports System.IO
Public Class frmReminders

    ''' <summary>
    ''' Form-level player; the Stop calls in FormClosing and the fill methods act on this instance.
    ''' </summary>
    Dim objPlayer As New System.Media.SoundPlayer
    ''' <summary>
    ''' One connection per fill method, so closing one method's connection leaves the others
    ''' untouched.
    ''' </summary>
    Dim objcon12 As New ClassCon
    Dim objcon121 As New ClassCon
    Dim objcon1211 As New ClassCon
    Dim objcon1212 As New ClassCon

    Dim cmd11 As New OleDbCommand
    Dim cmd111 As New OleDbCommand
    Dim cmd1111 As New OleDbCommand
    Dim cmd11111 As New OleDbCommand


    Dim dr As OleDbDataReader
    Dim dr12 As OleDbDataReader
    Dim dr121 As OleDbDataReader
    Dim dr122 As OleDbDataReader
    Dim sSql As String
    Dim sSqls As String
    Dim sSqlsl As String
    Dim sSqlslx As String


    ''' <summary>
    ''' Looks the name up among the resources embedded in the running executable;
    ''' GetManifestResourceStream returns Nothing when no resource has exactly that name.
    ''' </summary>
    Protected Function GetEmbeddedResourceStream() As IO.Stream
        Dim assm As Reflection.Assembly = Reflection.Assembly.LoadFrom(Application.ExecutablePath)
        Dim resStream As IO.Stream = _
            assm.GetManifestResourceStream("reminder.wav")
        Return resStream
    End Function

    Private Sub frmReminders_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        objPlayer.Stop()
    End Sub

    ''' <summary>
    ''' Playback and list filling both run in Load, so the lists are filled before the form is first
    ''' shown.
    ''' </summary>
    Private Sub frmReminders_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim objPlayer As New System.Media.SoundPlayer

        ' The sound file is read from the folder that holds the executable; Play is asynchronous,
        ' so the fills below run while it plays.
        objPlayer.SoundLocation = Application.StartupPath + "\reminder.wav"
        objPlayer.Play()

        ' The fills run in this order, and FillListView2 and FillListView4 call objPlayer.Stop
        ' before they query.
        FillListView(ListView1)
        FillListView2(ListView2)
        FillListView3(ListView3)
        FillListView4(ListView4)
    End Sub
    Public Sub FillListView(ByVal ListView1 As ListView)
        Try
            ListView1.Items.Clear()
            ' The label text goes between # marks as an Access date literal, so it must be text
            ' the database engine can read as a date.
            sSql = "select * from Reminder where (Dato=#" + frmMain.ToolStripLabel1.Text + "#)"
            If objcon12.con.State = ConnectionState.Closed Then objcon12.con.Open()
            cmd11 = New OleDbCommand(sSql, objcon12.con)
            dr = cmd11.ExecuteReader
            ' A day with no reminders stops the form-level player.
            If dr.HasRows = False Then objPlayer.Stop()

            While dr.Read
                Dim lvi As New System.Windows.Forms.ListViewItem(dr("Event").ToString)
                ' The text fields go through ToString, so an empty (null) field shows as blank.
                lvi.SubItems.Add(dr("Event_Type").ToString)
                lvi.SubItems.Add(dr("Contact_Person").ToString) 'add a subitem
                lvi.SubItems.Add(dr("Contact_Number").ToString) 'add a subitem
                lvi.SubItems.Add(dr("Time").ToString) 'add a subitem
                ' Dato is passed without ToString and depends on implicit conversion to String; a
                ' null value raises an error that the Catch shows in a message box, and the rows
                ' added before it stay in the list.
                lvi.SubItems.Add(dr("Dato")) 'add a subitem
                lvi.SubItems.Add(dr("Details").ToString) 'add a subitem
                ListView1.Items.Add(lvi) 'add the item
            End While

            dr.Close()
            objcon12.con.Close()


        Catch ex As OleDbException
            MessageBox.Show(ex.Message)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            ' Runs on both success and error; closing a connection that is already closed does
            ' nothing.
            objcon12.con.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Defines the columns in the same order as the subitems FillListView adds; Clear removes the
    ''' existing columns as well as the items.
    ''' </summary>
    Private Sub listcol()
        With ListView1
            .Clear()
            .View = View.Details
            .FullRowSelect = True
            .GridLines = True
            .Columns.Add("Event", 125)
            .Columns.Add("Event Type", 125)
            .Columns.Add("Contact Person", 150)
            .Columns.Add("Contact Number", 125)
            .Columns.Add("Time", 125)
            .Columns.Add("Date", 125)
            .Columns.Add("Details", 225)
        End With
    End Sub


    Public Sub FillListView2(ByVal ListView2 As ListView)
        Try
            objPlayer.Stop()
            ListView2.Items.Clear()
            ' Access DATEDIFF with 'm' counts month boundaries crossed, so 0 means fup is in
            ' today's month and year; a fup on the first day of next month gives 1 and is left
            ' out.
            sSqls = "SELECT * from Customers Where DATEDIFF('m', Date(), fup) =0"
            If objcon121.con.State = ConnectionState.Closed Then objcon121.con.Open()
            cmd111 = New OleDbCommand(sSqls, objcon121.con)
            dr12 = cmd111.ExecuteReader
            If dr12.HasRows Then
                While dr12.Read
                    Dim lvi As New System.Windows.Forms.ListViewItem(dr12("policy_no").ToString)
                    ' These fields are also passed without ToString, so a null value ends the fill
                    ' with an error message.
                    lvi.SubItems.Add(dr12("short_name"))
                    lvi.SubItems.Add(dr12("mode"))
                    lvi.SubItems.Add(dr12("instl_prem"))
                    lvi.SubItems.Add(dr12("fup")) 'add a subitem
                    ListView2.Items.Add(lvi) 'add the item
                End While
            End If
            dr12.Close()
            objcon121.con.Close()

        Catch ex As OleDbException
            MessageBox.Show(ex.Message)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            objcon121.con.Close()
        End Try
    End Sub

    Public Sub FillListView3(ByVal ListView3 As ListView)
        Try
            ListView3.Items.Clear()
            sSqlsl = "select * from Customers where status=41"
            If objcon1212.con.State = ConnectionState.Closed Then objcon1212.con.Open()
            cmd1111 = New OleDbCommand(sSqlsl, objcon1212.con)
            dr122 = cmd1111.ExecuteReader
            If dr122.HasRows = False Then objPlayer.Stop()

            While dr122.Read
                Dim lvi As New System.Windows.Forms.ListViewItem(dr122("policy_no").ToString)
                lvi.SubItems.Add(dr122("short_name"))
                lvi.SubItems.Add(dr122("mode"))
                lvi.SubItems.Add(dr122("instl_prem"))
                ListView3.Items.Add(lvi) 'add the item
            End While
            dr122.Close()
            objcon1212.con.Close()

        Catch ex As OleDbException
            MessageBox.Show(ex.Message)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally

        End Try
    End Sub

    Public Sub FillListView4(ByVal ListView4 As ListView)
        Try
            objPlayer.Stop()
            ListView4.Items.Clear()
            ' Uses the same current-month test as FillListView2, applied to the years column of
            ' MoneyBack.
            sSqlslx = "SELECT * from MoneyBack Where DATEDIFF('m', Date(), years) =0"
            If objcon1211.con.State = ConnectionState.Closed Then objcon1211.con.Open()
            cmd11111 = New OleDbCommand(sSqlslx, objcon1211.con)
            dr121 = cmd11111.ExecuteReader
            While dr121.Read
                Dim lvi As New System.Windows.Forms.ListViewItem(dr121("policyno").ToString)
                lvi.SubItems.Add(dr121("years"))
                lvi.SubItems.Add(dr121("moneyback"))
                lvi.SubItems.Add(dr121("reinvestment"))
                ListView4.Items.Add(lvi)
            End While
            dr121.Close()
            objcon1211.con.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            objcon1211.con.Close()
        End Try
    End Sub

End Class
