' Builds the server control tree for a hidden "User Wise Doctor Marking" tab, plus controls for
' other settings sections: an age-group list, gender boxes and temperature range inputs. The tab
' builder nests an UpdatePanel. That panel's content template mixes static markup with input
' controls and a Repeater whose rows bind doctor name, codes and a marking flag from each data
' item. Every builder creates one control, stores it in its page field when it has one, sets ID
' and attributes, and returns it. Container builders then add the children through IParserAccessor
' in the order they render. Three async triggers let named buttons refresh the panel without a
' full page reload.
Imports System.Globalization
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP

    Partial Public Class emr_settings_aspx
        Inherits Global.EMR_Default

        ''' <summary>
        ''' DebuggerNonUserCode makes the debugger step over this builder. The result becomes the
        ''' page field hidDoctorCode, so page code reads and writes the hidden doctor code through
        ''' that field.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlhidDoctorCode() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            ' The field is assigned before any other setup, so the instance the page holds is the
            ' same one later added to the content template.
            hidDoctorCode = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "hidDoctorCode"
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            result = ctrl
            Return result
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlbtnAddDoctor() As HtmlInputButton
            Dim result As HtmlInputButton
            Dim ctrl As HtmlInputButton = New HtmlInputButton()
            btnAddDoctor = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "btnAddDoctor"
            ' With type "button" a click does not submit the form by itself; the Value set next is
            ' the caption shown on it.
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "button")
            ctrl.Value = "Add Doctor to List"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 30%")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
            ' Disabled renders the disabled attribute, so the button starts unusable in the
            ' browser.
            ctrl.Disabled = True
            result = ctrl
            Return result
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control34(ByVal __ctrl As Control)
            ' Header template of rptDoctor: a single literal read from the page's string resource
            ' at the given offset and length, rendered once before any rows.
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(62304, 1685, True))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control36() As DataBoundLiteralControl
            Dim result As DataBoundLiteralControl
            ' Two static strings and one bound string render interleaved as static 0, bound 0,
            ' static 1. The row number therefore lands inside the first cell, and static 1 closes
            ' that cell and opens the name cell.
            Dim ctrl As DataBoundLiteralControl = New DataBoundLiteralControl(2, 1)
            ctrl.TemplateControl = Me
            ctrl.SetStaticString(0, vbCrLf & "                                                        <tr style=""width: 100%"">" & vbCrLf & "                                                            <td style=""width: 20%; padding-left: 20px; font-size: 11px !important"">" & vbCrLf & "                                                                ")
            ctrl.SetStaticString(1, vbCrLf & "                                                            </td>" & vbCrLf & "                                                            <td style=""width: 50%; font-size: 11px !important"">" & vbCrLf & "                                                                ")
            ' The bound slot stays empty until DataBinding fires for this row; the handler below
            ' fills it.
            AddHandler ctrl.DataBinding, AddressOf __DataBind__control36
            result = ctrl
            Return result
        End Function

        Public Sub __DataBind__control36(ByVal sender As Object, ByVal e As EventArgs)
            Dim container As RepeaterItem
            Dim ctrl As DataBoundLiteralControl = CType(sender, DataBoundLiteralControl)
            ' BindingContainer is the RepeaterItem that owns this literal. The cast holds because
            ' the literal is only ever built inside rptDoctor's item template.
            container = CType(ctrl.BindingContainer, RepeaterItem)
            ' ItemIndex is zero-based, so adding one numbers rows from 1: the first row shows "1",
            ' the fifth shows "5". The current culture formats the number.
            ctrl.SetDataBoundString(0, Convert.ToString(container.ItemIndex + 1, CultureInfo.CurrentCulture))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control37() As Label
            Dim result As Label
            Dim ctrl As Label = New Label()
            ctrl.TemplateControl = Me
            ' ApplyStyleSheetSkin applies any stylesheet theme skin the page defines for Label
            ' before the ID is set.
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "lblDOCNAME"
            AddHandler ctrl.DataBinding, AddressOf __DataBinding__control37
            result = ctrl
            Return result
        End Function

        Public Sub __DataBinding__control37(ByVal sender As Object, ByVal e As EventArgs)
            Dim container As RepeaterItem
            Dim ctrl As Label = CType(sender, Label)
            container = CType(ctrl.BindingContainer, RepeaterItem)
            Dim target As Label = ctrl
            ' DataItem is read late-bound. item("DOC_NAME") works for any row object with a
            ' default indexer taking a column name, such as a DataRowView.
            Dim item As Object = container.DataItem
            ' Convert.ToString turns a DBNull name into an empty string, so a row without a name
            ' renders a blank label rather than failing.
            target.Text = Convert.ToString(item("DOC_NAME"), CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control38() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            ctrl.TemplateControl = Me
            ' Every row gets a hidden field with this same ID. The RepeaterItem is a naming
            ' container, so it prefixes the rendered ID and posted name per row and keeps them
            ' distinct.
            ctrl.ID = "rptDoctorCode"
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            AddHandler ctrl.DataBinding, AddressOf __DataBinding__control38
            result = ctrl
            Return result
        End Function

        Public Sub __DataBinding__control38(ByVal sender As Object, ByVal e As EventArgs)
            Dim container As RepeaterItem
            Dim ctrl As HtmlInputHidden = CType(sender, HtmlInputHidden)
            container = CType(ctrl.BindingContainer, RepeaterItem)
            Dim target As HtmlInputHidden = ctrl
            Dim item As Object = container.DataItem
            ' DO_CODE is written into the hidden field so each row's doctor code posts back with
            ' the form. The same column also feeds the delete button's CommandArgument.
            target.Value = Convert.ToString(item("DO_CODE"), CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control39() As HtmlInputHidden
            Dim result As HtmlInputHidden
            Dim ctrl As HtmlInputHidden = New HtmlInputHidden()
            ctrl.TemplateControl = Me
            ' Per-row hidden field holding the row's UserOpIp value, kept next to the doctor code
            ' in the same cell.
            ctrl.ID = "rptOPIP"
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            AddHandler ctrl.DataBinding, AddressOf __DataBinding__control39
            result = ctrl
            Return result
        End Function

        Public Sub __DataBinding__control39(ByVal sender As Object, ByVal e As EventArgs)
            Dim container As RepeaterItem
            Dim ctrl As HtmlInputHidden = CType(sender, HtmlInputHidden)
            container = CType(ctrl.BindingContainer, RepeaterItem)
            Dim target As HtmlInputHidden = ctrl
            Dim item As Object = container.DataItem
            ' Like DO_CODE above, a DBNull UserOpIp becomes an empty value string.
            target.Value = Convert.ToString(item("UserOpIp"), CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control40() As HtmlInputCheckBox
            Dim result As HtmlInputCheckBox
            Dim ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
            ctrl.TemplateControl = Me
            ctrl.ID = "chkDMaking"
            ' All rows share the class "chk" while their IDs differ per row, so the class is the
            ' common handle for every marking checkbox in the list.
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "chk")
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            AddHandler ctrl.DataBinding, AddressOf __DataBinding__control40
            result = ctrl
            Return result
        End Function

        Public Sub __DataBinding__control40(ByVal sender As Object, ByVal e As EventArgs)
            Dim container As RepeaterItem
            Dim ctrl As HtmlInputCheckBox = CType(sender, HtmlInputCheckBox)
            container = CType(ctrl.BindingContainer, RepeaterItem)
            Dim target As HtmlInputCheckBox = ctrl
            Dim item As Object = container.DataItem
            ' Only a value equal to "N" leaves the box unchecked; "Y", an empty string or any
            ' other value checks it. IIf evaluates to the string "False" or "True", and CBool
            ' converts that string to the Boolean assigned to Checked.
            target.Checked = CBool(IIf(item("DEFADOCTOR") = "N", "False", "True"))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control41() As ImageButton
            Dim result As ImageButton
            Dim ctrl As ImageButton = New ImageButton()
            ctrl.TemplateControl = Me
            ' Skin is applied before ID and style settings, so the explicit CssClass and ImageUrl
            ' set below override any skin values for those properties.
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "imgDelete"
            CType(ctrl, IAttributeAccessor).SetAttribute("Style", "padding: 0px")
            ctrl.CssClass = "NewButton"
            ctrl.ImageUrl = "../Img/boxclose.png"
            ctrl.ToolTip = "Delete Row"
            ' Clicking the image posts back and bubbles a Command event through the RepeaterItem
            ' to rptDoctor's ItemCommand. CommandName "DeleteRow" identifies the action there.
            ctrl.CommandName = "DeleteRow"
            AddHandler ctrl.DataBinding, AddressOf __DataBinding__control41
            result = ctrl
            Return result
        End Function

        Public Sub __DataBinding__control41(ByVal sender As Object, ByVal e As EventArgs)
            Dim container As RepeaterItem
            Dim ctrl As ImageButton = CType(sender, ImageButton)
            container = CType(ctrl.BindingContainer, RepeaterItem)
            Dim target As ImageButton = ctrl
            Dim item As Object = container.DataItem
            ' CommandArgument carries the row's DO_CODE, so the ItemCommand handler learns which
            ' doctor's row was clicked without reading that row's hidden field.
            target.CommandArgument = Convert.ToString(item("DO_CODE"), CultureInfo.CurrentCulture)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control35(ByVal __ctrl As Control)
            ' Item template of rptDoctor, run once per data row. The numbered literal opens the
            ' tr, and the children that follow are added in the order they render.
            Dim rowLiteral As DataBoundLiteralControl = __BuildControl__control36()
            Dim nameLabel As Label
            Dim codeHidden, opIpHidden As HtmlInputHidden
            Dim markingCheck As HtmlInputCheckBox
            Dim deleteButton As ImageButton
            Dim parser As IParserAccessor = __ctrl
            parser.AddParsedSubObject(rowLiteral)
            nameLabel = __BuildControl__control37()
            parser.AddParsedSubObject(nameLabel)
            ' Whitespace literals only keep the rendered markup's layout; they add no behaviour.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                "))
            codeHidden = __BuildControl__control38()
            parser.AddParsedSubObject(codeHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                                "))
            opIpHidden = __BuildControl__control39()
            parser.AddParsedSubObject(opIpHidden)
            ' This literal closes the name cell, so the name label and both hidden fields share
            ' one td, and then opens the checkbox cell.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            </td>" & vbCrLf & "                                                            <td style=""width: 20%;"">" & vbCrLf & "                                                                "))
            markingCheck = __BuildControl__control40()
            parser.AddParsedSubObject(markingCheck)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            </td>" & vbCrLf & "                                                            <td style=""width: 10%"">" & vbCrLf & "                                                                "))
            deleteButton = __BuildControl__control41()
            parser.AddParsedSubObject(deleteButton)
            ' The closing literal ends the tr, so each data item yields exactly one table row.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                            </td>" & vbCrLf & "                                                        </tr>" & vbCrLf & "                                                    "))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control42(ByVal __ctrl As Control)
            Dim parser As IParserAccessor = __ctrl
            ' Footer template: it only closes tbody and table. The table markup rendered before
            ' the rows must stay paired with these closing tags if either side changes.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        </tbody> </table>" & vbCrLf & "                                                    "))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlrptDoctor() As Repeater
            Dim result As Repeater
            Dim ctrl As Repeater = New Repeater()
            ' Assigned to the page field before the templates are set, so page code binds and
            ' reads rptDoctor through this instance.
            rptDoctor = ctrl
            ctrl.TemplateControl = Me
            ' Templates are stored as CompiledTemplateBuilder delegates. The repeater calls them
            ' when it creates items on DataBind, or when it re-creates items from view state on
            ' postback. Header and footer run once; the item template runs once per row.
            ctrl.HeaderTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control34))
            ctrl.ItemTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control35))
            ctrl.FooterTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control42))
            ctrl.ID = "rptDoctor"
            result = ctrl
            Return result
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlspMessage() As HtmlGenericControl
            Dim result As HtmlGenericControl
            Dim ctrl As HtmlGenericControl = New HtmlGenericControl("span")
            spMessage = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "spMessage"
            ' spMessage gets no child content here, so it shows nothing until page code gives it
            ' text. The inline style makes that text red.
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "margin-left: 16px; color: Red;")
            result = ctrl
            Return result
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlspMessageSave() As HtmlGenericControl
            Dim result As HtmlGenericControl
            Dim ctrl As HtmlGenericControl = New HtmlGenericControl("span")
            spMessageSave = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "spMessageSave"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "margin-left: 34%; color: rgb(6, 54, 82)")
            Dim parser As IParserAccessor = ctrl
            ' The only child is a whitespace literal; setting the span's inner text or HTML from
            ' code replaces it.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
            result = ctrl
            Return result
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control33(ByVal __ctrl As Control)
            Dim opRadio As HtmlInputRadioButton
            Dim doctorRepeater As Repeater
            Dim messageSpan, messageSaveSpan As HtmlGenericControl
            Dim ipRadio, bothRadio As HtmlInputRadioButton
            Dim userNameText As HtmlInputText
            Dim userCodeHidden As HtmlInputHidden
            Dim doctorButton As HtmlInputButton
            Dim doctorNameText As HtmlInputText
            Dim doctorCodeHidden As HtmlInputHidden
            Dim addDoctorButton As HtmlInputButton
            Dim parser As IParserAccessor = __ctrl
            ' Content template of UpdatePanel1. Resource literals, taken by offset and length,
            ' carry the surrounding table markup, and each built control is added between them in
            ' render order.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(63989, 865, True))
            ' The three marking-scope radio buttons (OP, IP, Both) are added in that order, each
            ' followed by its own resource literal.
            opRadio = __BuildControlrdoOPDocMarking()
            parser.AddParsedSubObject(opRadio)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(64854, 321, True))
            ipRadio = __BuildControlrdoIPDocMarking()
            parser.AddParsedSubObject(ipRadio)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(65175, 366, True))
            bothRadio = __BuildControlrdoBothDocMarking()
            parser.AddParsedSubObject(bothRadio)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(65541, 545, True))
            ' The user name box and hidden user code sit in the same cell as btnDoctor, whose
            ' ServerClick is one of this panel's async triggers.
            userNameText = __BuildControltxtUserName()
            parser.AddParsedSubObject(userNameText)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            userCodeHidden = __BuildControlhidUserCode()
            parser.AddParsedSubObject(userCodeHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            doctorButton = __BuildControlbtnDoctor()
            parser.AddParsedSubObject(doctorButton)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(66086, 825, True))
            doctorNameText = __BuildControltxtDoctorName()
            parser.AddParsedSubObject(doctorNameText)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            "))
            ' hidDoctorCode and btnAddDoctor come from the builders above, placed after the doctor
            ' name box and in the next cell.
            doctorCodeHidden = __BuildControlhidDoctorCode()
            parser.AddParsedSubObject(doctorCodeHidden)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        </td>" & vbCrLf & "                                        <td style=""width: 100%"">" & vbCrLf & "                                            "))
            addDoctorButton = __BuildControlbtnAddDoctor()
            parser.AddParsedSubObject(addDoctorButton)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(66911, 468, True))
            ' The repeater renders here, between two resource literals: header literal first, then
            ' one row per data item, then the footer's closing tags.
            doctorRepeater = __BuildControlrptDoctor()
            parser.AddParsedSubObject(doctorRepeater)
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(67379, 322, True))
            ' Both message spans sit at the end of the panel content, so every async postback of
            ' UpdatePanel1 re-renders them with the rest of the panel.
            messageSpan = __BuildControlspMessage()
            parser.AddParsedSubObject(messageSpan)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                <b>"))
            messageSaveSpan = __BuildControlspMessageSave()
            parser.AddParsedSubObject(messageSaveSpan)
            parser.AddParsedSubObject(New LiteralControl("</b>" & vbCrLf & "            "))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control44() As AsyncPostBackTrigger
            Dim result As AsyncPostBackTrigger
            Dim trigger As AsyncPostBackTrigger = New AsyncPostBackTrigger()
            ' btSaveDoctorMarking is added to tab3 after the panel, outside its content template.
            ' This trigger makes that button's ServerClick refresh UpdatePanel1 asynchronously
            ' instead of reloading the page.
            trigger.ControlID = "btSaveDoctorMarking"
            ' A trigger names its control and event only by string. Both are resolved when the
            ' panel initialises, so the ID and event name must match exactly.
            trigger.EventName = "ServerClick"
            result = trigger
            Return result
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control45() As AsyncPostBackTrigger
            Dim result As AsyncPostBackTrigger
            Dim trigger As AsyncPostBackTrigger = New AsyncPostBackTrigger()
            trigger.ControlID = "btnDoctor"
            ' btnDoctor lives inside the panel's content; listing it here fixes its ServerClick as
            ' an async postback of this panel.
            trigger.EventName = "ServerClick"
            result = trigger
            Return result
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control46() As AsyncPostBackTrigger
            Dim result As AsyncPostBackTrigger
            Dim trigger As AsyncPostBackTrigger = New AsyncPostBackTrigger()
            trigger.ControlID = "btnSaveApache"
            trigger.EventName = "ServerClick"
            result = trigger
            Return result
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControl__control43(ByVal __ctrl As UpdatePanelTriggerCollection)
            Dim saveTrigger As AsyncPostBackTrigger = __BuildControl__control44()
            __ctrl.Add(saveTrigger)
            Dim doctorTrigger As AsyncPostBackTrigger = __BuildControl__control45()
            __ctrl.Add(doctorTrigger)
            Dim apacheTrigger As AsyncPostBackTrigger = __BuildControl__control46()
            __ctrl.Add(apacheTrigger)
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlUpdatePanel1() As UpdatePanel
            Dim result As UpdatePanel
            Dim ctrl As UpdatePanel = New UpdatePanel()
            UpdatePanel1 = ctrl
            ' The content template is a delegate, so the controls inside the panel are built only
            ' when the panel instantiates its template.
            ctrl.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf __BuildControl__control33))
            ctrl.ID = "UpdatePanel1"
            ' Triggers are attached before the panel is returned, so they are already in place
            ' when the panel is added to tab3.
            __BuildControl__control43(ctrl.Triggers)
            result = ctrl
            Return result
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlbtSaveDoctorMarking() As HtmlInputButton
            Dim result As HtmlInputButton
            Dim ctrl As HtmlInputButton = New HtmlInputButton()
            ' The page field is assigned first; the panel trigger built above refers to this
            ' control only by its ID string "btSaveDoctorMarking".
            btSaveDoctorMarking = ctrl
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "button")
            ctrl.ID = "btSaveDoctorMarking"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewButton eventSave")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "height: 30px; width: 100px;")
            ctrl.Value = "Save[Alt+S]"
            result = ctrl
            Return result
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltab3() As HtmlGenericControl
            Dim result As HtmlGenericControl
            ' tab3 is the container for the whole doctor marking tab: a heading, the update panel,
            ' then the save and close buttons.
            Dim ctrl As HtmlGenericControl = New HtmlGenericControl("div")
            tab3 = ctrl
            ctrl.ID = "tab3"
            ' The style starts with display: none, so the tab renders hidden until its style is
            ' changed. The embedded line break is only whitespace inside the CSS text.
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "min-height: 445px; width: 98%; display: none;" & vbCrLf & "        margin-top: 44px; margin-left: 18px;")
            Dim panel As UpdatePanel
            Dim saveButton As HtmlInputButton
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        <h3 class=""TabStyle"">" & vbCrLf & "            User Wise Doctor Marking</h3>" & vbCrLf & "        "))
            panel = __BuildControlUpdatePanel1()
            parser.AddParsedSubObject(panel)
            ' A resource literal sits between the panel and the save button, so the save button
            ' falls outside the panel's content.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(67701, 270, True))
            saveButton = __BuildControlbtSaveDoctorMarking()
            parser.AddParsedSubObject(saveButton)
            ' btnClose is plain markup, not a server control, so it has no page field and raises
            ' no server events. The literal's closing div ends an element opened in earlier
            ' literal markup, not tab3, whose own end tag the control renders.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            <input type=""button"" id=""btnClose"" class=""NewButton"" accesskey=""O"" style=""height: 30px;" & vbCrLf & "                width: 100px;"" value=""Close[Alt+O]"" />" & vbCrLf & "        </div>" & vbCrLf & "    "))
            result = ctrl
            Return result
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlddl_agegroup() As DropDownList
            Dim result As DropDownList
            Dim ctrl As DropDownList = New DropDownList()
            ddl_agegroup = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "ddl_agegroup"
            Dim target As DropDownList = ctrl
            ' A Unit of 97 with UnitType.Percentage renders as width: 97%.
            Dim width As Unit = New Unit(97.0, UnitType.Percentage)
            target.Width = width
            ' With AutoPostBack, changing the selection submits the page at once and raises
            ' SelectedIndexChanged on the server.
            ctrl.AutoPostBack = True
            result = ctrl
            Return result
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlrbtn_Male() As CheckBox
            Dim result As CheckBox
            Dim ctrl As CheckBox = New CheckBox()
            ' These are CheckBox controls, not radio buttons, so male and female are independent
            ' of each other. The shared CssClass "Gender" is the only link between them here.
            rbtn_Male = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "rbtn_Male"
            ' Both the male box and the female box below start checked.
            ctrl.Checked = True
            ctrl.Font.Bold = True
            ' CellPadding and CellSpacing are set as plain attributes, so they are written into
            ' the rendered markup as given.
            CType(ctrl, IAttributeAccessor).SetAttribute("CellPadding", "0")
            ctrl.CssClass = "RdoClass Gender"
            CType(ctrl, IAttributeAccessor).SetAttribute("CellSpacing", "5")
            ctrl.Text = "  Male"
            result = ctrl
            Return result
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlrbtn_Female() As CheckBox
            Dim result As CheckBox
            Dim ctrl As CheckBox = New CheckBox()
            rbtn_Female = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "rbtn_Female"
            ctrl.Checked = True
            ctrl.Font.Bold = True
            CType(ctrl, IAttributeAccessor).SetAttribute("CellPadding", "0")
            ctrl.CssClass = "RdoClass Gender"
            CType(ctrl, IAttributeAccessor).SetAttribute("CellSpacing", "5")
            ctrl.Text = "  Female"
            result = ctrl
            Return result
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlbtnGenderChange() As HtmlInputSubmit
            Dim result As HtmlInputSubmit
            Dim ctrl As HtmlInputSubmit = New HtmlInputSubmit()
            btnGenderChange = ctrl
            ctrl.TemplateControl = Me
            ' As a submit input it posts the whole form when activated. An empty value and
            ' display: none make it render with no caption and no visible box.
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "submit")
            ctrl.ID = "btnGenderChange"
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
            ctrl.Value = ""
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "margin-top: 0px; display: none; float: right;")
            result = ctrl
            Return result
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control48() As HtmlGenericControl
            Dim result As HtmlGenericControl
            ' This label and the next carry fixed text ("Shows in", "Right Panel") with the
            ' ShowHideCheckBox class. They have no ID and no page field.
            Dim ctrl As HtmlGenericControl = New HtmlGenericControl("label")
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "ShowHideCheckBox")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    Shows in"))
            result = ctrl
            Return result
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControl__control49() As HtmlGenericControl
            Dim result As HtmlGenericControl
            Dim ctrl As HtmlGenericControl = New HtmlGenericControl("label")
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "ShowHideCheckBox")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    Right Panel"))
            result = ctrl
            Return result
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlChkTemperature() As HtmlInputCheckBox
            Dim result As HtmlInputCheckBox
            Dim ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
            ChkTemperature = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "ChkTemperature"
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "ShowHideCheckBox")
            ' The title attribute is shown by the browser as the checkbox's tooltip.
            CType(ctrl, IAttributeAccessor).SetAttribute("title", "Need To show in Right Panel")
            result = ctrl
            Return result
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtTempNormalValMin() As HtmlInputText
            Dim result As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            txtTempNormalValMin = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txtTempNormalValMin"
            ' Every key press calls the client function numDotOnly, and its return value decides
            ' whether the key is accepted, since a false return cancels the key.
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return numDotOnly(event)")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "w4em")
            ' MaxLength 7 caps input at seven characters: "1234.56" fits exactly, while "12345.67"
            ' stops after the seventh character.
            ctrl.MaxLength = 7
            result = ctrl
            Return result
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtTempNormalValMax() As HtmlInputText
            Dim result As HtmlInputText
            Dim ctrl As HtmlInputText = New HtmlInputText()
            txtTempNormalValMax = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txtTempNormalValMax"
            ' Same typing rules and length cap as the minimum box. The two boxes are separate
            ' inputs with nothing in this code relating their values.
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return numDotOnly(event)")
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "w4em")
            ctrl.MaxLength = 7
            result = ctrl
            Return result
        End Function

    End Class

End Namespace
