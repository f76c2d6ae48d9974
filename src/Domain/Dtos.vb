Namespace Cylaza.Mediware.CAS.Domain

    ''' <summary>
    ''' One doctor's settings on the settings page, plus the lab test codes of the APACHE II settings.
    ''' Flags the page compares with "Y" (or "True") are strings; String properties start as "".
    ''' </summary>
    Public Class DoctorSettingsDto
        Public Property UserCode As String = ""
        Public Property DoCode As String = ""
        Public Property AutoAdviceNumberCalculation As Boolean
        Public Property ShowAllGeneric As Boolean
        Public Property ShowAllMedicine As Boolean
        Public Property IdleTimoutMinutes As String = ""
        Public Property BlockDataEditDays As Integer
        Public Property BlockDataEditHours As String = ""
        Public Property DataAccessDays As String = ""
        Public Property ViewDiagnosisInTreatmentSummary As Boolean
        Public Property AnyWhereSearch As Boolean
        Public Property ExternalMedicineDefault As Boolean
        Public Property FixedConsultPanel As Integer
        Public Property ShowAllDiagnosis As Boolean
        Public Property Pharmacy As String = ""
        Public Property ERPharmacy As String = ""
        Public Property IPPharmacy As String = ""
        Public Property SendMedReqToNS As Boolean
        Public Property AllergyDisplay As Boolean
        Public Property DynamicPageInSentencDisplay As Boolean
        Public Property DoctorDiagMandatory As String = ""
        Public Property OtherDiagMandatory As String = ""
        Public Property AutoPrescSelection As String = ""
        Public Property DrugMarkWithoutTime As String = ""
        Public Property NsListSelect As Boolean
        Public Property DefaultRefTransPatient As Boolean
        Public Property HideOPResultView As Boolean
        Public Property HidePrescriptionColumns As Boolean
        Public Property PrescColumnsMandatory As Boolean
        Public Property HideDiagnosisMessage As Boolean
        Public Property HideVerbalAndDrugStatus As Boolean
        Public Property SetColorForPrescStatus As Boolean
        Public Property LoadIPPrescriptions As Boolean
        Public Property AllergyMandatory As Boolean
        Public Property AutoRefresh As Boolean
        Public Property ShowAllTPRValues As Boolean
        Public Property ShowConsumableToDrugMarking As Boolean
        Public Property DigitalSignNeeded As Boolean
        Public Property DefaultDocLabel As String = ""
        Public Property ComplainExamManageFavour As Boolean
        Public Property HideScheduleTime As Boolean
        Public Property EnableTextSelection As Boolean
        Public Property ShowStoreStock As Boolean
        Public Property ShowStockStatus As Boolean
        Public Property DisablePharmacySelection As Boolean
        Public Property DoctrWisePatientSearch As Boolean
        Public Property NewPrescTemplateStyle As String = ""
        Public Property HideSecLinevitals As Boolean
        Public Property DisableAllergyAlert As Boolean
        Public Property RemarksdosagecolMandatory As Boolean
        Public Property PrescRegLang As String = ""
        Public Property ShowProcViaICD As Boolean
        Public Property EnableAgeGroupMedBlock As Boolean
        Public Property ShowSignificantData As Boolean
        Public Property EnableProcRateEditing As Boolean
        Public Property LoadPrevDynData As Boolean
        Public Property DispToken As String = ""
        Public Property WithPtno As String = ""
        Public Property WithPtName As String = ""
        Public Property EnableStopConsult As String = ""
        Public Property EnableextHospitalRef As String = ""
        Public Property RadiologyType As String = ""
        Public Property ShowRadfavlist As String = ""
        Public Property ShowSecondaryDesc As String = ""
        Public Property ClaimFormAttach As String = ""
        Public Property LoadDeptWisePrcdAndMedc As Boolean
        Public Property PrevInvgstAlert As String = ""
        Public Property PrevPrescAlert As String = ""
        Public Property ToothNoInvgst As String = ""
        Public Property TokenDispTV As String = ""
        Public Property LoadHistory As String = ""
        Public Property chkBeingSeenOpt As String = ""
        Public Property ShowLabResultsInRightPanel As String = ""
        Public Property ShowVitalsInRightPanel As String = ""
        Public Property ConsultType As String = ""
        Public Property SignificantNKA As String = ""
        Public Property ShowInvPendingRequest As String = ""
        Public Property Mlcmark As String = ""
        Public Property EnableDuplicatePrescription As Boolean
        Public Property PrevGenericAlert As String = ""
        Public Property ShowAllInvgst As Boolean
        Public Property DisablePharmSendReqSelection As String = ""
        Public Property OrderByToken As String = ""
        Public Property AutoRefVisit As String = ""
        Public Property OPPrecUOMNonMandatory As Boolean
        Public Property OPPrecRouteNonMandatory As Boolean
        Public Property OPPrecPeriodNonMandatory As Boolean
        Public Property ShowAllFrequency As Boolean
        Public Property DefaultPharmacyNotNeeded As Boolean
        Public Property AlleryAlertIfNonConsulted As Boolean
        Public Property VitalDrSpecific As Boolean
        Public Property HideTreatmentSummHospitalHead As String = ""
        Public Property HideTreatmentSummDrHead As String = ""
        Public Property HidePrescHospitalHead As String = ""
        Public Property HidePrescDrHead As String = ""
        Public Property DisplayPrevOthDiag As String = ""
        Public Property OperationNoteFormat As Integer
        Public Property HideLabresultsInSummary As String = ""
        Public Property ExternalLabRequest As String = ""
        Public Property ExternalPharmacyRequest As String = ""
        Public Property DefaultHistoryDisplay As String = ""
        Public Property HistoryAllDepartment As String = ""
        Public Property ShowAllPharmacyStockInPresc As String = ""
        Public Property OPPrecRemarkNonMandatory As Boolean
        Public Property ShowAppointmentTimeinPatList As String = ""
        Public Property ShowSummaryinTS As String = ""
        Public Property ShowHistoryinTS As String = ""
        Public Property ShowIpNotesinTS As String = ""
        Public Property ShowDischargeSummaryinTS As String = ""
        Public Property ArterialpH As String = ""
        Public Property SerumSodium As String = ""
        Public Property SerumPotassium As String = ""
        Public Property Haematocrit As String = ""
        Public Property SerumCreatinineWith As String = ""
        Public Property SerumCreatinineWithOut As String = ""
        Public Property WBC As String = ""
        Public Property ApacheAsnSlno As String = ""
    End Class

    ''' <summary>
    ''' The hospital-wide settings on the settings page. String properties start as "".
    ''' </summary>
    Public Class HospitalSettingsDto
        Public Property UserCode As String = ""
        Public Property HospitalCode As String = ""
        Public Property AlertOnInvestgationGiven As Boolean
        Public Property AlertOnMedicineGiven As Boolean
        Public Property EnableInvgstRequest As Boolean
        Public Property SendMedRequestToPharmacy As Boolean
        Public Property EnableIpMedcRequest As Boolean
        Public Property IsOnceOnlyDrug As Boolean
        Public Property HidePrescColumns As Boolean
        Public Property LoadHospitalHeadInDS As Boolean
        Public Property OuCodeForChartReqst As String = ""
        Public Property OpVisitCounter As String = ""
        Public Property CheckMedGen As Boolean
        Public Property Checkdynentry As Boolean
        Public Property chkGenericnameonly As Boolean
        Public Property HideDynForms As Boolean
        Public Property DefaultUnitOfTemp As String = ""
        Public Property EnablePACSButton As Boolean
        Public Property PacsLink As String = ""
        Public Property PacsUserName As String = ""
        Public Property PacsPassword As String = ""
        Public Property IdleTimoutMinutesCareDesk As Integer
        Public Property physioadvancebookingonschedule As String = ""
        Public Property physiocrossvisitautoconvert As String = ""
        Public Property physioipautoscheduledefault As String = ""
        Public Property physiodocde As String = ""
        Public Property DichargeHours As String = ""
        Public Property MeldCreatinine As String = ""
        Public Property MeldBilirubin As String = ""
        Public Property MeldINR As String = ""
        Public Property MeldSodium As String = ""
        Public Property EnableDrugSchedule As Boolean
        Public Property AutoReqConversion As Boolean
        Public Property ShowTimeWiseTabresult As Boolean
        Public Property ShowUserLog As Boolean
        Public Property ShowNSIplist As String = ""
        Public Property RadPrintFormatOption As String = ""
        Public Property ShowPatientTypeInList As String = ""
        Public Property ShowAdmitDateInList As String = ""
        Public Property HideInvgstPrescRates As String = ""
        Public Property Pharmacywisemedicine As Boolean
        Public Property ConsultReqToMRD As String = ""
        Public Property Docwisepatremarks As String = ""
        Public Property ReadytoViewSMS As String = ""
        Public Property SMSResendTimeLimitInHrs As Integer
        Public Property ShowRemarksinAllergy As Boolean
        Public Property ShowOtherDiagnosis As Boolean
        Public Property OutletForEMRReq As String = ""
    End Class

    ''' <summary>
    ''' The normal and panic ranges of the vital signs for one age group and gender. A range value
    ''' that is never assigned stays Nothing and is stored as NULL; AgrGroupCode and Gender "" mean
    ''' none.
    ''' </summary>
    Public Class VitalSettingsDto
        Public Property UserCode As String = ""
        Public Property AgrGroupCode As String = ""
        Public Property Gender As String = ""
        Public Property TempNormalValMax As Nullable(Of Decimal)
        Public Property TempNormalValMin As Nullable(Of Decimal)
        Public Property PulseNormalValMax As Nullable(Of Decimal)
        Public Property PulseNormalValMin As Nullable(Of Decimal)
        Public Property RespirationNormalValMax As Nullable(Of Decimal)
        Public Property RespirationNormalValMin As Nullable(Of Decimal)
        Public Property SBPNormalValMax As Nullable(Of Decimal)
        Public Property SBPNormalValMin As Nullable(Of Decimal)
        Public Property DBPNormalValMax As Nullable(Of Decimal)
        Public Property DBPNormalValMin As Nullable(Of Decimal)
        Public Property WeightMaxValue As Nullable(Of Decimal)
        Public Property WeightMinValue As Nullable(Of Decimal)
        Public Property HeightMaxValue As Nullable(Of Decimal)
        Public Property HeightMinValue As Nullable(Of Decimal)
        Public Property HrMaxVal As Nullable(Of Decimal)
        Public Property HrMinVal As Nullable(Of Decimal)
        Public Property BirthWeightMaxVal As Nullable(Of Decimal)
        Public Property BirthWeightMinVal As Nullable(Of Decimal)
        Public Property WaistCircumMax As Nullable(Of Decimal)
        Public Property WaistCircumMin As Nullable(Of Decimal)
        Public Property EwsMax As Nullable(Of Decimal)
        Public Property EwsMin As Nullable(Of Decimal)
        Public Property HipCircumMax As Nullable(Of Decimal)
        Public Property HipCircumMin As Nullable(Of Decimal)
        Public Property MidArmCircumMax As Nullable(Of Decimal)
        Public Property MidArmCircumMin As Nullable(Of Decimal)
        Public Property Spo2NorValMax As Nullable(Of Decimal)
        Public Property Spo2NorValMin As Nullable(Of Decimal)
        Public Property CrtMaxValue As Nullable(Of Decimal)
        Public Property CrtMinValue As Nullable(Of Decimal)
        Public Property BloodGloucoseMaxVal As Nullable(Of Decimal)
        Public Property BloodGloucoseMinVal As Nullable(Of Decimal)
        Public Property PainScoreMaxVal As Nullable(Of Decimal)
        Public Property PainScoreMinVal As Nullable(Of Decimal)
        Public Property HeadCircumMaxVal As Nullable(Of Decimal)
        Public Property HeadCircumMinVal As Nullable(Of Decimal)
        Public Property ApgarScoreMaxVal As Nullable(Of Decimal)
        Public Property ApgarScoreMinVal As Nullable(Of Decimal)
        Public Property AbdominalGirthMaxVal As Nullable(Of Decimal)
        Public Property AbdominalGirthMinVal As Nullable(Of Decimal)
        Public Property HeadNeckCircmMax As Nullable(Of Decimal)
        Public Property HeadNeckCircmMin As Nullable(Of Decimal)
        Public Property TempPanicMax As Nullable(Of Decimal)
        Public Property TempPanicMin As Nullable(Of Decimal)
        Public Property PulsePanicMax As Nullable(Of Decimal)
        Public Property PulsePanicMin As Nullable(Of Decimal)
        Public Property RespirationPanicMax As Nullable(Of Decimal)
        Public Property RespirationPanicMin As Nullable(Of Decimal)
        Public Property SBPPanicMax As Nullable(Of Decimal)
        Public Property SBPPanicMin As Nullable(Of Decimal)
        Public Property DBPPanicMax As Nullable(Of Decimal)
        Public Property DBPPanicMin As Nullable(Of Decimal)
        Public Property WeightPanicMax As Nullable(Of Decimal)
        Public Property WeightPanicMin As Nullable(Of Decimal)
        Public Property HeightPanicMax As Nullable(Of Decimal)
        Public Property HeightPanicMin As Nullable(Of Decimal)
        Public Property HrPanicMax As Nullable(Of Decimal)
        Public Property HrPanicMin As Nullable(Of Decimal)
        Public Property BirthWeightPanicMax As Nullable(Of Decimal)
        Public Property BirthWeightPanicMin As Nullable(Of Decimal)
        Public Property WaistCircumPanicMax As Nullable(Of Decimal)
        Public Property WaistCircumPanicMin As Nullable(Of Decimal)
        Public Property HipCircumPanicMax As Nullable(Of Decimal)
        Public Property HipCircumPanicMin As Nullable(Of Decimal)
        Public Property EwsPanicMax As Nullable(Of Decimal)
        Public Property EwsPanicMin As Nullable(Of Decimal)
        Public Property MidArmCircumPanicMax As Nullable(Of Decimal)
        Public Property MidArmCircumPanicMin As Nullable(Of Decimal)
        Public Property Spo2PanicMax As Nullable(Of Decimal)
        Public Property Spo2PanicMin As Nullable(Of Decimal)
        Public Property CrtPanicMax As Nullable(Of Decimal)
        Public Property CrtPanicMin As Nullable(Of Decimal)
        Public Property BloodGloucosePanicMax As Nullable(Of Decimal)
        Public Property BloodGloucosePanicMin As Nullable(Of Decimal)
        Public Property PainScorePanicMax As Nullable(Of Decimal)
        Public Property PainScorePanicMin As Nullable(Of Decimal)
        Public Property HeadCircumPanicMax As Nullable(Of Decimal)
        Public Property HeadCircumPanicMin As Nullable(Of Decimal)
        Public Property ApgarScorePanicMax As Nullable(Of Decimal)
        Public Property ApgarScorePanicMin As Nullable(Of Decimal)
        Public Property AbdominalGirthPanicMax As Nullable(Of Decimal)
        Public Property AbdominalGirthPanicMin As Nullable(Of Decimal)
        Public Property HeadNeckCircmPanicMax As Nullable(Of Decimal)
        Public Property HeadNeckCircmPanicMin As Nullable(Of Decimal)
    End Class

    ''' <summary>
    ''' One doctor in a user's doctor marking list; usType is "O", "I" or "" (both).
    ''' </summary>
    Public Class DoctorMarkingDto
        Public Property slno As Integer
        Public Property DoCode As String = ""
        Public Property usType As String = ""
    End Class

    ''' <summary>
    ''' A hospital row.
    ''' </summary>
    Public Class HospitalDto
        Public Property HospitalCode As String = ""
    End Class

End Namespace
