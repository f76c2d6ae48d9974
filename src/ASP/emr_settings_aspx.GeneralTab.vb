Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
Partial Public Class emr_settings_aspx
    Inherits Global.EMR_Default

    ''' <summary>
    ''' Builds the span that shows save feedback. The page field spSaveSettings is pointed at the
    ''' new instance before any property is set, so the field and the returned object are the same
    ''' control. __BuildControl__control2 adds exactly this instance to the panel template.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlspSaveSettings() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("span")
        spSaveSettings = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "spSaveSettings"
        ' Attributes set through IAttributeAccessor go into the control's attribute collection and
        ' render as written. The 34% left margin is relative to the width of the containing
        ' element.
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "margin-left: 34%; color: rgb(6, 54, 82)")
        Dim parser As IParserAccessor = ctrl
        ' A whitespace literal is the span's only child when it is built. Any text or controls
        ' that other code gives the span at run time appear alongside or instead of it.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        Return ctrl
    End Function

    ''' <summary>
    ''' The checkbox builder follows the same steps as the span: create the control, assign the page
    ''' field, set TemplateControl to this page, set the ID, then set attributes. The "type"
    ''' attribute repeats the checkbox type that HtmlInputCheckBox already renders.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlChkPACS() As HtmlInputCheckBox
        Dim ctrl As New HtmlInputCheckBox()
        ChkPACS = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "ChkPACS"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        Return ctrl
    End Function

    ''' <summary>
    ''' The result-link box fills 75% of its container rather than a fixed width, so its size
    ''' follows the table cell it is placed in.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtResultlink() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        txtResultlink = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "txtResultlink"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 75%;")
        Return ctrl
    End Function

    ''' <summary>
    ''' The username and password boxes share the same fixed 200px width and 30px left margin, so
    ''' they line up one under the other in the template.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtPacsUsername() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        txtPacsUsername = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "txtPacsUsername"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 200px; margin-left: 30px;")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtPacsPassword() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        txtPacsPassword = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "txtPacsPassword"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 200px; margin-left: 30px;")
        Return ctrl
    End Function

    ''' <summary>
    ''' The creatinine text box is added to the template immediately before hidCreatinine, with only
    ''' a whitespace literal between them. The placeholder is shown by the browser only while the
    ''' box is empty.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlTxtCreatinine() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        TxtCreatinine = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "TxtCreatinine"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 300px;")
        CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Select Procedure for Creatinine")
        Return ctrl
    End Function

    ''' <summary>
    ''' The hidden input has no style because it is never displayed. Its value is still posted back
    ''' with the form, like any other input.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlhidCreatinine() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        hidCreatinine = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "hidCreatinine"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        Return ctrl
    End Function

    ''' <summary>
    ''' Bilirubin uses the same pairing as creatinine: a 300px text box with a placeholder, followed
    ''' in the template by hidbilirubin.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlTxtbilirubin() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        Txtbilirubin = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "Txtbilirubin"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 300px;")
        CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Select Procedure for Bilirubin")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhidbilirubin() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        hidbilirubin = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "hidbilirubin"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        Return ctrl
    End Function

    ''' <summary>
    ''' The INR box pairs with hidINR in the same way. Renaming either ID means changing both the
    ''' builder and the literal ordering in __BuildControl__control2.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlTxtINR() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        TxtINR = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "TxtINR"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 300px;")
        CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Select Procedure for INR")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhidINR() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        hidINR = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "hidINR"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        Return ctrl
    End Function

    ''' <summary>
    ''' The sodium box pairs with hidSodium. It is the last of the four text/hidden pairs laid out
    ''' in sequence inside the template.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlTxtSodium() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        TxtSodium = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "TxtSodium"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 300px;")
        CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Select Procedure for Sodium")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhidSodium() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        hidSodium = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "hidSodium"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        Return ctrl
    End Function

    ''' <summary>
    ''' Like the other checkboxes, this one gets no style. Its layout comes entirely from the
    ''' surrounding resource markup.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlchkphyopadvancebok() As HtmlInputCheckBox
        Dim ctrl As New HtmlInputCheckBox()
        chkphyopadvancebok = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "chkphyopadvancebok"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlchkautocrossvisitphysio() As HtmlInputCheckBox
        Dim ctrl As New HtmlInputCheckBox()
        chkautocrossvisitphysio = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "chkautocrossvisitphysio"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlchkipautoscheduledefault() As HtmlInputCheckBox
        Dim ctrl As New HtmlInputCheckBox()
        chkipautoscheduledefault = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "chkipautoscheduledefault"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        Return ctrl
    End Function

    ''' <summary>
    ''' Setting spellcheck to "false" stops the browser from marking entries in this box as
    ''' misspelled. Only this text box in the template sets it.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtphysiotherapist() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        txtphysiotherapist = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "txtphysiotherapist"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 300px;")
        CType(ctrl, IAttributeAccessor).SetAttribute("placeholder", "Select Physiotherapist")
        CType(ctrl, IAttributeAccessor).SetAttribute("spellcheck", "false")
        Return ctrl
    End Function

    ''' <summary>
    ''' This hidden field follows txtphysiotherapist in the template and is the last control added
    ''' before the closing table markup.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlhdnphysiotherapist() As HtmlInputHidden
        Dim ctrl As New HtmlInputHidden()
        hdnphysiotherapist = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "hdnphysiotherapist"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
        Return ctrl
    End Function

    ''' <summary>
    ''' Fills the UpdatePanel3 content template. It alternates literal markup with input controls,
    ''' and the order of AddParsedSubObject calls is the render order. Each
    ''' CreateResourceBasedLiteralControl range starts where the previous one ended: 0+501=501, then
    ''' 501+294=795, then 795+271=1066. The shared resource text is therefore consumed strictly in
    ''' sequence, and adding or moving a control means splitting one of these ranges at the right
    ''' offset. The True argument marks the range as ASCII-only text.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control2(ByVal container As Control)
        Dim parser As IParserAccessor = container
        ' The first range, offset 0 and length 501, is the markup that comes before the first
        ' checkbox. Every later offset builds on it.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(0, 501, True))
        Dim chkAutoReqConversionCtl As HtmlInputCheckBox = __BuildControlchkAutoReqConversion()
        parser.AddParsedSubObject(chkAutoReqConversionCtl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(501, 294, True))
        Dim chktimewisetabresultCtl As HtmlInputCheckBox = __BuildControlchktimewisetabresult()
        parser.AddParsedSubObject(chktimewisetabresultCtl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(795, 271, True))
        Dim chkShowSummaryUserlogCtl As HtmlInputCheckBox = __BuildControlchkShowSummaryUserlog()
        parser.AddParsedSubObject(chkShowSummaryUserlogCtl)
        ' The label text here is an inline literal, not a resource range, so it does not advance
        ' the offset. The next resource range therefore still begins at 1066, continuing from
        ' 795+271.
        parser.AddParsedSubObject(New LiteralControl("<label for=""chkShowSummaryUserlog"">" & vbCrLf & "                                Show User log" & vbCrLf & "                            </td>" & vbCrLf & "                        </tr>" & vbCrLf & "                        <tr>" & vbCrLf & "                            <td>" & vbCrLf & "                                "))
        Dim chkConsultReqMrdCtl As HtmlInputCheckBox = __BuildControlchkConsultReqMrd()
        parser.AddParsedSubObject(chkConsultReqMrdCtl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(1066, 359, True))
        Dim chkDDocwisepatRemarksCtl As HtmlInputCheckBox = __BuildControlchkDDocwisepatRemarks()
        parser.AddParsedSubObject(chkDDocwisepatRemarksCtl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(1425, 271, True))
        Dim chkdynformCtl As HtmlInputCheckBox = __BuildControlchkdynform()
        parser.AddParsedSubObject(chkdynformCtl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(1696, 262, True))
        Dim chkRadFormatOptCtl As HtmlInputCheckBox = __BuildControlchkRadFormatOpt()
        parser.AddParsedSubObject(chkRadFormatOptCtl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(1958, 282, True))
        Dim chkShowAllergyRemarkCtl As HtmlInputCheckBox = __BuildControlchkShowAllergyRemark()
        parser.AddParsedSubObject(chkShowAllergyRemarkCtl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(2240, 584, True))
        Dim chkReadytoViewSMSCtl As HtmlInputCheckBox = __BuildControlchkReadytoViewSMS()
        parser.AddParsedSubObject(chkReadytoViewSMSCtl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(2824, 491, True))
        ' The SMS resend-hours box sits between resource ranges 2824+491=3315 and 3315+373=3688,
        ' which keeps the offsets contiguous.
        Dim txtSMSResendHoursCtl As HtmlInputText = __BuildControltxtSMSResendHours()
        parser.AddParsedSubObject(txtSMSResendHoursCtl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(3315, 373, True))
        Dim TxtCaredeskIdleCtl As HtmlInputText = __BuildControlTxtCaredeskIdle()
        parser.AddParsedSubObject(TxtCaredeskIdleCtl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(3688, 355, True))
        ' Drop-down lists and an HtmlSelect are placed between the checkboxes exactly like the
        ' inputs. Their builders return fully populated controls that are then added as children.
        Dim ddlChartRequestOutletCtl As DropDownList = __BuildControlddlChartRequestOutlet()
        parser.AddParsedSubObject(ddlChartRequestOutletCtl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(4043, 364, True))
        Dim ddlOPCounterCtl As DropDownList = __BuildControlddlOPCounter()
        parser.AddParsedSubObject(ddlOPCounterCtl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(4407, 317, True))
        Dim selectTempCtl As HtmlSelect = __BuildControlselectTemp()
        parser.AddParsedSubObject(selectTempCtl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(4724, 335, True))
        Dim cmbMedOutletCtl As DropDownList = __BuildControlcmbMedOutlet()
        parser.AddParsedSubObject(cmbMedOutletCtl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(5059, 742, True))
        Dim chkShowPatTypeCtl As HtmlInputCheckBox = __BuildControlchkShowPatType()
        parser.AddParsedSubObject(chkShowPatTypeCtl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(5801, 531, True))
        Dim chkEnableInvestRequestCtl As HtmlInputCheckBox = __BuildControlchkEnableInvestRequest()
        parser.AddParsedSubObject(chkEnableInvestRequestCtl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(6332, 273, True))
        Dim chkShowOrHideRatesCtl As HtmlInputCheckBox = __BuildControlchkShowOrHideRates()
        parser.AddParsedSubObject(chkShowOrHideRatesCtl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(6605, 259, True))
        Dim chkAlertInvestGivenCtl As HtmlInputCheckBox = __BuildControlchkAlertInvestGiven()
        parser.AddParsedSubObject(chkAlertInvestGivenCtl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(6864, 538, True))
        Dim chkSendMedToPharmCtl As HtmlInputCheckBox = __BuildControlchkSendMedToPharm()
        parser.AddParsedSubObject(chkSendMedToPharmCtl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(7402, 277, True))
        Dim chkGenericonlyCtl As HtmlInputCheckBox = __BuildControlchkGenericonly()
        parser.AddParsedSubObject(chkGenericonlyCtl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(7679, 311, True))
        Dim chkMedicineCtl As HtmlInputCheckBox = __BuildControlchkMedicine()
        parser.AddParsedSubObject(chkMedicineCtl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(7990, 270, True))
        Dim chkShowOtherdiagnosisCtl As HtmlInputCheckBox = __BuildControlchkShowOtherdiagnosis()
        parser.AddParsedSubObject(chkShowOtherdiagnosisCtl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(8260, 287, True))
        Dim chkpharmacywisemediCtl As HtmlInputCheckBox = __BuildControlchkpharmacywisemedi()
        parser.AddParsedSubObject(chkpharmacywisemediCtl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(8547, 289, True))
        Dim chkAlertMedicineGivenCtl As HtmlInputCheckBox = __BuildControlchkAlertMedicineGiven()
        parser.AddParsedSubObject(chkAlertMedicineGivenCtl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(8836, 500, True))
        Dim chkHideDynFormsCtl As HtmlInputCheckBox = __BuildControlchkHideDynForms()
        parser.AddParsedSubObject(chkHideDynFormsCtl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(9336, 569, True))
        Dim ChkShowNSCtl As HtmlInputCheckBox = __BuildControlChkShowNS()
        parser.AddParsedSubObject(ChkShowNSCtl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(9905, 400, True))
        Dim chkShowAdmitDateCtl As HtmlInputCheckBox = __BuildControlchkShowAdmitDate()
        parser.AddParsedSubObject(chkShowAdmitDateCtl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(10305, 414, True))
        Dim TxtDischargehrsCtl As HtmlInputText = __BuildControlTxtDischargehrs()
        parser.AddParsedSubObject(TxtDischargehrsCtl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(10719, 455, True))
        Dim chkIpMedRequisitionCtl As HtmlInputCheckBox = __BuildControlchkIpMedRequisition()
        parser.AddParsedSubObject(chkIpMedRequisitionCtl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(11174, 269, True))
        Dim chkIpDrugScheduleCtl As HtmlInputCheckBox = __BuildControlchkIpDrugSchedule()
        parser.AddParsedSubObject(chkIpDrugScheduleCtl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(11443, 260, True))
        Dim chkOnceOnlyDrugCtl As HtmlInputCheckBox = __BuildControlchkOnceOnlyDrug()
        parser.AddParsedSubObject(chkOnceOnlyDrugCtl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(11703, 266, True))
        Dim chkHidePrescCtl As HtmlInputCheckBox = __BuildControlchkHidePresc()
        parser.AddParsedSubObject(chkHidePrescCtl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(11969, 465, True))
        Dim chkLoadhospheadCtl As HtmlInputCheckBox = __BuildControlchkLoadhosphead()
        parser.AddParsedSubObject(chkLoadhospheadCtl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(12434, 281, True))
        ' The save-feedback span is placed among the settings rows at this point, between ranges
        ' ending at 12434+281=12715.
        Dim spSaveSettingsCtl As HtmlGenericControl = __BuildControlspSaveSettings()
        parser.AddParsedSubObject(spSaveSettingsCtl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(12715, 355, True))
        Dim ChkPACSCtl As HtmlInputCheckBox = __BuildControlChkPACS()
        parser.AddParsedSubObject(ChkPACSCtl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(13070, 411, True))
        Dim txtResultlinkCtl As HtmlInputText = __BuildControltxtResultlink()
        parser.AddParsedSubObject(txtResultlinkCtl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(13481, 263, True))
        Dim txtPacsUsernameCtl As HtmlInputText = __BuildControltxtPacsUsername()
        parser.AddParsedSubObject(txtPacsUsernameCtl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(13744, 263, True))
        Dim txtPacsPasswordCtl As HtmlInputText = __BuildControltxtPacsPassword()
        parser.AddParsedSubObject(txtPacsPasswordCtl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(14007, 452, True))
        ' Inline whitespace literals separate each visible box from its hidden partner. Because
        ' they are not resource ranges, the next range begins at 14459, continuing from 14007+452.
        Dim TxtCreatinineCtl As HtmlInputText = __BuildControlTxtCreatinine()
        parser.AddParsedSubObject(TxtCreatinineCtl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        Dim hidCreatinineCtl As HtmlInputHidden = __BuildControlhidCreatinine()
        parser.AddParsedSubObject(hidCreatinineCtl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(14459, 264, True))
        Dim TxtbilirubinCtl As HtmlInputText = __BuildControlTxtbilirubin()
        parser.AddParsedSubObject(TxtbilirubinCtl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        Dim hidbilirubinCtl As HtmlInputHidden = __BuildControlhidbilirubin()
        parser.AddParsedSubObject(hidbilirubinCtl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(14723, 258, True))
        Dim TxtINRCtl As HtmlInputText = __BuildControlTxtINR()
        parser.AddParsedSubObject(TxtINRCtl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        Dim hidINRCtl As HtmlInputHidden = __BuildControlhidINR()
        parser.AddParsedSubObject(hidINRCtl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(14981, 261, True))
        Dim TxtSodiumCtl As HtmlInputText = __BuildControlTxtSodium()
        parser.AddParsedSubObject(TxtSodiumCtl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        Dim hidSodiumCtl As HtmlInputHidden = __BuildControlhidSodium()
        parser.AddParsedSubObject(hidSodiumCtl)
        ' Range 15242 continues from 14981+261, which closes the sodium row and opens the checkbox
        ' rows that follow.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(15242, 360, True))
        Dim chkphyopadvancebokCtl As HtmlInputCheckBox = __BuildControlchkphyopadvancebok()
        parser.AddParsedSubObject(chkphyopadvancebokCtl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(15602, 383, True))
        Dim chkautocrossvisitphysioCtl As HtmlInputCheckBox = __BuildControlchkautocrossvisitphysio()
        parser.AddParsedSubObject(chkautocrossvisitphysioCtl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(15985, 304, True))
        Dim chkipautoscheduledefaultCtl As HtmlInputCheckBox = __BuildControlchkipautoscheduledefault()
        parser.AddParsedSubObject(chkipautoscheduledefaultCtl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(16289, 444, True))
        Dim txtphysiotherapistCtl As HtmlInputText = __BuildControltxtphysiotherapist()
        parser.AddParsedSubObject(txtphysiotherapistCtl)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                "))
        Dim hdnphysiotherapistCtl As HtmlInputHidden = __BuildControlhdnphysiotherapist()
        parser.AddParsedSubObject(hdnphysiotherapistCtl)
        ' The final inline literal closes the cell, row, table and div that the resource markup
        ' opened, so the template's markup is balanced only when every range above is emitted.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            </td>" & vbCrLf & "                        </tr>" & vbCrLf & "                    </table>" & vbCrLf & "                </div>" & vbCrLf & "            "))
    End Sub

    ''' <summary>
    ''' Creates the single asynchronous trigger for UpdatePanel3. A ServerClick on the control with
    ''' ID btnSettingSave posts back without a full page reload and refreshes the panel. The trigger
    ''' finds the button by this ID string, so renaming the button without changing this string
    ''' breaks the link.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control10() As AsyncPostBackTrigger
        Dim trigger As New AsyncPostBackTrigger()
        trigger.ControlID = "btnSettingSave"
        trigger.EventName = "ServerClick"
        Return trigger
    End Function

    ''' <summary>
    ''' Adds the trigger to the collection it is given. __BuildControlUpdatePanel3 passes in its
    ''' panel's Triggers collection.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control9(ByVal triggers As UpdatePanelTriggerCollection)
        Dim trigger As AsyncPostBackTrigger = __BuildControl__control10()
        triggers.Add(trigger)
    End Sub

    ''' <summary>
    ''' Wraps __BuildControl__control2 in a CompiledTemplateBuilder. The template's controls, and
    ''' the page fields such as ChkPACS that they assign, are created only once the panel
    ''' instantiates its template, not when this method returns. Triggers are attached after the ID
    ''' is set, within the same build step.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlUpdatePanel3() As UpdatePanel
        Dim panel As New UpdatePanel()
        UpdatePanel3 = panel
        panel.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control2))
        panel.ID = "UpdatePanel3"
        __BuildControl__control9(panel.Triggers)
        Return panel
    End Function

    ''' <summary>
    ''' Builds the tab1 container. The div starts hidden with display:none, so client script must
    ''' change its display for it to appear. Its children are a resource range, the update panel,
    ''' and trailing whitespace, added in that order.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltab1() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("div")
        tab1 = ctrl
        ctrl.ID = "tab1"
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "min-height: 380px; width: 98%; display: none;" & vbCrLf & "        margin-top: 44px; margin-left: 17px;")
        Dim panel As UpdatePanel
        Dim parser As IParserAccessor = ctrl
        ' The offset 16733 continues the template's last range (16289+444=16733), so the tab
        ' markup follows straight on from the template text in the shared resource.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(16733, 351, True))
        panel = __BuildControlUpdatePanel3()
        parser.AddParsedSubObject(panel)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
        Return ctrl
    End Function

    ''' <summary>
    ''' Builds the idle-time box. The keypress handler returns the result of the client-side
    ''' numDotOnly, so the keystroke is cancelled when that function returns false.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtAutoSrnLockIdleTime() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        txtAutoSrnLockIdleTime = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "txtAutoSrnLockIdleTime"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 20px;")
        ' MaxLength renders a maxlength attribute of 3, which lets the browser accept at most
        ' three characters, for example "999" or "1.5". Nothing here enforces that limit on the
        ' server.
        ctrl.MaxLength = 3
        CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return numDotOnly(event)")
        Return ctrl
    End Function

    ''' <summary>
    ''' The "None" item with value "0" is marked Selected, so the list shows None until other code
    ''' changes the selection.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control12() As ListItem
        Dim item As New ListItem()
        item.Value = "0"
        item.Selected = True
        item.Text = "None"
        Return item
    End Function

    ''' <summary>
    ''' Items 1 to 3 set no Selected flag, so only the None item starts selected. The numeric Value
    ''' strings, not the Text, are what the select posts back.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control13() As ListItem
        Dim item As New ListItem()
        item.Value = "1"
        item.Text = "Left Only"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control14() As ListItem
        Dim item As New ListItem()
        item.Value = "2"
        item.Text = "Right Only"
        Return item
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control15() As ListItem
        Dim item As New ListItem()
        item.Value = "3"
        item.Text = "Both"
        Return item
    End Function

    ''' <summary>
    ''' Builds the four-option select. Items are added in value order 0, 1, 2, 3, so the option
    ''' index matches the numeric value (index 2 is "Right Only", value "2"). Code that reads
    ''' SelectedIndex and code that reads Value therefore agree only while this order is kept.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlddlFixPanel() As HtmlSelect
        Dim ctrl As New HtmlSelect()
        ddlFixPanel = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "ddlFixPanel"
        Dim noneItem As ListItem = __BuildControl__control12()
        Dim leftItem, rightItem, bothItem As ListItem
        Dim parser As IParserAccessor = ctrl
        ' For an HtmlSelect, a parsed ListItem child is added to its Items collection rather than
        ' to Controls, which is how these options become the select's options.
        parser.AddParsedSubObject(noneItem)
        leftItem = __BuildControl__control13()
        parser.AddParsedSubObject(leftItem)
        rightItem = __BuildControl__control14()
        parser.AddParsedSubObject(rightItem)
        bothItem = __BuildControl__control15()
        parser.AddParsedSubObject(bothItem)
        Return ctrl
    End Function
End Class
End Namespace
