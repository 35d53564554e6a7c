Imports System.Data
Imports System.Data.OleDb
''' <summary>
''' Receive Premium: a premium received from a client goes to Receipts, which the Received Premium and
''' Daily Collection registers read. frmRecevPremInPart is this form showing the amount still due.
''' </summary>
Public Class frmDeposits

    ''' <summary>
    ''' Shared by Load_Data and Button1_Click; each opens it only when it is closed and closes it
    ''' after its command.
    ''' </summary>
    Dim objcon As New ClassCon
    Dim cmd As New OleDbCommand

    ''' <summary>
    ''' Fills the client fields from the Customers row whose policy_no equals cmbSlectPolicy's text;
    ''' with no match they keep their old values. Null columns become an empty string, 0 or today's
    ''' date.
    ''' </summary>
    Private Sub Load_Data()
        Try
            If objcon.con.State = ConnectionState.Closed Then
                objcon.con.Open()
            End If
            cmd = New OleDbCommand("select * from Customers where (policy_no=?)", objcon.con)
            cmd.Parameters.AddWithValue("?", cmbSlectPolicy.Text)
            Dim drr As OleDbDataReader = cmd.ExecuteReader
            If drr.Read = True Then
                Me.txtClient_Name.Text = IIf(IsDBNull(drr.Item("short_name")), "", drr.Item("short_name"))
                Me.txtPlan_No.Text = IIf(IsDBNull(drr.Item("plan")), "", drr.Item("plan"))
                Me.cmbMode.Text = IIf(IsDBNull(drr.Item("mode")), "", drr.Item("mode"))
                ' A change of premium, and then of FUP, raises txtAmount_TextChanged, so the
                ' amount due is recomputed for the loaded policy; the first of those passes still
                ' uses the previous FUP.
                Me.txtPremium_Amount.Text = IIf(IsDBNull(drr.Item("instl_prem")), 0, drr.Item("instl_prem"))
                Me.dtpFUP.Value = IIf(IsDBNull(drr.Item("fup")), Today, drr.Item("fup"))
            End If
            drr.Close()
            objcon.con.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub frmDeposits_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ClientPolicies.Policies(cmbSlectPolicy)
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Call Load_Data()
    End Sub

    ''' <summary>The amount due: the premium less all amounts already received for this policy and FUP, less this amount.</summary>
    Private Sub txtAmount_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAmount.TextChanged, txtPremium_Amount.TextChanged, dtpFUP.ValueChanged
        ' Runs on every keystroke in txtAmount and on each change of premium or FUP, on its own
        ' connection so objcon is untouched. Nothing here catches errors, so a failed query raises
        ' out of the handler.
        Dim objconDue As New ClassCon
        objconDue.con.Open()
        Dim cmdDue As New OleDbCommand("select sum(amount) from Receipts where policy_no=? and fup=?", objconDue.con)
        cmdDue.Parameters.AddWithValue("?", cmbSlectPolicy.Text)
        ' Compared as a bare date, the same form Button1_Click stores, so earlier receipts for
        ' this FUP match.
        cmdDue.Parameters.AddWithValue("?", dtpFUP.Value.Date)
        Dim received As Object = cmdDue.ExecuteScalar
        objconDue.con.Close()
        ' Val turns blank or non-numeric text into 0, and a sum over no receipts is null, taken as
        ' 0. For example, premium 5000 with 2000 already received and 1500 typed gives 5000 - 2000
        ' - 1500 = 1500 due.
        txtDue.Text = Val(txtPremium_Amount.Text) - IIf(IsDBNull(received), 0, received) - Val(txtAmount.Text)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The guard keeps CDbl below from failing; the other numeric fields go through Val and
        ' fall back to 0.
        If Not IsNumeric(txtAmount.Text) Then
            MsgBox("Please enter the amount received", MsgBoxStyle.Information, "Smart Agents Lite")
            Exit Sub
        End If
        Try
            If objcon.con.State = ConnectionState.Closed Then
                objcon.con.Open()
            End If
            ' The eleven values fill the Receipts columns in table order.
            cmd = New OleDbCommand("INSERT INTO Receipts VALUES(?,?,?,?,?,?,?,?,?,?,?)", objcon.con)
            cmd.Parameters.AddWithValue("?", cmbSlectPolicy.Text)
            cmd.Parameters.AddWithValue("?", txtClient_Name.Text)
            cmd.Parameters.AddWithValue("?", Val(txtPlan_No.Text))
            cmd.Parameters.AddWithValue("?", cmbMode.Text)
            cmd.Parameters.AddWithValue("?", Val(txtPremium_Amount.Text))
            cmd.Parameters.AddWithValue("?", dtpFUP.Value.Date)
            cmd.Parameters.AddWithValue("?", dtpRecDate.Value.Date)
            cmd.Parameters.AddWithValue("?", CDbl(txtAmount.Text))
            ' txtDue was computed with this amount already subtracted, so the stored due is what
            ' remains after this receipt.
            cmd.Parameters.AddWithValue("?", Val(txtDue.Text))
            cmd.Parameters.AddWithValue("?", cmbPaymenType.Text)
            cmd.Parameters.AddWithValue("?", txtCDNo.Text)
            cmd.ExecuteNonQuery()
            objcon.con.Close()
            MsgBox("Record Inserted Successfully ...", MsgBoxStyle.Information, "Success")
            ' Clearing the amount recomputes the due with the new receipt now in the sum: in the
            ' example above, 5000 - 3500 - 0 still shows 1500.
            Me.txtAmount.Text = ""
            Me.txtCDNo.Text = ""
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
