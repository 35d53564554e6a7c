Imports System.Data
Imports System.Data.OleDb
''' <summary>
''' The registers of the Reports menu: each named register form inherits this one and sets its query and
''' the filters it uses; Show (Button1) lists the rows in DataGridView1, totalled when TotalColumn is set.
''' </summary>
Public Class frmRegisterBase
    ''' <summary>The register's query. Its ? take, in this order: cmbFilter's text (when FilterSql is set),
    ''' dtpFrom and dtpTo (as Dates says).</summary>
    Protected Sql As String = ""
    ''' <summary>Query whose first column lists cmbFilter's choices; empty hides the filter.</summary>
    Protected FilterSql As String = ""
    ''' <summary>Date filters: 0 none, 1 dtpFrom alone, 2 dtpFrom to dtpTo.</summary>
    Protected Dates As Integer = 0
    ''' <summary>Column totalled into lblTotal; empty shows no total.</summary>
    Protected TotalColumn As String = ""

    Dim objcon As New ClassCon

    Private Sub frmRegisterBase_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblFilter.Visible = FilterSql <> ""
        cmbFilter.Visible = FilterSql <> ""
        lblFrom.Visible = Dates > 0
        dtpFrom.Visible = Dates > 0
        lblTo.Visible = Dates = 2
        dtpTo.Visible = Dates = 2
        If FilterSql <> "" Then
            cmbFilter.Items.Clear()
            For Each row As DataRow In Rows(New OleDbCommand(FilterSql, objcon.con)).Rows
                cmbFilter.Items.Add(row(0).ToString)
            Next
        End If
        Call ShowRegister()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Call ShowRegister()
    End Sub

    Private Sub ShowRegister()
        Dim cmd As New OleDbCommand(Sql, objcon.con)
        If FilterSql <> "" Then cmd.Parameters.AddWithValue("?", cmbFilter.Text)
        If Dates > 0 Then cmd.Parameters.AddWithValue("?", dtpFrom.Value.Date)
        If Dates = 2 Then cmd.Parameters.AddWithValue("?", dtpTo.Value.Date)
        Dim table As DataTable = Rows(cmd)
        DataGridView1.DataSource = table
        If TotalColumn <> "" Then
            Dim total As Double = 0
            For Each row As DataRow In table.Rows
                If Not IsDBNull(row(TotalColumn)) Then total = total + Val(row(TotalColumn))
            Next
            lblTotal.Text = "Total: " & total
        End If
    End Sub

    Private Function Rows(ByVal cmd As OleDbCommand) As DataTable
        Dim table As New DataTable
        Try
            If objcon.con.State = ConnectionState.Closed Then
                objcon.con.Open()
            End If
            table.Load(cmd.ExecuteReader)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            objcon.con.Close()
        End Try
        Return table
    End Function
End Class
