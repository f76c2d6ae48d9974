''' <summary>
''' The Vitals tab: normal and panic ranges by age group and gender.
''' </summary>
<TestFixture>
Public Class VitalsTests

    <Test>
    Public Sub RangesSavedForAnAgeGroupAndGenderShowAgainAfterReload()
        ' Clears AG02's ranges so the empty box check below holds.
        TestDb.Execute("DELETE FROM vital_range WHERE ag_code = 'AG02'")
        Dim b As Browser = Browser.SignedIn("DSOFT")
        ' Posts the age group dropdown as the event target with the Female box ticked, which loads
        ' that group and gender.
        b.Post("ddl_agegroup", "ddl_agegroup", "AG02", "rbtn_Female", "on")
        Assert.That(b.Field("txtPulseNormalValMin"), [Is].EqualTo(""))
        b.Post("btnSaveVital", "txtPulseNormalValMin", "80", "txtPulseNormalValMax", "120", "txtSpo2PanicMin", "85", "txtPainScorePanicMax", "8.5")
        Assert.That(b.Html, Does.Contain("ShowSuccess();"))
        b = Browser.SignedIn("DSOFT")
        ' A new session shows some other range, so the saved 80 only appears after AG02 and Female
        ' are picked again.
        Assert.That(b.Field("txtPulseNormalValMin"), [Is].Not.EqualTo("80"))
        b.Post("ddl_agegroup", "ddl_agegroup", "AG02", "rbtn_Female", "on")
        ' The decimal 8.5 must come back as the same text.
        Assert.That({b.Field("txtPulseNormalValMin"), b.Field("txtPulseNormalValMax"), b.Field("txtSpo2PanicMin"), b.Field("txtPainScorePanicMax")}, [Is].EqualTo({"80", "120", "85", "8.5"}))
        Assert.That(b.Field("ddl_agegroup"), [Is].EqualTo("AG02"))
        Assert.That(b.Ticked("rbtn_Female") AndAlso Not b.Ticked("rbtn_Male"), [Is].True)
    End Sub

    <Test>
    Public Sub DefaultRangesAreCreatedAndShownOnAnEmptyTable()
        ' Empties the table so that opening the page has to create the row that is counted below.
        TestDb.Execute("DELETE FROM vital_range")
        Dim b As Browser = Browser.SignedIn("DSOFT")
        Assert.That(b.Field("txtTempNormalValMin"), [Is].Not.Empty)
        Assert.That(b.Field("txtPulsePanicMax"), [Is].Not.Empty)
        ' Exactly one such row is created, and the boxes above are filled from it.
        Assert.That(TestDb.Scalar("SELECT count(*) FROM vital_range WHERE ag_code = '' AND vnc_gender = ''"), [Is].EqualTo(1))
    End Sub

    <Test>
    Public Sub BlankBoxStaysBlankAndTextThatIsNotANumberSavesNothing()
        Dim b As Browser = Browser.SignedIn("DSOFT")
        b.Post("ddl_agegroup", "ddl_agegroup", "AG01", "rbtn_Male", "on")
        ' Saves a minimum, a blank maximum and a panic value.
        b.Post("btnSaveVital", "txtHrMinVal", "110", "txtHrMaxVal", "", "txtHrPanicMin", "90")
        ' "abc" is not a number, so this save fails and 115 is not stored.
        b.Post("btnSaveVital", "txtHrMinVal", "115", "txtHrPanicMin", "abc")
        Assert.That(b.Html, Does.Not.Contain("ShowSuccess();"))
        b = Browser.SignedIn("DSOFT")
        b.Post("ddl_agegroup", "ddl_agegroup", "AG01", "rbtn_Male", "on")
        ' The blank maximum stays blank rather than turning into 0.
        Assert.That({b.Field("txtHrMinVal"), b.Field("txtHrMaxVal"), b.Field("txtHrPanicMin")}, [Is].EqualTo({"110", "", "90"}))
    End Sub

    <Test>
    Public Sub GenderBoxesChooseTheMaleFemaleOrBothRanges()
        TestDb.Execute("DELETE FROM vital_range WHERE ag_code = 'AG03'")
        ' One row per gender code, each with its own pulse minimum, so the value shown tells which
        ' row was loaded.
        TestDb.Execute("INSERT INTO vital_range (ag_code, vnc_gender, pulse_norm_min) VALUES ('AG03', 'M', 61), ('AG03', 'F', 62), ('AG03', 'B', 63)")
        Dim b As Browser = Browser.SignedIn("DSOFT")
        b.Post("ddl_agegroup", "ddl_agegroup", "AG03")
        ' With no gender box ticked, nothing is loaded.
        Assert.That(b.Field("txtPulseNormalValMin"), [Is].EqualTo(""))
        b.Post("btnGenderChange", "rbtn_Male", "on")
        Assert.That(b.Field("txtPulseNormalValMin"), [Is].EqualTo("61"))
        b.Post("btnGenderChange", "rbtn_Male", Nothing, "rbtn_Female", "on")
        Assert.That(b.Field("txtPulseNormalValMin"), [Is].EqualTo("62"))
        ' Ticking both boxes loads the 'B' row.
        b.Post("btnGenderChange", "rbtn_Male", "on", "rbtn_Female", "on")
        Assert.That(b.Field("txtPulseNormalValMin"), [Is].EqualTo("63"))
        Assert.That(b.Ticked("rbtn_Male") AndAlso b.Ticked("rbtn_Female"), [Is].True)
    End Sub

End Class
