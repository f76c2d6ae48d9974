Option Strict On
Option Explicit On

Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
Partial Public Class emr_settings_aspx
    Inherits Global.EMR_Default

    ''' <summary>
    ''' Builds the server controls for one block of a settings page: mostly checkboxes, plus one
    ''' two-option select, one text box and one drop-down list. Each builder creates a new control
    ''' and stores it in the page field of the same name, so page code reads its posted state
    ''' through that field. It then ties the control to this page through TemplateControl, gives it
    ''' the ID used to match posted form data, and returns it. The select's builder calls the two
    ''' ListItem builders and adds their items in a fixed order, which sets the option order.
    ''' Calling a builder again replaces its field with a fresh control, and the earlier instance is
    ''' no longer reachable through the page.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlchkHideOPResultView() As HtmlInputCheckBox
        ' result is the same instance stored in the page field, so the caller and page code share
        ' one object rather than a copy.
        Dim result As HtmlInputCheckBox
        Dim ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
        ' A new HtmlInputCheckBox starts with Checked False, so the field reads unchecked until
        ' posted data or page code sets it.
        Me.chkHideOPResultView = ctrl
        ' Setting TemplateControl to this page makes relative paths and template lookups resolve
        ' against the page rather than against some other containing control.
        ctrl.TemplateControl = Me
        ' The ID becomes part of the rendered name, and posted checkbox state is matched back by
        ' that name, so the ID must be the same on the render and on the postback.
        ctrl.ID = "chkHideOPResultView"
        ' IAttributeAccessor.SetAttribute stores type in the Attributes collection as a literal
        ' attribute, the same way a parsed markup attribute is kept.
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds the first option of optOpNoteFormat; with Value "0" and Selected True, Format-1 is
    ''' the option shown when no posted value picks another.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control16() As ListItem
        Dim result As ListItem
        Dim item As ListItem = New ListItem()
        item.Value = "0"
        ' Selected only sets the starting choice; when the form posts back Value "1", the select's
        ' post-data handling moves the selection to Format-2.
        item.Selected = True
        item.Text = "Format-1"
        result = item
        Return result
    End Function

    ''' <summary>
    ''' Builds the second option; it is not marked Selected, so it shows only when the user picks it
    ''' or page code selects it.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control17() As ListItem
        Dim result As ListItem
        Dim item As ListItem = New ListItem()
        ' Values "0" and "1" match the indexes 0 and 1 that the two items get when added, so
        ' SelectedIndex and Value give the same number for this list.
        item.Value = "1"
        item.Text = "Format-2"
        result = item
        Return result
    End Function

    ''' <summary>
    ''' The select is created with no options; its content comes only from the two
    ''' AddParsedSubObject calls below.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControloptOpNoteFormat() As HtmlSelect
        Dim result As HtmlSelect
        Dim ctrl As HtmlSelect = New HtmlSelect()
        Me.optOpNoteFormat = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "optOpNoteFormat"
        ' firstItem is built and added before secondItem is built, so the list grows one item at a
        ' time in call order.
        Dim firstItem As ListItem = Me.__BuildControl__control16()
        Dim secondItem As ListItem
        Dim parser As IParserAccessor = ctrl
        ' HtmlSelect.AddParsedSubObject appends a ListItem to Items and throws an HttpException
        ' for any other object type, so only ListItem builders can feed this list.
        parser.AddParsedSubObject(firstItem)
        ' Swapping the two build-and-add pairs would put Format-2 at index 0 while Format-1 still
        ' carries Selected, and the value-to-index match would then no longer hold.
        secondItem = Me.__BuildControl__control17()
        parser.AddParsedSubObject(secondItem)
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' DebuggerNonUserCode tells a debugger with Just My Code enabled to step over this builder
    ''' rather than into it.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlchkDigitalSig() As HtmlInputCheckBox
        Dim result As HtmlInputCheckBox
        Dim ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
        ' The field is assigned before ID and attributes are set, so the page already refers to
        ' this instance while it is being configured.
        Me.chkDigitalSig = ctrl
        ctrl.TemplateControl = Me
        ' Every control ID set in these builders is distinct, and that matters because IDs must be
        ' unique within a naming container.
        ctrl.ID = "chkDigitalSig"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Same builder shape as the other checkboxes: new control, field assignment, TemplateControl,
    ''' ID, then the type attribute.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlchkEnanbleTextSelect() As HtmlInputCheckBox
        Dim result As HtmlInputCheckBox
        Dim ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
        Me.chkEnanbleTextSelect = ctrl
        ctrl.TemplateControl = Me
        ' The ID string is used exactly as written, and it matches the field name, so any lookup
        ' by ID must use this same spelling.
        ctrl.ID = "chkEnanbleTextSelect"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlchkHideSecLineEntry() As HtmlInputCheckBox
        Dim result As HtmlInputCheckBox
        Dim ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
        ' Each builder touches only its own field and shares no other state, so the checkbox
        ' builders can run in any order.
        Me.chkHideSecLineEntry = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "chkHideSecLineEntry"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlchkSignificantData() As HtmlInputCheckBox
        ' result is assigned only after the control is fully configured, so the caller never
        ' receives a half-built checkbox.
        Dim result As HtmlInputCheckBox
        Dim ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
        Me.chkSignificantData = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "chkSignificantData"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlchkDefaultHistory() As HtmlInputCheckBox
        ' As with every checkbox here, Checked is left unset, and the rendered box shows unchecked
        ' unless state is restored or set later.
        Dim result As HtmlInputCheckBox
        Dim ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
        Me.chkDefaultHistory = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "chkDefaultHistory"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlchkAllDepartment() As HtmlInputCheckBox
        Dim result As HtmlInputCheckBox
        Dim ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
        ' The field is overwritten on every call, so page code must read it after the build that
        ' produced the control on the page.
        Me.chkAllDepartment = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "chkAllDepartment"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlchkDeptWisePrcdAndMed() As HtmlInputCheckBox
        Dim result As HtmlInputCheckBox
        Dim ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
        ' The ID is assigned after TemplateControl, and neither value depends on the other, so
        ' this order is only for consistency.
        Me.chkDeptWisePrcdAndMed = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "chkDeptWisePrcdAndMed"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlchkDoctrWisePatientSearch() As HtmlInputCheckBox
        Dim result As HtmlInputCheckBox
        Dim ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
        ' Because the ID and the field name are the same string, the control found by ID and the
        ' one held in the field are one object after the build.
        Me.chkDoctrWisePatientSearch = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "chkDoctrWisePatientSearch"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlchkAlleryAlertIfNonConsult() As HtmlInputCheckBox
        Dim result As HtmlInputCheckBox
        Dim ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
        ' The ID is copied from the field name unchanged, so renaming one without the other breaks
        ' the match between posted data and the field.
        Me.chkAlleryAlertIfNonConsult = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "chkAlleryAlertIfNonConsult"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlchkDrOnlyVital() As HtmlInputCheckBox
        Dim result As HtmlInputCheckBox
        Dim ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
        ' This checkbox gets no value attribute, so its posted state gives only checked or not
        ' checked.
        Me.chkDrOnlyVital = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "chkDrOnlyVital"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds a text input; it stays empty until a Value is set or posted, and the page field is
    ''' the only handle page code has on it.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtdefaultDoctorLabel() As HtmlInputText
        Dim result As HtmlInputText
        Dim ctrl As HtmlInputText = New HtmlInputText()
        Me.txtdefaultDoctorLabel = ctrl
        ctrl.TemplateControl = Me
        ' The type attribute is set before the ID here, unlike the checkboxes; both only store
        ' state before rendering, so the order has no effect.
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtdefaultDoctorLabel"
        ' MaxLength 50 renders as the maxlength attribute, so browsers stop typing at 50
        ' characters; the limit lives in the markup, and on the server Value holds whatever text
        ' was posted.
        ctrl.MaxLength = 50
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlchkShowAllDiagnosis() As HtmlInputCheckBox
        Dim result As HtmlInputCheckBox
        Dim ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
        ' The ID set here is the name used in the posted form, and Checked is restored from the
        ' presence of that name in the post.
        Me.chkShowAllDiagnosis = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "chkShowAllDiagnosis"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlchkShowDiagHistory() As HtmlInputCheckBox
        Dim result As HtmlInputCheckBox
        Dim ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
        Me.chkShowDiagHistory = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "chkShowDiagHistory"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlchkdocdiagnosismandatory() As HtmlInputCheckBox
        Dim result As HtmlInputCheckBox
        Dim ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
        ' The field and ID are both all lowercase; the page refers to this control by that exact
        ' casing.
        Me.chkdocdiagnosismandatory = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "chkdocdiagnosismandatory"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlchkotherdiagmandatory() As HtmlInputCheckBox
        Dim result As HtmlInputCheckBox
        Dim ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
        Me.chkotherdiagmandatory = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "chkotherdiagmandatory"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlchkShowAllInvgst() As HtmlInputCheckBox
        Dim result As HtmlInputCheckBox
        Dim ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
        ' Like the other checkboxes, this builder sets no Checked, Disabled or value, so its whole
        ' initial state is the default state.
        Me.chkShowAllInvgst = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "chkShowAllInvgst"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlchkShowProcFrmMappedICD() As HtmlInputCheckBox
        Dim result As HtmlInputCheckBox
        Dim ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
        Me.chkShowProcFrmMappedICD = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "chkShowProcFrmMappedICD"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlchkProRateEdit() As HtmlInputCheckBox
        Dim result As HtmlInputCheckBox
        Dim ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
        ' Each checkbox field ends up holding a distinct HtmlInputCheckBox; no two builders here
        ' assign the same field.
        Me.chkProRateEdit = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "chkProRateEdit"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlchkShowSecondaryDesc() As HtmlInputCheckBox
        Dim result As HtmlInputCheckBox
        Dim ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
        Me.chkShowSecondaryDesc = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "chkShowSecondaryDesc"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlchkClaimFormAttachReq() As HtmlInputCheckBox
        Dim result As HtmlInputCheckBox
        Dim ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
        ' The checkbox gets its type attribute explicitly; this adds no other attributes, so its
        ' rendered markup carries only type, id and name.
        Me.chkClaimFormAttachReq = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "chkClaimFormAttachReq"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlchkPrevInvgstAlert() As HtmlInputCheckBox
        Dim result As HtmlInputCheckBox
        Dim ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
        Me.chkPrevInvgstAlert = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "chkPrevInvgstAlert"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlchkToothNoInvgst() As HtmlInputCheckBox
        Dim result As HtmlInputCheckBox
        Dim ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
        ' Returning the control lets the caller place it in the page's control tree, where the ID
        ' gains meaning within the naming container.
        Me.chkToothNoInvgst = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "chkToothNoInvgst"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        result = ctrl
        Return result
    End Function

    ''' <summary>
    ''' Builds a web-forms drop-down, unlike the HTML controls around it, so theme skins and Unit
    ''' widths apply to it.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlcmbRadType() As DropDownList
        Dim result As DropDownList
        Dim ctrl As DropDownList = New DropDownList()
        Me.cmbRadType = ctrl
        ctrl.TemplateControl = Me
        ' ApplyStyleSheetSkin applies the page's style sheet theme skin for DropDownList before ID
        ' and Width are set, so those explicit values override any skin values; with no style
        ' sheet theme nothing changes.
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "cmbRadType"
        Dim dropDown As DropDownList = ctrl
        ' A Unit of 25.0 with UnitType.Percentage renders as width:25%, which sizes the list to a
        ' quarter of its containing block.
        Dim width As Unit = New Unit(25.0R, UnitType.Percentage)
        dropDown.Width = width
        ' This builder adds no items, so the list leaves here empty and shows nothing to pick
        ' until items are added.
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlchkShowRadfavlist() As HtmlInputCheckBox
        Dim result As HtmlInputCheckBox
        Dim ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
        Me.chkShowRadfavlist = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "chkShowRadfavlist"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlchkHideresultTreatment() As HtmlInputCheckBox
        Dim result As HtmlInputCheckBox
        Dim ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
        ' The checkbox is configured in the same order as the ones before it, so a difference here
        ' would come from the ID alone.
        Me.chkHideresultTreatment = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "chkHideresultTreatment"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlchkMailExternalLab() As HtmlInputCheckBox
        Dim result As HtmlInputCheckBox
        Dim ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
        Me.chkMailExternalLab = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "chkMailExternalLab"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlchkShowAllGenerics() As HtmlInputCheckBox
        Dim result As HtmlInputCheckBox
        Dim ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
        ' Storing the control in its field is what lets page code read Checked on postback without
        ' searching the tree by ID.
        Me.chkShowAllGenerics = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "chkShowAllGenerics"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlchkShowAllMedicines() As HtmlInputCheckBox
        Dim result As HtmlInputCheckBox
        Dim ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
        Me.chkShowAllMedicines = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "chkShowAllMedicines"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlchkShowAllFrequency() As HtmlInputCheckBox
        Dim result As HtmlInputCheckBox
        Dim ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
        Me.chkShowAllFrequency = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "chkShowAllFrequency"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlchkEnableAutoNumCal() As HtmlInputCheckBox
        Dim result As HtmlInputCheckBox
        Dim ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
        ' The ID set here is used in the rendered name, and a mismatch between the ID at render
        ' and at postback would drop the posted checkbox state.
        Me.chkEnableAutoNumCal = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "chkEnableAutoNumCal"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlchkEnableAnyWhereSearch() As HtmlInputCheckBox
        Dim result As HtmlInputCheckBox
        Dim ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
        Me.chkEnableAnyWhereSearch = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "chkEnableAnyWhereSearch"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlChkAllergyDisplay() As HtmlInputCheckBox
        Dim result As HtmlInputCheckBox
        Dim ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
        ' The field and ID both begin with a capital C, unlike their neighbours, and every
        ' reference must keep that exact casing.
        Me.ChkAllergyDisplay = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "ChkAllergyDisplay"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlchkStoreStockDisplay() As HtmlInputCheckBox
        Dim result As HtmlInputCheckBox
        Dim ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
        Me.chkStoreStockDisplay = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "chkStoreStockDisplay"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlchkStockStatusDisplay() As HtmlInputCheckBox
        Dim result As HtmlInputCheckBox
        Dim ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
        ' As for every checkbox here, the attribute is set through IAttributeAccessor, which
        ' writes straight into Attributes.
        Me.chkStockStatusDisplay = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "chkStockStatusDisplay"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlchkStockAllPharmacy() As HtmlInputCheckBox
        Dim result As HtmlInputCheckBox
        Dim ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
        Me.chkStockAllPharmacy = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "chkStockAllPharmacy"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlchkAgeWiseMedCheck() As HtmlInputCheckBox
        Dim result As HtmlInputCheckBox
        Dim ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
        ' Nothing in this builder checks for an existing control, so a second call replaces the
        ' field with a new unchecked box.
        Me.chkAgeWiseMedCheck = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "chkAgeWiseMedCheck"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlchkPrevPrescAlert() As HtmlInputCheckBox
        Dim result As HtmlInputCheckBox
        Dim ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
        Me.chkPrevPrescAlert = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "chkPrevPrescAlert"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlchkDuplicatePrescription() As HtmlInputCheckBox
        Dim result As HtmlInputCheckBox
        Dim ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
        ' The ID is set after TemplateControl and before the type attribute, matching every other
        ' checkbox builder in this class.
        Me.chkDuplicatePrescription = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "chkDuplicatePrescription"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlchkPrevGenericalert() As HtmlInputCheckBox
        Dim result As HtmlInputCheckBox
        Dim ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
        Me.chkPrevGenericalert = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "chkPrevGenericalert"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlchkDisablePharmacySelection() As HtmlInputCheckBox
        Dim result As HtmlInputCheckBox
        Dim ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
        ' The builder sets no Disabled, so the box renders enabled unless page code changes it
        ' through the field later.
        Me.chkDisablePharmacySelection = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "chkDisablePharmacySelection"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlchkDisableAllergyAlert() As HtmlInputCheckBox
        Dim result As HtmlInputCheckBox
        Dim ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
        Me.chkDisableAllergyAlert = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "chkDisableAllergyAlert"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlchkNoNeedDefltPharmacy() As HtmlInputCheckBox
        Dim result As HtmlInputCheckBox
        Dim ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
        ' Like its neighbours, this checkbox depends only on this page for TemplateControl, with
        ' no link to any other control built here.
        Me.chkNoNeedDefltPharmacy = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "chkNoNeedDefltPharmacy"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlchkAllergyMandatory() As HtmlInputCheckBox
        Dim result As HtmlInputCheckBox
        Dim ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
        Me.chkAllergyMandatory = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "chkAllergyMandatory"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlchkMailExternalPharmacy() As HtmlInputCheckBox
        Dim result As HtmlInputCheckBox
        Dim ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
        ' The last builder follows the same pattern: create, store in the field, attach to the
        ' page, assign the unique ID, set type, and return the same instance.
        Me.chkMailExternalPharmacy = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "chkMailExternalPharmacy"
        CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        result = ctrl
        Return result
    End Function

End Class
End Namespace
