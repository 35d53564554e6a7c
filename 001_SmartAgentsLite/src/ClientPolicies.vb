Imports System.Data.OleDb
''' <summary>
''' What the client forms share with frmPremiumSubmission: the policy combo filled from Customers, the rows
''' of one policy in a grid, and a row added for it.
''' </summary>
Module ClientPolicies

    ''' <summary>
    ''' Fills a form's policy combo from Customers, as frmPremiumSubmission.Policies does. The combo's Text is the
    ''' displayed policy_no, which the forms use as the policy key.
    ''' </summary>
    Friend Sub Policies(ByVal cmbSlectPolicy As ComboBox)
        Dim objcon2 As New ClassCon
        Dim DS As New DataSet
        objcon2.con.Open()
        Dim DA As New OleDbDataAdapter("select * from Customers order by policy_no", objcon2.con)
        DA.Fill(DS, "Customers")
        cmbSlectPolicy.DataSource = (DS.Tables("Customers"))
        cmbSlectPolicy.DisplayMember = "policy_no"
        objcon2.con.Close()
    End Sub

    ''' <summary>
    ''' Shows the rows of a client table (ClientFamily, ClientMedicalHistory, ClientNominee) for one policy.
    ''' </summary>
    Friend Sub Load_Data(ByVal table As String, ByVal policyNo As String, ByVal grid As DataGridView)
        Dim objcon1 As New ClassCon
        Try
            objcon1.con.Open()
            Dim cmd1 As New OleDbCommand("select * from " & table & " where (policy_no=?)", objcon1.con)
            cmd1.Parameters.AddWithValue("?", policyNo)
            Dim dt As New DataTable
            dt.Load(cmd1.ExecuteReader)
            grid.DataSource = dt
            objcon1.con.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Adds one row for the policy to a client table and shows the policy's rows again. With no column list, the
    ''' values follow the table's column order. False, after the error's message, when the row did not go in.
    ''' </summary>
    Friend Function Save(ByVal table As String, ByVal policyNo As String, ByVal grid As DataGridView, ByVal ParamArray values() As Object) As Boolean
        Dim objcon As New ClassCon
        Try
            objcon.con.Open()
            Dim cmd As New OleDbCommand("INSERT INTO " & table & " VALUES(?" & String.Concat(Enumerable.Repeat(",?", values.Length)) & ")", objcon.con)
            cmd.Parameters.AddWithValue("?", policyNo)
            For Each value As Object In values
                cmd.Parameters.AddWithValue("?", value)
            Next
            cmd.ExecuteNonQuery()
            objcon.con.Close()
            MsgBox("Record Inserted Successfully ...", MsgBoxStyle.Information, "Success")
            Load_Data(table, policyNo, grid)
            Return True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Return False
        End Try
    End Function
End Module
