Option Strict On
Option Explicit On

Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
    <System.Runtime.CompilerServices.CompilerGlobalScope()>
    Partial Public Class emr_settings_aspx
        Inherits Global.EMR_Default

        ''' <summary>
        ''' Shared by every instance of the page class: once the first constructor has loaded the
        ''' string resource and file dependency list into the two shared fields below, later
        ''' constructors see True and skip that work.
        ''' </summary>
        Private Shared __initialized As Boolean

        ''' <summary>
        ''' Holds the result of ReadStringResource from the first construction; each later instance
        ''' reuses this one shared object instead of reading it again.
        ''' </summary>
        Private Shared __stringResource As Object

        ''' <summary>
        ''' Shared dependency object built from the .aspx markup path and its .vb code-behind path;
        ''' it is filled once and reused for every later instance.
        ''' </summary>
        Private Shared __fileDependencies As Object

        ''' <summary>
        ''' Runs on every request that creates this page, in a fixed order: it sets the virtual
        ''' path, does the shared one-time setup only if it has not run yet, and then raises the
        ''' script timeout for the current request.
        ''' </summary>
        <DebuggerNonUserCode()>
        Public Sub New()
            ' This is set on every instance, not only the first, because AppRelativeVirtualPath is
            ' per-object state, whereas the resource and dependencies below are shared.
            Me.AppRelativeVirtualPath = "~/EMR/Settings.aspx"
            If Not __initialized Then
                __stringResource = Me.ReadStringResource()
                ' New String(1) declares an upper bound of 1, so the array has exactly two slots,
                ' indexes 0 and 1, which matches the two paths assigned next.
                Dim dependencies As String() = New String(1) {}
                dependencies(0) = "~/EMR/Settings.aspx"
                dependencies(1) = "~/EMR/Settings.aspx.vb"
                ' GetWrappedFileDependencies turns the two virtual paths into the object kept in
                ' the shared field, so both the markup file and its code-behind are tracked.
                __fileDependencies = GetWrappedFileDependencies(dependencies)
                ' This is set last, after both shared fields are filled, so a constructor that
                ' finds it True also finds the resource and dependencies already assigned.
                __initialized = True
            End If
            ' ScriptTimeout is measured in seconds, so 30,000,000 seconds divided by 86,400
            ' seconds per day is about 347 days. In effect, requests for this page are given a
            ' very long time to run, and this is reapplied on every construction.
            Server.ScriptTimeout = 30000000
        End Sub

        ''' <summary>
        ''' Returning False turns off automatic wiring of page events by method name, such as
        ''' Page_Load. Any handler for this page must therefore be attached explicitly, or it will
        ''' never run.
        ''' </summary>
        Protected Overrides ReadOnly Property SupportAutoEvents As Boolean
            Get
                Return False
            End Get
        End Property

        ''' <summary>
        ''' Builds the first tab header as an li element. The builder stores it in the tabGeneral
        ''' field before returning, so page code can reach it directly without a FindControl lookup.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControltabGeneral() As HtmlGenericControl
            Dim control As HtmlGenericControl = New HtmlGenericControl("li")
            tabGeneral = control
            control.ID = "tabGeneral"
            ' The inline display: none hides this tab when it is rendered. It stays hidden unless
            ' server or client code changes the style, and the other four tab builders follow the
            ' same pattern.
            CType(control, IAttributeAccessor).SetAttribute("style", "display: none")
            Dim parser As IParserAccessor = control
            ' The anchor becomes a literal child of the li, so its markup is emitted as written.
            ' The #tab1 fragment ties this header to the pane with that id, and the other tabs use
            ' #tab2 through #tab5 in the same way.
            parser.AddParsedSubObject(New LiteralControl("<a href='#tab1'>General</a>"))
            Return control
        End Function

        ''' <summary>
        ''' Builds the second tab header, which is hidden by default. It links to #tab2 and is kept
        ''' in the tabDoctor field.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControltabDoctor() As HtmlGenericControl
            Dim control As HtmlGenericControl = New HtmlGenericControl("li")
            tabDoctor = control
            control.ID = "tabDoctor"
            CType(control, IAttributeAccessor).SetAttribute("style", "display: none")
            Dim parser As IParserAccessor = control
            parser.AddParsedSubObject(New LiteralControl("<a href='#tab2'>Doctor Wise</a>"))
            Return control
        End Function

        ''' <summary>
        ''' Builds the third tab header, which is hidden by default. It links to #tab3 and is kept
        ''' in the tabDocMarking field.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControltabDocMarking() As HtmlGenericControl
            Dim control As HtmlGenericControl = New HtmlGenericControl("li")
            tabDocMarking = control
            control.ID = "tabDocMarking"
            CType(control, IAttributeAccessor).SetAttribute("style", "display: none")
            Dim parser As IParserAccessor = control
            parser.AddParsedSubObject(New LiteralControl("<a href='#tab3'>Doctor Marking</a>"))
            Return control
        End Function

        ''' <summary>
        ''' Builds the fourth tab header, which is hidden by default. It links to #tab4 and is kept
        ''' in the tabVitals field.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControltabVitals() As HtmlGenericControl
            Dim control As HtmlGenericControl = New HtmlGenericControl("li")
            tabVitals = control
            control.ID = "tabVitals"
            CType(control, IAttributeAccessor).SetAttribute("style", "display: none")
            Dim parser As IParserAccessor = control
            parser.AddParsedSubObject(New LiteralControl("<a href='#tab4'>Vitals</a>"))
            Return control
        End Function

        ''' <summary>
        ''' Builds the fifth tab header, which is hidden by default. It links to #tab5 and is kept
        ''' in the tabApacheII field.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControltabApacheII() As HtmlGenericControl
            Dim control As HtmlGenericControl = New HtmlGenericControl("li")
            tabApacheII = control
            control.ID = "tabApacheII"
            CType(control, IAttributeAccessor).SetAttribute("style", "display: none")
            Dim parser As IParserAccessor = control
            parser.AddParsedSubObject(New LiteralControl("<a href='#tab5'>APACHE-II</a>"))
            Return control
        End Function

        ''' <summary>
        ''' Creates the page's ScriptManager and keeps it in the ScriptManager1 field. Only its ID
        ''' is set, so every other setting keeps the control's default.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlScriptManager1() As ScriptManager
            Dim control As ScriptManager = New ScriptManager()
            ScriptManager1 = control
            control.ID = "ScriptManager1"
            Return control
        End Function

        ''' <summary>
        ''' Builds a hidden input stored in hdnUser. Its Value travels to the browser and comes back
        ''' on postback under the ID hdnUser.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnUser() As HtmlInputHidden
            Dim control As HtmlInputHidden = New HtmlInputHidden()
            hdnUser = control
            ' Setting the type attribute explicitly makes the rendered tag carry type="hidden"
            ' through the attribute collection, in addition to the control's own type.
            CType(control, IAttributeAccessor).SetAttribute("type", "hidden")
            control.ID = "hdnUser"
            Return control
        End Function

        ''' <summary>
        ''' Every checkbox builder in this class follows the same steps: create the control, store
        ''' it in its field, set TemplateControl to this page, set the ID, and force
        ''' type="checkbox".
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlchkAutoReqConversion() As HtmlInputCheckBox
            Dim control As HtmlInputCheckBox = New HtmlInputCheckBox()
            chkAutoReqConversion = control
            ' TemplateControl is set to this page before the ID is assigned, so the control is
            ' tied to the page that owns it.
            control.TemplateControl = Me
            ' Posted state is matched back by this ID. A browser sends a checkbox only when it is
            ' ticked, so an absent value on postback leaves Checked as False.
            control.ID = "chkAutoReqConversion"
            CType(control, IAttributeAccessor).SetAttribute("type", "checkbox")
            Return control
        End Function

        ''' <summary>
        ''' Checkbox kept in chktimewisetabresult. Its state is read through Checked after postback,
        ''' and renaming the ID here would stop the posted value from matching.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlchktimewisetabresult() As HtmlInputCheckBox
            Dim control As HtmlInputCheckBox = New HtmlInputCheckBox()
            chktimewisetabresult = control
            control.TemplateControl = Me
            control.ID = "chktimewisetabresult"
            CType(control, IAttributeAccessor).SetAttribute("type", "checkbox")
            Return control
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlchkShowSummaryUserlog() As HtmlInputCheckBox
            Dim control As HtmlInputCheckBox = New HtmlInputCheckBox()
            chkShowSummaryUserlog = control
            control.TemplateControl = Me
            control.ID = "chkShowSummaryUserlog"
            CType(control, IAttributeAccessor).SetAttribute("type", "checkbox")
            Return control
        End Function

        ''' <summary>
        ''' Checkbox kept in chkConsultReqMrd. It is built the same way as the other checkboxes, so
        ''' the comments for the first checkbox builder apply here too.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlchkConsultReqMrd() As HtmlInputCheckBox
            Dim control As HtmlInputCheckBox = New HtmlInputCheckBox()
            chkConsultReqMrd = control
            control.TemplateControl = Me
            control.ID = "chkConsultReqMrd"
            CType(control, IAttributeAccessor).SetAttribute("type", "checkbox")
            Return control
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlchkDDocwisepatRemarks() As HtmlInputCheckBox
            Dim control As HtmlInputCheckBox = New HtmlInputCheckBox()
            chkDDocwisepatRemarks = control
            control.TemplateControl = Me
            control.ID = "chkDDocwisepatRemarks"
            CType(control, IAttributeAccessor).SetAttribute("type", "checkbox")
            Return control
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlchkdynform() As HtmlInputCheckBox
            Dim control As HtmlInputCheckBox = New HtmlInputCheckBox()
            chkdynform = control
            control.TemplateControl = Me
            control.ID = "chkdynform"
            CType(control, IAttributeAccessor).SetAttribute("type", "checkbox")
            Return control
        End Function

        ''' <summary>
        ''' Checkbox kept in chkRadFormatOpt. It is built the same way as the other checkboxes.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlchkRadFormatOpt() As HtmlInputCheckBox
            Dim control As HtmlInputCheckBox = New HtmlInputCheckBox()
            chkRadFormatOpt = control
            control.TemplateControl = Me
            control.ID = "chkRadFormatOpt"
            CType(control, IAttributeAccessor).SetAttribute("type", "checkbox")
            Return control
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlchkShowAllergyRemark() As HtmlInputCheckBox
            Dim control As HtmlInputCheckBox = New HtmlInputCheckBox()
            chkShowAllergyRemark = control
            control.TemplateControl = Me
            control.ID = "chkShowAllergyRemark"
            CType(control, IAttributeAccessor).SetAttribute("type", "checkbox")
            Return control
        End Function

        ''' <summary>
        ''' Checkbox kept in chkReadytoViewSMS. The three-character hours box built next follows it.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlchkReadytoViewSMS() As HtmlInputCheckBox
            Dim control As HtmlInputCheckBox = New HtmlInputCheckBox()
            chkReadytoViewSMS = control
            control.TemplateControl = Me
            control.ID = "chkReadytoViewSMS"
            CType(control, IAttributeAccessor).SetAttribute("type", "checkbox")
            Return control
        End Function

        ''' <summary>
        ''' Builds a narrow text box stored in txtSMSResendHours. Its width, length cap and keypress
        ''' filter match the other two numeric boxes in this class.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControltxtSMSResendHours() As HtmlInputText
            Dim control As HtmlInputText = New HtmlInputText()
            txtSMSResendHours = control
            control.TemplateControl = Me
            control.ID = "txtSMSResendHours"
            CType(control, IAttributeAccessor).SetAttribute("type", "text")
            CType(control, IAttributeAccessor).SetAttribute("style", "width: 20px;")
            ' MaxLength 3 lets the browser accept at most three characters, for example "999" or
            ' "1.5". A four-character entry such as "12.5" cannot be typed. Server code reading
            ' Value should not rely on this, because the limit only applies in the browser.
            control.MaxLength = 3
            ' When an onkeypress handler returns false, the browser drops that keystroke. Whether
            ' a key is accepted therefore depends on the numDotOnly script function that the page
            ' must supply.
            CType(control, IAttributeAccessor).SetAttribute("onkeypress", "return numDotOnly(event)")
            Return control
        End Function

        ''' <summary>
        ''' Builds a second numeric box, stored in TxtCaredeskIdle, with the same 20px width,
        ''' three-character limit and keypress filter as txtSMSResendHours.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlTxtCaredeskIdle() As HtmlInputText
            Dim control As HtmlInputText = New HtmlInputText()
            TxtCaredeskIdle = control
            control.TemplateControl = Me
            control.ID = "TxtCaredeskIdle"
            CType(control, IAttributeAccessor).SetAttribute("type", "text")
            CType(control, IAttributeAccessor).SetAttribute("style", "width: 20px;")
            control.MaxLength = 3
            CType(control, IAttributeAccessor).SetAttribute("onkeypress", "return numDotOnly(event)")
            Return control
        End Function

        ''' <summary>
        ''' Builds a placeholder item whose Value is empty. A SelectedValue of "" therefore means no
        ''' outlet was chosen, while the user sees "--Select--".
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlChartRequestOutletSelectItem() As ListItem
            Dim item As ListItem = New ListItem()
            item.Value = ""
            item.Text = "--Select--"
            Return item
        End Function

        ''' <summary>
        ''' Adds only the placeholder, so right after building, the list holds exactly one item at
        ''' index 0.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Sub __BuildControlChartRequestOutletItems(ByVal __ctrl As ListItemCollection)
            Dim item As ListItem = __BuildControlChartRequestOutletSelectItem()
            __ctrl.Add(item)
        End Sub

        ''' <summary>
        ''' Builds the chart-request outlet drop-down stored in ddlChartRequestOutlet. It is
        ''' populated with just the placeholder item.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlddlChartRequestOutlet() As DropDownList
            Dim control As DropDownList = New DropDownList()
            ddlChartRequestOutlet = control
            control.TemplateControl = Me
            ' ApplyStyleSheetSkin applies any matching theme skin from this page. It runs before
            ' the ID and items are set.
            control.ApplyStyleSheetSkin(Me)
            control.ID = "ddlChartRequestOutlet"
            ' Items are added through the control's own collection, so the placeholder becomes the
            ' first and default option.
            __BuildControlChartRequestOutletItems(control.Items)
            Return control
        End Function

        ''' <summary>
        ''' Builds the placeholder for the OP counter list. It has the same empty Value and
        ''' "--Select--" text as the other placeholders, so an empty SelectedValue again means
        ''' nothing was picked.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlOPCounterSelectItem() As ListItem
            Dim item As ListItem = New ListItem()
            item.Value = ""
            item.Text = "--Select--"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControlOPCounterItems(ByVal __ctrl As ListItemCollection)
            Dim item As ListItem = __BuildControlOPCounterSelectItem()
            __ctrl.Add(item)
        End Sub

        ''' <summary>
        ''' Builds the OP counter drop-down stored in ddlOPCounter. It is skinned and then given its
        ''' single placeholder item.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlddlOPCounter() As DropDownList
            Dim control As DropDownList = New DropDownList()
            ddlOPCounter = control
            control.TemplateControl = Me
            control.ApplyStyleSheetSkin(Me)
            control.ID = "ddlOPCounter"
            __BuildControlOPCounterItems(control.Items)
            Return control
        End Function

        ''' <summary>
        ''' Builds the Celsius option and keeps it in Option1. The posted value is "C", while the
        ''' label shown is "Celsius".
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlOption1() As ListItem
            Dim item As ListItem = New ListItem()
            Option1 = item
            ' This id goes into the item's attribute collection, so it is rendered on the option
            ' tag as written, without page naming.
            CType(item, IAttributeAccessor).SetAttribute("id", "Option1")
            item.Value = "C"
            item.Text = "Celsius"
            Return item
        End Function

        ''' <summary>
        ''' Builds the Fahrenheit option and keeps it in Option2. The posted value is "F", while the
        ''' label shown is "Fahrenheit".
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlOption2() As ListItem
            Dim item As ListItem = New ListItem()
            Option2 = item
            CType(item, IAttributeAccessor).SetAttribute("id", "Option2")
            item.Value = "F"
            item.Text = "Fahrenheit"
            Return item
        End Function

        ''' <summary>
        ''' Builds the temperature unit list stored in selectTemp. Its two options are added in a
        ''' fixed order, and that order decides their indexes.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlselectTemp() As HtmlSelect
            Dim control As HtmlSelect = New HtmlSelect()
            selectTemp = control
            control.TemplateControl = Me
            CType(control, IAttributeAccessor).SetAttribute("style", "font-size: 12px;")
            control.ID = "selectTemp"
            ' Celsius is built and added first, so it takes index 0 and is the option a browser
            ' shows when nothing is marked selected. Fahrenheit is added second and takes index 1.
            Dim celsiusItem As ListItem = __BuildControlOption1()
            Dim fahrenheitItem As ListItem
            Dim parser As IParserAccessor = control
            ' AddParsedSubObject is what places each ListItem into the HtmlSelect's options.
            ' Swapping these calls would swap the indexes and the default choice.
            parser.AddParsedSubObject(celsiusItem)
            fahrenheitItem = __BuildControlOption2()
            parser.AddParsedSubObject(fahrenheitItem)
            Return control
        End Function

        ''' <summary>
        ''' Builds the medicine outlet placeholder. Its empty Value lets code tell the difference
        ''' between no selection and a real outlet.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlMedOutletSelectItem() As ListItem
            Dim item As ListItem = New ListItem()
            item.Value = ""
            item.Text = "--Select--"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControlMedOutletItems(ByVal __ctrl As ListItemCollection)
            Dim item As ListItem = __BuildControlMedOutletSelectItem()
            __ctrl.Add(item)
        End Sub

        ''' <summary>
        ''' Builds the medicine outlet drop-down stored in cmbMedOutlet. It is the only list here
        ''' that also gets a CSS class.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlcmbMedOutlet() As DropDownList
            Dim control As DropDownList = New DropDownList()
            cmbMedOutlet = control
            control.TemplateControl = Me
            control.ApplyStyleSheetSkin(Me)
            control.ID = "cmbMedOutlet"
            ' The class attribute is rendered as class="Mandatory" and is the hook for any styling
            ' or script that targets that class name.
            CType(control, IAttributeAccessor).SetAttribute("class", "Mandatory")
            __BuildControlMedOutletItems(control.Items)
            Return control
        End Function

        ''' <summary>
        ''' Checkbox kept in chkShowPatType. It is built in the same way as the checkboxes above.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlchkShowPatType() As HtmlInputCheckBox
            Dim control As HtmlInputCheckBox = New HtmlInputCheckBox()
            chkShowPatType = control
            control.TemplateControl = Me
            control.ID = "chkShowPatType"
            CType(control, IAttributeAccessor).SetAttribute("type", "checkbox")
            Return control
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlchkEnableInvestRequest() As HtmlInputCheckBox
            Dim control As HtmlInputCheckBox = New HtmlInputCheckBox()
            chkEnableInvestRequest = control
            control.TemplateControl = Me
            control.ID = "chkEnableInvestRequest"
            CType(control, IAttributeAccessor).SetAttribute("type", "checkbox")
            Return control
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlchkShowOrHideRates() As HtmlInputCheckBox
            Dim control As HtmlInputCheckBox = New HtmlInputCheckBox()
            chkShowOrHideRates = control
            control.TemplateControl = Me
            control.ID = "chkShowOrHideRates"
            CType(control, IAttributeAccessor).SetAttribute("type", "checkbox")
            Return control
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlchkAlertInvestGiven() As HtmlInputCheckBox
            Dim control As HtmlInputCheckBox = New HtmlInputCheckBox()
            chkAlertInvestGiven = control
            control.TemplateControl = Me
            control.ID = "chkAlertInvestGiven"
            CType(control, IAttributeAccessor).SetAttribute("type", "checkbox")
            Return control
        End Function

        ''' <summary>
        ''' Checkbox kept in chkSendMedToPharm. Its ID must stay as written for its posted state to
        ''' load.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlchkSendMedToPharm() As HtmlInputCheckBox
            Dim control As HtmlInputCheckBox = New HtmlInputCheckBox()
            chkSendMedToPharm = control
            control.TemplateControl = Me
            control.ID = "chkSendMedToPharm"
            CType(control, IAttributeAccessor).SetAttribute("type", "checkbox")
            Return control
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlchkGenericonly() As HtmlInputCheckBox
            Dim control As HtmlInputCheckBox = New HtmlInputCheckBox()
            chkGenericonly = control
            control.TemplateControl = Me
            control.ID = "chkGenericonly"
            CType(control, IAttributeAccessor).SetAttribute("type", "checkbox")
            Return control
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlchkMedicine() As HtmlInputCheckBox
            Dim control As HtmlInputCheckBox = New HtmlInputCheckBox()
            chkMedicine = control
            control.TemplateControl = Me
            control.ID = "chkMedicine"
            CType(control, IAttributeAccessor).SetAttribute("type", "checkbox")
            Return control
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlchkShowOtherdiagnosis() As HtmlInputCheckBox
            Dim control As HtmlInputCheckBox = New HtmlInputCheckBox()
            chkShowOtherdiagnosis = control
            control.TemplateControl = Me
            control.ID = "chkShowOtherdiagnosis"
            CType(control, IAttributeAccessor).SetAttribute("type", "checkbox")
            Return control
        End Function

        ''' <summary>
        ''' Checkbox kept in chkpharmacywisemedi. Its ID is kept exactly as written, including case,
        ''' because posted values are matched by ID.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlchkpharmacywisemedi() As HtmlInputCheckBox
            Dim control As HtmlInputCheckBox = New HtmlInputCheckBox()
            chkpharmacywisemedi = control
            control.TemplateControl = Me
            control.ID = "chkpharmacywisemedi"
            CType(control, IAttributeAccessor).SetAttribute("type", "checkbox")
            Return control
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlchkAlertMedicineGiven() As HtmlInputCheckBox
            Dim control As HtmlInputCheckBox = New HtmlInputCheckBox()
            chkAlertMedicineGiven = control
            control.TemplateControl = Me
            control.ID = "chkAlertMedicineGiven"
            CType(control, IAttributeAccessor).SetAttribute("type", "checkbox")
            Return control
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlchkHideDynForms() As HtmlInputCheckBox
            Dim control As HtmlInputCheckBox = New HtmlInputCheckBox()
            chkHideDynForms = control
            control.TemplateControl = Me
            control.ID = "chkHideDynForms"
            CType(control, IAttributeAccessor).SetAttribute("type", "checkbox")
            Return control
        End Function

        ''' <summary>
        ''' Checkbox kept in ChkShowNS. The field and the ID both start with a capital C, and this
        ''' spelling must be kept for the match on postback.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlChkShowNS() As HtmlInputCheckBox
            Dim control As HtmlInputCheckBox = New HtmlInputCheckBox()
            ChkShowNS = control
            control.TemplateControl = Me
            control.ID = "ChkShowNS"
            CType(control, IAttributeAccessor).SetAttribute("type", "checkbox")
            Return control
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlchkShowAdmitDate() As HtmlInputCheckBox
            Dim control As HtmlInputCheckBox = New HtmlInputCheckBox()
            chkShowAdmitDate = control
            control.TemplateControl = Me
            control.ID = "chkShowAdmitDate"
            CType(control, IAttributeAccessor).SetAttribute("type", "checkbox")
            Return control
        End Function

        ''' <summary>
        ''' Builds the third numeric box, stored in TxtDischargehrs. It uses the same
        ''' three-character cap and keypress filter, so values up to "999" fit and the rest of the
        ''' checks depend on whatever code reads Value.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlTxtDischargehrs() As HtmlInputText
            Dim control As HtmlInputText = New HtmlInputText()
            TxtDischargehrs = control
            control.TemplateControl = Me
            control.ID = "TxtDischargehrs"
            CType(control, IAttributeAccessor).SetAttribute("type", "text")
            CType(control, IAttributeAccessor).SetAttribute("style", "width: 20px;")
            ' Like the other two numeric boxes, this limit only restricts typing in the browser; a
            ' posted value is not capped on the server by this setting.
            control.MaxLength = 3
            CType(control, IAttributeAccessor).SetAttribute("onkeypress", "return numDotOnly(event)")
            Return control
        End Function

        ''' <summary>
        ''' Checkbox kept in chkIpMedRequisition. It is built the same way as the others.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlchkIpMedRequisition() As HtmlInputCheckBox
            Dim control As HtmlInputCheckBox = New HtmlInputCheckBox()
            chkIpMedRequisition = control
            control.TemplateControl = Me
            control.ID = "chkIpMedRequisition"
            CType(control, IAttributeAccessor).SetAttribute("type", "checkbox")
            Return control
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlchkIpDrugSchedule() As HtmlInputCheckBox
            Dim control As HtmlInputCheckBox = New HtmlInputCheckBox()
            chkIpDrugSchedule = control
            control.TemplateControl = Me
            control.ID = "chkIpDrugSchedule"
            CType(control, IAttributeAccessor).SetAttribute("type", "checkbox")
            Return control
        End Function

        ''' <summary>
        ''' Checkbox kept in chkOnceOnlyDrug. It is built the same way as the others.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlchkOnceOnlyDrug() As HtmlInputCheckBox
            Dim control As HtmlInputCheckBox = New HtmlInputCheckBox()
            chkOnceOnlyDrug = control
            control.TemplateControl = Me
            control.ID = "chkOnceOnlyDrug"
            CType(control, IAttributeAccessor).SetAttribute("type", "checkbox")
            Return control
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlchkHidePresc() As HtmlInputCheckBox
            Dim control As HtmlInputCheckBox = New HtmlInputCheckBox()
            chkHidePresc = control
            control.TemplateControl = Me
            control.ID = "chkHidePresc"
            CType(control, IAttributeAccessor).SetAttribute("type", "checkbox")
            Return control
        End Function

        ''' <summary>
        ''' The last checkbox builder, for chkLoadhosphead. Like every builder above, it assigns its
        ''' field before returning, so the field is set as soon as the control is built.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlchkLoadhosphead() As HtmlInputCheckBox
            Dim control As HtmlInputCheckBox = New HtmlInputCheckBox()
            chkLoadhosphead = control
            control.TemplateControl = Me
            control.ID = "chkLoadhosphead"
            CType(control, IAttributeAccessor).SetAttribute("type", "checkbox")
            Return control
        End Function
    End Class
End Namespace
