Imports System.Data.OleDb
Public Class frmReminder

    ''' <summary>
    ''' objcon serves the insert and delete buttons and objcon1 the reloading in Reminders, each a
    ''' connection of its own; cmd is replaced by a new command on every use.
    ''' </summary>
    Dim objcon As New ClassCon
    Dim cmd As New OleDbCommand
    Dim objcon1 As New ClassCon
    ''' <summary>
    ''' DS holds the one table Reminder that DataGridView1 shows and that Button2 reads the selected
    ''' row from.
    ''' </summary>
    Dim DS As New DataSet

    Private Sub Reminders()
        If objcon1.con.State = ConnectionState.Closed Then
            objcon1.con.Open()
        End If
        Dim da As New OleDbDataAdapter("select * from Reminder order by Dato", objcon1.con)
        ' Clearing first makes a reload replace the rows instead of adding them after the earlier
        ' ones.
        DS.Clear()
        da.Fill(DS, "Reminder")
        ' Binding to the table of select * gives the grid the table's own column names, which
        ' Button2 reads cells by.
        DataGridView1.DataSource = DS.Tables("Reminder")
        objcon1.con.Close()
    End Sub

    Private Sub frmReminder_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Reminders()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            If objcon.con.State = ConnectionState.Closed Then
                objcon.con.Open()
            End If
            ' Time is kept as the short time text that frmMain.Timer1_Tick compares with.
            cmd = New OleDbCommand("INSERT INTO Reminder (Event, Event_Type, Contact_Person, Contact_Number, [Time], Dato, Details) VALUES(?, ?, ?, ?, ?, ?, ?)", objcon.con)
            ' OleDb binds each ? by position, so these values must follow the order of the column
            ' list above, whatever name they are given.
            cmd.Parameters.AddWithValue("?", txtEvent.Text)
            cmd.Parameters.AddWithValue("?", cmbEvent_Type.Text)
            cmd.Parameters.AddWithValue("?", txtContact_Person.Text)
            cmd.Parameters.AddWithValue("?", txtContact_Number.Text)
            cmd.Parameters.AddWithValue("?", dtpTime.Value.ToShortTimeString)
            ' Only the date part is kept, so Dato carries no time of day.
            cmd.Parameters.AddWithValue("?", dtpDato.Value.Date)
            cmd.Parameters.AddWithValue("?", txtDetails.Text)
            cmd.ExecuteNonQuery()
            objcon.con.Close()
            MsgBox("Reminder Saved Successfully ...", MsgBoxStyle.Information, "Success")
            Reminders()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        Try
            If objcon.con.State = ConnectionState.Closed Then
                objcon.con.Open()
            End If
            ' A row is found by event, date and time together; every row equal in all three is
            ' removed with it.
            cmd = New OleDbCommand("DELETE FROM Reminder WHERE Event = ? AND Dato = ? AND [Time] = ?", objcon.con)
            ' The values come from the selected grid row, so the Event, Dato and Time columns must
            ' be in what Reminders loaded.
            cmd.Parameters.AddWithValue("?", DataGridView1.CurrentRow.Cells("Event").Value)
            cmd.Parameters.AddWithValue("?", DataGridView1.CurrentRow.Cells("Dato").Value)
            cmd.Parameters.AddWithValue("?", DataGridView1.CurrentRow.Cells("Time").Value)
            cmd.ExecuteNonQuery()
            objcon.con.Close()
            Reminders()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
    End Sub
End Class
