Imports System.Reflection

''' <summary>Clients menu: New Client, View/Edit, Delete Customer, Family, Medical History, Nominee.</summary>
Public Class ClientsTests

    ''' <summary>Saves a client through frmNewClient as the agent does: plan 14, age 30, term 20, 100000 yearly.</summary>
    Private Shared Function SaveClient(ByVal policy As String) As frmNewClient
        ' Only the fields that the premium calculation and the Customers row need are filled;
        ' every other field stays as the new form leaves it.
        Dim f As New frmNewClient
        f.Show()
        f.txtPolicy_No.Text = policy
        f.txtClient_Name.Text = "Ram Kumar"
        f.cmbPlan_Name.Text = "14"
        f.txtAge.Text = "30"
        f.cmbTerm.Text = "20"
        f.txtSA.Text = "100000"
        f.cmbMode.Text = "YLY"
        ' Button7 must run before Button2, because it fills the premium that the save then writes
        ' as instl_prem (6331 in the test below).
        f.Button7.PerformClick()
        f.Button2.PerformClick()
        Ui.Pump()
        Return f
    End Function

    <Fact>
    Public Sub NewClientCalculatesAndSaves()
        Ui.ResetDB()
        Dim f = SaveClient("123456789")
        ' Rate 50 + 12 x 0.8 + 5 = 64.6, less 2% = 63.308, less large-sum 1 = 62.308; x 100 + accident 100.
        Dim r As DataRow = Ui.Rows("select * from Customers").Rows.Cast(Of DataRow).Single()
        Assert.Equal("123456789", r("policy_no"))
        Assert.Equal("Ram Kumar", r("short_name"))
        ' 62.308 x 100 + 100 = 6330.8, which is stored rounded to 6331.
        Assert.Equal(6331, CInt(r("instl_prem")))
        ' ppt equals the 20-year term entered, and status and policy_type are the fixed values
        ' that a new client is saved with.
        Assert.Equal(20, CInt(r("ppt")))
        Assert.Equal(21, CInt(r("status")))
        Assert.Equal("O", r("policy_type"))
        ' fup is expected to be the day the test runs, so the save dates it from the current day.
        Assert.Equal(Today, CDate(r("fup")))
        Assert.Contains("Record Inserted Successfully ...", Ui.Boxes)
        ' A successful save clears the form for the next client, which this empty policy field
        ' shows.
        Assert.Equal("", f.txtPolicy_No.Text)
        f.Close()
        ' The All Customer Register lists the saved client.
        Dim reg As New frmAllClients
        reg.Show()
        ' Row 0 is the only client in the register, so the register reads back the row saved
        ' above.
        Assert.Equal("123456789", reg.DataGridView1.Rows(0).Cells("policy_no").Value)
        reg.Close()
    End Sub

    <Fact>
    Public Sub CalculateWithEmptyAgeOrZeroSumComputesNothing()
        Ui.ResetDB()
        Dim f As New frmNewClient
        f.Show()
        ' Calculate is pressed four times, each time with one input missing or zero: empty age, a
        ' sum of 0, an empty sum, then an empty term. Each press must raise the same message.
        f.cmbTerm.Text = "20"
        f.cmbMode.Text = "YLY"
        f.txtSA.Text = "100000"
        f.txtAge.Text = ""
        f.Button7.PerformClick()
        f.txtAge.Text = "30"
        f.txtSA.Text = "0"
        f.Button7.PerformClick()
        f.txtSA.Text = ""
        f.Button7.PerformClick()
        f.txtSA.Text = "100000"
        f.cmbTerm.Text = ""
        f.Button7.PerformClick()
        Ui.Pump()
        Assert.Equal(4, Ui.Boxes.Where(Function(b) b = "Please fill data properly").Count())
        ' None of the four presses computed anything, so the premium box keeps 0.
        Assert.Equal("0", f.txtPremium.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub EditClientUpdatesRow()
        Ui.ResetDB()
        ' SaveClient returns its form still open; closing it here leaves only frmEditClients open.
        SaveClient("111").Close()
        ' initial is set directly in SQL, so the test can see that an update leaves untouched a
        ' field the form never showed.
        MoneyTests.Exec("UPDATE Customers SET initial='R'")
        Dim f As New frmEditClients
        f.Show()
        f.cmbSlectPolicy.Text = "111"
        ' Button3 loads the chosen policy into the fields and must come before editing; Button1
        ' then writes the fields back.
        f.Button3.PerformClick()
        Assert.Equal("Ram Kumar", f.txtClient_Name.Text)
        f.txtAddress1.Text = "12 Park Road"
        f.txtPremium.Text = "7000"
        f.Button1.PerformClick()
        Ui.Pump()
        Dim r As DataRow = Ui.Rows("select * from Customers").Rows(0)
        Assert.Equal("12 Park Road", r("address1"))
        Assert.Equal(7000, CInt(r("instl_prem")))
        Assert.Equal("Ram Kumar", r("short_name"))
        ' Unedited columns, including the initial set in SQL, must survive the update.
        Assert.Equal("R", r("initial"))
        f.Close()
    End Sub

    <Fact>
    Public Sub FamilyMedicalAndNomineeRowsAreAddedForThePolicy()
        Ui.ResetDB()
        SaveClient("222").Close()
        ' No policy is chosen on these three forms; the asserts at the end expect each row to
        ' carry 222, the only policy saved.
        Dim fam As New frmClientFamily
        fam.Show()
        fam.txtMember_Name.Text = "Sita"
        fam.txtRelation.Text = "Wife"
        fam.txtAge.Text = "28"
        fam.Button1.PerformClick()
        Ui.Pump()
        ' Family rows show in the form's grid right after saving, while medical and nominee rows
        ' are checked only in their tables.
        Assert.Equal(1, fam.DataGridView1.Rows.Count)
        Dim med As New frmMedicalHistory
        med.Show()
        med.txtIllness.Text = "Asthma"
        med.Button1.PerformClick()
        Dim nom As New frmClientNominee
        nom.Show()
        nom.txtNominee_Name.Text = "Sita"
        nom.Button1.PerformClick()
        Ui.Pump()
        Assert.Equal("222", Ui.Rows("select * from ClientFamily where Member_Name='Sita' and Age=28").Rows(0)("policy_no"))
        Assert.Equal("222", Ui.Rows("select * from ClientMedicalHistory where Illness='Asthma'").Rows(0)("policy_no"))
        Assert.Equal("222", Ui.Rows("select * from ClientNominee where Nominee_Name='Sita'").Rows(0)("policy_no"))
        fam.Close() : med.Close() : nom.Close()
    End Sub

    <Fact>
    Public Sub SaveWithNoPolicyWritesNothing()
        Ui.ResetDB()
        ' With no client saved there is no policy to select, so saving family data must stop with
        ' a message and add no row.
        Dim f As New frmClientFamily
        f.Show()
        f.txtMember_Name.Text = "Sita"
        f.Button1.PerformClick()
        Ui.Pump()
        Assert.Contains("Please select a policy ...", Ui.Boxes)
        Assert.Equal(0, Ui.Rows("select * from ClientFamily").Rows.Count)
        f.Close()
    End Sub

    <Fact>
    Public Sub DeleteCustomerRemovesClientAndItsRows()
        Ui.ResetDB()
        SaveClient("333").Close()
        ' A second client lets the test prove that the delete removes only the chosen policy.
        SaveClient("444").Close()
        Dim fam As New frmClientFamily
        fam.Show()
        fam.cmbSlectPolicy.Text = "333"
        fam.txtMember_Name.Text = "Sita"
        fam.Button1.PerformClick()
        Ui.Pump()
        fam.Close()
        Dim f As New frmDeleteCustomer
        f.Show()
        f.cmbSlectPolicy.Text = "333"
        ' Deleting asks a Yes/No question, which AnswerYes confirms while the click runs.
        AnswerYes(Sub() f.Button1.PerformClick())
        Assert.Contains("Record Deleted Successfully ...", Ui.Boxes)
        Assert.Equal("444", Ui.Rows("select * from Customers").Rows.Cast(Of DataRow).Single()("policy_no"))
        ' The family row added for 333 is gone too, so deleting a client also clears its related
        ' rows.
        Assert.Equal(0, Ui.Rows("select * from ClientFamily").Rows.Count)
        f.Close()
    End Sub

    ''' <summary>Runs the action answering Yes to a Yes/No box (Ui's timer would only close it) and closing the others.</summary>
    Private Shared Sub AnswerYes(ByVal action As Action)
        ' Ui's non-public static BoxTimer is read by reflection and stopped, so that only the
        ' handler below deals with boxes while the action runs.
        Dim uiTimer = CType(GetType(Ui).GetProperty("BoxTimer", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing), Timer)
        uiTimer.Stop()
        Dim t As New Timer With {.Interval = 50}
        ' Every 50 ms the handler walks the open forms whose type name is MessageBoxForm. It
        ' copies them to a list first, because closing a box changes Application.OpenForms.
        AddHandler t.Tick, Sub()
                               For Each box As Form In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.GetType().Name = "MessageBoxForm").ToList()
                                   Dim flags = BindingFlags.NonPublic Or BindingFlags.Instance
                                   ' The private msgbox_text is added to Ui.Boxes, so boxes
                                   ' answered here can be asserted like any other.
                                   Ui.Boxes.Add(CStr(box.GetType().GetField("msgbox_text", flags).GetValue(box)))
                                   ' A Yes/No box gets its private YesClick invoked with the box
                                   ' as sender; any other box is simply closed.
                                   If CType(box.GetType().GetField("msgbox_buttons", flags).GetValue(box), MessageBoxButtons) = MessageBoxButtons.YesNo Then
                                       box.GetType().GetMethod("YesClick", flags).Invoke(box, {box, EventArgs.Empty})
                                   Else
                                       box.Close()
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            action()
            Ui.Pump()
        Finally
            ' The Finally stops this timer and restarts BoxTimer even if the action throws, so
            ' later tests run with BoxTimer going again.
            t.Stop()
            uiTimer.Start()
        End Try
    End Sub
End Class
