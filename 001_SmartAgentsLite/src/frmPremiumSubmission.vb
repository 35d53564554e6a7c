' Lets the user choose a policy number from the Customers table, pull that customer's details into
' the form, and save them with submission details as a new row in Submission. The form's Load
' event fills the policy combo. Button3 looks up the chosen policy and Button2 closes the form.
' Button1 inserts the row. Each step opens its own connection object only if it is closed and
' closes it when done. The lookup matches on the combo's current text, so the combo must be filled
' or typed into first.
Imports System.Data
Imports System.Data.OleDb
Public Class frmPremiumSubmission

    Dim objcon As New ClassCon
    Dim cmd As New OleDbCommand
    Dim objcon2 As New ClassCon
    Dim DS As New DataSet
    ''' <summary>
    ''' Loads every customer ordered by policy_no into DS and binds that table to the policy combo.
    ''' </summary>
    Private Sub Policies()
        If objcon2.con.State = ConnectionState.Closed Then
            objcon2.con.Open()
        End If
        Dim DA As New OleDbDataAdapter("select * from Customers order by policy_no", objcon2.con)
        ' Clearing first keeps a repeated call from appending every row a second time to the same
        ' table.
        DS.Clear()
        DA.Fill(DS, "Customers")
        Me.cmbSlectPolicy.DataSource = (DS.Tables("Customers"))
        ' The combo shows policy_no values, and that text is what Load_Data and the insert later
        ' read.
        cmbSlectPolicy.DisplayMember = "policy_no"
        objcon2.con.Close()
    End Sub
    Dim objcon1 As New ClassCon
    Dim cmd1 As New OleDbCommand
    Dim objcon3 As New ClassCon
    Dim DS2 As New DataSet
    ''' <summary>
    ''' Copies one customer's columns into the form controls. A NULL column gets placeholder text
    ''' instead: "No Record" for most, "Plan No" for plan and today's date for doc. If no row
    ''' matches, the controls keep whatever they showed before.
    ''' </summary>
    Private Sub Load_Data()
        Try
            If objcon1.con.State = ConnectionState.Closed Then
                objcon1.con.Open()
            End If
            cmd1 = New OleDbCommand("select * from Customers where (policy_no=?)", objcon1.con)
            ' OleDb placeholders bind by position, so the "?" name has no effect and only the
            ' order of Add calls matters.
            cmd1.Parameters.AddWithValue("?", cmbSlectPolicy.Text)
            Dim drr As OleDbDataReader
            drr = cmd1.ExecuteReader
            ' Only the first matching row is read, so further rows with the same policy_no are
            ' ignored.
            If drr.Read = True Then
                If IsDBNull(drr.Item("short_name")) = True Then
                    Me.txtClient_Name.Text = "No Record"
                Else
                    Me.txtClient_Name.Text = drr.Item("short_name")
                End If

                If IsDBNull(drr.Item("doc")) = True Then
                    Me.dtpIssue_Date.Text = Today
                Else
                    Me.dtpIssue_Date.Text = drr.Item("doc")
                End If


                If IsDBNull(drr.Item("plan")) = True Then
                    Me.txtPlan_No.Text = "Plan No"
                Else
                    Me.txtPlan_No.Text = drr.Item("plan")
                End If

                If IsDBNull(drr.Item("term")) = True Then
                    Me.txtTerm.Text = "No Record"
                Else
                    Me.txtTerm.Text = drr.Item("term")
                End If

                If IsDBNull(drr.Item("mode")) = True Then
                    Me.cmbMode.Text = "No Record"
                Else
                    Me.cmbMode.Text = drr.Item("mode")
                End If

                If IsDBNull(drr.Item("instl_prem")) = True Then
                    Me.txtPremium_Amount.Text = "No Record"
                Else
                    Me.txtPremium_Amount.Text = drr.Item("instl_prem")
                End If

                If IsDBNull(drr.Item("agent_code")) = True Then
                    Me.txtAgent_Code.Text = "No Record"
                Else
                    Me.txtAgent_Code.Text = drr.Item("agent_code")
                End If
            End If
            drr.Close()
            objcon1.con.Close()
        Catch ex As Exception
            objcon1.con.Close()
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Filling the combo here gives the lookup and the insert a policy list to choose from.
    ''' </summary>
    Private Sub frmPremiumSubmission_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Policies()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Call Load_Data()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Dim objcon4 As New ClassCon
    Dim cmd2 As New OleDbCommand
    Dim drr As OleDbDataReader
    Dim objcon5 As New ClassCon
    Dim cmd3 As New OleDbCommand

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            If objcon.con.State = ConnectionState.Closed Then
                objcon.con.Open()
            End If
            ' With no column list, the eleven values bound below must match the count and order of
            ' Submission's columns.
            Me.cmd = New OleDbCommand("INSERT INTO Submission VALUES(?,?,?,?,?,?,?,?,?,?,?)", objcon.con)
            cmd.Parameters.AddWithValue("?", cmbSlectPolicy.Text)
            cmd.Parameters.AddWithValue("?", txtClient_Name.Text)
            cmd.Parameters.AddWithValue("?", dtpIssue_Date.Text)
            cmd.Parameters.AddWithValue("?", txtPlan_No.Text)
            cmd.Parameters.AddWithValue("?", txtTerm.Text)
            cmd.Parameters.AddWithValue("?", cmbMode.Text)
            cmd.Parameters.AddWithValue("?", txtPremium_Amount.Text)
            cmd.Parameters.AddWithValue("?", txtAgent_Code.Text)
            cmd.Parameters.AddWithValue("?", dtpSubDate.Text)
            cmd.Parameters.AddWithValue("?", cmbPaymenType.Text)
            cmd.Parameters.AddWithValue("?", txtCDNo.Text)
            ' If this throws, control jumps to the Catch and the field reset below is skipped, so
            ' the entered values stay for another try.
            cmd.ExecuteNonQuery()
            objcon.con.Close()
            MsgBox("Record Inserted Successfully ...", MsgBoxStyle.Information, "Success")
            ' After a successful insert the detail fields are reset for the next entry. The
            ' premium becomes 0 and the policy combo keeps its selection.
            Me.txtClient_Name.Text = ""
            Me.dtpIssue_Date.Text = Today
            Me.txtPlan_No.Text = ""
            Me.txtTerm.Text = ""
            Me.cmbMode.Text = ""
            Me.txtPremium_Amount.Text = 0
            Me.txtAgent_Code.Text = ""
            Me.dtpSubDate.Text = Today
            Me.cmbPaymenType.Text = "Select"
            Me.txtCDNo.Text = ""
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
End Class
