Imports System.Data.OleDb

''' <summary>
''' Deletes a saved multiple plan presentation: its client (mpClients), its plans (mpQuotations)
''' and, when it is the one last made, its summed rows (mpRecords).
''' </summary>
Public Class frmDeleteMixedPlans
    Dim objcon As New ClassCon
    Dim cmd As New OleDbCommand
    ''' <summary>
    ''' DS holds the mpClients rows that the combo is bound to, so a combo index is also a row index
    ''' into DS for the client label.
    ''' </summary>
    Dim DS As New DataSet

    Private Sub ComboQuotNo()
        If objcon.con.State = ConnectionState.Closed Then objcon.con.Open()
        Dim da As New OleDbDataAdapter("select QuotationNo, Client_Name from mpClients order by QuotationNo", objcon.con)
        ' Clearing first stops a reload after a delete from appending the same rows again.
        DS.Clear()
        da.Fill(DS, "mpClients")
        objcon.con.Close()
        ' Binding the DataSource can raise SelectedIndexChanged, which refills Label2 for the
        ' first row; an empty table leaves the label blank.
        Label2.Text = ""
        cmbQuotNo.DataSource = DS.Tables("mpClients")
        cmbQuotNo.DisplayMember = "QuotationNo"
        cmbQuotNo.ValueMember = "QuotationNo"
    End Sub

    Private Sub frmDeleteMixedPlans_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ComboQuotNo()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub cmbQuotNo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbQuotNo.SelectedIndexChanged
        ' No selection, index -1, clears the label instead of reading row -1.
        If cmbQuotNo.SelectedIndex < 0 Then Label2.Text = "" Else Label2.Text = "Client: " & DS.Tables("mpClients").Rows(cmbQuotNo.SelectedIndex).Item("Client_Name")
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If cmbQuotNo.Text = "" Then
            MsgBox("Please select a quotation", MsgBoxStyle.Information, "Information")
            Exit Sub
        End If
        Try
            If objcon.con.State = ConnectionState.Closed Then objcon.con.Open()
            ' Each listed table is keyed on QuotationNo, taken from the combo text, which is the
            ' QuotationNo display value.
            For Each table As String In New String() {"mpClients", "mpQuotations", "mpTemp"}
                cmd = New OleDbCommand("DELETE FROM " & table & " WHERE QuotationNo=?", objcon.con)
                cmd.Parameters.AddWithValue("?", cmbQuotNo.Text)
                cmd.ExecuteNonQuery()
            Next
            ' mpRecords uses QNO as its key. Its delete runs only when IsExistingTable returns
            ' True for the database file and that table name.
            If IsExistingTable(Application.StartupPath & "\clientDB.mdb", "mpRecords") Then
                cmd = New OleDbCommand("DELETE FROM mpRecords WHERE QNO=?", objcon.con)
                cmd.Parameters.AddWithValue("?", cmbQuotNo.Text)
                cmd.ExecuteNonQuery()
            End If
            objcon.con.Close()
            MsgBox("Record Deleted Successfully ...", MsgBoxStyle.Information, "Success")
            ' Rebinding after the delete removes the quotation from the combo.
            ComboQuotNo()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Close()
    End Sub
End Class
