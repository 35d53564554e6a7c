Imports System.Data.OleDb

Public Class frmDeleteQuotation

    Dim objcon As New ClassCon
    Dim cmd As New OleDbCommand

    ''' <summary>
    ''' The saved single plan quotations into cmbQuotNo.
    ''' </summary>
    Private Sub QuotList()
        ' Clearing the items and the label first means a failed query leaves an empty list rather
        ' than a stale one.
        cmbQuotNo.Items.Clear()
        lblClient.Text = ""
        Try
            If objcon.con.State = ConnectionState.Closed Then objcon.con.Open()
            cmd = New OleDbCommand("select QuotationNo from Quotation order by QuotationNo", objcon.con)
            Dim dr As OleDbDataReader = cmd.ExecuteReader
            While dr.Read
                ' Items are stored as strings, and that string is what SelectedItem passes as the
                ' key in the later queries.
                cmbQuotNo.Items.Add(CStr(dr("QuotationNo")))
            End While
            dr.Close()
            ' The reader is closed before the connection, so the next command on this connection
            ' can run.
            objcon.con.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub frmDeleteQuotation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        QuotList()
    End Sub

    Private Sub cmbQuotNo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbQuotNo.SelectedIndexChanged
        Try
            If objcon.con.State = ConnectionState.Closed Then objcon.con.Open()
            ' When no Quotation row matches, the label keeps its previous text.
            cmd = New OleDbCommand("select Client_Name, Plan_Name from Quotation where (QuotationNo=?)", objcon.con)
            cmd.Parameters.AddWithValue("?", cmbQuotNo.SelectedItem)
            Dim dr As OleDbDataReader = cmd.ExecuteReader
            If dr.Read Then lblClient.Text = dr("Client_Name") & " - " & dr("Plan_Name")
            dr.Close()
            objcon.con.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the chosen quotation: its year rows and its client.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Nothing selected means there is nothing to delete.
        If cmbQuotNo.SelectedIndex < 0 Then Exit Sub
        Try
            If objcon.con.State = ConnectionState.Closed Then objcon.con.Open()
            ' The year rows in Qdata go first. If the Quotation delete then fails, the quotation
            ' is still listed and the click can be repeated.
            cmd = New OleDbCommand("delete from Qdata where (QuotationNo=?)", objcon.con)
            cmd.Parameters.AddWithValue("?", cmbQuotNo.SelectedItem)
            cmd.ExecuteNonQuery()
            cmd = New OleDbCommand("delete from Quotation where (QuotationNo=?)", objcon.con)
            cmd.Parameters.AddWithValue("?", cmbQuotNo.SelectedItem)
            cmd.ExecuteNonQuery()
            ' On failure the connection stays open; the state checks above reuse it on the next
            ' query.
            objcon.con.Close()
            MsgBox("Record Deleted Successfully ...", MsgBoxStyle.Information, "Success")
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        ' Runs after both success and failure, so the list is rebuilt from what remains in
        ' Quotation either way.
        QuotList()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Close()
    End Sub
End Class
