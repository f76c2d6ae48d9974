''' <summary>
''' The Save button of the General and Doctor Wise tabs (btnSettingSave).
''' </summary>
<TestFixture>
Public Class SaveSettingsTests

    <Test>
    Public Sub SavedSettingsShowWhenThePageOpensAgain()
        Dim b As Browser = Browser.SignedIn("DSOFT")
        ' Saves several kinds of field in one post: a dropdown, checkboxes, a pharmacy choice and
        ' a text box.
        b.Post("btnSettingSave", "cmbMedOutlet", "OU02", "chkShowAllMedicines", "on", "chkAlertMedicineGiven", "on", "DdlDefOPPharmacy", "PH03", "txtdefaultDoctorLabel", "Consultant")
        Assert.That(b.Html, Does.Contain("ShowSuccess();"))
        ' A fresh session reads the values from storage, not from the posted form.
        b = Browser.SignedIn("DSOFT")
        Assert.That(b.Ticked("chkShowAllMedicines"), [Is].True)
        Assert.That(b.Ticked("chkAlertMedicineGiven"), [Is].True)
        Assert.That(b.Field("DdlDefOPPharmacy"), [Is].EqualTo("PH03"))
        Assert.That(b.Field("cmbMedOutlet"), [Is].EqualTo("OU02"))
        Assert.That(b.Field("txtdefaultDoctorLabel"), [Is].EqualTo("Consultant"))
    End Sub

    <Test>
    Public Sub NoMedicineOutletWarnsAndSavesNothing()
        Dim b As Browser = Browser.SignedIn("DSOFT")
        b.Post("btnSettingSave", "cmbMedOutlet", "OU01", "txtdefaultDoctorLabel", "Before")
        ' Outlet "0" counts as no outlet.
        b.Post("btnSettingSave", "cmbMedOutlet", "0", "txtdefaultDoctorLabel", "After")
        Assert.That(b.Html, Does.Contain("ShowError('Warning','Select Outlet For Medicine/Investigation(OP) Request.');"))
        ' The label is still "Before", so the failed check stopped the whole save, not just the
        ' outlet.
        Assert.That(Browser.SignedIn("DSOFT").Field("txtdefaultDoctorLabel"), [Is].EqualTo("Before"))
    End Sub

    <Test>
    Public Sub SettingsLoadedAndSavedUnderOtherNamesOrFormsComeBackAsSaved()
        Dim b As Browser = Browser.SignedIn("DSOFT")
        b.Post("btnSettingSave", "cmbMedOutlet", "OU01", "ddlChartRequestOutlet", "OU03", "chkphyopadvancebok", "on", "chkipautoscheduledefault", "on",
               "chkautocrossvisitphysio", "on", "chkConsultReqMrd", "on", "chkDDocwisepatRemarks", "on", "chkshowvitalsinRP", "on", "ChkEws", "on", "chkEnableAutoNumCal", "on")
        b = Browser.SignedIn("DSOFT")
        Assert.That(b.Field("ddlChartRequestOutlet"), [Is].EqualTo("OU03"))
        For Each box As String In {"chkphyopadvancebok", "chkipautoscheduledefault", "chkautocrossvisitphysio", "chkConsultReqMrd", "chkDDocwisepatRemarks", "ChkEws", "chkEnableAutoNumCal"}
            Assert.That(b.Ticked(box), [Is].True, box)
        Next
        ' Posting Nothing unticks these two boxes, so the save has to store them as off, not
        ' merely leave them unchanged.
        b.Post("btnSettingSave", "chkphyopadvancebok", Nothing, "chkConsultReqMrd", Nothing)
        b = Browser.SignedIn("DSOFT")
        Assert.That(b.Ticked("chkphyopadvancebok") OrElse b.Ticked("chkConsultReqMrd"), [Is].False)
    End Sub

End Class
