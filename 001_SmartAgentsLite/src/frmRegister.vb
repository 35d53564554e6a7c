Imports System.Data.OleDb
Public Class frmRegister

    Dim objcon As New ClassCon
    Dim cmd As New OleDbCommand
    Dim dr As OleDbDataReader
    ''' <summary>
    ''' Holds Code from the first Mosey row; it stays empty when there is no row or the Code is
    ''' null.
    ''' </summary>
    Dim sCode As String = ""

    Private Sub frmRegister_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If objcon.con.State = ConnectionState.Closed Then
                objcon.con.Open()
            End If
            cmd = New OleDbCommand("select * from Mosey", objcon.con)
            dr = cmd.ExecuteReader
            If dr.Read Then
                ' The IsDBNull test keeps a null Code from being assigned to the string.
                If Not IsDBNull(dr.Item("Code")) Then sCode = dr.Item("Code")
            End If
            dr.Close()
            objcon.con.Close()
            ' "No Record" is only shown in the box; sCode stays empty, so Button1 then rejects
            ' every key.
            If sCode = "" Then
                txtCode.Text = "No Record"
            Else
                txtCode.Text = sCode
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The key is kept only when it is the one made from this installation's code.
        If sCode = "" Or txtKey.Text <> frmMain.EncryptText(sCode) Then
            MsgBox("Invalid Registration Key!", MsgBoxStyle.Critical, "Smart Agents Lite")
            Exit Sub
        End If
        Try
            If objcon.con.State = ConnectionState.Closed Then
                objcon.con.Open()
            End If
            ' The accepted key is written to Compare on the row whose Code was read at load.
            cmd = New OleDbCommand("UPDATE Mosey SET Compare = ? WHERE Code = ?", objcon.con)
            cmd.Parameters.AddWithValue("?", txtKey.Text)
            cmd.Parameters.AddWithValue("?", sCode)
            cmd.ExecuteNonQuery()
            objcon.con.Close()
            MsgBox("Registered Successfully ...", MsgBoxStyle.Information, "Success")
            ' The form closes only after the update succeeds; on an exception the message shows
            ' and the form stays open.
            Me.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
