Imports System.Data
Imports System.Data.OleDb
Public Class frmMedicalHistory

    Dim objcon As New ClassCon
    Dim cmd As New OleDbCommand
    Dim objcon1 As New ClassCon
    Dim cmd1 As New OleDbCommand
    Dim objcon2 As New ClassCon
    Dim DS As New DataSet

    Private Sub Policies()
        If objcon2.con.State = ConnectionState.Closed Then
            objcon2.con.Open()
        End If
        Dim DA As New OleDbDataAdapter("select * from Customers order by policy_no", objcon2.con)
        DS.Clear()
        DA.Fill(DS, "Customers")
        Me.cmbSlectPolicy.DataSource = (DS.Tables("Customers"))
        cmbSlectPolicy.DisplayMember = "policy_no"
        objcon2.con.Close()
    End Sub

    ''' <summary>
    ''' Shows the ClientMedicalHistory rows of the chosen policy in DataGridView1.
    ''' </summary>
    Private Sub Load_Data()
        Try
            If objcon1.con.State = ConnectionState.Closed Then
                objcon1.con.Open()
            End If
            cmd1 = New OleDbCommand("select * from ClientMedicalHistory where (policy_no=?)", objcon1.con)
            cmd1.Parameters.AddWithValue("?", cmbSlectPolicy.Text)
            Dim dt As New DataTable
            dt.Load(cmd1.ExecuteReader)
            DataGridView1.DataSource = dt
            objcon1.con.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub frmMedicalHistory_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Policies()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Call Load_Data()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If cmbSlectPolicy.Text = "" Then
            MsgBox("Please select a policy ...", MsgBoxStyle.Information, "Information")
            Exit Sub
        End If
        Try
            If objcon.con.State = ConnectionState.Closed Then
                objcon.con.Open()
            End If
            ' With no column list, the values follow the column order of ClientMedicalHistory.
            Me.cmd = New OleDbCommand("INSERT INTO ClientMedicalHistory VALUES(?,?,?,?,?)", objcon.con)
            cmd.Parameters.AddWithValue("?", cmbSlectPolicy.Text)
            cmd.Parameters.AddWithValue("?", txtIllness.Text)
            cmd.Parameters.AddWithValue("?", dtpIllness_Date.Text)
            cmd.Parameters.AddWithValue("?", txtDoctor.Text)
            cmd.Parameters.AddWithValue("?", txtDetails.Text)
            cmd.ExecuteNonQuery()
            objcon.con.Close()
            MsgBox("Record Inserted Successfully ...", MsgBoxStyle.Information, "Success")
            Me.txtIllness.Text = ""
            Me.dtpIllness_Date.Text = Today
            Me.txtDoctor.Text = ""
            Me.txtDetails.Text = ""
            Call Load_Data()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
End Class
