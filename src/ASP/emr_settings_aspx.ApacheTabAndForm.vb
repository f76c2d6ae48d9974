Option Strict On
Option Explicit On

Imports System.Web.UI
Imports System.Web.UI.HtmlControls

Partial Public Class EMR_Default

    '''<summary>
    '''UpdatePanel2 control.
    '''</summary>
    Protected WithEvents UpdatePanel2 As Global.System.Web.UI.UpdatePanel

    '''<summary>
    '''btnSaveVital control.
    '''</summary>
    Protected WithEvents btnSaveVital As Global.System.Web.UI.HtmlControls.HtmlInputSubmit

    '''<summary>
    '''tab4 control.
    '''</summary>
    Protected WithEvents tab4 As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''hdnApacheSerialNo control.
    '''</summary>
    Protected WithEvents hdnApacheSerialNo As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''txtArterialpH control.
    '''</summary>
    Protected WithEvents txtArterialpH As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''hdnArterialpH control.
    '''</summary>
    Protected WithEvents hdnArterialpH As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''txtSerumSodium control.
    '''</summary>
    Protected WithEvents txtSerumSodium As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''hdnSerumSodium control.
    '''</summary>
    Protected WithEvents hdnSerumSodium As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''txtSerumPotassium control.
    '''</summary>
    Protected WithEvents txtSerumPotassium As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''hdnSerumPotassium control.
    '''</summary>
    Protected WithEvents hdnSerumPotassium As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''txtHaematocrit control.
    '''</summary>
    Protected WithEvents txtHaematocrit As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''hdnHaematocrit control.
    '''</summary>
    Protected WithEvents hdnHaematocrit As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''txtSerumCreatinineWith control.
    '''</summary>
    Protected WithEvents txtSerumCreatinineWith As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''hdnSerumCreatinineWith control.
    '''</summary>
    Protected WithEvents hdnSerumCreatinineWith As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''txtSerumCreatinineWithOut control.
    '''</summary>
    Protected WithEvents txtSerumCreatinineWithOut As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''hdnSerumCreatinineWithOut control.
    '''</summary>
    Protected WithEvents hdnSerumCreatinineWithOut As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''txtWBC control.
    '''</summary>
    Protected WithEvents txtWBC As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''hdnWBC control.
    '''</summary>
    Protected WithEvents hdnWBC As Global.System.Web.UI.HtmlControls.HtmlInputHidden

    '''<summary>
    '''tab5 control.
    '''</summary>
    Protected WithEvents tab5 As Global.System.Web.UI.HtmlControls.HtmlGenericControl

    '''<summary>
    '''UpdatePanel5 control.
    '''</summary>
    Protected WithEvents UpdatePanel5 As Global.System.Web.UI.UpdatePanel

    '''<summary>
    '''btnSettingSave control.
    '''</summary>
    Protected WithEvents btnSettingSave As Global.System.Web.UI.HtmlControls.HtmlInputButton

End Class

Namespace ASP
Partial Public Class emr_settings_aspx
    Inherits Global.EMR_Default

    ''' <summary>
    ''' Builds the single trigger for UpdatePanel2. ControlID is matched by string against the
    ''' page's controls when the panel registers its triggers. Renaming btnSaveVital without
    ''' changing "btnSaveVital" here leaves the panel unable to find its trigger control.
    ''' ServerClick is the server event that the HtmlInputSubmit raises.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControl__control53() As AsyncPostBackTrigger
        Dim trigger As New AsyncPostBackTrigger()
        trigger.ControlID = "btnSaveVital"
        trigger.EventName = "ServerClick"
        Return trigger
    End Function

    ''' <summary>
    ''' Adds the trigger to whatever collection it is handed. __BuildControlUpdatePanel2 passes its
    ''' own Triggers collection, so this trigger belongs to UpdatePanel2 alone.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control52(ByVal triggers As UpdatePanelTriggerCollection)
        Dim trigger As AsyncPostBackTrigger = __BuildControl__control53()
        triggers.Add(trigger)
    End Sub

    ''' <summary>
    ''' The page field is set before the panel is configured, so UpdatePanel2 and the tree hold the
    ''' same instance. The content is not built here. The template builder calls
    ''' __BuildControl__control47 only when the panel instantiates its ContentTemplate.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlUpdatePanel2() As UpdatePanel
        Dim panel As New UpdatePanel()
        UpdatePanel2 = panel
        panel.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control47))
        panel.ID = "UpdatePanel2"
        __BuildControl__control52(panel.Triggers)
        Return panel
    End Function

    ''' <summary>
    ''' btnSaveVital is added to tab4 after UpdatePanel2, outside the panel's template. The trigger
    ''' from __BuildControl__control53 is what makes its click an asynchronous postback for that
    ''' panel. Because it is a submit input, a click posts the form.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlbtnSaveVital() As HtmlInputSubmit
        Dim button As New HtmlInputSubmit()
        btnSaveVital = button
        DirectCast(button, IAttributeAccessor).SetAttribute("type", "submit")
        button.ID = "btnSaveVital"
        DirectCast(button, IAttributeAccessor).SetAttribute("class", "NewButton eventSave")
        DirectCast(button, IAttributeAccessor).SetAttribute("style", "height: 30px; width: 100px;")
        button.Value = "Save[Alt+S]"
        Return button
    End Function

    ''' <summary>
    ''' Builds the fourth tab as a div. Children go in render order: a heading literal,
    ''' UpdatePanel2, a block of static markup from the page's string resource, btnSaveVital, and
    ''' then closing markup that holds a plain close button.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltab4() As HtmlGenericControl
        Dim tab As New HtmlGenericControl("div")
        tab4 = tab
        tab.ID = "tab4"
        ' display: none hides the tab on first render. Its controls are still built and take part
        ' in postbacks.
        DirectCast(tab, IAttributeAccessor).SetAttribute("style", "min-height: 380px; width: 98%; display: none;" & vbCrLf & "        margin-top: 44px; margin-left: 18px;")
        Dim parser As IParserAccessor = tab
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        <h3 class=""TabStyle"">" & vbCrLf & "            Vitals Settings</h3>" & vbCrLf & "        "))
        Dim panel As UpdatePanel = __BuildControlUpdatePanel2()
        parser.AddParsedSubObject(panel)
        ' This reads from the string resource that FrameworkInitialize registers with
        ' SetStringResourcePointer. That call must come before __BuildControlTree, or there is
        ' nothing to read. The offset and length have to move together with any change to that
        ' resource.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(85115, 263, True))
        Dim saveButton As HtmlInputSubmit = __BuildControlbtnSaveVital()
        parser.AddParsedSubObject(saveButton)
        ' btnCloseVital exists only as literal markup. No page field refers to it, and clicking it
        ' raises no server event.
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            <button id=""btnCloseVital"" class=""NewButton"" accesskey=""O"" style=""height: 30px; width: 100px;"">" & vbCrLf & "                Close[Alt+O]</button>" & vbCrLf & "        </div>" & vbCrLf & "    "))
        Return tab
    End Function

    ''' <summary>
    ''' Hidden field placed first inside UpdatePanel5's content. It is built from that panel's
    ''' template, so hdnApacheSerialNo stays Nothing until UpdatePanel5 instantiates the template.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlhdnApacheSerialNo() As HtmlInputHidden
        Dim hidden As New HtmlInputHidden()
        hdnApacheSerialNo = hidden
        hidden.TemplateControl = Me
        DirectCast(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        hidden.ID = "hdnApacheSerialNo"
        Return hidden
    End Function

    ''' <summary>
    ''' Each Apache-II measurement gets a visible text input and a hidden input with the same
    ''' suffix. All the text inputs share width 98% and the Mandatory class. Nothing in this code
    ''' checks their contents, so server code reading Value gets whatever text was posted, which may
    ''' be empty.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtArterialpH() As HtmlInputText
        Dim input As New HtmlInputText()
        txtArterialpH = input
        input.TemplateControl = Me
        DirectCast(input, IAttributeAccessor).SetAttribute("type", "text")
        input.ID = "txtArterialpH"
        DirectCast(input, IAttributeAccessor).SetAttribute("style", "width: 98%")
        DirectCast(input, IAttributeAccessor).SetAttribute("class", "Mandatory")
        Return input
    End Function

    ''' <summary>
    ''' Hidden partner of txtArterialpH. No Value is set here, so it posts an empty string until
    ''' something assigns one.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlhdnArterialpH() As HtmlInputHidden
        Dim hidden As New HtmlInputHidden()
        hdnArterialpH = hidden
        hidden.TemplateControl = Me
        DirectCast(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        hidden.ID = "hdnArterialpH"
        Return hidden
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtSerumSodium() As HtmlInputText
        Dim input As New HtmlInputText()
        txtSerumSodium = input
        input.TemplateControl = Me
        DirectCast(input, IAttributeAccessor).SetAttribute("type", "text")
        input.ID = "txtSerumSodium"
        DirectCast(input, IAttributeAccessor).SetAttribute("style", "width: 98%")
        DirectCast(input, IAttributeAccessor).SetAttribute("class", "Mandatory")
        Return input
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhdnSerumSodium() As HtmlInputHidden
        Dim hidden As New HtmlInputHidden()
        hdnSerumSodium = hidden
        hidden.TemplateControl = Me
        DirectCast(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        hidden.ID = "hdnSerumSodium"
        Return hidden
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtSerumPotassium() As HtmlInputText
        Dim input As New HtmlInputText()
        txtSerumPotassium = input
        input.TemplateControl = Me
        DirectCast(input, IAttributeAccessor).SetAttribute("type", "text")
        input.ID = "txtSerumPotassium"
        DirectCast(input, IAttributeAccessor).SetAttribute("style", "width: 98%")
        DirectCast(input, IAttributeAccessor).SetAttribute("class", "Mandatory")
        Return input
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhdnSerumPotassium() As HtmlInputHidden
        Dim hidden As New HtmlInputHidden()
        hdnSerumPotassium = hidden
        hidden.TemplateControl = Me
        DirectCast(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        hidden.ID = "hdnSerumPotassium"
        Return hidden
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtHaematocrit() As HtmlInputText
        Dim input As New HtmlInputText()
        txtHaematocrit = input
        input.TemplateControl = Me
        DirectCast(input, IAttributeAccessor).SetAttribute("type", "text")
        input.ID = "txtHaematocrit"
        DirectCast(input, IAttributeAccessor).SetAttribute("style", "width: 98%")
        DirectCast(input, IAttributeAccessor).SetAttribute("class", "Mandatory")
        Return input
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhdnHaematocrit() As HtmlInputHidden
        Dim hidden As New HtmlInputHidden()
        hdnHaematocrit = hidden
        hidden.TemplateControl = Me
        DirectCast(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        hidden.ID = "hdnHaematocrit"
        Return hidden
    End Function

    ''' <summary>
    ''' The With and WithOut creatinine inputs are independent fields, each with its own hidden
    ''' partner. Nothing here links their values.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtSerumCreatinineWith() As HtmlInputText
        Dim input As New HtmlInputText()
        txtSerumCreatinineWith = input
        input.TemplateControl = Me
        DirectCast(input, IAttributeAccessor).SetAttribute("type", "text")
        input.ID = "txtSerumCreatinineWith"
        DirectCast(input, IAttributeAccessor).SetAttribute("style", "width: 98%")
        DirectCast(input, IAttributeAccessor).SetAttribute("class", "Mandatory")
        Return input
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhdnSerumCreatinineWith() As HtmlInputHidden
        Dim hidden As New HtmlInputHidden()
        hdnSerumCreatinineWith = hidden
        hidden.TemplateControl = Me
        DirectCast(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        hidden.ID = "hdnSerumCreatinineWith"
        Return hidden
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtSerumCreatinineWithOut() As HtmlInputText
        Dim input As New HtmlInputText()
        txtSerumCreatinineWithOut = input
        input.TemplateControl = Me
        DirectCast(input, IAttributeAccessor).SetAttribute("type", "text")
        input.ID = "txtSerumCreatinineWithOut"
        DirectCast(input, IAttributeAccessor).SetAttribute("style", "width: 98%")
        DirectCast(input, IAttributeAccessor).SetAttribute("class", "Mandatory")
        Return input
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhdnSerumCreatinineWithOut() As HtmlInputHidden
        Dim hidden As New HtmlInputHidden()
        hdnSerumCreatinineWithOut = hidden
        hidden.TemplateControl = Me
        DirectCast(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        hidden.ID = "hdnSerumCreatinineWithOut"
        Return hidden
    End Function

    ''' <summary>
    ''' txtWBC and hdnWBC end the series. __BuildControl__control54 places every pair in the same
    ''' order in which these builders appear.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltxtWBC() As HtmlInputText
        Dim input As New HtmlInputText()
        txtWBC = input
        input.TemplateControl = Me
        DirectCast(input, IAttributeAccessor).SetAttribute("type", "text")
        input.ID = "txtWBC"
        DirectCast(input, IAttributeAccessor).SetAttribute("style", "width: 98%")
        DirectCast(input, IAttributeAccessor).SetAttribute("class", "Mandatory")
        Return input
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlhdnWBC() As HtmlInputHidden
        Dim hidden As New HtmlInputHidden()
        hdnWBC = hidden
        hidden.TemplateControl = Me
        DirectCast(hidden, IAttributeAccessor).SetAttribute("type", "hidden")
        hidden.ID = "hdnWBC"
        Return hidden
    End Function

    ''' <summary>
    ''' This save button is an HtmlButton, unlike btnSaveVital. Its caption is a child literal
    ''' rather than a Value, and it renders as a button element. UpdatePanel1's trigger list names
    ''' btnSaveApache with ServerClick, so that click also updates UpdatePanel1, even though the
    ''' button sits inside UpdatePanel5.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlbtnSaveApache() As HtmlButton
        Dim button As New HtmlButton()
        btnSaveApache = button
        button.TemplateControl = Me
        button.ID = "btnSaveApache"
        DirectCast(button, IAttributeAccessor).SetAttribute("class", "NewButton eventSave")
        DirectCast(button, IAttributeAccessor).SetAttribute("style", "height: 30px;" & vbCrLf & "                        width: 100px;")
        Dim parser As IParserAccessor = button
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                        Save[Alt+S]"))
        Return button
    End Function

    ''' <summary>
    ''' Fills UpdatePanel5's content template. Resource-based literals carry the layout between
    ''' inputs. Short whitespace literals sit between each text input and its hidden partner. Call
    ''' order is render order, so moving an input also means moving the literals on either side of
    ''' it.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControl__control54(ByVal container As Control)
        Dim parser As IParserAccessor = container
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                <div>" & vbCrLf & "                    "))
        ' The serial-number hidden field comes before every measurement, directly inside the div
        ' opened by the literal above.
        Dim serialNoHidden As HtmlInputHidden = __BuildControlhdnApacheSerialNo()
        parser.AddParsedSubObject(serialNoHidden)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(85378, 732, True))
        Dim arterialpHText As HtmlInputText = __BuildControltxtArterialpH()
        parser.AddParsedSubObject(arterialpHText)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        Dim arterialpHHidden As HtmlInputHidden = __BuildControlhdnArterialpH()
        parser.AddParsedSubObject(arterialpHHidden)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(86110, 421, True))
        Dim serumSodiumText As HtmlInputText = __BuildControltxtSerumSodium()
        parser.AddParsedSubObject(serumSodiumText)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        Dim serumSodiumHidden As HtmlInputHidden = __BuildControlhdnSerumSodium()
        parser.AddParsedSubObject(serumSodiumHidden)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(86531, 424, True))
        Dim serumPotassiumText As HtmlInputText = __BuildControltxtSerumPotassium()
        parser.AddParsedSubObject(serumPotassiumText)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        Dim serumPotassiumHidden As HtmlInputHidden = __BuildControlhdnSerumPotassium()
        parser.AddParsedSubObject(serumPotassiumHidden)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(86955, 417, True))
        Dim haematocritText As HtmlInputText = __BuildControltxtHaematocrit()
        parser.AddParsedSubObject(haematocritText)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        Dim haematocritHidden As HtmlInputHidden = __BuildControlhdnHaematocrit()
        parser.AddParsedSubObject(haematocritHidden)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(87372, 466, True))
        Dim creatinineWithText As HtmlInputText = __BuildControltxtSerumCreatinineWith()
        parser.AddParsedSubObject(creatinineWithText)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        Dim creatinineWithHidden As HtmlInputHidden = __BuildControlhdnSerumCreatinineWith()
        parser.AddParsedSubObject(creatinineWithHidden)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(87838, 469, True))
        Dim creatinineWithOutText As HtmlInputText = __BuildControltxtSerumCreatinineWithOut()
        parser.AddParsedSubObject(creatinineWithOutText)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        Dim creatinineWithOutHidden As HtmlInputHidden = __BuildControlhdnSerumCreatinineWithOut()
        parser.AddParsedSubObject(creatinineWithOutHidden)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(88307, 438, True))
        Dim wbcText As HtmlInputText = __BuildControltxtWBC()
        parser.AddParsedSubObject(wbcText)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
        Dim wbcHidden As HtmlInputHidden = __BuildControlhdnWBC()
        parser.AddParsedSubObject(wbcHidden)
        ' The last resource block leads into the save button. The literal that follows adds
        ' btnCloseApache as plain markup and closes the div opened at the start of this template.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(88745, 534, True))
        Dim saveButton As HtmlButton = __BuildControlbtnSaveApache()
        parser.AddParsedSubObject(saveButton)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    <button id=""btnCloseApache"" accesskey=""O"" class=""NewButton"" style=""height: 30px;" & vbCrLf & "                        width: 100px;"">" & vbCrLf & "                        Close[Alt+O]</button>" & vbCrLf & "                </div>" & vbCrLf & "            "))
    End Sub

    ''' <summary>
    ''' UpdatePanel5 gets a content template but no explicit triggers. Postbacks from controls
    ''' inside it still refresh it, because ChildrenAsTriggers defaults to true.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlUpdatePanel5() As UpdatePanel
        Dim panel As New UpdatePanel()
        UpdatePanel5 = panel
        panel.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control54))
        panel.ID = "UpdatePanel5"
        Return panel
    End Function

    ''' <summary>
    ''' Builds the fifth tab. It is hidden like tab4 but has a smaller minimum height, and it holds
    ''' only a heading and UpdatePanel5. Its save and close buttons live inside the panel's
    ''' template.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControltab5() As HtmlGenericControl
        Dim tab As New HtmlGenericControl("div")
        tab5 = tab
        tab.ID = "tab5"
        DirectCast(tab, IAttributeAccessor).SetAttribute("style", "min-height: 350px; width: 98%; display: none;" & vbCrLf & "        margin-top: 44px; margin-left: 18px;")
        Dim parser As IParserAccessor = tab
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        <h3 class=""TabStyle"">" & vbCrLf & "            Apache-II Settings</h3>" & vbCrLf & "        "))
        Dim panel As UpdatePanel = __BuildControlUpdatePanel5()
        parser.AddParsedSubObject(panel)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
        Return tab
    End Function

    ''' <summary>
    ''' The bottom save button sits outside every tab, in divBottomSave. Its type is button, not
    ''' submit, so unlike btnSaveVital it does not post the form as a plain submit. The accesskey
    ''' "s" matches the Alt+S in its caption.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlbtnSettingSave() As HtmlInputButton
        Dim button As New HtmlInputButton()
        btnSettingSave = button
        DirectCast(button, IAttributeAccessor).SetAttribute("type", "button")
        button.ID = "btnSettingSave"
        DirectCast(button, IAttributeAccessor).SetAttribute("class", "NewButton")
        DirectCast(button, IAttributeAccessor).SetAttribute("accesskey", "s")
        DirectCast(button, IAttributeAccessor).SetAttribute("style", "height: 30px; width: 100px;")
        button.Value = "Save[Alt+S]"
        Return button
    End Function

    ''' <summary>
    ''' Builds the server form. Its children, in order, are ScriptManager1, the error-message div,
    ''' hdnUser, tab1 through tab5, and then the bottom save area with btnSettingSave and a plain
    ''' close button.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Function __BuildControlForm1() As HtmlForm
        Dim form As New HtmlForm()
        Form1 = form
        form.ID = "Form1"
        Dim parser As IParserAccessor = form
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
        ' The ScriptManager must appear in the tree before any control that needs it. tab3, tab4
        ' and tab5 hold UpdatePanels, so moving this call below them leaves those panels without a
        ' ScriptManager when they initialize.
        Dim scriptManager As ScriptManager = __BuildControlScriptManager1()
        parser.AddParsedSubObject(scriptManager)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    <div id=""divErrorMessage"" style="""">" & vbCrLf & "    </div>" & vbCrLf & "    "))
        Dim userHidden As HtmlInputHidden = __BuildControlhdnUser()
        parser.AddParsedSubObject(userHidden)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
        Dim firstTab As HtmlGenericControl = __BuildControltab1()
        parser.AddParsedSubObject(firstTab)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
        Dim secondTab As HtmlGenericControl = __BuildControltab2()
        parser.AddParsedSubObject(secondTab)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
        Dim thirdTab As HtmlGenericControl = __BuildControltab3()
        parser.AddParsedSubObject(thirdTab)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
        Dim fourthTab As HtmlGenericControl = __BuildControltab4()
        parser.AddParsedSubObject(fourthTab)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
        Dim fifthTab As HtmlGenericControl = __BuildControltab5()
        parser.AddParsedSubObject(fifthTab)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    <div id=""divBottomSave"">" & vbCrLf & "        "))
        Dim saveButton As HtmlInputButton = __BuildControlbtnSettingSave()
        parser.AddParsedSubObject(saveButton)
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        <button id=""btnSettingClose"" class=""NewButton"" accesskey=""O"" style=""height: 30px;" & vbCrLf & "            width: 100px;"">" & vbCrLf & "            Close[Alt+O]</button>" & vbCrLf & "    </div>" & vbCrLf & "    "))
        Return form
    End Function

    ''' <summary>
    ''' InitializeCulture runs before any control is created, so culture settings are in place for
    ''' everything built afterwards. Five tab headers are added before Form1. The page's children
    ''' are therefore indexed 0 to 4 for the headers and 5 for the form, which __Render__control1
    ''' depends on.
    ''' </summary>
    <DebuggerNonUserCode()>
    Private Sub __BuildControlTree(ByVal page As emr_settings_aspx)
        Me.InitializeCulture()
        Dim generalTab As HtmlGenericControl = __BuildControltabGeneral()
        Dim parser As IParserAccessor = page
        parser.AddParsedSubObject(generalTab)
        Dim doctorTab As HtmlGenericControl = __BuildControltabDoctor()
        parser.AddParsedSubObject(doctorTab)
        Dim docMarkingTab As HtmlGenericControl = __BuildControltabDocMarking()
        parser.AddParsedSubObject(docMarkingTab)
        Dim vitalsTab As HtmlGenericControl = __BuildControltabVitals()
        parser.AddParsedSubObject(vitalsTab)
        Dim apacheTab As HtmlGenericControl = __BuildControltabApacheII()
        parser.AddParsedSubObject(apacheTab)
        Dim form As HtmlForm = __BuildControlForm1()
        parser.AddParsedSubObject(form)
        ' The page does not render its children in the default way. __Render__control1 writes
        ' static markup and these six children by index.
        page.SetRenderMethodDelegate(New RenderMethod(AddressOf __Render__control1))
    End Sub

    ''' <summary>
    ''' Writes the whole page. Large static chunks come from the UTF-8 resource, with two request
    ''' values and the six child controls between them. Request("...") searches the query string,
    ''' form, cookies and server variables. A missing key gives Nothing, which
    ''' JavaScriptStringEncode turns into an empty string.
    ''' </summary>
    Private Sub __Render__control1(ByVal writer As HtmlTextWriter, ByVal parameterContainer As Control)
        Me.WriteUTF8ResourceString(writer, 89279, 8985, False)
        ' Each value is escaped for a quoted JavaScript string, so a quote or backslash in it
        ' stays inside the literal instead of ending it.
        writer.Write(Global.System.Web.HttpUtility.JavaScriptStringEncode(Request("PageFrom")))
        ' Example: with PageFrom=abc and from=2, the output reads abc, then "';", a new line, var
        ' FromTab = '2, and then the next resource chunk.
        writer.Write("';" & vbCrLf & "            var FromTab = '")
        writer.Write(Global.System.Web.HttpUtility.JavaScriptStringEncode(Request("from")))
        Me.WriteUTF8ResourceString(writer, 98264, 6144, True)
        writer.Write(Global.System.Web.HttpUtility.JavaScriptStringEncode(Request("PageFrom")))
        Me.WriteUTF8ResourceString(writer, 104408, 32172, True)
        ' The indices must match the order used in __BuildControlTree: 0 to 4 are the tab headers
        ' and 5 is Form1. If children are reordered or added there without changing these calls,
        ' the wrong control renders, or Controls(i) throws when the index is out of range.
        parameterContainer.Controls(0).RenderControl(writer)
        writer.Write(vbCrLf & "        ")
        parameterContainer.Controls(1).RenderControl(writer)
        writer.Write(vbCrLf & "        ")
        parameterContainer.Controls(2).RenderControl(writer)
        writer.Write(vbCrLf & "        ")
        parameterContainer.Controls(3).RenderControl(writer)
        writer.Write(vbCrLf & "        ")
        parameterContainer.Controls(4).RenderControl(writer)
        ' The five headers render before this closing list tag, and Form1 follows it.
        writer.Write(vbCrLf & "    </ul>" & vbCrLf & "    ")
        parameterContainer.Controls(5).RenderControl(writer)
        writer.Write(vbCrLf & "    " & vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf)
    End Sub

    ''' <summary>
    ''' Order matters here. The base class initializes first. The string resource pointer is set
    ''' before the tree is built, because the resource-based literals read from it. ValidateInput
    ''' comes after, and makes later reads of the request collections, such as the Request calls in
    ''' __Render__control1, subject to request validation.
    ''' </summary>
    <DebuggerNonUserCode()>
    Protected Overrides Sub FrameworkInitialize()
        MyBase.FrameworkInitialize()
        Me.SetStringResourcePointer(__stringResource, 0)
        Me.__BuildControlTree(Me)
        Me.AddWrappedFileDependencies(__fileDependencies)
        Me.Request.ValidateInput()
    End Sub

    <DebuggerNonUserCode()>
    Public Overrides Function GetTypeHashCode() As Integer
        Return -514542321
    End Function

    ''' <summary>
    ''' Forwards the context to the base class unchanged and adds no handling of its own.
    ''' </summary>
    <DebuggerNonUserCode()>
    Public Overrides Sub ProcessRequest(ByVal context As System.Web.HttpContext)
        MyBase.ProcessRequest(context)
    End Sub
End Class
End Namespace
