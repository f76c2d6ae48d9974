Imports System.IO
Imports Cylaza.Mediware.CAS.Domain
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.UI.HtmlControls
Imports System.Runtime.InteropServices.Marshal
Imports System.Web
Imports System.Data.SqlClient
Imports Cylaza.Mediware.CAS.Core
Partial Class EMR_Default
    Inherits System.Web.UI.Page


    ''' <summary>
    ''' Reads the settings page's controls into a hospital-level settings object and a doctor-level
    ''' settings object, saves both, then saves the doctor's vital-sign favourites and reloads the
    ''' vitals ranges. SaveSettings calls SaveVitalFavorites itself; SaveDoctorMarking stands apart
    ''' and saves the ordered list of doctors for one user from the doctor repeater. Each save
    ''' result is joined with And rather than AndAlso, so every later save still runs after an
    ''' earlier one returns False, and the combined result is False if any part failed. Each
    ''' function logs any exception with its method name and the requested URL, then returns False.
    ''' The doctor and hospital identifiers come from session keys, while the marked user comes from
    ''' a hidden field.
    ''' </summary>
    Private Function SaveSettings() As Boolean

        Dim objsetbll As New SettingsBLL
        Dim ohosset As New HospitalSettingsDto
        Dim odocset As New DoctorSettingsDto

        Dim blnStatus As Boolean
        Dim ohobll As New HospitalBLL
        Dim ohodto As HospitalDto
        ' Starts as True so that only a save that returns False, or an exception, can turn the
        ' result False.
        blnStatus = True
        Dim ocri As New Criteria
        Try
            ' Criteria is passed new and unfilled, and only the first hospital returned is used,
            ' for its hospital code. If nothing comes back, the index fails and the catch returns
            ' False before anything is saved.
            ohodto = ohobll.Retrieve(ocri)(0)
            ohosset.UserCode = Session("UserCode")
            ohosset.HospitalCode = ohodto.HospitalCode
            ohosset.AlertOnInvestgationGiven = chkAlertInvestGiven.Checked
            ohosset.AlertOnMedicineGiven = chkAlertMedicineGiven.Checked
            ohosset.EnableInvgstRequest = chkEnableInvestRequest.Checked
            ohosset.OuCodeForChartReqst = ddlChartRequestOutlet.SelectedValue
            ohosset.OpVisitCounter = ddlOPCounter.SelectedValue
            ohosset.SendMedRequestToPharmacy = chkSendMedToPharm.Checked
            ohosset.EnableIpMedcRequest = chkIpMedRequisition.Checked
            ohosset.IsOnceOnlyDrug = chkOnceOnlyDrug.Checked
            ohosset.HidePrescColumns = chkHidePresc.Checked
            ohosset.CheckMedGen = chkMedicine.Checked
            ohosset.Checkdynentry = chkdynform.Checked
            ohosset.chkGenericnameonly = chkGenericonly.Checked

            ' Index 0 maps to "C" and index 1 to "F". Any other index leaves DefaultUnitOfTemp at
            ' whatever the new DTO starts with, and that value is then shown and saved.
            If selectTemp.SelectedIndex = 0 Then
                ohosset.DefaultUnitOfTemp = "C"
            ElseIf selectTemp.SelectedIndex = 1 Then
                ohosset.DefaultUnitOfTemp = "F"
            End If

            ' The label is updated here, during the save, so the page shows the chosen unit on
            ' this postback without reading the settings again.
            lblTempUnit.InnerText = ohosset.DefaultUnitOfTemp

            odocset.UserCode = Session("Usercode")
            odocset.DoCode = Session("Docode")
            odocset.AutoAdviceNumberCalculation = chkEnableAutoNumCal.Checked
            odocset.ShowAllGeneric = chkShowAllGenerics.Checked
            odocset.ShowAllMedicine = chkShowAllMedicines.Checked
            odocset.IdleTimoutMinutes = txtAutoSrnLockIdleTime.Value
            ' Val reads the leading number and ignores the rest, and CInt makes it whole. For
            ' example "12abc" gives 12, and an empty box gives 0 instead of throwing.
            odocset.BlockDataEditDays = CInt(Val(txtConsultDataEditedDays.Value))
            odocset.BlockDataEditHours = txtConsultDataEditedHours.Value
            odocset.DataAccessDays = txtDataAccessDays.Value

            odocset.ViewDiagnosisInTreatmentSummary = chkShowDiagHistory.Checked
            odocset.AnyWhereSearch = chkEnableAnyWhereSearch.Checked
            odocset.ExternalMedicineDefault = chkExternalMedicine.Checked
            ' CType on the panel value throws for empty or non-numeric text. The exception lands
            ' in the catch and nothing is saved.
            odocset.FixedConsultPanel = CType(ddlFixPanel.Value, Integer)
            odocset.ShowAllDiagnosis = chkShowAllDiagnosis.Checked
            odocset.Pharmacy = DdlDefOPPharmacy.SelectedValue
            odocset.ERPharmacy = DdlDefERPharmacy.SelectedValue
            odocset.IPPharmacy = DdlFedfIPPharmacy.SelectedValue
            odocset.SendMedReqToNS = chkSendMedReqToNS.Checked
            odocset.AllergyDisplay = ChkAllergyDisplay.Checked
            odocset.AutoPrescSelection = chkAutoAdviceSelection.Checked
            odocset.DrugMarkWithoutTime = chkdrumarkWithoutTime.Checked
            odocset.DynamicPageInSentencDisplay = chkDynamicPage.Checked

            ' Some settings are stored as "Y"/"N" strings and others as Booleans, depending on the
            ' DTO property. IIf evaluates both arguments, which does no harm here because both are
            ' constants.
            odocset.DoctorDiagMandatory = IIf(chkdocdiagnosismandatory.Checked = True, "Y", "N")
            odocset.OtherDiagMandatory = IIf(chkotherdiagmandatory.Checked = True, "Y", "N")

            odocset.NsListSelect = chkDefaultSelectAllNS.Checked
            odocset.DefaultRefTransPatient = chkDefaultRefTransPatient.Checked
            ohosset.EnablePACSButton = ChkPACS.Checked
            ' Trim drops leading and trailing spaces from the PACS link, user name and password
            ' before they are stored.
            ohosset.PacsLink = txtResultlink.Value.Trim
            ohosset.PacsUserName = txtPacsUsername.Value.Trim
            ohosset.PacsPassword = txtPacsPassword.Value.Trim
            ' Same Val/CInt pattern as the edit-days box: blank or non-numeric text saves as 0.
            ohosset.IdleTimoutMinutesCareDesk = CInt(Val(TxtCaredeskIdle.Value))
            ohosset.DichargeHours = TxtDischargehrs.Value
            ' The four score values come from hidden inputs rather than visible boxes, so whatever
            ' the page's script last wrote into them is saved unchanged.
            ohosset.MeldCreatinine = hidCreatinine.Value
            ohosset.MeldBilirubin = hidbilirubin.Value
            ohosset.MeldINR = hidINR.Value
            ohosset.MeldSodium = hidSodium.Value
            ohosset.EnableDrugSchedule = chkIpDrugSchedule.Checked
            ohosset.HideDynForms = chkHideDynForms.Checked
            odocset.HideOPResultView = chkHideOPResultView.Checked
            odocset.HidePrescriptionColumns = chkHidePrescColumns.Checked
            odocset.PrescColumnsMandatory = chkMandatoryColumns.Checked
            odocset.HideDiagnosisMessage = chkHideDiagDeleteMsg.Checked
            odocset.HideVerbalAndDrugStatus = chkHideVerbalAndDrugStatus.Checked
            odocset.SetColorForPrescStatus = chkPrescStatusColor.Checked
            odocset.LoadIPPrescriptions = chkLoadIpPresc.Checked
            odocset.AllergyMandatory = chkAllergyMandatory.Checked
            odocset.AutoRefresh = chkAutoRefresh.Checked
            ohosset.AutoReqConversion = chkAutoReqConversion.Checked
            odocset.ShowAllTPRValues = chkShowAllTPR.Checked
            odocset.ShowConsumableToDrugMarking = ChkShowPrecConsumable.Checked
            odocset.DefaultDocLabel = txtdefaultDoctorLabel.Value
            ohosset.ShowTimeWiseTabresult = chktimewisetabresult.Checked
            odocset.DigitalSignNeeded = chkDigitalSig.Checked
            odocset.ComplainExamManageFavour = chkManageFaverComplainExam.Checked

            odocset.HideScheduleTime = chkShowHideScheduleTime.Checked

            odocset.EnableTextSelection = chkEnanbleTextSelect.Checked

            odocset.ShowStoreStock = chkStoreStockDisplay.Checked
            odocset.ShowStockStatus = chkStockStatusDisplay.Checked
            odocset.DisablePharmacySelection = chkDisablePharmacySelection.Checked
            odocset.DoctrWisePatientSearch = chkDoctrWisePatientSearch.Checked
            odocset.HideSecLinevitals = chkHideSecLineEntry.Checked

            odocset.DisableAllergyAlert = chkDisableAllergyAlert.Checked
            odocset.RemarksdosagecolMandatory = chkmandatorysettings.Checked

            ' An empty template selection saves as 1. Otherwise the selected value is stored as
            ' given.
            odocset.NewPrescTemplateStyle = IIf(cmbpresctemplate.Value = "", 1, cmbpresctemplate.Value)

            ohosset.ShowUserLog = chkShowSummaryUserlog.Checked

            odocset.PrescRegLang = IIf(chkRegLang.Checked = True, "Y", "N")
            odocset.ShowProcViaICD = chkShowProcFrmMappedICD.Checked
            odocset.EnableAgeGroupMedBlock = chkAgeWiseMedCheck.Checked
            odocset.ShowSignificantData = chkSignificantData.Checked

            odocset.EnableProcRateEditing = chkProRateEdit.Checked
            ohosset.LoadHospitalHeadInDS = chkLoadhosphead.Checked

            odocset.LoadPrevDynData = chkOpLastVisitEntry.Checked
            odocset.DispToken = IIf(chkDispToken.Checked = True, "Y", "N")
            odocset.WithPtno = IIf(chkdispPtno.Checked = True, "Y", "N")
            odocset.WithPtName = IIf(chkdispptname.Checked = True, "Y", "N")

            odocset.EnableStopConsult = IIf(chkStopConsult.Checked = True, "Y", "N")
            odocset.EnableextHospitalRef = IIf(ChkEnableExtHospital.Checked = True, "Y", "N")
            odocset.RadiologyType = cmbRadType.SelectedValue
            odocset.ShowRadfavlist = IIf(chkShowRadfavlist.Checked = True, "Y", "N")
            ohosset.ShowNSIplist = IIf(ChkShowNS.Checked = True, "Y", "N")
            ohosset.physioadvancebookingonschedule = IIf(chkphyopadvancebok.Checked = True, "Y", "N")
            ohosset.physiocrossvisitautoconvert = IIf(chkautocrossvisitphysio.Checked = True, "Y", "N")
            ohosset.physioipautoscheduledefault = IIf(chkipautoscheduledefault.Checked = True, "Y", "N")
            ohosset.physiodocde = hdnphysiotherapist.Value.Trim
            odocset.ShowSecondaryDesc = IIf(chkShowSecondaryDesc.Checked = True, "Y", "N")
            odocset.ClaimFormAttach = IIf(chkClaimFormAttachReq.Checked = True, "Y", "N")
            odocset.PrevInvgstAlert = IIf(chkPrevInvgstAlert.Checked = True, "Y", "N")
            odocset.PrevPrescAlert = IIf(chkPrevPrescAlert.Checked = True, "Y", "N")
            odocset.ToothNoInvgst = IIf(chkToothNoInvgst.Checked = True, "Y", "N")
            ' SelectedItem is Nothing when the dropdown has no items. Reading Value then throws,
            ' and the catch returns False.
            odocset.TokenDispTV = ddlModeOFCall.SelectedItem.Value
            odocset.LoadDeptWisePrcdAndMedc = chkDeptWisePrcdAndMed.Checked

            odocset.LoadHistory = IIf(chkLoadHistory.Checked = True, "Y", "N")
            odocset.chkBeingSeenOpt = IIf(chkBeingSeenOpt.Checked = True, "Y", "N")
            odocset.ShowLabResultsInRightPanel = IIf(chkshowLabResultsinRP.Checked = True, "Y", "N")
            odocset.ShowVitalsInRightPanel = IIf(chkshowvitalsinRP.Checked = True, "Y", "N")
            odocset.ConsultType = IIf(chkConsultType.Checked = True, "Y", "N")
            odocset.ShowAllInvgst = chkShowAllInvgst.Checked

            odocset.EnableDuplicatePrescription = chkDuplicatePrescription.Checked
            ohosset.RadPrintFormatOption = IIf(chkRadFormatOpt.Checked = True, "Y", "N")

            ohosset.ShowPatientTypeInList = IIf(chkShowPatType.Checked = True, "Y", "N")
            odocset.SignificantNKA = IIf(chkSignificantNKA.Checked = True, "Y", "N")
            odocset.ShowInvPendingRequest = IIf(chkShowInvPendingRequest.Checked = True, "Y", "N")
            odocset.DisablePharmSendReqSelection = IIf(ChkdisablePharmreqSel.Checked = True, "Y", "N")
            odocset.PrevGenericAlert = IIf(chkPrevGenericalert.Checked = True, "Y", "N")

            ohosset.Pharmacywisemedicine = chkpharmacywisemedi.Checked
            ohosset.ConsultReqToMRD = IIf(chkConsultReqMrd.Checked = True, "Y", "N")
            ohosset.Docwisepatremarks = IIf(chkDDocwisepatRemarks.Checked = True, "Y", "N")

            ohosset.ShowAdmitDateInList = IIf(chkShowAdmitDate.Checked = True, "Y", "N")
            ohosset.HideInvgstPrescRates = IIf(chkShowOrHideRates.Checked = True, "Y", "N")

            odocset.Mlcmark = IIf(chkmlcmark.Checked = True, "Y", "N")
            odocset.OrderByToken = IIf(ChkTokenOrdr.Checked = True, "Y", "N")

            ohosset.ReadytoViewSMS = IIf(chkReadytoViewSMS.Checked = True, "Y", "N")
            ' The hours box uses the Val/CInt pattern: "24" saves as 24, and blank saves as 0.
            ohosset.SMSResendTimeLimitInHrs = CInt(Val(txtSMSResendHours.Value))

            ohosset.ShowRemarksinAllergy = chkShowAllergyRemark.Checked

            odocset.AutoRefVisit = IIf(ChkRefAutoVisit.Checked = True, "Y", "N")

            odocset.OPPrecUOMNonMandatory = chkUOM.Checked
            odocset.OPPrecRouteNonMandatory = chkRoute.Checked
            odocset.OPPrecPeriodNonMandatory = chkPeriod.Checked
            odocset.ShowAllFrequency = chkShowAllFrequency.Checked
            ohosset.ShowOtherDiagnosis = chkShowOtherdiagnosis.Checked

            odocset.DefaultPharmacyNotNeeded = chkNoNeedDefltPharmacy.Checked
            odocset.AlleryAlertIfNonConsulted = chkAlleryAlertIfNonConsult.Checked
            ' This dropdown is filled by LoadOutletForChartRequest. When "--Select--" is chosen
            ' the saved value is "0", and when the list has no items it is an empty string.
            ohosset.OutletForEMRReq = cmbMedOutlet.SelectedValue
            odocset.VitalDrSpecific = chkDrOnlyVital.Checked

            odocset.HideTreatmentSummHospitalHead = IIf(chkSummaryHospHeader.Checked = True, "Y", "N")
            odocset.HideTreatmentSummDrHead = IIf(chkSummaryDrHeader.Checked = True, "Y", "N")
            odocset.HidePrescHospitalHead = IIf(chkPrescHospHeader.Checked = True, "Y", "N")
            odocset.HidePrescDrHead = IIf(chkPrescDrHeader.Checked = True, "Y", "N")
            odocset.DisplayPrevOthDiag = IIf(chkPrevOtherdiag.Checked = True, "Y", "N")

            ' The chosen format is turned into a number with Val/CInt, so an unset value saves as
            ' 0.
            odocset.OperationNoteFormat = CInt(Val(optOpNoteFormat.Value))
            odocset.HideLabresultsInSummary = IIf(chkHideresultTreatment.Checked = True, "Y", "N")
            odocset.ExternalLabRequest = IIf(chkMailExternalLab.Checked = True, "Y", "N")
            odocset.ExternalPharmacyRequest = IIf(chkMailExternalPharmacy.Checked = True, "Y", "N")

            odocset.DefaultHistoryDisplay = IIf(chkDefaultHistory.Checked = True, "Y", "N")
            odocset.HistoryAllDepartment = IIf(chkAllDepartment.Checked = True, "Y", "N")
            odocset.ShowAllPharmacyStockInPresc = IIf(chkStockAllPharmacy.Checked = True, "Y", "N")
            odocset.OPPrecRemarkNonMandatory = chkRemark.Checked

            ' One field carries both the on/off state and the mode. When the box is ticked it
            ' holds the selected time type, and otherwise it holds "N".
            If ChkApptimePatlist.Checked = True Then
                odocset.ShowAppointmentTimeinPatList = ddlAppTimeType.SelectedValue
            Else
                odocset.ShowAppointmentTimeinPatList = "N"
            End If

            odocset.ShowSummaryinTS = IIf(chkShowSummaryinTS.Checked = True, "Y", "N")
            odocset.ShowHistoryinTS = IIf(chkShowHistoryinTS.Checked = True, "Y", "N")
            odocset.ShowIpNotesinTS = IIf(chkShowIpNotesinTS.Checked = True, "Y", "N")
            odocset.ShowDischargeSummaryinTS = IIf(chkShowDSinTS.Checked = True, "Y", "N")

            ' Doctor settings are saved first. Their result is kept and then combined with the
            ' hospital save.
            blnStatus = objsetbll.SaveDoctorSettings(odocset)
            ' With And, the hospital save runs even if the doctor save returned False. For
            ' example, True from the hospital and False from the doctor gives False.
            blnStatus = objsetbll.SaveHospitalSettings(ohosset) And blnStatus


            ' Called after both settings saves and before the vital favourites are saved, so its
            ' work sees the settings just written.
            ViewDoctorFavourites()
            ' The favourites save also runs whatever the earlier results were, and its result is
            ' joined into the overall status.
            blnStatus = SaveVitalFavorites() And blnStatus

            ' The vitals ranges are loaded again with empty filters, the same call Page_Load makes
            ' on first load, so the page reflects the saved settings.
            LoadVitalsRange("", "")

            Return blnStatus
        Catch ex As Exception
            ' Same log format as the page loaders. Returning False lets the caller treat an
            ' exception like a failed save.
            _genFun.AddToLogFile("Method : " + System.Reflection.MethodInfo.GetCurrentMethod().Name + " , Exception: " + ex.Message + " Exception Path : " + HttpContext.Current.Request.RawUrl, ex, "", "")
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Builds a map from vital column key to a fixed position number for each ticked vital, then
    ''' saves it as the doctor's favourites. Unticked vitals are left out, so with none ticked an
    ''' empty map is saved. For example, ticking only Pulse and SpO2 sends {OPN_PULSE: 2, SPO2: 14}.
    ''' Each key is added at most once, so Add never meets a duplicate.
    ''' </summary>
    Private Function SaveVitalFavorites() As Boolean


        Dim objSetBll As New SettingsBLL
        Dim blnStatus As Boolean = True
        ' The number stored with each key is its fixed place in the list, 1 to 19. It does not
        ' depend on how many vitals are ticked.
        Dim dicvitals As New Dictionary(Of String, Integer)

        Try

            If ChkTemperature.Checked = True Then
                dicvitals.Add("OPN_TEMPRATURE", 1)
            End If

            If ChkPulse.Checked = True Then
                dicvitals.Add("OPN_PULSE", 2)
            End If

            If ChkRespiration.Checked = True Then
                dicvitals.Add("OPN_RESPIRATION", 3)
            End If

            If ChkBPSBP.Checked = True Then
                dicvitals.Add("OPN_SBP", 4)
            End If

            If ChkBPDBP.Checked = True Then
                dicvitals.Add("OPN_DBP", 5)
            End If

            If ChkWeight.Checked = True Then
                dicvitals.Add("OPN_WEIGHT", 6)
            End If

            If ChkHeight.Checked = True Then
                dicvitals.Add("OPN_HEIGHT", 7)
            End If

            If ChkHR.Checked = True Then
                dicvitals.Add("HR", 8)
            End If

            If ChkBirthWeight.Checked = True Then
                dicvitals.Add("OPN_BIRTHWEIGHT", 9)
            End If

            If ChkWaistCircum.Checked = True Then
                dicvitals.Add("WC", 10)
            End If

            If ChkHipCircum.Checked = True Then
                dicvitals.Add("HIP_CIRC", 11)
            End If

            If ChkMidArmCiricum.Checked = True Then
                dicvitals.Add("MIDARM_CIRC", 12)
            End If

            If ChkHeadNeckCiricum.Checked = True Then
                dicvitals.Add("HEADNECK_CIRC", 13)
            End If

            If ChkSpo.Checked = True Then
                dicvitals.Add("SPO2", 14)
            End If

            If ChkCRT.Checked = True Then
                dicvitals.Add("CRT", 15)
            End If

            If ChkBGlevel.Checked = True Then
                dicvitals.Add("BLOOD_GLUCOSE", 16)
            End If

            If ChkPainScore.Checked = True Then
                dicvitals.Add("PAINSCORE_VITAL", 17)
            End If

            If ChkHC.Checked = True Then
                dicvitals.Add("HC", 18)
            End If

            If ChkEws.Checked = True Then
                dicvitals.Add("EWS", 19)
            End If


            ' The favourites are saved against the doctor code in Session("Docode"), the same key
            ' SaveSettings uses for the doctor settings.
            blnStatus = objSetBll.SaveDotorFavorites(dicvitals, Session("Docode"))


            Return blnStatus

        Catch ex As Exception
            _genFun.AddToLogFile("Method : " + System.Reflection.MethodInfo.GetCurrentMethod().Name + " , Exception: " + ex.Message + " Exception Path : " + HttpContext.Current.Request.RawUrl, ex, "", "")

            Return False
        End Try

    End Function

    ''' <summary>
    ''' Saves the doctors listed in the repeater as the marking for one user, along with the one
    ''' ticked as default and the IP/OP/both scope. An empty repeater returns False without calling
    ''' the save.
    ''' </summary>
    Private Function SaveDoctorMarking() As Boolean
        Dim objSetBll As New SettingsBLL
        Dim blnStatus As Boolean = True
        Dim DefaultDoctorCode As String = ""
        Dim DoctorCode As String = ""
        Dim usType As String = ""
        Dim oDoctorMarking As New List(Of DoctorMarkingDto)
        Try

            If rptDoctor.Items.Count = 0 Then
                blnStatus = False
            Else
                ' A comma goes before every code except the first, so rows A, B, C give "A,B,C".
                For i As Integer = 0 To rptDoctor.Items.Count - 1
                    If i <> 0 Then
                        DoctorCode = DoctorCode + ","
                    End If
                    DoctorCode = DoctorCode + DirectCast(rptDoctor.Items(i).FindControl("rptDoctorCode"), HtmlInputHidden).Value

                    ' If several rows are ticked, the last ticked row becomes the default. If none
                    ' are ticked, the default code stays "".
                    Dim chk As HtmlInputCheckBox = rptDoctor.Items(i).FindControl("chkDMaking")
                    If chk.Checked = True Then
                        DefaultDoctorCode = DirectCast(rptDoctor.Items(i).FindControl("rptDoctorCode"), HtmlInputHidden).Value
                    End If

                Next
                ' "I" is for IP, "O" is for OP, and "" is for both. If no radio is checked, usType
                ' also stays "", which is the same as both.
                If rdoIPDocMarking.Checked = True Then
                    usType = "I"
                ElseIf rdoOPDocMarking.Checked = True Then
                    usType = "O"
                ElseIf rdoBothDocMarking.Checked = True Then
                    usType = ""
                End If
                ' A second pass over the same rows builds one DTO per row. Its slno is the row
                ' index starting at 0, so the saved order follows the repeater order, and every
                ' row shares the same usType.
                For i As Integer = 0 To rptDoctor.Items.Count - 1
                    Dim oDrMark As New DoctorMarkingDto
                    oDrMark.slno = i
                    oDrMark.DoCode = DirectCast(rptDoctor.Items(i).FindControl("rptDoctorCode"), HtmlInputHidden).Value
                    oDrMark.usType = usType
                    oDoctorMarking.Add(oDrMark)
                Next


                ' The user code is read from the hidUserCode hidden field rather than the session,
                ' while the hospital code comes from Session("HoCode"). Both the joined code
                ' string and the ordered list are passed.
                blnStatus = objSetBll.SaveUsersDoctorMarking(hidUserCode.Value, DoctorCode, DefaultDoctorCode, Session("HoCode"), usType, oDoctorMarking)
            End If

            ' Returns the save method's result, or False when the repeater was empty.
            Return blnStatus

        Catch ex As Exception
            _genFun.AddToLogFile("Method : " + System.Reflection.MethodInfo.GetCurrentMethod().Name + " , Exception: " + ex.Message + " Exception Path : " + HttpContext.Current.Request.RawUrl, ex, "", "")

            Return False
        End Try

    End Function


End Class
