''' <summary>
''' A form for picking a plan and viewing, inserting or updating the description text stored for it.
''' On load the Plans rows fill the combo box, sorted by name, and the save button starts disabled.
''' Button5 looks up the Descript row for the chosen plan name and sets Button1's caption to Save or
''' Update. Button1 then branches on that caption, so the caption is the mode shared between the
''' handlers. Button3 forces Save mode, and Button2 and Button4 both close the form.
''' </summary>
Public Class frmPlanDescription


    Dim objcon As New ClassCon
    Dim cmd As New OleDb.OleDbCommand
    Dim objcon1 As New ClassCon
    Dim cmd1 As New OleDb.OleDbCommand
    Dim DS As New DataSet

    Dim objcon2 As New ClassCon
    Dim objcon3 As New ClassCon
    Dim cmd2 As New OleDb.OleDbCommand
    Dim objcon4 As New ClassCon
    Dim DS1 As New DataSet
    Dim objcon11 As New ClassCon
    Dim cmd11 As New OleDb.OleDbCommand
    Dim objcon12 As New ClassCon
    Dim cmd12 As New OleDb.OleDbCommand
    Dim dr As OleDb.OleDbDataReader

    Private Sub ComboPlanName()
        If objcon2.con.State = ConnectionState.Closed Then
            objcon2.con.Open()
        End If
        Dim da As OleDb.OleDbDataAdapter
        da = New OleDb.OleDbDataAdapter("select * from Plans order by Plan_Name", objcon2.con)
        ' Clearing before Fill keeps a repeated call from adding the plan rows a second time.
        DS.Clear()
        da.Fill(DS, "Plans")
        cmbPlan_Name.DataSource = DS.Tables("Plans")
        ' The combo's Text, which is the shown plan name, is the key that later lookups, inserts
        ' and updates use.
        cmbPlan_Name.DisplayMember = "Plan_Name"
        objcon2.con.Close()
    End Sub
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Try
            If objcon12.con.State = ConnectionState.Closed Then
                objcon12.con.Open()
            End If
            ' OleDb placeholders are positional, so parameters must be added in the order of the
            ' question marks, and their names are ignored.
            cmd11 = New OleDb.OleDbCommand("select * from Descript where (Plan_Name=?)", objcon12.con)
            cmd11.Parameters.AddWithValue("?", cmbPlan_Name.Text)
            dr = cmd11.ExecuteReader
            ' With no saved row, the text box is emptied for the new description that Save inserts.
            If dr.HasRows = False Then
                txtdescript.Text = ""
                Button1.Enabled = True
                Button1.Text = "Save"
            ElseIf dr.Read Then
                If IsDBNull(dr("Description")) Then
                    txtdescript.Text = "No Record"
                Else
                    txtdescript.Text = dr("Description")
                End If
                Button1.Enabled = True
                Button1.Text = "Update"
            End If
            objcon12.con.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The caption must match exactly the texts set by Button5 and Button3, or the click does
        ' nothing.
        If Button1.Text = "Save" Then
            Try
                If objcon.con.State = ConnectionState.Closed Then
                    objcon.con.Open()
                End If
                ' The INSERT names no columns, so the values fill the table's columns in order:
                ' plan name, then description.
                cmd = New OleDb.OleDbCommand("INSERT INTO Descript VALUES(?, ?)", objcon.con)
                cmd.Parameters.AddWithValue("?", cmbPlan_Name.Text)
                cmd.Parameters.AddWithValue("?", txtdescript.Text)
                cmd.ExecuteNonQuery()
                objcon.con.Close()
                MsgBox("Record Inserted Successfully ...", MsgBoxStyle.Information, "Success")
            Catch ex As Exception
                MessageBox.Show(ex.Message)

            End Try
            ' The button is disabled whether or not the insert worked, so another lookup or
            ' Button3 is needed to enable it again.
            Button1.Enabled = False
        ElseIf Button1.Text = "Update" Then
            Try
                If objcon.con.State = ConnectionState.Closed Then
                    objcon.con.Open()
                End If
                ' The plan name fills both the SET and the WHERE placeholders, so the key is
                ' unchanged and every row with that name gets the new text.
                cmd = New OleDb.OleDbCommand("UPDATE Descript SET Plan_Name = ?, Description = ? WHERE Plan_Name = ?", objcon.con)
                cmd.Parameters.AddWithValue("?", cmbPlan_Name.Text)
                cmd.Parameters.AddWithValue("?", txtdescript.Text)
                cmd.Parameters.AddWithValue("?", cmbPlan_Name.Text)
                cmd.ExecuteNonQuery()
                objcon.con.Close()
                MsgBox("Record Updated Successfully ...", MsgBoxStyle.Information, "Success")
            Catch ex As Exception
                MessageBox.Show(ex.Message)

            End Try
            Button1.Enabled = False
        End If

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' The text box is not cleared, so whatever it shows can be inserted as a new row.
        Button1.Enabled = True
        Button1.Text = "Save"
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub frmPlanDescription_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ComboPlanName()
        ' Stays disabled until a lookup or Button3 picks a mode.
        Button1.Enabled = False
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Me.Close()
    End Sub
End Class
