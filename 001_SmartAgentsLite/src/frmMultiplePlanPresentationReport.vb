Imports System.Data.OleDb

''' <summary>
''' The report of the multiple plan presentation last made by frmMultiPlan's "Create Now": the
''' client and plans of its quotation, then the year rows summed over the plans (mpRecords).
''' </summary>
Public Class frmMultiplePlanPresentationReport
    ''' <summary>
    ''' Each form instance has its own connection holder and DataSet; the three tables filled below
    ''' all live in DS.
    ''' </summary>
    Dim objcon As New ClassCon
    Dim DS As New DataSet

    Private Sub frmMultiplePlanPresentationReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If objcon.con.State = ConnectionState.Closed Then objcon.con.Open()
            ' The aliases become the grid's column headers, and rows come out by age. QNO is read
            ' only to find the quotation and is hidden at the end.
            Dim da As New OleDbDataAdapter("select QNO, Ages as Age, SUMPREMIUM as [Yearly Premium], SUMTAX as [Tax Saved], SUMNET as [Net Premium], SUMBON as Bonus, SUMMON as [Money Back], SUMRE as Reinvestment, Siren as Surrender, Luni as Loan from mpRecords order by Ages", objcon.con)
            da.Fill(DS, "mpRecords")
            If DS.Tables("mpRecords").Rows.Count > 0 Then
                ' The quotation number comes from the first record only, and `& ""` turns a DBNull
                ' into an empty string.
                Dim qno As String = DS.Tables("mpRecords").Rows(0).Item("QNO") & ""
                Dim cmd As New OleDbCommand("select * from mpClients where QuotationNo=?", objcon.con)
                cmd.Parameters.AddWithValue("?", qno)
                da = New OleDbDataAdapter(cmd)
                da.Fill(DS, "mpClients")
                cmd = New OleDbCommand("select Plan_Name, Term, DOC, Sum_Assured, Mode, Premium, Maturity, Risk_Cover from mpQuotations where QuotationNo=?", objcon.con)
                cmd.Parameters.AddWithValue("?", qno)
                da = New OleDbDataAdapter(cmd)
                da.Fill(DS, "mpQuotations")
                Label1.Text = "Quotation No: " & qno
                ' If no client row matches, the label shows only the quotation number.
                If DS.Tables("mpClients").Rows.Count > 0 Then
                    With DS.Tables("mpClients").Rows(0)
                        Label1.Text = Label1.Text & "    Client: " & .Item("Client_Name") & "    Age: " & .Item("Age") & vbCrLf & .Item("Address1") & ", " & .Item("Address2") & ", " & .Item("Address3") & "    Phone: " & .Item("Phone")
                    End With
                End If
                DataGridView1.DataSource = DS.Tables("mpQuotations")
            End If
            ' When mpRecords is empty, both lookups are skipped, and DataGridView1 and Label1 keep
            ' what they had.
            objcon.con.Close()
            DataGridView2.DataSource = DS.Tables("mpRecords")
            ' This needs the QNO column from the first query; an exception here is caught below
            ' and shown as a message.
            DataGridView2.Columns("QNO").Visible = False
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
End Class
