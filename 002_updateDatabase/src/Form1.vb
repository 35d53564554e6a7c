' Upgrades the schema of clientDB.mdb in the startup folder and moves copies of that file between
' there and D:\. Each schema routine opens its own ClassCon connection if it is closed, runs one
' or more DDL statements with ExecuteNonQuery, and closes the connection. Any exception is shown
' in a message box rather than rethrown. Several routines share form-level connection and command
' fields, so the Closed check lets a later routine reuse a connection that an earlier one left
' open after throwing. The button handler runs CreateTable4 and then announces completion.
Imports System.Data.OleDb
Imports System.IO
Public Class Form1

    ''' <summary>
    ''' Each ClassCon instance owns a separate OleDbConnection to the same file, and each routine
    ''' below reuses one instance for every statement it runs.
    ''' </summary>
    Dim objcon As New ClassCon
    Dim cmd As New OleDbCommand
    Dim SQL As String

    Dim objcon2 As New ClassCon
    Dim cmd2 As New OleDbCommand
    Dim SQL2 As String

    ''' <summary>
    ''' objcon3 serves AlterTableCustomers. objcon4 is shared by CreateTable3 and CreateTable4,
    ''' along with cmd20, SQL20 and objCmd20, so SQL20 holds the statement of whichever of the two
    ''' ran last.
    ''' </summary>
    Dim objcon3 As New ClassCon
    Dim objcon4 As New ClassCon
    Dim cmd20 As New OleDbCommand
    Dim SQL20 As String

    Dim cmd3 As New OleDbCommand
    Dim SQL3 As String

    Dim cmd4 As New OleDbCommand
    Dim cmd5 As New OleDbCommand
    Dim cmd6 As New OleDbCommand
    Dim cmd7 As New OleDbCommand
    Dim cmd8 As New OleDbCommand
    Dim cmd9 As New OleDbCommand


    Dim objCmd As New OleDbCommand
    Dim objCmd2 As New OleDbCommand
    Dim objCmd3 As New OleDbCommand
    Dim objCmd20 As New OleDbCommand

    ''' <summary>
    ''' The drop routines use objconD, objconM and objconE, and AlterDB1 reuses objconE and cmdE.
    ''' AlterDB2 and AlterDB3 use the f and g pairs.
    ''' </summary>
    Dim cmdM As New OleDbCommand
    Dim objconM As New ClassCon
    Dim cmdD As New OleDbCommand
    Dim objconD As New ClassCon
    Dim cmdE As New OleDbCommand
    Dim objconE As New ClassCon

    Dim cmdf As New OleDbCommand
    Dim objconf As New ClassCon
    Dim cmdg As New OleDbCommand
    Dim objcong As New ClassCon
    Dim cmdh As New OleDbCommand
    Dim objconh As New ClassCon

    Private Sub CopyDB()
        ' Overwrite True replaces any existing D:\clientDB.mdb. There is no Try here, so a missing
        ' source file throws straight to the caller.
        Dim CPfileName As String = Application.StartupPath & "\clientDB.mdb"
        File.Copy(CPfileName, "D:\clientDB.mdb", True)
    End Sub


    Private Sub ReplaceDB()
        ' RenameFile takes only a new name, so the file stays on D:\ as clientDB.mdb.ren. The copy
        ' then places it in the startup folder, overwriting any earlier .ren file there, and the
        ' D:\ file remains.
        My.Computer.FileSystem.RenameFile("D:\clientDB.mdb", "clientDB.mdb.ren")
        File.Copy("D:\clientDB.mdb.ren", Application.StartupPath & "\clientDB.mdb.ren", True)
    End Sub
    Private Sub deleteDB()
        ' Only the startup-folder copy is removed; the D:\ files written by CopyDB and ReplaceDB
        ' are left in place.
        If File.Exists(Application.StartupPath & "\clientDB.mdb") Then
            File.Delete(Application.StartupPath & "\clientDB.mdb")
        End If

    End Sub

    Private Sub deleteTemp()
        ' Unlike the other file helpers, this passes a bare file name instead of a path built from
        ' StartupPath or D:\, and renames in place so the .ren file becomes clientDB.mdb.
        My.Computer.FileSystem.RenameFile("clientDB.mdb.ren", "clientDB.mdb")
    End Sub
    'delete db ------------------------------------------------------------------------
    Private Sub DelDB1()
        Try
            If objconD.con.State = ConnectionState.Closed Then
                objconD.con.Open()
            End If
            ' DROP TABLE fails when mpRecords does not exist. A second run therefore shows an
            ' error box, but the caller carries on.
            cmdD = New OleDbCommand("Drop Table mpRecords", objconD.con)
            cmdD.ExecuteNonQuery()
            objconD.con.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub DelDB2()
        Try
            If objconM.con.State = ConnectionState.Closed Then
                objconM.con.Open()
            End If
            cmdM = New OleDbCommand("Drop Table mpTemp", objconM.con)
            cmdM.ExecuteNonQuery()
            objconM.con.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub DelDB3()
        Try
            If objconE.con.State = ConnectionState.Closed Then
                objconE.con.Open()
            End If
            ' objconE is also AlterDB1's connection, so if this drop throws before Close, AlterDB1
            ' later finds it open and skips Open.
            cmdE = New OleDbCommand("Drop Table Qdata", objconE.con)
            cmdE.ExecuteNonQuery()
            objconE.con.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub


    'changing data type------------------------------------------------------------------
    Private Sub AlterDB1()
        Try
            If objconE.con.State = ConnectionState.Closed Then
                objconE.con.Open()
            End If
            ' Sets policy_no to a 25-character text column. AlterDB2 and AlterDB3 make the same
            ' change to ClientMedicalHistory and ClientNominee through their own connections.
            cmdE = New OleDbCommand("ALTER TABLE ClientFamily ALTER COLUMN policy_no TEXT(25)", objconE.con)
            cmdE.ExecuteNonQuery()
            objconE.con.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub AlterDB2()
        Try
            If objconf.con.State = ConnectionState.Closed Then
                objconf.con.Open()
            End If
            cmdf = New OleDbCommand("ALTER TABLE ClientMedicalHistory ALTER COLUMN policy_no TEXT(25)", objconf.con)
            cmdf.ExecuteNonQuery()
            objconf.con.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub AlterDB3()
        Try
            If objcong.con.State = ConnectionState.Closed Then
                objcong.con.Open()
            End If
            cmdg = New OleDbCommand("ALTER TABLE ClientNominee ALTER COLUMN policy_no TEXT(25)", objcong.con)
            cmdg.ExecuteNonQuery()
            objcong.con.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    'create table ------------------------------------------------------------------
    Private Sub CreateTable1()
        Try
            If objcon.con.State = ConnectionState.Closed Then
                objcon.con.Open()
            End If

            ' CreateTable2 builds Qdata with these same twelve columns in the same order and with
            ' the same Jet TEXT, NUMBER and DATE types.
            SQL = "CREATE TABLE mpTemp " + _
                  "([QuotationNo] TEXT(50), " + _
                  "[Counter] NUMBER, " + _
                  "[Year] DATE, " + _
                  "[Age] TEXT(50), " + _
                  "[Premium] NUMBER,  " + _
                  "[Tax_Saved] NUMBER, " + _
                  "[Net_Premium] NUMBER, " + _
                  "[Bonus] NUMBER, " + _
                  "[MoneyBack] NUMBER, " + _
                  "[Reinvestment] NUMBER, " + _
                  "[Surrender] NUMBER, " + _
                  "[Loan] NUMBER)"

            cmd = New OleDbCommand(SQL, objcon.con)
            objCmd = New OleDbCommand(SQL, objcon.con)
            ' CREATE TABLE throws if mpTemp already exists, so a repeat run reports the error and
            ' leaves the existing table untouched.
            objCmd.ExecuteNonQuery()
            objcon.con.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub CreateTable2()
        Try
            If objcon2.con.State = ConnectionState.Closed Then
                objcon2.con.Open()
            End If
            SQL2 = "CREATE TABLE Qdata " + _
                  "([QuotationNo] TEXT(50), " + _
                  "[Counter] NUMBER, " + _
                  "[Year] DATE, " + _
                  "[Age] TEXT(50), " + _
                  "[Premium] NUMBER,  " + _
                  "[Tax_Saved] NUMBER, " + _
                  "[Net_Premium] NUMBER, " + _
                  "[Bonus] NUMBER," + _
                  "[MoneyBack] NUMBER, " + _
                  "[Reinvestment] NUMBER, " + _
                  "[Surrender] NUMBER, " + _
                  "[Loan] NUMBER)"

            cmd2 = New OleDbCommand(SQL2, objcon2.con)
            objCmd2 = New OleDbCommand(SQL2, objcon2.con)
            objCmd2.ExecuteNonQuery()
            objcon2.con.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub CreateTable3()
        Try
            If objcon4.con.State = ConnectionState.Closed Then
                objcon4.con.Open()
            End If
            SQL20 = "CREATE TABLE PolicyImport " + _
                  "([Sr_No] NUMBER, " + _
                  "[Policy_Number] TEXT(50), " + _
                  "[Plan] NUMBER, " + _
                  "[Sum_Assured] TEXT(50), " + _
                  "[Mode] TEXT(10), " + _
                  " [DOC] DATE)"

            cmd20 = New OleDbCommand(SQL20, objcon4.con)
            objCmd20 = New OleDbCommand(SQL20, objcon4.con)
            objCmd20.ExecuteNonQuery()
            objcon4.con.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub


    Private Sub AlterTableCustomers()
        Try
            If objcon3.con.State = ConnectionState.Closed Then
                objcon3.con.Open()
            End If


            ' The seven statements run one at a time with no transaction. If the third one (sex)
            ' throws, short_name and age_proof are already changed, medical_code through mode are
            ' never attempted, and objcon3 stays open.
            SQL3 = "ALTER TABLE Customers ALTER COLUMN short_name Text(250)"
            Dim SQL4 As String = "ALTER TABLE Customers ALTER COLUMN age_proof Text(10)"
            Dim SQL5 As String = "ALTER TABLE Customers ALTER COLUMN sex Text(10)"
            Dim SQL6 As String = "ALTER TABLE Customers ALTER COLUMN medical_code Text(10)"
            Dim SQL7 As String = "ALTER TABLE Customers ALTER COLUMN nominee_reln Text(10)"
            Dim SQL8 As String = "ALTER TABLE Customers ALTER COLUMN income_code Text(50)"
            Dim SQL9 As String = "ALTER TABLE Customers ALTER COLUMN mode Text(10)"

            cmd3 = New OleDbCommand(SQL3, objcon3.con)
            cmd3.ExecuteNonQuery()
            cmd4 = New OleDbCommand(SQL4, objcon3.con)
            cmd4.ExecuteNonQuery()
            cmd5 = New OleDbCommand(SQL5, objcon3.con)
            cmd5.ExecuteNonQuery()
            cmd6 = New OleDbCommand(SQL6, objcon3.con)
            cmd6.ExecuteNonQuery()
            cmd7 = New OleDbCommand(SQL7, objcon3.con)
            cmd7.ExecuteNonQuery()
            cmd8 = New OleDbCommand(SQL8, objcon3.con)
            cmd8.ExecuteNonQuery()
            cmd9 = New OleDbCommand(SQL9, objcon3.con)
            cmd9.ExecuteNonQuery()
            objcon3.con.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub CreateTable4()
        'Code to create new table
        Try
            If objcon4.con.State = ConnectionState.Closed Then
                objcon4.con.Open()
            End If

            ' Unlike PolicyImport and the quotation tables, every MoneyBack column except years is
            ' TEXT(50), including counter and the amounts.
            SQL20 = "CREATE TABLE MoneyBack " + _
                  "([counter] TEXT(50), " + _
                  "[policyno] TEXT(50), " + _
                  "[years] DATE, " + _
                  "[moneyback] TEXT(50), " + _
                  "[reinvestment] TEXT(50))"


            cmd20 = New OleDbCommand(SQL20, objcon4.con)
            objCmd20 = New OleDbCommand(SQL20, objcon4.con)
            objCmd20.ExecuteNonQuery()
            objcon4.con.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' CreateTable4 catches its own errors, so "Update Complete" still appears after a failed
        ' creation, such as when MoneyBack already exists; the error box is shown first.
        Call CreateTable4()
        MsgBox("Update Complete", MsgBoxStyle.Information, "Update")
    End Sub
End Class
