Imports System.Data.OleDb
''' <summary>
''' Edits one agent profile in Agents. Button1's caption doubles as the mode flag: Load sets it, and
''' Button1_Click reads it to choose INSERT or UPDATE.
''' </summary>
Public Class frmAgent

    ''' <summary>
    ''' objcon serves the Agents queries and objcon1 the Mosey queries. Each is opened only when its
    ''' state is Closed, so a connection left open by an earlier exception is reused instead of
    ''' opened twice.
    ''' </summary>
    Dim objcon As New ClassCon
    Dim cmd As New OleDbCommand
    Dim dr As OleDbDataReader
    Dim objcon1 As New ClassCon
    Dim cmd1 As New OleDbCommand
    Dim dr1 As OleDbDataReader

    Private Sub frmAgent_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If objcon.con.State = ConnectionState.Closed Then
                objcon.con.Open()
            End If
            cmd = New OleDbCommand("select * from Agents", objcon.con)
            dr = cmd.ExecuteReader
            ' Only the first row read is shown, and null columns leave their controls at their
            ' designer values. Finding a row means a record exists, so the button switches to
            ' Update.
            If dr.Read Then
                If Not IsDBNull(dr.Item("Name")) Then txtName.Text = dr.Item("Name")
                If Not IsDBNull(dr.Item("Mobile")) Then txtMobile.Text = dr.Item("Mobile")
                If Not IsDBNull(dr.Item("Email")) Then txtEmail.Text = dr.Item("Email")
                If Not IsDBNull(dr.Item("Agency_Code")) Then txtAgency_Code.Text = dr.Item("Agency_Code")
                If Not IsDBNull(dr.Item("Licence_Expiry")) Then dtpLicence_Expiry.Value = dr.Item("Licence_Expiry")
                If Not IsDBNull(dr.Item("Address")) Then txtAddress.Text = dr.Item("Address")
                Button1.Text = "Update"
            Else
                Button1.Text = "Save"
            End If
            dr.Close()
            objcon.con.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            If objcon.con.State = ConnectionState.Closed Then
                objcon.con.Open()
            End If
            ' OleDb parameters are positional, so the six AddWithValue calls below must follow the
            ' placeholder order of both statements, which list the columns in the same order.
            If Button1.Text = "Save" Then
                cmd = New OleDbCommand("INSERT INTO Agents (Name, Mobile, Email, Agency_Code, Licence_Expiry, Address) VALUES(?, ?, ?, ?, ?, ?)", objcon.con)
            Else
                cmd = New OleDbCommand("UPDATE Agents SET Name = ?, Mobile = ?, Email = ?, Agency_Code = ?, Licence_Expiry = ?, Address = ?", objcon.con)
            End If
            cmd.Parameters.AddWithValue("?", txtName.Text)
            cmd.Parameters.AddWithValue("?", txtMobile.Text)
            cmd.Parameters.AddWithValue("?", txtEmail.Text)
            cmd.Parameters.AddWithValue("?", txtAgency_Code.Text)
            ' Only the date part is stored; the picker's time of day is dropped.
            cmd.Parameters.AddWithValue("?", dtpLicence_Expiry.Value.Date)
            cmd.Parameters.AddWithValue("?", txtAddress.Text)
            cmd.ExecuteNonQuery()
            objcon.con.Close()

            ' The first save also stores the code of this installation, which checkDateFile and
            ' frmRegister read from Mosey.
            If objcon1.con.State = ConnectionState.Closed Then
                objcon1.con.Open()
            End If
            cmd1 = New OleDbCommand("select * from Mosey", objcon1.con)
            dr1 = cmd1.ExecuteReader
            ' The reader must be closed before another command runs on the same connection. The
            ' code is generated only when Mosey is empty, so later saves keep the first one.
            If dr1.HasRows = False Then
                dr1.Close()
                cmd1 = New OleDbCommand("INSERT INTO Mosey (Code) VALUES(?)", objcon1.con)
                ' Format N gives 32 hex digits with no hyphens; the first 16 are kept and
                ' upper-cased.
                cmd1.Parameters.AddWithValue("?", Guid.NewGuid().ToString("N").Substring(0, 16).ToUpper())
                cmd1.ExecuteNonQuery()
            Else
                dr1.Close()
            End If
            objcon1.con.Close()

            Button1.Text = "Update"
            frmMain.ToolStripLabel4.Text = dtpLicence_Expiry.Value.Date
            MsgBox("Agency Information Saved Successfully ...", MsgBoxStyle.Information, "Success")
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
