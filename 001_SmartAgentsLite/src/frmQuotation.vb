Imports System.Data.OleDb

''' <summary>
''' The single plan presentation report: the year rows (Qdata) of a saved quotation, under its
''' client and plan (Quotation). Stands in for the Crystal report, which is not rebuilt.
''' </summary>
Public Class frmQuotation

    Dim objcon As New ClassCon
    Dim cmd As New OleDbCommand

    ''' <summary>
    ''' Fills the list with every quotation number in ascending order, then selects the last one.
    ''' </summary>
    Private Sub frmQuotation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If objcon.con.State = ConnectionState.Closed Then objcon.con.Open()
            cmd = New OleDbCommand("select QuotationNo from Quotation order by QuotationNo", objcon.con)
            Dim dr As OleDbDataReader = cmd.ExecuteReader
            While dr.Read
                cmbQuotNo.Items.Add(CStr(dr("QuotationNo")))
            End While
            dr.Close()
            objcon.con.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        ' The newest quotation, the one frmPresentation has just saved, shows first.
        If cmbQuotNo.Items.Count > 0 Then cmbQuotNo.SelectedIndex = cmbQuotNo.Items.Count - 1
    End Sub

    ''' <summary>
    ''' Selecting an index in Load raises this event, so the newest quotation is shown without a
    ''' click.
    ''' </summary>
    Private Sub cmbQuotNo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbQuotNo.SelectedIndexChanged
        Try
            If objcon.con.State = ConnectionState.Closed Then objcon.con.Open()
            cmd = New OleDbCommand("select * from Quotation where (QuotationNo=?)", objcon.con)
            ' The selected item is the string added at load, so it is passed as text.
            cmd.Parameters.AddWithValue("?", cmbQuotNo.SelectedItem)
            Dim dr As OleDbDataReader = cmd.ExecuteReader
            ' Only the first matching Quotation row is read; if none matches, lblClient keeps its
            ' previous text.
            If dr.Read Then
                lblClient.Text = dr("Client_Name") & " - " & dr("Plan_Name") & ", Sum Assured " & dr("Sum_Assured") & ", " & dr("Mode") & " Premium " & dr("Premium")
            End If
            dr.Close()
            ' [Year] is bracketed because YEAR is a function name in Access SQL; rows follow
            ' Counter.
            cmd = New OleDbCommand("select Counter, [Year], Age, Premium, Tax_Saved, Net_Premium, Bonus, MoneyBack, Reinvestment, Surrender, Loan from Qdata where (QuotationNo=?) order by Counter", objcon.con)
            cmd.Parameters.AddWithValue("?", cmbQuotNo.SelectedItem)
            Dim da As New OleDbDataAdapter(cmd)
            Dim dt As New DataTable
            da.Fill(dt)
            DataGridView1.DataSource = dt
            ' "d" is the short-date format, so the Year cells show dates without a time when the
            ' column holds dates.
            DataGridView1.Columns("Year").DefaultCellStyle.Format = "d"
            objcon.con.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
End Class
