''' <summary>
''' Lab tests and the physiotherapist picked by name: the APACHE II tab, the MELD tests and the
''' default physiotherapist of the General tab.
''' </summary>
<TestFixture>
Public Class ApacheTests

    ''' <summary>
    ''' The order here matches the order of the code and name lists in the tests below, and each
    ''' entry is the suffix of a hdn field that holds the test code and a txt field that holds its
    ''' name.
    ''' </summary>
    Private Shared ReadOnly SevenTests As String() = {"ArterialpH", "SerumSodium", "SerumPotassium", "Haematocrit", "SerumCreatinineWith", "SerumCreatinineWithOut", "WBC"}

    <Test>
    Public Sub SevenPickedTestsAreSavedAndShownByNameAfterReload()
        Dim b As Browser = Browser.SignedIn("DSOFT")
        ' The lookup posts JSON to the page method and expects exactly one match for the prefix,
        ' wrapped in the "d" property that ASP.NET puts around page method results.
        Assert.That(b.Send(Browser.Site & "/EMR/Settings.aspx/GetProcedures", "{""prefix"":""haemat""}", "application/json"), [Is].EqualTo("{""d"":[{""Name"":""Haematocrit"",""Code"":""LAB04""}]}"))
        b.Open("/EMR/Settings.aspx")
        ' Both creatinine entries share one code, so the expected names below repeat "Serum
        ' Creatinine".
        Dim codes As String() = {"LAB01", "LAB02", "LAB03", "LAB04", "LAB05", "LAB05", "LAB06"}
        Dim changes As New List(Of String)
        For i As Integer = 0 To SevenTests.Length - 1
            ' Each text box gets typed text that differs from the stored name, so the assertions
            ' can show that the page displays the name found for the code, not what was typed.
            changes.AddRange({"hdn" & SevenTests(i), codes(i), "txt" & SevenTests(i), "typed " & i})
        Next
        b.Post("btnSaveApache", changes.ToArray())
        Assert.That(b.Field("txtArterialpH"), [Is].EqualTo("Arterial pH"))
        ' A new sign-in starts a new session, so the fields read next come from what was saved,
        ' not from the form just posted.
        b = Browser.SignedIn("DSOFT")
        Assert.That(SevenTests.Select(Function(t) b.Field("txt" & t)), [Is].EqualTo({"Arterial pH", "Serum Sodium", "Serum Potassium", "Haematocrit", "Serum Creatinine", "Serum Creatinine", "WBC Count"}))
        Assert.That(SevenTests.Select(Function(t) b.Field("hdn" & t)), [Is].EqualTo(codes))
    End Sub

    <Test>
    Public Sub MeldTestAndPhysiotherapistAreSavedWithTheGeneralSaveAndShownByName()
        Dim b As Browser = Browser.SignedIn("DSOFT")
        ' Only containment is checked because the prefix may match more than one physiotherapist.
        Assert.That(b.Send(Browser.Site & "/EMR/Settings.aspx/GetPhysiotherapists", "{""prefix"":""divya""}", "application/json"), Does.Contain("""Code"":""D004"""))
        b.Open("/EMR/Settings.aspx")
        ' These fields go out with btnSettingSave, not with btnSaveApache.
        b.Post("btnSettingSave", "cmbMedOutlet", "OU01", "hidINR", "LAB08", "TxtINR", "INR", "hdnphysiotherapist", "D004", "txtphysiotherapist", "Dr. Divya Menon")
        b = Browser.SignedIn("DSOFT")
        Assert.That({b.Field("hidINR"), b.Field("TxtINR"), b.Field("hdnphysiotherapist"), b.Field("txtphysiotherapist")}, [Is].EqualTo({"LAB08", "INR", "D004", "Dr. Divya Menon"}))
    End Sub

    <Test>
    Public Sub MissingTestWarnsWithTheFirstMissingNameInOrderAndSavesNothing()
        ' The table starts empty, so the final count proves that none of the seven posts wrote a
        ' row.
        TestDb.Execute("DELETE FROM apache_setting")
        Dim b As Browser = Browser.SignedIn("DSOFT")
        ' The names are written as the warning spells them, leading spaces included, and they
        ' differ from the names shown after a save.
        Dim names As String() = {"Arterial pH", "Serum Sodium", "Serum Potassium", "Haematocrit", " Serum Creatinine(With Acute Renal Failure)", " Serum Creatinine(Without Acute Renal Failure)", " W.B.C"}
        For missing As Integer = 0 To SevenTests.Length - 1
            Dim changes As New List(Of String)
            For i As Integer = 0 To SevenTests.Length - 1
                ' Tests before the missing one get a code, and it and all later ones stay empty.
                ' For example, missing = 2 fills only ArterialpH and SerumSodium, so the warning
                ' names Serum Potassium.
                changes.AddRange({"hdn" & SevenTests(i), If(i < missing, "LAB01", "")})
            Next
            b.Post("btnSaveApache", changes.ToArray())
            Assert.That(b.Html, Does.Contain("ShowError('Warning','Enter valid " & names(missing) & "');"))
        Next
        Assert.That(TestDb.Scalar("SELECT count(*) FROM apache_setting"), [Is].EqualTo(0))
    End Sub

End Class
