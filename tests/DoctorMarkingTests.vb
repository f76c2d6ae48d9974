''' <summary>
''' The Doctor Marking tab: the doctors a user works for (OP, IP or both) and the default one.
''' </summary>
<TestFixture>
Public Class DoctorMarkingTests

    Private Shared Function PickUser(ByVal b As Browser, ByVal name As String, ByVal code As String, Optional ByVal opIp As String = "rdoBothDocMarking") As String
        Return b.Post("btnDoctor", "txtUserName", name, "hidUserCode", code, "rdoDocMarking", opIp)
    End Function

    Private Shared Function AddDoctor(ByVal b As Browser, ByVal name As String, ByVal code As String) As String
        Return b.Post("btnAddDoctor", "txtDoctorName", name, "hidDoctorCode", code)
    End Function

    Private Shared Function ListedDoctors(ByVal b As Browser) As String()
        Return Text.RegularExpressions.Regex.Matches(b.Html, "<input[^>]*name=""rptDoctor\$[^""]*""[^>]*value=""(D\d+)""").Cast(Of Text.RegularExpressions.Match).Select(Function(m) m.Groups(1).Value).ToArray()
    End Function

    <Test>
    Public Sub UserLookedUpGetsDoctorsMarkedWithADefaultAndSeesThemAgain()
        ' Clears U003's stored marking so that re-picking the user later in this test can only
        ' show the doctors this test saves.
        TestDb.Execute("DELETE FROM user_doctor_marking WHERE us_code = 'U003'")
        Dim b As Browser = Browser.SignedIn("DSOFT")
        ' The GetUsers page method takes a JSON prefix and answers with ASP.NET's "d" wrapper; the
        ' prefix "nurse" must match NURSE1 (U003) as the single result, so the lookup ignores
        ' case.
        Assert.That(b.Send(Browser.Site & "/EMR/Settings.aspx/GetUsers", "{""prefix"":""nurse""}", "application/json"), [Is].EqualTo("{""d"":[{""Name"":""NURSE1"",""Code"":""U003""}]}"))
        b.Open("/EMR/Settings.aspx")
        ' Picks the user with the default "both" OP/IP choice before any doctor is added, so the
        ' listed doctors belong to U003.
        PickUser(b, "NURSE1", "U003")
        AddDoctor(b, "Dr. Anil Kumar", "D001")
        AddDoctor(b, "Dr. Beena Thomas", "D002")
        ' Doctors are listed in the order they were added.
        Assert.That(ListedDoctors(b), [Is].EqualTo({"D001", "D002"}))
        ' Adding D001 to an empty list ticks its default box, and adding D002 leaves that tick in
        ' place.
        Assert.That(b.Ticked("rptDoctor$ctl01$chkDMaking") AndAlso Not b.Ticked("rptDoctor$ctl02$chkDMaking"), [Is].True, "the first doctor becomes the default")
        ' Saves with the first row unticked and the second ticked, so the reload can show that the
        ' stored default moved to D002.
        b.Post("btSaveDoctorMarking", "rptDoctor$ctl01$chkDMaking", Nothing, "rptDoctor$ctl02$chkDMaking", "on")
        Assert.That(b.Html, Does.Contain("ShowSuccess();"))
        ' After a successful save the doctor list is emptied.
        Assert.That(ListedDoctors(b), [Is].Empty)
        ' Picking the same user again reloads the marking stored by the save.
        PickUser(b, "NURSE1", "U003")
        Assert.That(ListedDoctors(b), [Is].EqualTo({"D001", "D002"}))
        Assert.That(b.Ticked("rptDoctor$ctl02$chkDMaking") AndAlso Not b.Ticked("rptDoctor$ctl01$chkDMaking"), [Is].True, "the saved default")
    End Sub

    <Test>
    Public Sub AddAndSaveWarnAtTheFirstMissingPick()
        Dim b As Browser = Browser.SignedIn("DSOFT")
        Dim warnings As New List(Of String)
        ' Each post leaves out one more of the picks, so each response should carry the warning
        ' for the first check that fails.
        warnings.Add(AddDoctor(b, "", ""))
        warnings.Add(AddDoctor(b, "Dr. Nobody", ""))
        warnings.Add(b.Post("btSaveDoctorMarking", "txtUserName", ""))
        warnings.Add(b.Post("btSaveDoctorMarking", "txtUserName", "Someone", "hidUserCode", ""))
        ' A valid user with no doctors listed fails at "Add a Doctor."
        warnings.Add(b.Post("btSaveDoctorMarking", "txtUserName", "RECEPTION1", "hidUserCode", "U004"))
        AddDoctor(b, "Dr. Anil Kumar", "D001")
        ' Adding D001 a second time gives the duplicate warning.
        warnings.Add(AddDoctor(b, "Dr. Anil Kumar", "D001"))
        ' Unticking the only default box gives "Select a default Doctor."
        warnings.Add(b.Post("btSaveDoctorMarking", "txtUserName", "RECEPTION1", "hidUserCode", "U004", "rptDoctor$ctl01$chkDMaking", Nothing))
        ' Matched by index to the seven collected responses, in the order they were posted.
        Dim expected As String() = {"Enter Doctor Name.", "Invalid Doctor Name.", "Enter User Name.", "Enter Valid User Name.", "Add a Doctor.", "This Doctor Already Added.", "Select a default Doctor."}
        For i As Integer = 0 To expected.Length - 1
            Assert.That(warnings(i), Does.Contain("ShowError('Warning','" & expected(i) & "');"))
        Next
        ' The duplicate was refused, so D001 is listed once.
        Assert.That(ListedDoctors(b), [Is].EqualTo({"D001"}))
    End Sub

    <Test>
    Public Sub DeleteTakesTheRowOutOfTheList()
        Dim b As Browser = Browser.SignedIn("DSOFT")
        AddDoctor(b, "Dr. Anil Kumar", "D001")
        AddDoctor(b, "Dr. Beena Thomas", "D002")
        AddDoctor(b, "Dr. Charles Mathew", "D003")
        ' Deletes the middle row, ctl02, which holds D002.
        b.Post("rptDoctor$ctl02$imgDelete")
        ' The remaining rows keep their order.
        Assert.That(ListedDoctors(b), [Is].EqualTo({"D001", "D003"}))
    End Sub

    <Test>
    Public Sub MarkingIsKeptApartForOpAndIp()
        ' Clears U004's stored marking so the IP view below starts empty.
        TestDb.Execute("DELETE FROM user_doctor_marking WHERE us_code = 'U004'")
        Dim b As Browser = Browser.SignedIn("DSOFT")
        ' Picks the OP choice, so added doctors should carry "O".
        PickUser(b, "RECEPTION1", "U004", "rdoOPDocMarking")
        AddDoctor(b, "Dr. Charles Mathew", "D003")
        Assert.That(b.Field("rptDoctor$ctl01$rptOPIP"), [Is].EqualTo("O"), "the first doctor added")
        AddDoctor(b, "Dr. Anil Kumar", "D001")
        ' Adding a second doctor leaves the first row's marking as it was.
        Assert.That({b.Field("rptDoctor$ctl01$rptOPIP"), b.Field("rptDoctor$ctl02$rptOPIP")}, [Is].EqualTo({"O", "O"}), "a listed doctor keeps its marking")
        ' Saves without posting any extra fields, so the marking comes from the rows already
        ' listed.
        b.Post("btSaveDoctorMarking")
        Assert.That(b.Html, Does.Contain("ShowSuccess();"))
        PickUser(b, "RECEPTION1", "U004", "rdoIPDocMarking")
        ' Nothing was saved under IP, so the IP view is empty.
        Assert.That(ListedDoctors(b), [Is].Empty)
        PickUser(b, "RECEPTION1", "U004", "rdoOPDocMarking")
        ' The OP view comes back in the order added, D003 before D001, not sorted by code.
        Assert.That(ListedDoctors(b), [Is].EqualTo({"D003", "D001"}))
    End Sub

End Class
