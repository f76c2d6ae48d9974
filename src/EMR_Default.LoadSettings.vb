' Fills the doctor and hospital settings page from two settings records and serves the page's
' type-ahead pick-lists. LoadSettings reads the current doctor's settings, keyed by
' Session("DoCode"), and the hospital-wide settings. It copies each value into its control and
' turns stored codes into display names through extra lookups. It also shows or hides the
' favourites check boxes by script, which ViewDoctorFavourites repeats on its own. The shared web
' methods pass the typed prefix to a search and reshape the resulting rows through ToPickList into
' Name/Code pairs for the page script.
#Region "Imports..."

Imports System.Web.Services
Imports System.Web.Script.Services
Imports Cylaza.Mediware.CAS.Domain
Imports Cylaza.Mediware.CAS.Core

#End Region

Partial Public Class EMR_Default
    Inherits System.Web.UI.Page

    ''' <summary>
    ''' Returns True only after every control has been set. Any exception is logged and gives False,
    ''' and controls assigned before the failure keep their new values while the rest keep whatever
    ''' they held.
    ''' </summary>
    Private Function LoadSettings() As Boolean
        Dim oSettingsBal As New SettingsBLL()
        Dim ohospSettings As HospitalSettingsDto
        Dim oSettings As DoctorSettingsDto
        Dim oCaredeskBll As New CareDeskBLL()
        Dim ophysioSchedule As New PhysiotherapyScheduleBLL()
        Dim dt As DataTable

        Try
            ' Both records are fetched before any control is touched, so a failure in either fetch
            ' leaves the whole form unchanged.
            oSettings = oSettingsBal.GetDoctorSettings(Session("DoCode"))
            ohospSettings = oSettingsBal.GetHospitalSettings()

            'HospitalSettings
            chkAlertInvestGiven.Checked = ohospSettings.AlertOnInvestgationGiven
            chkAlertMedicineGiven.Checked = ohospSettings.AlertOnMedicineGiven

            chkEnableInvestRequest.Checked = ohospSettings.EnableInvgstRequest
            chkSendMedToPharm.Checked = ohospSettings.SendMedRequestToPharmacy

            chkIpMedRequisition.Checked = ohospSettings.EnableIpMedcRequest
            chkOnceOnlyDrug.Checked = ohospSettings.IsOnceOnlyDrug
            chkHidePresc.Checked = ohospSettings.HidePrescColumns
            chkLoadhosphead.Checked = ohospSettings.LoadHospitalHeadInDS

            ddlChartRequestOutlet.SelectedValue = ohospSettings.OuCodeForChartReqst

            ddlOPCounter.SelectedValue = ohospSettings.OpVisitCounter

            chkMedicine.Checked = ohospSettings.CheckMedGen
            chkdynform.Checked = ohospSettings.Checkdynentry
            chkGenericonly.Checked = ohospSettings.chkGenericnameonly
            chkHideDynForms.Checked = ohospSettings.HideDynForms

            ' Only "C" and "F" are handled. Any other value leaves both selectTemp and lblTempUnit
            ' as they already were, so the index and the label always agree with each other.
            If ohospSettings.DefaultUnitOfTemp = "C" Then
                Me.selectTemp.SelectedIndex = 0
                Me.lblTempUnit.InnerText = "C"
            ElseIf ohospSettings.DefaultUnitOfTemp = "F" Then
                Me.selectTemp.SelectedIndex = 1
                Me.lblTempUnit.InnerText = "F"
            End If

            ' From here on, doctor-level values (oSettings) and hospital-level values
            ' (ohospSettings) are interleaved, so check which record a field comes from before
            ' moving or renaming it.
            chkEnableAutoNumCal.Checked = oSettings.AutoAdviceNumberCalculation
            chkShowAllGenerics.Checked = oSettings.ShowAllGeneric
            chkShowAllMedicines.Checked = oSettings.ShowAllMedicine

            txtAutoSrnLockIdleTime.Value = oSettings.IdleTimoutMinutes
            txtConsultDataEditedDays.Value = oSettings.BlockDataEditDays
            txtConsultDataEditedHours.Value = oSettings.BlockDataEditHours
            txtDataAccessDays.Value = oSettings.DataAccessDays
            chkShowDiagHistory.Checked = oSettings.ViewDiagnosisInTreatmentSummary
            chkEnableAnyWhereSearch.Checked = oSettings.AnyWhereSearch
            chkExternalMedicine.Checked = oSettings.ExternalMedicineDefault
            ddlFixPanel.Value = oSettings.FixedConsultPanel
            chkShowAllDiagnosis.Checked = oSettings.ShowAllDiagnosis
            DdlDefOPPharmacy.SelectedValue = oSettings.Pharmacy
            DdlDefERPharmacy.SelectedValue = oSettings.ERPharmacy
            DdlFedfIPPharmacy.SelectedValue = oSettings.IPPharmacy
            ChkPACS.Checked = ohospSettings.EnablePACSButton
            txtResultlink.Value = ohospSettings.PacsLink
            txtPacsUsername.Value = ohospSettings.PacsUserName
            txtPacsPassword.Value = ohospSettings.PacsPassword
            TxtCaredeskIdle.Value = ohospSettings.IdleTimoutMinutesCareDesk
            chkSendMedReqToNS.Checked = oSettings.SendMedReqToNS
            ChkAllergyDisplay.Checked = oSettings.AllergyDisplay
            chkDynamicPage.Checked = oSettings.DynamicPageInSentencDisplay
            ' Some flags are stored as "Y" strings, others as "True" strings, and others as
            ' Booleans. An IIf comparison checks only the exact text shown, so any other text,
            ' including an empty value, leaves the box unchecked.
            chkphyopadvancebok.Checked = IIf(ohospSettings.physioadvancebookingonschedule = "Y", True, False)
            chkautocrossvisitphysio.Checked = IIf(ohospSettings.physiocrossvisitautoconvert = "Y", True, False)
            chkipautoscheduledefault.Checked = IIf(ohospSettings.physioipautoscheduledefault = "Y", True, False)
            ' The hidden field holds the physiotherapist's code, and its visible name is filled in
            ' further down from a separate lookup.
            hdnphysiotherapist.Value = ohospSettings.physiodocde
            TxtDischargehrs.Value = ohospSettings.DichargeHours
            chkdocdiagnosismandatory.Checked = IIf(oSettings.DoctorDiagMandatory = "Y", True, False)
            chkotherdiagmandatory.Checked = IIf(oSettings.OtherDiagMandatory = "Y", True, False)
            ' This pair compares against the text "True", not "Y". A stored "Y" here would show
            ' unchecked.
            chkAutoAdviceSelection.Checked = IIf(oSettings.AutoPrescSelection = "True", True, False)
            chkdrumarkWithoutTime.Checked = IIf(oSettings.DrugMarkWithoutTime = "True", True, False)
            ' The four MELD hidden fields hold procedure codes. The matching visible text boxes
            ' get their descriptions from the lookups below.
            hidCreatinine.Value = ohospSettings.MeldCreatinine
            hidbilirubin.Value = ohospSettings.MeldBilirubin
            hidINR.Value = ohospSettings.MeldINR
            hidSodium.Value = ohospSettings.MeldSodium
            chkIpDrugSchedule.Checked = ohospSettings.EnableDrugSchedule

            ' Each MELD code that is not blank is looked up, and the Pdc_desc of the first
            ' returned row fills the visible box. With no rows, the box keeps its current text. A
            ' Nothing code makes Trim throw, which ends the load through the Catch.
            If ohospSettings.MeldCreatinine.Trim() <> "" Then
                ' Single quotes in the code are doubled so the code stays inside the quoted
                ' literal of the filter fragment passed to LoadNurseProcedure.
                dt = oCaredeskBll.LoadNurseProcedure(" AND PD_Code='" & ohospSettings.MeldCreatinine.Replace("'", "''") & "' ", "P", 200)
                If dt.Rows.Count > 0 Then
                    TxtCreatinine.Value = dt.Rows(0)("Pdc_desc")
                End If
            End If
            If ohospSettings.MeldBilirubin.Trim() <> "" Then
                dt = oCaredeskBll.LoadNurseProcedure(" AND PD_Code='" & ohospSettings.MeldBilirubin.Replace("'", "''") & "' ", "P", 200)
                If dt.Rows.Count > 0 Then
                    Txtbilirubin.Value = dt.Rows(0)("Pdc_desc")
                End If
            End If
            If ohospSettings.MeldINR.Trim() <> "" Then
                dt = oCaredeskBll.LoadNurseProcedure(" AND PD_Code='" & ohospSettings.MeldINR.Replace("'", "''") & "' ", "P", 200)
                If dt.Rows.Count > 0 Then
                    TxtINR.Value = dt.Rows(0)("Pdc_desc")
                End If
            End If
            If ohospSettings.MeldSodium.Trim() <> "" Then
                dt = oCaredeskBll.LoadNurseProcedure(" AND PD_Code='" & ohospSettings.MeldSodium.Replace("'", "''") & "' ", "P", 200)
                If dt.Rows.Count > 0 Then
                    TxtSodium.Value = dt.Rows(0)("Pdc_desc")
                End If
            End If
            ' Same pattern as the MELD lookups: a blank physiotherapist code skips the lookup, and
            ' otherwise the DOC_NAME of the first row becomes the visible name.
            If ohospSettings.physiodocde.Trim() <> "" Then
                dt = ophysioSchedule.getDefaultdoctorPhysiotherapy(ohospSettings.physiodocde)
                If dt.Rows.Count > 0 Then
                    txtphysiotherapist.Value = dt.Rows(0)("DOC_NAME")
                End If
            End If

            chkDefaultSelectAllNS.Checked = oSettings.NsListSelect
            chkDefaultRefTransPatient.Checked = oSettings.DefaultRefTransPatient
            chkHideOPResultView.Checked = oSettings.HideOPResultView
            chkHidePrescColumns.Checked = oSettings.HidePrescriptionColumns
            chkMandatoryColumns.Checked = oSettings.PrescColumnsMandatory
            chkHideDiagDeleteMsg.Checked = oSettings.HideDiagnosisMessage
            chkHideVerbalAndDrugStatus.Checked = oSettings.HideVerbalAndDrugStatus
            chkPrescStatusColor.Checked = oSettings.SetColorForPrescStatus
            chkLoadIpPresc.Checked = oSettings.LoadIPPrescriptions
            chkAllergyMandatory.Checked = oSettings.AllergyMandatory
            chkAutoRefresh.Checked = oSettings.AutoRefresh
            chkAutoReqConversion.Checked = ohospSettings.AutoReqConversion
            chkShowAllTPR.Checked = oSettings.ShowAllTPRValues
            ChkShowPrecConsumable.Checked = oSettings.ShowConsumableToDrugMarking
            chktimewisetabresult.Checked = ohospSettings.ShowTimeWiseTabresult
            chkDigitalSig.Checked = oSettings.DigitalSignNeeded
            txtdefaultDoctorLabel.Value = oSettings.DefaultDocLabel
            chkManageFaverComplainExam.Checked = oSettings.ComplainExamManageFavour
            chkShowHideScheduleTime.Checked = oSettings.HideScheduleTime
            chkEnanbleTextSelect.Checked = oSettings.EnableTextSelection
            chkStoreStockDisplay.Checked = oSettings.ShowStoreStock
            chkStockStatusDisplay.Checked = oSettings.ShowStockStatus
            chkDisablePharmacySelection.Checked = oSettings.DisablePharmacySelection
            chkDoctrWisePatientSearch.Checked = oSettings.DoctrWisePatientSearch
            cmbpresctemplate.Value = oSettings.NewPrescTemplateStyle
            chkHideSecLineEntry.Checked = oSettings.HideSecLinevitals
            chkShowSummaryUserlog.Checked = ohospSettings.ShowUserLog
            chkDisableAllergyAlert.Checked = oSettings.DisableAllergyAlert
            chkmandatorysettings.Checked = oSettings.RemarksdosagecolMandatory
            chkRegLang.Checked = IIf(oSettings.PrescRegLang = "Y", True, False)
            chkShowProcFrmMappedICD.Checked = oSettings.ShowProcViaICD
            chkAgeWiseMedCheck.Checked = oSettings.EnableAgeGroupMedBlock
            chkSignificantData.Checked = oSettings.ShowSignificantData
            chkProRateEdit.Checked = oSettings.EnableProcRateEditing
            chkOpLastVisitEntry.Checked = oSettings.LoadPrevDynData
            chkDispToken.Checked = IIf(oSettings.DispToken = "Y", True, False)
            chkdispPtno.Checked = IIf(oSettings.WithPtno = "Y", True, False)
            chkdispptname.Checked = IIf(oSettings.WithPtName = "Y", True, False)
            chkStopConsult.Checked = IIf(oSettings.EnableStopConsult = "Y", True, False)
            ChkEnableExtHospital.Checked = IIf(oSettings.EnableextHospitalRef = "Y", True, False)
            ' A blank radiology type leaves cmbRadType on its existing selection instead of
            ' assigning an empty value.
            If oSettings.RadiologyType.Trim() <> "" Then
                cmbRadType.SelectedValue = oSettings.RadiologyType
            End If
            chkShowRadfavlist.Checked = IIf(oSettings.ShowRadfavlist = "Y", True, False)
            ChkShowNS.Checked = IIf(ohospSettings.ShowNSIplist = "Y", True, False)

            chkShowSecondaryDesc.Checked = IIf(oSettings.ShowSecondaryDesc = "Y", True, False)

            chkClaimFormAttachReq.Checked = IIf(oSettings.ClaimFormAttach = "Y", True, False)
            chkDeptWisePrcdAndMed.Checked = oSettings.LoadDeptWisePrcdAndMedc
            chkPrevInvgstAlert.Checked = IIf(oSettings.PrevInvgstAlert = "Y", True, False)
            chkPrevPrescAlert.Checked = IIf(oSettings.PrevPrescAlert = "Y", True, False)
            chkToothNoInvgst.Checked = IIf(oSettings.ToothNoInvgst = "Y", True, False)
            ddlModeOFCall.SelectedValue = oSettings.TokenDispTV
            chkLoadHistory.Checked = IIf(oSettings.LoadHistory = "Y", True, False)
            chkBeingSeenOpt.Checked = IIf(oSettings.chkBeingSeenOpt = "Y", True, False)
            chkshowLabResultsinRP.Checked = IIf(oSettings.ShowLabResultsInRightPanel = "Y", True, False)
            chkshowvitalsinRP.Checked = IIf(oSettings.ShowVitalsInRightPanel = "Y", True, False)
            chkConsultType.Checked = IIf(oSettings.ConsultType = "Y", True, False)
            chkSignificantNKA.Checked = IIf(oSettings.SignificantNKA = "Y", True, False)

            chkShowInvPendingRequest.Checked = IIf(oSettings.ShowInvPendingRequest = "Y", True, False)
            chkmlcmark.Checked = IIf(oSettings.Mlcmark = "Y", True, False)
            chkDuplicatePrescription.Checked = oSettings.EnableDuplicatePrescription
            chkPrevGenericalert.Checked = IIf(oSettings.PrevGenericAlert = "Y", True, False)

            ' This is the same show/hide step that ViewDoctorFavourites performs. Doctor
            ' favourites are loaded only when vitals are shown in the right panel. Otherwise the
            ' check boxes are hidden and no favourites are fetched.
            If oSettings.ShowVitalsInRightPanel = "Y" Then
                ' The jQuery snippet is handed to RunScript, so the visibility of the
                ' .ShowHideCheckBox elements changes in the browser, not on the server controls.
                RunScript("$('.ShowHideCheckBox').show();", True)
                LoadDoctorFavorites()
            Else
                RunScript("$('.ShowHideCheckBox').hide();", True)
            End If

            chkShowAllInvgst.Checked = oSettings.ShowAllInvgst
            chkRadFormatOpt.Checked = IIf(ohospSettings.RadPrintFormatOption = "Y", True, False)
            chkShowPatType.Checked = IIf(ohospSettings.ShowPatientTypeInList = "Y", True, False)
            ChkdisablePharmreqSel.Checked = IIf(oSettings.DisablePharmSendReqSelection = "Y", True, False)
            chkShowAdmitDate.Checked = IIf(ohospSettings.ShowAdmitDateInList = "Y", True, False)
            chkShowOrHideRates.Checked = IIf(ohospSettings.HideInvgstPrescRates = "Y", True, False)
            chkpharmacywisemedi.Checked = ohospSettings.Pharmacywisemedicine
            chkConsultReqMrd.Checked = IIf(ohospSettings.ConsultReqToMRD = "Y", True, False)
            chkDDocwisepatRemarks.Checked = IIf(ohospSettings.Docwisepatremarks = "Y", True, False)
            ChkTokenOrdr.Checked = IIf(oSettings.OrderByToken = "Y", True, False)
            chkReadytoViewSMS.Checked = IIf(ohospSettings.ReadytoViewSMS = "Y", True, False)
            ' The hours value is copied as stored, with no range check here.
            txtSMSResendHours.Value = ohospSettings.SMSResendTimeLimitInHrs
            ChkRefAutoVisit.Checked = IIf(oSettings.AutoRefVisit = "Y", True, False)
            chkShowAllergyRemark.Checked = ohospSettings.ShowRemarksinAllergy
            chkUOM.Checked = oSettings.OPPrecUOMNonMandatory
            chkRoute.Checked = oSettings.OPPrecRouteNonMandatory
            chkPeriod.Checked = oSettings.OPPrecPeriodNonMandatory
            chkShowAllFrequency.Checked = oSettings.ShowAllFrequency
            chkShowOtherdiagnosis.Checked = ohospSettings.ShowOtherDiagnosis
            chkNoNeedDefltPharmacy.Checked = oSettings.DefaultPharmacyNotNeeded
            chkAlleryAlertIfNonConsult.Checked = oSettings.AlleryAlertIfNonConsulted
            cmbMedOutlet.SelectedValue = ohospSettings.OutletForEMRReq
            chkDrOnlyVital.Checked = oSettings.VitalDrSpecific
            chkSummaryHospHeader.Checked = IIf(oSettings.HideTreatmentSummHospitalHead = "Y", True, False)
            chkSummaryDrHeader.Checked = IIf(oSettings.HideTreatmentSummDrHead = "Y", True, False)
            chkPrescHospHeader.Checked = IIf(oSettings.HidePrescHospitalHead = "Y", True, False)
            chkPrescDrHeader.Checked = IIf(oSettings.HidePrescDrHead = "Y", True, False)
            chkPrevOtherdiag.Checked = IIf(oSettings.DisplayPrevOthDiag = "Y", True, False)
            optOpNoteFormat.Value = oSettings.OperationNoteFormat
            chkHideresultTreatment.Checked = IIf(oSettings.HideLabresultsInSummary = "Y", True, False)
            chkMailExternalLab.Checked = IIf(oSettings.ExternalLabRequest = "Y", True, False)
            chkMailExternalPharmacy.Checked = IIf(oSettings.ExternalPharmacyRequest = "Y", True, False)
            chkDefaultHistory.Checked = IIf(oSettings.DefaultHistoryDisplay = "Y", True, False)
            chkAllDepartment.Checked = IIf(oSettings.HistoryAllDepartment = "Y", True, False)
            chkStockAllPharmacy.Checked = IIf(oSettings.ShowAllPharmacyStockInPresc = "Y", True, False)
            chkRemark.Checked = oSettings.OPPrecRemarkNonMandatory

            ' "Y" and "A" both tick the box and carry the stored value into ddlAppTimeType. For
            ' example, "A" gives checked plus "A". Any other value, such as "N" or an empty value,
            ' unticks the box and resets the list to "Y", so the list never holds a value outside
            ' these two.
            If oSettings.ShowAppointmentTimeinPatList = "Y" Then
                ChkApptimePatlist.Checked = True
                ddlAppTimeType.SelectedValue = oSettings.ShowAppointmentTimeinPatList
            ElseIf oSettings.ShowAppointmentTimeinPatList = "A" Then
                ChkApptimePatlist.Checked = True
                ddlAppTimeType.SelectedValue = oSettings.ShowAppointmentTimeinPatList
            Else
                ChkApptimePatlist.Checked = False
                ddlAppTimeType.SelectedValue = "Y"
            End If

            chkShowSummaryinTS.Checked = IIf(oSettings.ShowSummaryinTS = "Y", True, False)
            chkShowHistoryinTS.Checked = IIf(oSettings.ShowHistoryinTS = "Y", True, False)
            chkShowIpNotesinTS.Checked = IIf(oSettings.ShowIpNotesinTS = "Y", True, False)
            chkShowDSinTS.Checked = IIf(oSettings.ShowDischargeSummaryinTS = "Y", True, False)

            ' This point is reached only when every assignment above has succeeded.
            Return True

        Catch ex As Exception
            ' The log entry records the method name, the exception message and the raw request
            ' URL, along with the exception itself.
            _genFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl, ex, "", "")
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Re-runs only the favourites show/hide step without reloading the rest of the form. It
    ''' fetches the doctor settings again for Session("DoCode") instead of reusing anything from
    ''' LoadSettings.
    ''' </summary>
    Private Function ViewDoctorFavourites() As Boolean
        Try
            Dim oSettingsBal As New SettingsBLL()
            Dim oSettings As DoctorSettingsDto = oSettingsBal.GetDoctorSettings(Session("DoCode"))

            ' Only "Y" shows the check boxes and loads favourites. Any other value hides them.
            If oSettings.ShowVitalsInRightPanel = "Y" Then
                RunScript("$('.ShowHideCheckBox').show();", True)
                LoadDoctorFavorites()
            Else
                RunScript("$('.ShowHideCheckBox').hide();", True)
            End If
            Return True
        Catch ex As Exception
            ' Any failure, including in the settings fetch, is logged in the same format as
            ' LoadSettings and returns False.
            _genFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl, ex, "", "")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Page methods behind the pick-lists: each returns the names that match the typed text, with
    ''' their codes, for the page script to put in the box and its hidden field.
    ''' </summary>
    <WebMethod()>
    Public Shared Function GetUsers(ByVal prefix As String) As List(Of Dictionary(Of String, String))
        ' Shared, so the call needs no page instance. The prefix goes straight to the search, and
        ' each returned row becomes one Name/Code entry.
        Return ToPickList(New SettingsBLL().SearchUsers(prefix))
    End Function

    ''' <summary>
    ''' Doctor search. It returns the same shape as GetUsers, so the page script can fill every
    ''' pick-list the same way.
    ''' </summary>
    <WebMethod()>
    Public Shared Function GetDoctors(ByVal prefix As String) As List(Of Dictionary(Of String, String))
        Return ToPickList(New SettingsBLL().SearchDoctors(prefix))
    End Function

    ''' <summary>
    ''' Procedure search, served by CareDeskBLL, the same component whose LoadNurseProcedure
    ''' resolves the MELD codes in LoadSettings.
    ''' </summary>
    <WebMethod()>
    Public Shared Function GetProcedures(ByVal prefix As String) As List(Of Dictionary(Of String, String))
        Return ToPickList(New CareDeskBLL().SearchProcedures(prefix))
    End Function

    ''' <summary>
    ''' Physiotherapist search. The chosen code pairs with hdnphysiotherapist and
    ''' txtphysiotherapist, which LoadSettings fills from the stored setting.
    ''' </summary>
    <WebMethod()>
    Public Shared Function GetPhysiotherapists(ByVal prefix As String) As List(Of Dictionary(Of String, String))
        Return ToPickList(New PhysiotherapyScheduleBLL().SearchPhysiotherapists(prefix))
    End Function

    ''' <summary>
    ''' Each search's table must have columns named Name and Code, or r("Name") throws. An empty
    ''' table gives an empty list.
    ''' </summary>
    Private Shared Function ToPickList(ByVal dt As DataTable) As List(Of Dictionary(Of String, String))
        ' Each row becomes a dictionary with exactly the keys "Name" and "Code", and both values
        ' are turned into strings with ToString. A row whose Name reads "Smith" with Code 42
        ' becomes {Name: "Smith", Code: "42"}.
        Return dt.AsEnumerable().Select(Function(r) New Dictionary(Of String, String) From {{"Name", r("Name").ToString()}, {"Code", r("Code").ToString()}}).ToList()
    End Function

End Class
