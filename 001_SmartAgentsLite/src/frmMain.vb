Imports System.Data.OleDb
''' <summary>
''' MDI main window of the program. Its load handler runs a chain of startup checks against the
''' OleDb database and picks which child form to open first. A timer polls the Reminder table. Every
''' other handler opens a child or report form from the menu or the toolbar.
''' </summary>
Public Class frmMain
    ''' <summary>
    ''' Each ClassCon instance below wraps its own connection, so a reader left open on one
    ''' connection does not block a command on another. cmd, dr and objcon are shared by insertDate,
    ''' LoadExpiry and the timer, so those must not run at the same time.
    ''' </summary>
    Dim cmd As New OleDbCommand
    Dim objcon As New ClassCon
    Dim dr As OleDbDataReader
    Dim sSql As String
    Dim objPlayer As New System.Media.SoundPlayer
    Dim objcon12 As New ClassCon
    Dim cmd11 As New OleDbCommand


    ''' <summary>
    ''' Flips the high bit of each character: codes below 128 get 128 added and codes above 128 get
    ''' 128 removed, so applying it twice returns the input. Example: "5" is 53, which becomes 181;
    ''' 181 later becomes 53 again. Used both to store the date in insta and to read it back.
    ''' </summary>
    Function cryption(ByVal text As String)
        Dim char1 As String
        Dim xpos As Integer
        For xpos = 1 To Len(text)
            If Asc(Mid(text, xpos, 1)) < 128 Then
                char1 = Asc(Mid(text, xpos, 1)) + 128
            ElseIf Asc(Mid(text, xpos, 1)) > 128 Then
                char1 = Asc(Mid(text, xpos, 1)) - 128
            End If
            ' The Mid statement overwrites one character in place, so the result always has the
            ' same length as the input.
            Mid(text, xpos, 1) = Chr(CInt(char1))
        Next xpos


        Return text
    End Function


    Dim cmd13 As New OleDbCommand
    Dim objcon13 As New ClassCon
    Dim dr13 As OleDbDataReader
    Dim objcon11 As New ClassCon
    Dim cmd12 As New OleDbCommand
    Dim dr14 As OleDbDataReader
    Dim objcon114 As New ClassCon
    Dim cmd124 As New OleDbCommand
    Dim dr144 As OleDbDataReader
    Dim objcon116 As New ClassCon
    Dim cmd126 As New OleDbCommand
    Dim dr6 As OleDbDataReader

    ''' <summary>
    ''' Writes the scrambled text of ToolStripLabel1 as a new insta row. frmMain_Load sets that
    ''' label to today's short date just before calling this, so the row holds the start date.
    ''' Errors are shown in a message box and not rethrown.
    ''' </summary>
    Private Sub insertDate()
        Try
            If objcon.con.State = ConnectionState.Closed Then
                objcon.con.Open()
            End If
            ' The insert supplies a single positional value, so insta is written one value per
            ' row. OleDb binds the ? placeholder by position, not by name.
            cmd = New OleDbCommand("INSERT INTO insta VALUES(?)", objcon.con)
            cmd.Parameters.AddWithValue("?", cryption(ToolStripLabel1.Text))
            cmd.ExecuteNonQuery()
            objcon.con.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Chooses the first child form from the age of the stored date and from the Mosey codes. It
    ''' reads the first insta row and unscrambles its date. It then reads Code and Compare from the
    ''' first Mosey row and compares today with the stored date in whole days. Every exception is
    ''' swallowed by the bare Catch, so a date that fails to convert means no form is shown at all.
    ''' </summary>
    Private Sub checkDateFile()
        Dim dateTimeOne, dateTimeTwo, fileDate As Date
        Dim sCode, sCompare As String
        Try
            If objcon13.con.State = ConnectionState.Closed Then
                objcon13.con.Open()
            End If
            cmd13 = New OleDbCommand("select * from insta", objcon13.con)
            dr13 = cmd13.ExecuteReader
            ' With an empty insta a row is written, and fileDate keeps the Date default of year 1,
            ' so the day difference is far above five.
            If dr13.HasRows = False Then
                insertDate()
                dr13.Close()
            Else
                If dr13.Read Then
                    If IsDBNull(dr13.Item("date")) Then
                        fileDate = Today
                    Else
                        ' The unscrambled text is converted to Date implicitly, using the current
                        ' culture's date format, which must match the one ToShortDateString wrote.
                        fileDate = cryption(dr13.Item("date"))
                    End If
                End If
            End If
            dr13.Close()
            objcon13.con.Close()

            If objcon11.con.State = ConnectionState.Closed Then
                objcon11.con.Open()
            End If
            cmd12 = New OleDbCommand("select * from Mosey", objcon11.con)
            dr14 = cmd12.ExecuteReader
            ' An empty Mosey table opens the agent form. sCode and sCompare then stay Nothing, and
            ' the later frmAgent.Visible test keeps reminders from opening over it in the 0 to 5
            ' day range.
            If dr14.HasRows = False Then
                frmAgent.MdiParent = Me
                frmAgent.Show()
            Else
                If dr14.Read Then
                    If IsDBNull(dr14.Item("Code")) Then
                        sCode = "No Record"
                    Else
                        sCode = dr14.Item("Code")
                    End If
                    If IsDBNull(dr14.Item("Compare")) Then
                        sCompare = "No Record"
                    Else
                        sCompare = dr14.Item("Compare")
                    End If
                    dr14.Close()
                    objcon11.con.Close()
                End If
            End If

            Dim difference As TimeSpan = New TimeSpan()

            ' Round-tripping Now through a short date string drops the time of day, so the
            ' difference counts whole days. Example: started on the 3rd, today the 6th, so 3 days.
            dateTimeOne = DateTime.Now.ToShortDateString
            dateTimeTwo = fileDate
            difference = dateTimeOne.Subtract(dateTimeTwo)
            ' A negative difference means the stored date is later than today, and the program
            ' ends at once.
            If CDbl(difference.TotalDays.ToString()) < 0 Then
                MsgBox("Critical error!", MsgBoxStyle.Critical, "error")
                Application.Exit()
                End
            ElseIf CDbl(difference.TotalDays.ToString()) >= 0 And CDbl(difference.TotalDays.ToString()) <= 5 And frmAgent.Visible = False Then
                frmReminders.MdiParent = Me
                frmReminders.Show()
            ElseIf CDbl(difference.TotalDays.ToString()) > 5 And sCompare <> frmMain.EncryptText(sCode) Then
                frmRegister.Show()
            Else
                frmReminders.MdiParent = Me
                frmReminders.Show()

            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Reads Code and Compare from the first Mosey row the same way checkDateFile does. A null
    ''' column becomes "No Record" and an empty table just closes the reader. Errors are swallowed.
    ''' </summary>
    Private Sub LoadCodes()
        Try
            If objcon11.con.State = ConnectionState.Closed Then
                objcon11.con.Open()
            End If
            cmd12 = New OleDbCommand("select * from Mosey", objcon11.con)
            dr14 = cmd12.ExecuteReader
            If dr14.HasRows = False Then
                dr14.Close()
            Else

                Dim sCode, sCompare As String
                If dr14.Read Then
                    If IsDBNull(dr14.Item("Code")) Then
                        sCode = "No Record"
                    Else
                        sCode = dr14.Item("Code")
                    End If
                    If IsDBNull(dr14.Item("Compare")) Then
                        sCompare = "No Record"
                    Else
                        sCompare = dr14.Item("Compare")
                    End If
                    dr14.Close()
                    objcon11.con.Close()
                End If
            End If

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The key is fixed and Encrypt uses a fixed IV, so the same text always gives the same output.
    ''' checkDateFile relies on that when it compares this result with the stored Compare value.
    ''' </summary>
    Public Shared Function EncryptText(ByVal strText As String) As String
        Return Encrypt(strText, "YOUR_ENCRYPTION_KEY")
    End Function

    '### encrypting 
    Private Shared Function Encrypt(ByVal strText As String, ByVal strEncrKey As String) As String
        Dim IV() As Byte = {&H12, &H34, &H56, &H78, &H90, &HAB, &HCD, &HEF}
        Dim byKey() As Byte = Nothing

        ' DES needs an 8-byte key, so only the first eight characters of the key text are taken as
        ' UTF-8 bytes. A key shorter than eight characters makes Substring throw.
        byKey = System.Text.Encoding.UTF8.GetBytes(strEncrKey.ToString().Substring(0, 8))
        ' DESCryptoServiceProvider defaults to CBC mode with PKCS7 padding, so the output is the
        ' UTF-8 length rounded up to the next multiple of 8. Example: 5 bytes give 8 bytes, which
        ' is 12 Base64 characters. Exactly 8 bytes give 16, because a full padding block is added.
        Dim des As New System.Security.Cryptography.DESCryptoServiceProvider()
        Dim inputByteArray() As Byte = Nothing
        inputByteArray = System.Text.Encoding.UTF8.GetBytes(strText)
        Dim ms As New System.IO.MemoryStream
        Dim cs As New System.Security.Cryptography.CryptoStream(ms, des.CreateEncryptor(byKey, IV), System.Security.Cryptography.CryptoStreamMode.Write)
        cs.Write(inputByteArray, 0, inputByteArray.Length)
        ' FlushFinalBlock writes the padded last block. Without it the stream would hold only
        ' complete blocks, and short input would produce nothing.
        cs.FlushFinalBlock()
        ' Upper-casing changes the Base64 text, so the output is only usable for comparison. Any
        ' stored value it is checked against must have been produced the same way.
        Return Convert.ToBase64String(ms.ToArray).ToUpper()
    End Function
    ''' <summary>
    ''' Update check. It returns quietly when clsCheckInternetConnection reports no connection.
    ''' Otherwise it reads the file version of the program in the startup folder and the version
    ''' list from the remote XML, and opens the update form when the two differ. Any failure,
    ''' including bad XML, ends in the single "Cannot connect" message.
    ''' </summary>
    Public Shared Sub CheckVersion()
        Try
            Dim objCheck As New clsCheckInternetConnection
            Dim blnIsConnected As Boolean = objCheck.IsConnected
            If (Not blnIsConnected) Then Return
            System.Diagnostics.FileVersionInfo.GetVersionInfo(System.IO.Path.Combine(Application.StartupPath, "SmartAgentsLite.exe"))
            Dim myFversionInf As System.Diagnostics.FileVersionInfo = _
System.Diagnostics.FileVersionInfo.GetVersionInfo(Application.StartupPath() + "\SmartAgentsLite.exe")
            Dim version As String = myFversionInf.FileVersion
            Dim newAppVersion As String
            Dim XmlReader As New Xml.XmlTextReader("http://www.vendor.example/versions.xml")
            XmlReader.WhitespaceHandling = Xml.WhitespaceHandling.None
            ' A document that carries a DTD makes the reader throw, and that lands in the Catch
            ' below.
            XmlReader.DtdProcessing = Xml.DtdProcessing.Prohibit
            ' With whitespace skipped, these two reads move past the first two nodes, expected to
            ' be the declaration and the root element, so the loop starts among the entries.
            XmlReader.Read()
            XmlReader.Read()
            Dim appName As String
            ' Each pass reads an entry element and its name attribute, then ReadElementString
            ' returns the text of its versi child and moves past it. The loop stops at the first
            ' node that is not a start element, such as the root's end tag. newAppVersion ends up
            ' holding the last entry's version, whatever its name.
            While Not XmlReader.EOF
                XmlReader.Read()
                If (Not XmlReader.IsStartElement) Then Exit While
                appName = XmlReader.GetAttribute("name")
                XmlReader.Read()
                newAppVersion = XmlReader.ReadElementString("versi")
            End While


            XmlReader.Close()
            If version <> newAppVersion Then
                frmUpdate.Show()
            End If
        Catch exce As Exception
            MsgBox("Cannot connect to server", MsgBoxStyle.Information, "Looking for updates")
        End Try
    End Sub

    ''' <summary>
    ''' Shows Licence_Expiry of the first Agents row in ToolStripLabel4, or "No Record" when it is
    ''' null. An empty table leaves the label unchanged. There is no Try here, so database errors
    ''' propagate to frmMain_Load.
    ''' </summary>
    Private Sub LoadExpiry()

        If objcon.con.State = ConnectionState.Closed Then
            objcon.con.Open()
        End If
        cmd = New OleDbCommand("select * from Agents", objcon.con)
        dr = cmd.ExecuteReader
        If dr.HasRows = False Then
            dr.Close()
            objcon.con.Close()
        Else
            If dr.Read Then
                If IsDBNull(dr.Item("Licence_Expiry")) Then
                    ToolStripLabel4.Text = "No Record"
                Else
                    ToolStripLabel4.Text = dr.Item("Licence_Expiry")
                End If
            End If
            dr.Close()
            objcon.con.Close()
        End If
    End Sub


    Private Sub EditAgencyInformationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditAgencyInformationToolStripMenuItem.Click
        frmAgent.MdiParent = Me
        frmAgent.Show()
    End Sub

    ''' <summary>
    ''' Application.Exit raises FormClosing again with ApplicationExitCall. Returning early in that
    ''' case stops this handler from running twice. The user-initiated path closes the calculator
    ''' form, exits the application and then ends the process.
    ''' </summary>
    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = CloseReason.ApplicationExitCall Then Exit Sub
        frmCalc.Close()
        Application.Exit()
        End
    End Sub
    ''' <summary>
    ''' Reads Name, Mobile and Email from the first Agents row and ends the program when any of them
    ''' equals a fixed value. Null columns become "", and VB compares Nothing as "", so missing data
    ''' or an empty table never matches. The name tests are case-sensitive, which is why one name is
    ''' listed in two casings.
    ''' </summary>
    Private Sub CheckPeople()
        Dim sName, sMobile, sEmail As String
        Try
            If objcon116.con.State = ConnectionState.Closed Then
                objcon116.con.Open()
            End If
            cmd126 = New OleDbCommand("select * from Agents", objcon116.con)
            dr6 = cmd126.ExecuteReader
            If dr6.HasRows = False Then
                dr6.Close()
            Else
                If dr6.Read Then
                    If IsDBNull(dr6.Item("Name")) Then
                        sName = ""
                    Else
                        sName = dr6.Item("Name")
                    End If
                    If IsDBNull(dr6.Item("Mobile")) Then
                        sMobile = ""
                    Else
                        sMobile = dr6.Item("Mobile")
                    End If
                    If IsDBNull(dr6.Item("Email")) Then
                        sEmail = ""
                    Else
                        sEmail = dr6.Item("Email")
                    End If
                End If
            End If
            dr6.Close()
            objcon116.con.Close()
            ' The first matching test wins. End after Application.Exit stops the process
            ' immediately instead of letting the load continue.
            If sName = "Arjun Rao" Then
                Application.Exit()
                End
            ElseIf sMobile = "9000000001" Then
                Application.Exit()
                End
            ElseIf sEmail = "arjun.rao@mail.example" Then
                Application.Exit()
                End
            ElseIf sName = "Mohan Das" Then
                Application.Exit()
                End
            ElseIf sMobile = "9000000002" Then
                Application.Exit()
                End
            ElseIf sEmail = "mohan.das@mail.example" Then
                Application.Exit()
                End
            ElseIf sName = "SURESH NAIR" Or sName = "Suresh Nair" Then
                Application.Exit()
                End
            ElseIf sMobile = "9000000003" Then
                Application.Exit()
                End
            ElseIf sEmail = "suresh.nair@mail.example" Then
                Application.Exit()
                End
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' The order matters. The agent check runs first, so a matching agent exits before anything is
    ''' written. The label is set before insertDate because insertDate stores the label text.
    ''' insertDate runs before checkDateFile, so insta is never empty when it is read, though
    ''' checkDateFile uses whichever row the provider returns first.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        CheckPeople()
        ToolStripLabel1.Text = DateTime.Now.ToShortDateString
        insertDate()
        checkDateFile()
        LoadExpiry()

    End Sub

    Private Sub NewClientToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewClientToolStripMenuItem.Click
        ' frmNewClient here and the other form names below are VB default instances, so repeated
        ' clicks reuse and re-show the same form instead of creating new ones.
        frmNewClient.MdiParent = Me
        frmNewClient.Show()
    End Sub


    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        frmNewClient.MdiParent = Me
        frmNewClient.Show()
    End Sub

    Private Sub EditClientToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditClientToolStripMenuItem.Click
        frmEditClients.MdiParent = Me
        frmEditClients.Show()
    End Sub

    Private Sub MedicalHistoryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MedicalHistoryToolStripMenuItem.Click
        frmMedicalHistory.MdiParent = Me
        frmMedicalHistory.Show()
    End Sub

    Private Sub ClientNomineeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClientNomineeToolStripMenuItem.Click
        frmClientNominee.MdiParent = Me
        frmClientNominee.Show()
    End Sub

    Private Sub FamilyHistoryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FamilyHistoryToolStripMenuItem.Click
        frmClientFamily.MdiParent = Me
        frmClientFamily.Show()
    End Sub

    Private Sub ReceivePartPremiumToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReceivePartPremiumToolStripMenuItem.Click
        frmRecevPremInPart.MdiParent = Me
        frmRecevPremInPart.Show()
    End Sub

    Private Sub PremiumSubmissionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PremiumSubmissionToolStripMenuItem.Click
        frmPremiumSubmission.MdiParent = Me
        frmPremiumSubmission.Show()
    End Sub

    Private Sub ReceivePremiumToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReceivePremiumToolStripMenuItem.Click
        frmDeposits.MdiParent = Me
        frmDeposits.Show()
    End Sub

    ''' <summary>
    ''' The toolbar button opens the same deposits form as the Receive Premium menu item.
    ''' </summary>
    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        frmDeposits.MdiParent = Me
        frmDeposits.Show()
    End Sub

    Private Sub ImportCDDataToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportCDDataToolStripMenuItem.Click
        frmCustomers.MdiParent = Me
        frmCustomers.Show()
    End Sub

    Private Sub UpdateFUPOnlineToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdateFUPOnlineToolStripMenuItem.Click
        frmOnlineFUPUpdate.MdiParent = Me
        frmOnlineFUPUpdate.Show()
    End Sub


    Private Sub SendSMSToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SendSMSToolStripMenuItem.Click
        frmSMS.MdiParent = Me
        frmSMS.Show()
    End Sub

    Private Sub SendEmailToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SendEmailToolStripMenuItem.Click
        frmEmail.MdiParent = Me
        frmEmail.Show()
    End Sub

    Private Sub ConfigureEmailAccountToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConfigureEmailAccountToolStripMenuItem.Click
        frmConfigureEmailAccount.MdiParent = Me
        frmConfigureEmailAccount.Show()
    End Sub

    Private Sub DeletePresentationSingleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeletePresentationSingleToolStripMenuItem.Click
        frmDeleteQuotation.MdiParent = Me
        frmDeleteQuotation.Show()
    End Sub

    Private Sub ViewCurrentNAVToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewCurrentNAVToolStripMenuItem.Click
        ' Forms shown without setting MdiParent open as separate top-level windows outside this
        ' MDI frame.
        frmViewNAV.Show()
    End Sub

    Private Sub RemindersToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemindersToolStripMenuItem.Click
        frmReminder.MdiParent = Me
        frmReminder.Show()
    End Sub

    ''' <summary>
    ''' The toolbar button opens frmReminders, the same form the startup checks and the timer open,
    ''' not the frmReminder used by the menu item.
    ''' </summary>
    Private Sub ToolStripButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton6.Click
        frmReminders.MdiParent = Me
        frmReminders.Show()
    End Sub

    Private Sub BackupDatabaseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackupDatabaseToolStripMenuItem.Click
        frmDBBackup.MdiParent = Me
        frmDBBackup.Show()
    End Sub

    ''' <summary>
    ''' On each tick, looks for Reminder rows whose Dato equals the start date and whose Time equals
    ''' the current short time string. A match shows reminders, and no match stops objPlayer.
    ''' Because Time is compared to the minute, every tick inside the matching minute shows the form
    ''' again.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            sSql = "select * from Reminder where (Dato=? AND Time=?)"
            If objcon12.con.State = ConnectionState.Closed Then
                objcon12.con.Open()
            End If
            cmd11 = New OleDbCommand(sSql, objcon12.con)
            ' The date comes from ToolStripLabel1, which is set once at load, so the query keeps
            ' using the start date after midnight. CDate parses it with the current culture.
            cmd11.Parameters.AddWithValue("?", CDate(ToolStripLabel1.Text))
            ' Parameters bind by position, so the order must stay Dato first and then Time,
            ' matching the placeholders.
            cmd11.Parameters.AddWithValue("?", DateTime.Now.ToShortTimeString)
            dr = cmd11.ExecuteReader

            If dr.HasRows = False Then
                objPlayer.Stop()
            Else
                frmReminders.Show()
            End If
            dr.Close()
            objcon12.con.Close()
        Catch olex As OleDb.OleDbException
            MessageBox.Show(olex.Message)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            ' Closing here also covers the exception paths, where the Close inside the Try was
            ' skipped.
            objcon12.con.Close()
        End Try
    End Sub

    Private Sub SinglePlanPresentationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SinglePlanPresentationToolStripMenuItem.Click
        frmQuotation.Show()
    End Sub

    Private Sub MakeSinglePlanPresentationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MakeSinglePlanPresentationToolStripMenuItem.Click
        frmPresentation.MdiParent = Me
        frmPresentation.Show()
    End Sub

    Private Sub PlanDescriptionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlanDescriptionToolStripMenuItem.Click
        frmPlanDescription.MdiParent = Me
        frmPlanDescription.Show()
    End Sub

    Private Sub CreateCoverPageToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreateCoverPageToolStripMenuItem.Click
        frmCoverImages.MdiParent = Me
        frmCoverImages.Show()
    End Sub

    Private Sub DuePolicyRegisterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DuePolicyRegisterToolStripMenuItem.Click
        frmDuePremium.Show()
    End Sub

    Private Sub AgentCommissionRegisterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AgentCommissionRegisterToolStripMenuItem.Click
        frmAgentCommissionReport.Show()
    End Sub

    Private Sub CustomerDetailsRegisterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustomerDetailsRegisterToolStripMenuItem.Click
        frmClientDetailsRegister.Show()
    End Sub

    Private Sub LapsedPolicyRegisterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LapsedPolicyRegisterToolStripMenuItem.Click
        frmLapsedPolicyRegister.Show()
    End Sub

    Private Sub DepositedPremiumRegisterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DepositedPremiumRegisterToolStripMenuItem.Click
        frmDepositedPremiumRegister.Show()
    End Sub

    Private Sub ReceivedPremiumRegisterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReceivedPremiumRegisterToolStripMenuItem.Click
        frmReceivedPremiumRegister.Show()
    End Sub

    Private Sub DailyCollectionRegisterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DailyCollectionRegisterToolStripMenuItem.Click
        frmDailyCollectionRegister.Show()
    End Sub

    Private Sub PrintReportCoverToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintReportCoverToolStripMenuItem.Click
        frmPresentationCoverPage.Show()
    End Sub

    Private Sub AllCustomerRegisterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AllCustomerRegisterToolStripMenuItem.Click
        frmAllClients.Show()
    End Sub

    Private Sub PlanRegisterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlanRegisterToolStripMenuItem.Click
        frmPlanRegister.Show()
    End Sub

    Private Sub MultiplePlanPresentationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MultiplePlanPresentationToolStripMenuItem.Click
        frmMultiplePlanPresentationReport.Show()
    End Sub

    Private Sub MakeMultiplePlanPresentationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MakeMultiplePlanPresentationToolStripMenuItem.Click
        frmMultiPlan.MdiParent = Me
        frmMultiPlan.Show()
    End Sub

    Private Sub DeletePresentationMultipleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeletePresentationMultipleToolStripMenuItem.Click
        frmDeleteMixedPlans.MdiParent = Me
        frmDeleteMixedPlans.Show()
    End Sub

    Private Sub RegisterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RegisterToolStripMenuItem.Click
        frmRegister.Show()
    End Sub

    Private Sub WindowsCalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WindowsCalculatorToolStripMenuItem.Click
        ' Starts the system calculator minimised with focus, as a separate process not tied to
        ' this window.
        Shell("calc.exe", AppWinStyle.MinimizedFocus)
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        frmAbout.MdiParent = Me
        frmAbout.Show()
    End Sub

    ''' <summary>
    ''' The same frmCalc instance is closed by frmMain_FormClosing.
    ''' </summary>
    Private Sub MaturityCalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MaturityCalculatorToolStripMenuItem.Click
        frmCalc.MdiParent = Me
        frmCalc.Show()
    End Sub
    Private Sub UpdateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        frmUpdate.MdiParent = Me
        frmUpdate.Show()
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        frmDuePremiumExtended.Show()
    End Sub

    Private Sub ImportPolicyDataOnlineToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        frmImportPolicy.MdiParent = Me
        frmImportPolicy.Show()
    End Sub

    Private Sub DeleteCustomerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteCustomerToolStripMenuItem.Click
        frmDeleteCustomer.MdiParent = Me
        frmDeleteCustomer.Show()
    End Sub

    Private Sub ImportPolicyOnlineToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportPolicyOnlineToolStripMenuItem.Click
        frmImportPolicy.MdiParent = Me
        frmImportPolicy.Show()
    End Sub

    Private Sub SVCalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SVCalculatorToolStripMenuItem.Click
        frmSVCALC.MdiParent = Me
        frmSVCALC.Show()
    End Sub
End Class
