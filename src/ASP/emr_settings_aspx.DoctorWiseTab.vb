Option Strict On
Option Explicit On

Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Partial Public Class EMR_Default

    '''<summary>
    '''UpdatePanel4 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents UpdatePanel4 As Global.System.Web.UI.UpdatePanel

    '''<summary>
    '''tab2 control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents tab2 As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''rdoOPDocMarking control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents rdoOPDocMarking As Global.System.Web.UI.HtmlControls.HtmlInputRadioButton

    '''<summary>
    '''rdoIPDocMarking control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents rdoIPDocMarking As Global.System.Web.UI.HtmlControls.HtmlInputRadioButton

    '''<summary>
    '''rdoBothDocMarking control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents rdoBothDocMarking As Global.System.Web.UI.HtmlControls.HtmlInputRadioButton

    '''<summary>
    '''txtUserName control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtUserName As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''hidUserCode control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents hidUserCode As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''btnDoctor control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents btnDoctor As Global.System.Web.UI.HtmlControls.HtmlInputButton

    '''<summary>
    '''txtDoctorName control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtDoctorName As Global.System.Web.UI.HtmlControls.HtmlInputText

End Class

Namespace ASP
Partial Public Class emr_settings_aspx
    Inherits Global.EMR_Default

    ''' <summary>
    ''' Builds the content of the UpdatePanel4 template into the container the panel passes in. It
    ''' lays out alternating markup and input controls in one fixed sequence. Each input comes from
    ''' its own builder method, is held in a local just long enough to be appended, and is then
    ''' added through IParserAccessor. The order of the AddParsedSubObject calls is the order the
    ''' page renders, so each setting's place on the tab is decided only by where its two lines sit
    ''' in this method.
    ''' </summary>
    <DebuggerNonUserCode>
    Private Sub __BuildControl__control11(ByVal __ctrl As Control)
        ' The locals are grouped by control type, not by screen position. Each one is written once
        ' by a builder call and read once by the AddParsedSubObject call that follows it. None is
        ' used after that, so none of these controls stays reachable through this method once it
        ' returns.
        Dim ctlTxtAutoSrnLockIdleTime As HtmlInputText
        Dim ctlChkAllDepartment, ctlChkShowAllTPR, ctlChkPrescStatusColor, ctlChkShowPrecConsumable, ctlChkShowHideScheduleTime As HtmlInputCheckBox
        Dim ctlDdlFedfIPPharmacy As DropDownList
        Dim ctlCmbPrescTemplate As HtmlSelect
        Dim ctlChkLoadIpPresc, ctlChkDynamicPage, ctlChkOpLastVisitEntry, ctlChkDeptWisePrcdAndMed, ctlChkDoctrWisePatientSearch, ctlChkAlleryAlertIfNonConsult, ctlChkDrOnlyVital As HtmlInputCheckBox
        Dim ctlTxtDefaultDoctorLabel As HtmlInputText
        Dim ctlChkShowAllDiagnosis, ctlChkShowDiagHistory, ctlChkDocDiagnosisMandatory, ctlChkOtherDiagMandatory As HtmlInputCheckBox
        Dim ctlDdlFixPanel As HtmlSelect
        Dim ctlChkShowAllInvgst, ctlChkShowProcFrmMappedICD, ctlChkProRateEdit, ctlChkShowSecondaryDesc, ctlChkClaimFormAttachReq, ctlChkPrevInvgstAlert, ctlChkToothNoInvgst As HtmlInputCheckBox
        Dim ctlCmbRadType As DropDownList
        Dim ctlChkShowRadfavlist, ctlChkHideresultTreatment, ctlChkHideOPResultView, ctlChkMailExternalLab, ctlChkShowAllGenerics, ctlChkShowAllMedicines, ctlChkShowAllFrequency, ctlChkEnableAutoNumCal, ctlChkEnableAnyWhereSearch, ctlChkAllergyDisplay, ctlChkStoreStockDisplay, ctlChkStockStatusDisplay, ctlChkStockAllPharmacy As HtmlInputCheckBox
        Dim ctlOptOpNoteFormat As HtmlSelect
        Dim ctlChkAgeWiseMedCheck, ctlChkPrevPrescAlert, ctlChkDuplicatePrescription, ctlChkPrevGenericAlert, ctlChkDisablePharmacySelection, ctlChkDisableAllergyAlert, ctlChkNoNeedDefltPharmacy, ctlChkAllergyMandatory, ctlChkMailExternalPharmacy, ctlChkAutoRefresh, ctlChkDigitalSig, ctlChkBeingSeenOpt, ctlChkTokenOrdr, ctlChkConsultType, ctlChkEnableExtHospital, ctlChkDispToken, ctlChkDispPtno, ctlChkDispPtName As HtmlInputCheckBox
        Dim ctlDdlModeOFCall As DropDownList
        Dim ctlChkApptimePatlist As HtmlInputCheckBox
        Dim ctlDdlAppTimeType As DropDownList
        Dim ctlChkEnanbleTextSelect, ctlChkDefaultSelectAllNS, ctlChkHideVerbalAndDrugStatus, ctlChkDefaultRefTransPatient As HtmlInputCheckBox
        Dim ctlTxtConsultDataEditedDays, ctlTxtConsultDataEditedHours, ctlTxtDataAccessDays As HtmlInputText
        Dim ctlDdlDefOPPharmacy, ctlDdlDefERPharmacy As DropDownList
        Dim ctlChkRegLang, ctlChkDisablePharmreqSel, ctlChkHideSecLineEntry, ctlChkExternalMedicine, ctlChkMandatorySettings, ctlChkUOM, ctlChkRoute, ctlChkPeriod, ctlChkRemark, ctlChkPrescHospHeader, ctlChkPrescDrHeader, ctlChkStopConsult, ctlChkLoadHistory, ctlChkSignificantData, ctlChkManageFaverComplainExam, ctlChkMlcMark, ctlChkShowLabResultsinRP, ctlChkSummaryHospHeader, ctlChkSummaryDrHeader, ctlChkShowSummaryinTS, ctlChkShowHistoryinTS, ctlChkShowIpNotesinTS, ctlChkShowDSinTS, ctlChkShowVitalsinRP, ctlChkDefaultHistory, ctlChkRefAutoVisit, ctlChkSignificantNKA, ctlChkShowInvPendingRequest, ctlChkPrevOtherdiag, ctlChkHideDiagDeleteMsg, ctlChkSendMedReqToNS, ctlChkAutoAdviceSelection, ctlChkDrumarkWithoutTime, ctlChkHidePrescColumns, ctlChkMandatoryColumns As HtmlInputCheckBox
        ' __ctrl is the template container. Casting it to IParserAccessor gives access to
        ' AddParsedSubObject. On a base Control, that call appends any Control it receives to
        ' Controls, so every literal and input below becomes a child of __ctrl in call order.
        Dim parser As IParserAccessor = __ctrl
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(17084, 1113, True))
        ' Each input follows the same two steps: build it, then append it straight after the
        ' literal before it. Swapping an input with its neighbouring literals moves it into the
        ' wrong cell, because those literals hold the markup on either side of it.
        ctlTxtAutoSrnLockIdleTime = __BuildControltxtAutoSrnLockIdleTime()
        parser.AddParsedSubObject(ctlTxtAutoSrnLockIdleTime)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(18197, 372, True))
        ctlDdlFixPanel = __BuildControlddlFixPanel()
        parser.AddParsedSubObject(ctlDdlFixPanel)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                            </tr>" & vbCrLf & vbCrLf & "                            <tr>" & vbCrLf & "                                <td>" & vbCrLf & "                                    "))
        ctlChkHideOPResultView = __BuildControlchkHideOPResultView()
        parser.AddParsedSubObject(ctlChkHideOPResultView)
        ' 18569 + 546 = 19115, the offset of the literal after the digital signature checkbox. The
        ' chain of resource offsets continues the same way through the long run of checkboxes
        ' below.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(18569, 546, True))
        ctlOptOpNoteFormat = __BuildControloptOpNoteFormat()
        parser.AddParsedSubObject(ctlOptOpNoteFormat)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(19115, 523, True))
        ctlChkDigitalSig = __BuildControlchkDigitalSig()
        parser.AddParsedSubObject(ctlChkDigitalSig)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(19638, 309, True))
        ctlChkEnanbleTextSelect = __BuildControlchkEnanbleTextSelect()
        parser.AddParsedSubObject(ctlChkEnanbleTextSelect)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(19947, 313, True))
        ctlChkHideSecLineEntry = __BuildControlchkHideSecLineEntry()
        parser.AddParsedSubObject(ctlChkHideSecLineEntry)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(20260, 329, True))
        ctlChkSignificantData = __BuildControlchkSignificantData()
        parser.AddParsedSubObject(ctlChkSignificantData)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(20589, 311, True))
        ctlChkDefaultHistory = __BuildControlchkDefaultHistory()
        parser.AddParsedSubObject(ctlChkDefaultHistory)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(20900, 287, True))
        ' A run of checkboxes starts here, each one framed by its own resource chunk. Lengths of
        ' roughly 280 to 340 recur between single checkboxes, while longer chunks such as 679 here
        ' sit at the points where the surrounding markup is longer.
        ctlChkAllDepartment = __BuildControlchkAllDepartment()
        parser.AddParsedSubObject(ctlChkAllDepartment)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(21187, 679, True))
        ctlChkDeptWisePrcdAndMed = __BuildControlchkDeptWisePrcdAndMed()
        parser.AddParsedSubObject(ctlChkDeptWisePrcdAndMed)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(21866, 326, True))
        ctlChkDoctrWisePatientSearch = __BuildControlchkDoctrWisePatientSearch()
        parser.AddParsedSubObject(ctlChkDoctrWisePatientSearch)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(22192, 333, True))
        ctlChkAlleryAlertIfNonConsult = __BuildControlchkAlleryAlertIfNonConsult()
        parser.AddParsedSubObject(ctlChkAlleryAlertIfNonConsult)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(22525, 332, True))
        ctlChkDrOnlyVital = __BuildControlchkDrOnlyVital()
        parser.AddParsedSubObject(ctlChkDrOnlyVital)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(22857, 465, True))
        ctlTxtDefaultDoctorLabel = __BuildControltxtdefaultDoctorLabel()
        parser.AddParsedSubObject(ctlTxtDefaultDoctorLabel)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(23322, 740, True))
        ctlChkShowAllDiagnosis = __BuildControlchkShowAllDiagnosis()
        parser.AddParsedSubObject(ctlChkShowAllDiagnosis)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(24062, 284, True))
        ctlChkShowDiagHistory = __BuildControlchkShowDiagHistory()
        parser.AddParsedSubObject(ctlChkShowDiagHistory)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(24346, 649, True))
        ' This builder's name differs only in letter case from the local it fills. VB identifiers
        ' are case-insensitive, so calls such as this one, __BuildControlchkotherdiagmandatory and
        ' __BuildControlChkAllergyDisplay bind no matter how they are cased.
        ctlChkDocDiagnosisMandatory = __BuildControlchkdocdiagnosismandatory()
        parser.AddParsedSubObject(ctlChkDocDiagnosisMandatory)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(24995, 324, True))
        ctlChkOtherDiagMandatory = __BuildControlchkotherdiagmandatory()
        parser.AddParsedSubObject(ctlChkOtherDiagMandatory)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(25319, 883, True))
        ctlChkShowAllInvgst = __BuildControlchkShowAllInvgst()
        parser.AddParsedSubObject(ctlChkShowAllInvgst)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(26202, 297, True))
        ctlChkShowProcFrmMappedICD = __BuildControlchkShowProcFrmMappedICD()
        parser.AddParsedSubObject(ctlChkShowProcFrmMappedICD)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(26499, 414, True))
        ctlChkProRateEdit = __BuildControlchkProRateEdit()
        parser.AddParsedSubObject(ctlChkProRateEdit)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(26913, 291, True))
        ctlChkShowSecondaryDesc = __BuildControlchkShowSecondaryDesc()
        parser.AddParsedSubObject(ctlChkShowSecondaryDesc)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(27204, 308, True))
        ctlChkClaimFormAttachReq = __BuildControlchkClaimFormAttachReq()
        parser.AddParsedSubObject(ctlChkClaimFormAttachReq)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(27512, 642, True))
        ctlChkPrevInvgstAlert = __BuildControlchkPrevInvgstAlert()
        parser.AddParsedSubObject(ctlChkPrevInvgstAlert)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(28154, 326, True))
        ctlChkToothNoInvgst = __BuildControlchkToothNoInvgst()
        parser.AddParsedSubObject(ctlChkToothNoInvgst)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(28480, 463, True))
        ' cmbRadType is a WebControls DropDownList, while the controls around it are HtmlControls.
        ' Both kinds are appended the same way, since AddParsedSubObject only needs a Control.
        ctlCmbRadType = __BuildControlcmbRadType()
        parser.AddParsedSubObject(ctlCmbRadType)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                            </tr>" & vbCrLf & "                            <tr>" & vbCrLf & "                                <td>" & vbCrLf & "                                    "))
        ctlChkShowRadfavlist = __BuildControlchkShowRadfavlist()
        parser.AddParsedSubObject(ctlChkShowRadfavlist)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(28943, 314, True))
        ctlChkHideresultTreatment = __BuildControlchkHideresultTreatment()
        parser.AddParsedSubObject(ctlChkHideresultTreatment)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(29257, 662, True))
        ctlChkMailExternalLab = __BuildControlchkMailExternalLab()
        parser.AddParsedSubObject(ctlChkMailExternalLab)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(29919, 856, True))
        ctlChkShowAllGenerics = __BuildControlchkShowAllGenerics()
        parser.AddParsedSubObject(ctlChkShowAllGenerics)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(30775, 281, True))
        ctlChkShowAllMedicines = __BuildControlchkShowAllMedicines()
        parser.AddParsedSubObject(ctlChkShowAllMedicines)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(31056, 283, True))
        ctlChkShowAllFrequency = __BuildControlchkShowAllFrequency()
        parser.AddParsedSubObject(ctlChkShowAllFrequency)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(31339, 284, True))
        ctlChkEnableAutoNumCal = __BuildControlchkEnableAutoNumCal()
        parser.AddParsedSubObject(ctlChkEnableAutoNumCal)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(31623, 310, True))
        ctlChkEnableAnyWhereSearch = __BuildControlchkEnableAnyWhereSearch()
        parser.AddParsedSubObject(ctlChkEnableAnyWhereSearch)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(31933, 292, True))
        ctlChkAllergyDisplay = __BuildControlChkAllergyDisplay()
        parser.AddParsedSubObject(ctlChkAllergyDisplay)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(32225, 646, True))
        ctlChkStoreStockDisplay = __BuildControlchkStoreStockDisplay()
        parser.AddParsedSubObject(ctlChkStoreStockDisplay)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(32871, 302, True))
        ctlChkStockStatusDisplay = __BuildControlchkStockStatusDisplay()
        parser.AddParsedSubObject(ctlChkStockStatusDisplay)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(33173, 370, True))
        ctlChkStockAllPharmacy = __BuildControlchkStockAllPharmacy()
        parser.AddParsedSubObject(ctlChkStockAllPharmacy)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(33543, 313, True))
        ' The prescription alert checkboxes follow one another here, each paired with its own
        ' resource chunk. Adding a new setting in this run means inserting a builder call, an
        ' append, and a literal whose markup matches the rows around it.
        ctlChkAgeWiseMedCheck = __BuildControlchkAgeWiseMedCheck()
        parser.AddParsedSubObject(ctlChkAgeWiseMedCheck)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(33856, 299, True))
        ctlChkPrevPrescAlert = __BuildControlchkPrevPrescAlert()
        parser.AddParsedSubObject(ctlChkPrevPrescAlert)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(34155, 324, True))
        ctlChkDuplicatePrescription = __BuildControlchkDuplicatePrescription()
        parser.AddParsedSubObject(ctlChkDuplicatePrescription)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(34479, 310, True))
        ctlChkPrevGenericAlert = __BuildControlchkPrevGenericalert()
        parser.AddParsedSubObject(ctlChkPrevGenericAlert)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(34789, 689, True))
        ctlChkDisablePharmacySelection = __BuildControlchkDisablePharmacySelection()
        parser.AddParsedSubObject(ctlChkDisablePharmacySelection)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(35478, 339, True))
        ctlChkDisableAllergyAlert = __BuildControlchkDisableAllergyAlert()
        parser.AddParsedSubObject(ctlChkDisableAllergyAlert)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(35817, 367, True))
        ctlChkNoNeedDefltPharmacy = __BuildControlchkNoNeedDefltPharmacy()
        parser.AddParsedSubObject(ctlChkNoNeedDefltPharmacy)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(36184, 313, True))
        ctlChkAllergyMandatory = __BuildControlchkAllergyMandatory()
        parser.AddParsedSubObject(ctlChkAllergyMandatory)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(36497, 329, True))
        ctlChkMailExternalPharmacy = __BuildControlchkMailExternalPharmacy()
        parser.AddParsedSubObject(ctlChkMailExternalPharmacy)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(36826, 1240, True))
        ctlChkAutoRefresh = __BuildControlchkAutoRefresh()
        parser.AddParsedSubObject(ctlChkAutoRefresh)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(38066, 287, True))
        ctlChkBeingSeenOpt = __BuildControlchkBeingSeenOpt()
        parser.AddParsedSubObject(ctlChkBeingSeenOpt)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(38353, 368, True))
        ctlChkTokenOrdr = __BuildControlChkTokenOrdr()
        parser.AddParsedSubObject(ctlChkTokenOrdr)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(38721, 405, True))
        ctlChkConsultType = __BuildControlchkConsultType()
        parser.AddParsedSubObject(ctlChkConsultType)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(39126, 435, True))
        ctlChkEnableExtHospital = __BuildControlChkEnableExtHospital()
        parser.AddParsedSubObject(ctlChkEnableExtHospital)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(39561, 368, True))
        ' The token display group mixes inputs with inline label literals. The for values in those
        ' labels are literal strings, so clicking a label toggles its checkbox only while each for
        ' value matches the id that checkbox renders.
        ctlChkDispToken = __BuildControlchkDispToken()
        parser.AddParsedSubObject(ctlChkDispToken)
        parser.AddParsedSubObject(New LiteralControl("<label for=""chkDispToken""" & vbCrLf & "                                        style=""cursor: pointer;"">Need to display token number on external device With</label></br>" & vbCrLf & "                                    "))
        ctlChkDispPtno = __BuildControlchkdispPtno()
        parser.AddParsedSubObject(ctlChkDispPtno)
        parser.AddParsedSubObject(New LiteralControl("<label for=""chkdispPtno""" & vbCrLf & "                                        style=""cursor: pointer;"">" & vbCrLf & "                                        Patient number</label>"))
        ' The third checkbox in the group gets its label text from the next resource chunk, not
        ' from an inline literal like the two before it.
        ctlChkDispPtName = __BuildControlchkdispptname()
        parser.AddParsedSubObject(ctlChkDispPtName)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(39929, 481, True))
        ' The mode-of-call dropdown ends its row. The inline literal after it starts a new row for
        ' the appointment time option.
        ctlDdlModeOFCall = __BuildControlddlModeOFCall()
        parser.AddParsedSubObject(ctlDdlModeOFCall)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                            </tr>" & vbCrLf & "                             <tr>" & vbCrLf & "                                <td>" & vbCrLf & "                                    "))
        ctlChkApptimePatlist = __BuildControlChkApptimePatlist()
        parser.AddParsedSubObject(ctlChkApptimePatlist)
        parser.AddParsedSubObject(New LiteralControl("<label for=""ChkApptimePatlist""" & vbCrLf & "                                        style=""cursor: pointer;"">" & vbCrLf & "                                        Need to Display Appointment Time (Token Based) </label>" & vbCrLf & "                                        "))
        ctlDdlAppTimeType = __BuildControlddlAppTimeType()
        parser.AddParsedSubObject(ctlDdlAppTimeType)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(40410, 606, True))
        ctlChkDefaultSelectAllNS = __BuildControlchkDefaultSelectAllNS()
        parser.AddParsedSubObject(ctlChkDefaultSelectAllNS)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(41016, 306, True))
        ctlChkHideVerbalAndDrugStatus = __BuildControlchkHideVerbalAndDrugStatus()
        parser.AddParsedSubObject(ctlChkHideVerbalAndDrugStatus)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(41322, 333, True))
        ctlChkDefaultRefTransPatient = __BuildControlchkDefaultRefTransPatient()
        parser.AddParsedSubObject(ctlChkDefaultRefTransPatient)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(41655, 1048, True))
        ctlTxtConsultDataEditedDays = __BuildControltxtConsultDataEditedDays()
        parser.AddParsedSubObject(ctlTxtConsultDataEditedDays)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    Days" & vbCrLf & "                                    "))
        ctlTxtConsultDataEditedHours = __BuildControltxtConsultDataEditedHours()
        parser.AddParsedSubObject(ctlTxtConsultDataEditedHours)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(42703, 337, True))
        ctlTxtDataAccessDays = __BuildControltxtDataAccessDays()
        parser.AddParsedSubObject(ctlTxtDataAccessDays)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(43040, 466, True))
        ctlDdlDefOPPharmacy = __BuildControlDdlDefOPPharmacy()
        parser.AddParsedSubObject(ctlDdlDefOPPharmacy)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(43506, 424, True))
        ctlDdlDefERPharmacy = __BuildControlDdlDefERPharmacy()
        parser.AddParsedSubObject(ctlDdlDefERPharmacy)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(43930, 456, True))
        ctlChkRegLang = __BuildControlchkRegLang()
        parser.AddParsedSubObject(ctlChkRegLang)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(44386, 347, True))
        ctlChkDisablePharmreqSel = __BuildControlChkdisablePharmreqSel()
        parser.AddParsedSubObject(ctlChkDisablePharmreqSel)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(44733, 415, True))
        ctlChkExternalMedicine = __BuildControlchkExternalMedicine()
        parser.AddParsedSubObject(ctlChkExternalMedicine)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(45148, 291, True))
        ctlChkMandatorySettings = __BuildControlchkmandatorysettings()
        parser.AddParsedSubObject(ctlChkMandatorySettings)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(45439, 743, True))
        ctlChkUOM = __BuildControlchkUOM()
        parser.AddParsedSubObject(ctlChkUOM)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    <label for=""chkUOM"">" & vbCrLf & "                                        <dupper>UOM</dupper>" & vbCrLf & "                                    </label>" & vbCrLf & "                                    &nbsp&nbsp" & vbCrLf & "                                    "))
        ctlChkRoute = __BuildControlchkRoute()
        parser.AddParsedSubObject(ctlChkRoute)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    <label for=""chkRoute"">" & vbCrLf & "                                        Route</label>&nbsp&nbsp" & vbCrLf & "                                    "))
        ctlChkPeriod = __BuildControlchkPeriod()
        parser.AddParsedSubObject(ctlChkPeriod)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    <label for=""chkPeriod"">" & vbCrLf & "                                        Period</label>&nbsp&nbsp" & vbCrLf & "                                        "))
        ctlChkRemark = __BuildControlchkRemark()
        parser.AddParsedSubObject(ctlChkRemark)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(46182, 315, True))
        ctlChkPrescHospHeader = __BuildControlchkPrescHospHeader()
        parser.AddParsedSubObject(ctlChkPrescHospHeader)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(46497, 286, True))
        ctlChkPrescDrHeader = __BuildControlchkPrescDrHeader()
        parser.AddParsedSubObject(ctlChkPrescDrHeader)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(46783, 447, True))
        ctlChkStopConsult = __BuildControlchkStopConsult()
        parser.AddParsedSubObject(ctlChkStopConsult)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(47230, 285, True))
        ctlChkLoadHistory = __BuildControlchkLoadHistory()
        parser.AddParsedSubObject(ctlChkLoadHistory)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(47515, 357, True))
        ctlChkManageFaverComplainExam = __BuildControlchkManageFaverComplainExam()
        parser.AddParsedSubObject(ctlChkManageFaverComplainExam)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(47872, 349, True))
        ctlChkMlcMark = __BuildControlchkmlcmark()
        parser.AddParsedSubObject(ctlChkMlcMark)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(48221, 395, True))
        ctlChkShowLabResultsinRP = __BuildControlchkshowLabResultsinRP()
        parser.AddParsedSubObject(ctlChkShowLabResultsinRP)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(48616, 404, True))
        ctlChkSummaryHospHeader = __BuildControlchkSummaryHospHeader()
        parser.AddParsedSubObject(ctlChkSummaryHospHeader)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(49020, 311, True))
        ctlChkSummaryDrHeader = __BuildControlchkSummaryDrHeader()
        parser.AddParsedSubObject(ctlChkSummaryDrHeader)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(49331, 316, True))
        ctlChkShowSummaryinTS = __BuildControlchkShowSummaryinTS()
        parser.AddParsedSubObject(ctlChkShowSummaryinTS)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(49647, 300, True))
        ctlChkShowHistoryinTS = __BuildControlchkShowHistoryinTS()
        parser.AddParsedSubObject(ctlChkShowHistoryinTS)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(49947, 299, True))
        ctlChkShowIpNotesinTS = __BuildControlchkShowIpNotesinTS()
        parser.AddParsedSubObject(ctlChkShowIpNotesinTS)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(50246, 309, True))
        ctlChkShowDSinTS = __BuildControlchkShowDSinTS()
        parser.AddParsedSubObject(ctlChkShowDSinTS)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(50555, 456, True))
        ctlChkShowVitalsinRP = __BuildControlchkshowvitalsinRP()
        parser.AddParsedSubObject(ctlChkShowVitalsinRP)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(51011, 395, True))
        ctlChkRefAutoVisit = __BuildControlChkRefAutoVisit()
        parser.AddParsedSubObject(ctlChkRefAutoVisit)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(51406, 442, True))
        ctlChkSignificantNKA = __BuildControlchkSignificantNKA()
        parser.AddParsedSubObject(ctlChkSignificantNKA)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(51848, 516, True))
        ctlChkShowInvPendingRequest = __BuildControlchkShowInvPendingRequest()
        parser.AddParsedSubObject(ctlChkShowInvPendingRequest)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(52364, 853, True))
        ctlChkPrevOtherdiag = __BuildControlchkPrevOtherdiag()
        parser.AddParsedSubObject(ctlChkPrevOtherdiag)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(53217, 1278, True))
        ctlChkHideDiagDeleteMsg = __BuildControlchkHideDiagDeleteMsg()
        parser.AddParsedSubObject(ctlChkHideDiagDeleteMsg)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(54495, 869, True))
        ctlChkSendMedReqToNS = __BuildControlchkSendMedReqToNS()
        parser.AddParsedSubObject(ctlChkSendMedReqToNS)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(55364, 299, True))
        ctlChkAutoAdviceSelection = __BuildControlchkAutoAdviceSelection()
        parser.AddParsedSubObject(ctlChkAutoAdviceSelection)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(55663, 304, True))
        ctlChkDrumarkWithoutTime = __BuildControlchkdrumarkWithoutTime()
        parser.AddParsedSubObject(ctlChkDrumarkWithoutTime)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(55967, 304, True))
        ctlChkHidePrescColumns = __BuildControlchkHidePrescColumns()
        parser.AddParsedSubObject(ctlChkHidePrescColumns)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(56271, 633, True))
        ctlChkMandatoryColumns = __BuildControlchkMandatoryColumns()
        parser.AddParsedSubObject(ctlChkMandatoryColumns)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(56904, 346, True))
        ctlChkShowAllTPR = __BuildControlchkShowAllTPR()
        parser.AddParsedSubObject(ctlChkShowAllTPR)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(57250, 405, True))
        ctlChkPrescStatusColor = __BuildControlchkPrescStatusColor()
        parser.AddParsedSubObject(ctlChkPrescStatusColor)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(57655, 679, True))
        ctlChkShowPrecConsumable = __BuildControlChkShowPrecConsumable()
        parser.AddParsedSubObject(ctlChkShowPrecConsumable)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(58334, 350, True))
        ctlChkShowHideScheduleTime = __BuildControlchkShowHideScheduleTime()
        parser.AddParsedSubObject(ctlChkShowHideScheduleTime)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(58684, 567, True))
        ctlDdlFedfIPPharmacy = __BuildControlDdlFedfIPPharmacy()
        parser.AddParsedSubObject(ctlDdlFedfIPPharmacy)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(59251, 306, True))
        ctlCmbPrescTemplate = __BuildControlcmbpresctemplate()
        parser.AddParsedSubObject(ctlCmbPrescTemplate)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(59557, 791, True))
        ctlChkLoadIpPresc = __BuildControlchkLoadIpPresc()
        parser.AddParsedSubObject(ctlChkLoadIpPresc)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(60348, 916, True))
        ctlChkDynamicPage = __BuildControlchkDynamicPage()
        parser.AddParsedSubObject(ctlChkDynamicPage)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(61264, 285, True))
        ctlChkOpLastVisitEntry = __BuildControlchkOpLastVisitEntry()
        parser.AddParsedSubObject(ctlChkOpLastVisitEntry)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(61549, 396, True))
    End Sub

    ''' <summary>
    ''' Creates UpdatePanel4, stores it in its field and gives it a content template that wraps
    ''' __BuildControl__control11. No checkbox is created at this point. The template's controls
    ''' come into being only when the panel instantiates its content template into its container.
    ''' </summary>
    <DebuggerNonUserCode>
    Private Function __BuildControlUpdatePanel4() As UpdatePanel
        Dim ctrl As New UpdatePanel()
        ' The field is assigned before any property is set. In VB, assigning a WithEvents field
        ' attaches any Handles-clause handlers for UpdatePanel4 to this new instance.
        UpdatePanel4 = ctrl
        ' CompiledTemplateBuilder calls the BuildTemplateMethod delegate with the container each
        ' time the template is instantiated. Each instantiation therefore runs
        ' __BuildControl__control11 again and produces a fresh set of controls.
        ctrl.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control11))
        ctrl.ID = "UpdatePanel4"
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the tab2 div around UpdatePanel4. Calling this method also runs
    ''' __BuildControlUpdatePanel4, so the UpdatePanel4 field is set as a side effect of building
    ''' tab2.
    ''' </summary>
    <DebuggerNonUserCode>
    Private Function __BuildControltab2() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("div")
        tab2 = ctrl
        ctrl.ID = "tab2"
        ' display: none hides the whole tab, panel included, until the style is changed on the
        ' client. Hidden form fields are still part of the HTML and are still submitted. The line
        ' break inside the style value is treated as whitespace in CSS.
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "min-height: 380px; width: 98%; display: none;" & vbCrLf & "        margin-top: 44px; margin-left: 18px;")
        Dim updatePanel As UpdatePanel
        Dim parser As IParserAccessor = ctrl
        ' The opening chunk starts at 61945, where the template's chain ended, and is 359 long.
        ' The panel is appended right after it, so the panel renders inside the markup this chunk
        ' opens.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(61945, 359, True))
        updatePanel = __BuildControlUpdatePanel4()
        parser.AddParsedSubObject(updatePanel)
        ' The trailing literal is only a line break and indentation, so nothing follows the panel
        ' inside the div but whitespace.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the first of three radio buttons that share one pattern: set the field, set
    ''' TemplateControl, set type, ID and group name, then hide the button.
    ''' </summary>
    <DebuggerNonUserCode>
    Private Function __BuildControlrdoOPDocMarking() As HtmlInputRadioButton
        Dim ctrl As New HtmlInputRadioButton()
        rdoOPDocMarking = ctrl
        ' TemplateControl records this page as the template that contains the control.
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "radio")
        ctrl.ID = "rdoOPDocMarking"
        ' All three radio buttons use the Name rdoDocMarking, so the browser treats them as one
        ' group. Only one can be checked, and the form posts one value under that group name
        ' instead of one value per button.
        ctrl.Name = "rdoDocMarking"
        ' The button is hidden with display: none but still takes part in the form. If client code
        ' checks it, its value is submitted with the group.
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "display: none")
        Return ctrl
    End Function

    ''' <summary>
    ''' Same pattern as rdoOPDocMarking; the shared Name puts this button in the same exclusive
    ''' group.
    ''' </summary>
    <DebuggerNonUserCode>
    Private Function __BuildControlrdoIPDocMarking() As HtmlInputRadioButton
        Dim ctrl As New HtmlInputRadioButton()
        rdoIPDocMarking = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "radio")
        ctrl.ID = "rdoIPDocMarking"
        ctrl.Name = "rdoDocMarking"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "display: none")
        Return ctrl
    End Function

    ''' <summary>
    ''' Third member of the rdoDocMarking group. Because the group is exclusive, checking it on the
    ''' client unchecks either of the other two.
    ''' </summary>
    <DebuggerNonUserCode>
    Private Function __BuildControlrdoBothDocMarking() As HtmlInputRadioButton
        Dim ctrl As New HtmlInputRadioButton()
        rdoBothDocMarking = ctrl
        ctrl.TemplateControl = Me
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "radio")
        ctrl.ID = "rdoBothDocMarking"
        ctrl.Name = "rdoDocMarking"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "display: none")
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds a 250px text input and sets the txtUserName field to it. autocomplete is set to off,
    ''' so the browser offers no saved entries when typing.
    ''' </summary>
    <DebuggerNonUserCode>
    Private Function __BuildControltxtUserName() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        txtUserName = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "txtUserName"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 250px;")
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds a hidden input. Its value is never shown, but it is posted back with the form, so it
    ''' can carry a value set by script or by the Value property.
    ''' </summary>
    <DebuggerNonUserCode>
    Private Function __BuildControlhidUserCode() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        hidUserCode = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "hidUserCode"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds a hidden button with the NewButton class. Because its type is button rather than
    ''' submit, clicking it does not submit the form by itself.
    ''' </summary>
    <DebuggerNonUserCode>
    Private Function __BuildControlbtnDoctor() As HtmlInputButton
        Dim ctrl As New HtmlInputButton()
        btnDoctor = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "btnDoctor"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "button")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "display: none")
        CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
        Return ctrl
    End Function

    ''' <summary>
    ''' Matches __BuildControltxtUserName except for the width. Setting it to 100% makes the input
    ''' stretch to fill its containing element instead of using a fixed size.
    ''' </summary>
    <DebuggerNonUserCode>
    Private Function __BuildControltxtDoctorName() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        txtDoctorName = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "txtDoctorName"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        CType(ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 100%;")
        Return ctrl
    End Function

End Class
End Namespace
