Option Strict On
Option Explicit On

Partial Public Class EMR_Default

        '''<summary>
        '''txtTempPanicMin control.
        '''</summary>
        '''<remarks>
        '''Auto-generated field.
        '''To modify move field declaration from designer file to code-behind file.
        '''</remarks>
        Protected WithEvents txtTempPanicMin As Global.System.Web.UI.HtmlControls.HtmlInputText

        '''<summary>
        '''txtTempPanicMax control.
        '''</summary>
        '''<remarks>
        '''Auto-generated field.
        '''To modify move field declaration from designer file to code-behind file.
        '''</remarks>
        Protected WithEvents txtTempPanicMax As Global.System.Web.UI.HtmlControls.HtmlInputText

        '''<summary>
        '''lblTempUnit control.
        '''</summary>
        '''<remarks>
        '''Auto-generated field.
        '''To modify move field declaration from designer file to code-behind file.
        '''</remarks>
        Protected WithEvents lblTempUnit As Global.System.Web.UI.HtmlControls.HtmlGenericControl

        '''<summary>
        '''ChkPulse control.
        '''</summary>
        '''<remarks>
        '''Auto-generated field.
        '''To modify move field declaration from designer file to code-behind file.
        '''</remarks>
        Protected WithEvents ChkPulse As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

        '''<summary>
        '''txtPulseNormalValMin control.
        '''</summary>
        '''<remarks>
        '''Auto-generated field.
        '''To modify move field declaration from designer file to code-behind file.
        '''</remarks>
        Protected WithEvents txtPulseNormalValMin As Global.System.Web.UI.HtmlControls.HtmlInputText

        '''<summary>
        '''txtPulseNormalValMax control.
        '''</summary>
        '''<remarks>
        '''Auto-generated field.
        '''To modify move field declaration from designer file to code-behind file.
        '''</remarks>
        Protected WithEvents txtPulseNormalValMax As Global.System.Web.UI.HtmlControls.HtmlInputText

        '''<summary>
        '''txtPulsePanicMin control.
        '''</summary>
        '''<remarks>
        '''Auto-generated field.
        '''To modify move field declaration from designer file to code-behind file.
        '''</remarks>
        Protected WithEvents txtPulsePanicMin As Global.System.Web.UI.HtmlControls.HtmlInputText

        '''<summary>
        '''txtPulsePanicMax control.
        '''</summary>
        '''<remarks>
        '''Auto-generated field.
        '''To modify move field declaration from designer file to code-behind file.
        '''</remarks>
        Protected WithEvents txtPulsePanicMax As Global.System.Web.UI.HtmlControls.HtmlInputText

        '''<summary>
        '''ChkRespiration control.
        '''</summary>
        '''<remarks>
        '''Auto-generated field.
        '''To modify move field declaration from designer file to code-behind file.
        '''</remarks>
        Protected WithEvents ChkRespiration As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

        '''<summary>
        '''txtRespirationNormalValMin control.
        '''</summary>
        '''<remarks>
        '''Auto-generated field.
        '''To modify move field declaration from designer file to code-behind file.
        '''</remarks>
        Protected WithEvents txtRespirationNormalValMin As Global.System.Web.UI.HtmlControls.HtmlInputText

        '''<summary>
        '''txtRespirationNormalValMax control.
        '''</summary>
        '''<remarks>
        '''Auto-generated field.
        '''To modify move field declaration from designer file to code-behind file.
        '''</remarks>
        Protected WithEvents txtRespirationNormalValMax As Global.System.Web.UI.HtmlControls.HtmlInputText

        '''<summary>
        '''txtRespirationPanicMin control.
        '''</summary>
        '''<remarks>
        '''Auto-generated field.
        '''To modify move field declaration from designer file to code-behind file.
        '''</remarks>
        Protected WithEvents txtRespirationPanicMin As Global.System.Web.UI.HtmlControls.HtmlInputText

        '''<summary>
        '''txtRespirationPanicMax control.
        '''</summary>
        '''<remarks>
        '''Auto-generated field.
        '''To modify move field declaration from designer file to code-behind file.
        '''</remarks>
        Protected WithEvents txtRespirationPanicMax As Global.System.Web.UI.HtmlControls.HtmlInputText

        '''<summary>
        '''ChkBPSBP control.
        '''</summary>
        '''<remarks>
        '''Auto-generated field.
        '''To modify move field declaration from designer file to code-behind file.
        '''</remarks>
        Protected WithEvents ChkBPSBP As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

        '''<summary>
        '''txtSBPNormalValMin control.
        '''</summary>
        '''<remarks>
        '''Auto-generated field.
        '''To modify move field declaration from designer file to code-behind file.
        '''</remarks>
        Protected WithEvents txtSBPNormalValMin As Global.System.Web.UI.HtmlControls.HtmlInputText

        '''<summary>
        '''txtSBPNormalValMax control.
        '''</summary>
        '''<remarks>
        '''Auto-generated field.
        '''To modify move field declaration from designer file to code-behind file.
        '''</remarks>
        Protected WithEvents txtSBPNormalValMax As Global.System.Web.UI.HtmlControls.HtmlInputText

        '''<summary>
        '''txtSBPPanicMin control.
        '''</summary>
        '''<remarks>
        '''Auto-generated field.
        '''To modify move field declaration from designer file to code-behind file.
        '''</remarks>
        Protected WithEvents txtSBPPanicMin As Global.System.Web.UI.HtmlControls.HtmlInputText

        '''<summary>
        '''txtSBPPanicMax control.
        '''</summary>
        '''<remarks>
        '''Auto-generated field.
        '''To modify move field declaration from designer file to code-behind file.
        '''</remarks>
        Protected WithEvents txtSBPPanicMax As Global.System.Web.UI.HtmlControls.HtmlInputText

        '''<summary>
        '''ChkBPDBP control.
        '''</summary>
        '''<remarks>
        '''Auto-generated field.
        '''To modify move field declaration from designer file to code-behind file.
        '''</remarks>
        Protected WithEvents ChkBPDBP As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

        '''<summary>
        '''txtDBPNormalValMin control.
        '''</summary>
        '''<remarks>
        '''Auto-generated field.
        '''To modify move field declaration from designer file to code-behind file.
        '''</remarks>
        Protected WithEvents txtDBPNormalValMin As Global.System.Web.UI.HtmlControls.HtmlInputText

        '''<summary>
        '''txtDBPNormalValMax control.
        '''</summary>
        '''<remarks>
        '''Auto-generated field.
        '''To modify move field declaration from designer file to code-behind file.
        '''</remarks>
        Protected WithEvents txtDBPNormalValMax As Global.System.Web.UI.HtmlControls.HtmlInputText

        '''<summary>
        '''txtDBPPanicMin control.
        '''</summary>
        '''<remarks>
        '''Auto-generated field.
        '''To modify move field declaration from designer file to code-behind file.
        '''</remarks>
        Protected WithEvents txtDBPPanicMin As Global.System.Web.UI.HtmlControls.HtmlInputText

        '''<summary>
        '''txtDBPPanicMax control.
        '''</summary>
        '''<remarks>
        '''Auto-generated field.
        '''To modify move field declaration from designer file to code-behind file.
        '''</remarks>
        Protected WithEvents txtDBPPanicMax As Global.System.Web.UI.HtmlControls.HtmlInputText

        '''<summary>
        '''ChkWeight control.
        '''</summary>
        '''<remarks>
        '''Auto-generated field.
        '''To modify move field declaration from designer file to code-behind file.
        '''</remarks>
        Protected WithEvents ChkWeight As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

        '''<summary>
        '''txtWeightMinValue control.
        '''</summary>
        '''<remarks>
        '''Auto-generated field.
        '''To modify move field declaration from designer file to code-behind file.
        '''</remarks>
        Protected WithEvents txtWeightMinValue As Global.System.Web.UI.HtmlControls.HtmlInputText

        '''<summary>
        '''txtWeightMaxValue control.
        '''</summary>
        '''<remarks>
        '''Auto-generated field.
        '''To modify move field declaration from designer file to code-behind file.
        '''</remarks>
        Protected WithEvents txtWeightMaxValue As Global.System.Web.UI.HtmlControls.HtmlInputText

        '''<summary>
        '''txtWeightPanicMin control.
        '''</summary>
        '''<remarks>
        '''Auto-generated field.
        '''To modify move field declaration from designer file to code-behind file.
        '''</remarks>
        Protected WithEvents txtWeightPanicMin As Global.System.Web.UI.HtmlControls.HtmlInputText

        '''<summary>
        '''txtWeightPanicMax control.
        '''</summary>
        '''<remarks>
        '''Auto-generated field.
        '''To modify move field declaration from designer file to code-behind file.
        '''</remarks>
        Protected WithEvents txtWeightPanicMax As Global.System.Web.UI.HtmlControls.HtmlInputText

        '''<summary>
        '''ChkHeight control.
        '''</summary>
        '''<remarks>
        '''Auto-generated field.
        '''To modify move field declaration from designer file to code-behind file.
        '''</remarks>
        Protected WithEvents ChkHeight As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

        '''<summary>
        '''txtHeightMinValue control.
        '''</summary>
        '''<remarks>
        '''Auto-generated field.
        '''To modify move field declaration from designer file to code-behind file.
        '''</remarks>
        Protected WithEvents txtHeightMinValue As Global.System.Web.UI.HtmlControls.HtmlInputText

        '''<summary>
        '''txtHeightMaxValue control.
        '''</summary>
        '''<remarks>
        '''Auto-generated field.
        '''To modify move field declaration from designer file to code-behind file.
        '''</remarks>
        Protected WithEvents txtHeightMaxValue As Global.System.Web.UI.HtmlControls.HtmlInputText

        '''<summary>
        '''txtHeightPanicMin control.
        '''</summary>
        '''<remarks>
        '''Auto-generated field.
        '''To modify move field declaration from designer file to code-behind file.
        '''</remarks>
        Protected WithEvents txtHeightPanicMin As Global.System.Web.UI.HtmlControls.HtmlInputText

        '''<summary>
        '''txtHeightPanicMax control.
        '''</summary>
        '''<remarks>
        '''Auto-generated field.
        '''To modify move field declaration from designer file to code-behind file.
        '''</remarks>
        Protected WithEvents txtHeightPanicMax As Global.System.Web.UI.HtmlControls.HtmlInputText

        '''<summary>
        '''ChkHR control.
        '''</summary>
        '''<remarks>
        '''Auto-generated field.
        '''To modify move field declaration from designer file to code-behind file.
        '''</remarks>
        Protected WithEvents ChkHR As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

        '''<summary>
        '''txtHrMinVal control.
        '''</summary>
        '''<remarks>
        '''Auto-generated field.
        '''To modify move field declaration from designer file to code-behind file.
        '''</remarks>
        Protected WithEvents txtHrMinVal As Global.System.Web.UI.HtmlControls.HtmlInputText

        '''<summary>
        '''txtHrMaxVal control.
        '''</summary>
        '''<remarks>
        '''Auto-generated field.
        '''To modify move field declaration from designer file to code-behind file.
        '''</remarks>
        Protected WithEvents txtHrMaxVal As Global.System.Web.UI.HtmlControls.HtmlInputText

        '''<summary>
        '''txtHrPanicMin control.
        '''</summary>
        '''<remarks>
        '''Auto-generated field.
        '''To modify move field declaration from designer file to code-behind file.
        '''</remarks>
        Protected WithEvents txtHrPanicMin As Global.System.Web.UI.HtmlControls.HtmlInputText

End Class

Namespace ASP
    Partial Public Class emr_settings_aspx
        Inherits Global.EMR_Default

        ''' <summary>
        ''' Creates the text input for the lower temperature panic bound and returns the configured
        ''' instance to its caller. DebuggerNonUserCode makes a debugger running with Just My Code
        ''' step over this method instead of into it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtTempPanicMin() As Global.System.Web.UI.HtmlControls.HtmlInputText
            ' A fresh HtmlInputText is built on every call, so calling the method twice would
            ' replace the object held in the field rather than reuse it.
            Dim ctrl As New Global.System.Web.UI.HtmlControls.HtmlInputText()
            ' The instance is stored in the WithEvents field before it is configured, so page code
            ' reading txtTempPanicMin sees this exact object. Any handler declared with a Handles
            ' clause on that field is attached by this assignment.
            txtTempPanicMin = ctrl
            ' TemplateControl points the control at this page as the template that contains it.
            ' Path resolution and template-relative lookups on the control then go through the
            ' page.
            ctrl.TemplateControl = Me
            ' Written through IAttributeAccessor, the value lands in the control's Attributes
            ' collection and is emitted as type="text" in the rendered input tag.
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
            ' On postback the submitted value is matched back to this control through the UniqueID
            ' built from this ID. The ID must therefore stay unique among sibling controls and
            ' must match any client script that looks the box up.
            ctrl.ID = "txtTempPanicMin"
            ' On each keystroke the browser runs numDotOnly, which is defined outside this class.
            ' When that handler returns false the key is discarded, so which characters reach the
            ' box is decided by that script and not by server code.
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("onkeypress", "return numDotOnly(event)")
            ' w4em is a CSS class name only and does not change behaviour. All text inputs built
            ' here share it, so a change to that style rule affects every one of them at once.
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("class", "w4em")
            ' The limit renders as maxlength="7", which the browser enforces while the user types.
            ' For example, typing 1234.567 leaves 1234.56 in the box. Nothing here checks the
            ' length of what is actually posted.
            ctrl.MaxLength = 7
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the upper temperature panic input. It mirrors the lower-bound builder, with
        ''' numDotOnly filtering and a 7-character limit, so both bounds accept the same text
        ''' shapes.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtTempPanicMax() As Global.System.Web.UI.HtmlControls.HtmlInputText
            Dim ctrl As New Global.System.Web.UI.HtmlControls.HtmlInputText()
            ' The assignment happens before any property is set, so txtTempPanicMax already
            ' references the object while it is being configured.
            txtTempPanicMax = ctrl
            ctrl.TemplateControl = Me
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
            ' The Min/Max suffix is the only thing separating this ID from its partner. Reusing
            ' the other ID would make the two boxes collide on postback.
            ctrl.ID = "txtTempPanicMax"
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("onkeypress", "return numDotOnly(event)")
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("class", "w4em")
            ' This limit matches the minimum box at 7, so a value that fits in one bound also fits
            ' in the other.
            ctrl.MaxLength = 7
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the label shown next to the temperature inputs. Unlike the input builders, it
        ''' sets no attributes and only adds child content.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControllblTempUnit() As Global.System.Web.UI.HtmlControls.HtmlGenericControl
            ' The string passed to the constructor fixes the tag name, so this renders as a label
            ' element rather than a span or div.
            Dim ctrl As New Global.System.Web.UI.HtmlControls.HtmlGenericControl("label")
            lblTempUnit = ctrl
            ' The label keeps the same page reference as the inputs, so it resolves against the
            ' same template as they do.
            ctrl.TemplateControl = Me
            ctrl.ID = "lblTempUnit"
            ' IParserAccessor is the interface the page parser uses to add content found between a
            ' control's tags. Casting to it lets the builder add that content the same way.
            Dim parser As Global.System.Web.UI.IParserAccessor = ctrl
            ' The literal F becomes the label's only child, so the output is roughly a label
            ' element containing F. Setting InnerText or InnerHtml on lblTempUnit later replaces
            ' this child rather than adding to it.
            parser.AddParsedSubObject(New Global.System.Web.UI.LiteralControl("F"))
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the pulse checkbox. Each checkbox builder in this class sets the same class and
        ''' title and differs only in field and ID.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlChkPulse() As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
            ' Checked is not set, so the box starts unchecked on a first request. On a postback
            ' its state comes from the form data, where an unchecked box posts nothing.
            Dim ctrl As New Global.System.Web.UI.HtmlControls.HtmlInputCheckBox()
            ' Handlers declared on ChkPulse with Handles are attached at this assignment, before
            ' the ID or any attribute exists.
            ChkPulse = ctrl
            ctrl.TemplateControl = Me
            ' Here the ID is set before the attributes, while the text builders set it after type.
            ' Neither order changes the rendered output, because the ID is not stored in the
            ' Attributes collection.
            ctrl.ID = "ChkPulse"
            ' The type attribute is written explicitly even though the control class already
            ' renders as a checkbox. Leaving the same value in place keeps the output unchanged.
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "checkbox")
            ' Every checkbox built here shares the ShowHideCheckBox class. Any script or style
            ' that selects on that class reaches all of them together.
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("class", "ShowHideCheckBox")
            ' The title renders as a browser tooltip on hover. It is plain text, so editing it has
            ' no effect on behaviour.
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("title", "Need To show in Right Panel")
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the lower normal-range pulse input. Pulse, respiration and heart-rate inputs use
        ''' numOnly with a 4-character limit, unlike the numDotOnly, 7-character inputs.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtPulseNormalValMin() As Global.System.Web.UI.HtmlControls.HtmlInputText
            Dim ctrl As New Global.System.Web.UI.HtmlControls.HtmlInputText()
            ' The field is assigned first, so the object seen through txtPulseNormalValMin is the
            ' one configured below.
            txtPulseNormalValMin = ctrl
            ctrl.TemplateControl = Me
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txtPulseNormalValMin"
            ' The leading space in the handler string does not change how the browser runs it. The
            ' return value of numOnly still decides whether each key is kept.
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("onkeypress", " return numOnly(event)")
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("class", "w4em")
            ' With maxlength="4", typing 12345 leaves 1234 in the box. The browser applies the
            ' cut; the server receives whatever is posted.
            ctrl.MaxLength = 4
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the upper normal-range pulse input, configured the same way as the lower one so
        ''' the two bounds accept identical input.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtPulseNormalValMax() As Global.System.Web.UI.HtmlControls.HtmlInputText
            Dim ctrl As New Global.System.Web.UI.HtmlControls.HtmlInputText()
            txtPulseNormalValMax = ctrl
            ctrl.TemplateControl = Me
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
            ' Each ID must stay unique among sibling controls so the posted values of the four
            ' pulse boxes are routed to the right objects.
            ctrl.ID = "txtPulseNormalValMax"
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("onkeypress", " return numOnly(event)")
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("class", "w4em")
            ' Both normal-range pulse inputs use 4. Raising only one of them would let the two
            ' bounds accept different lengths.
            ctrl.MaxLength = 4
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the lower panic-bound pulse input. The panic inputs share their settings with the
        ''' normal-range inputs for the same measurement.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtPulsePanicMin() As Global.System.Web.UI.HtmlControls.HtmlInputText
            Dim ctrl As New Global.System.Web.UI.HtmlControls.HtmlInputText()
            ' Assigned before configuration, like every builder here, so txtPulsePanicMin is
            ' already set if configuration throws partway.
            txtPulsePanicMin = ctrl
            ctrl.TemplateControl = Me
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txtPulsePanicMin"
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("onkeypress", " return numOnly(event)")
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("class", "w4em")
            ' The 4-character limit is the same for the normal and panic bounds of pulse.
            ctrl.MaxLength = 4
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the upper panic-bound pulse input, the last of the four pulse boxes.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtPulsePanicMax() As Global.System.Web.UI.HtmlControls.HtmlInputText
            Dim ctrl As New Global.System.Web.UI.HtmlControls.HtmlInputText()
            txtPulsePanicMax = ctrl
            ctrl.TemplateControl = Me
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
            ' This ID finishes the pulse set of NormalValMin, NormalValMax, PanicMin and PanicMax,
            ' the same pattern used for respiration, SBP and DBP.
            ctrl.ID = "txtPulsePanicMax"
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("onkeypress", " return numOnly(event)")
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("class", "w4em")
            ctrl.MaxLength = 4
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the respiration checkbox with the same class and tooltip as the other checkboxes.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlChkRespiration() As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
            Dim ctrl As New Global.System.Web.UI.HtmlControls.HtmlInputCheckBox()
            ' The ChkRespiration field now refers to this instance. Code-behind reads its Checked
            ' state through this field.
            ChkRespiration = ctrl
            ctrl.TemplateControl = Me
            ' The posted on or off state is tied to this control by the UniqueID derived from
            ' ChkRespiration.
            ctrl.ID = "ChkRespiration"
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "checkbox")
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("class", "ShowHideCheckBox")
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("title", "Need To show in Right Panel")
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the lower normal-range respiration input, configured like the pulse inputs with
        ''' numOnly and a 4-character limit.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtRespirationNormalValMin() As Global.System.Web.UI.HtmlControls.HtmlInputText
            Dim ctrl As New Global.System.Web.UI.HtmlControls.HtmlInputText()
            txtRespirationNormalValMin = ctrl
            ctrl.TemplateControl = Me
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txtRespirationNormalValMin"
            ' Key filtering happens only in the browser through numOnly. The value still reaches
            ' the server as a string, whatever it holds.
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("onkeypress", " return numOnly(event)")
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("class", "w4em")
            ' With 4 characters, a value such as 9999 fits, and a fifth digit is refused by the
            ' browser.
            ctrl.MaxLength = 4
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the upper normal-range respiration input, matching the lower bound's settings.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtRespirationNormalValMax() As Global.System.Web.UI.HtmlControls.HtmlInputText
            Dim ctrl As New Global.System.Web.UI.HtmlControls.HtmlInputText()
            txtRespirationNormalValMax = ctrl
            ctrl.TemplateControl = Me
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
            ' Distinct from the Min ID only by its suffix, so the two respiration normal-range
            ' boxes post separate values.
            ctrl.ID = "txtRespirationNormalValMax"
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("onkeypress", " return numOnly(event)")
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("class", "w4em")
            ctrl.MaxLength = 4
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the lower panic-bound respiration input.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtRespirationPanicMin() As Global.System.Web.UI.HtmlControls.HtmlInputText
            Dim ctrl As New Global.System.Web.UI.HtmlControls.HtmlInputText()
            txtRespirationPanicMin = ctrl
            ctrl.TemplateControl = Me
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txtRespirationPanicMin"
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("onkeypress", " return numOnly(event)")
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("class", "w4em")
            ' The panic bounds for respiration share the 4-character limit of the normal bounds.
            ctrl.MaxLength = 4
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the upper panic-bound respiration input, the last of the four respiration boxes.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtRespirationPanicMax() As Global.System.Web.UI.HtmlControls.HtmlInputText
            Dim ctrl As New Global.System.Web.UI.HtmlControls.HtmlInputText()
            txtRespirationPanicMax = ctrl
            ctrl.TemplateControl = Me
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txtRespirationPanicMax"
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("onkeypress", " return numOnly(event)")
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("class", "w4em")
            ' Changing this limit alone would let the upper panic bound take longer text than the
            ' other three respiration inputs.
            ctrl.MaxLength = 4
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the checkbox for the SBP group. Its ID, ChkBPSBP, differs from the SBP text-box
        ''' prefix, so code searching by prefix must account for both spellings.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlChkBPSBP() As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
            Dim ctrl As New Global.System.Web.UI.HtmlControls.HtmlInputCheckBox()
            ChkBPSBP = ctrl
            ctrl.TemplateControl = Me
            ' Client script that looks up this checkbox by ID must use ChkBPSBP exactly.
            ctrl.ID = "ChkBPSBP"
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "checkbox")
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("class", "ShowHideCheckBox")
            ' The tooltip text is the same as on every other checkbox here.
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("title", "Need To show in Right Panel")
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the lower normal-range SBP input. SBP and DBP inputs use numOnly with a
        ''' 5-character limit, one more than pulse and respiration.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtSBPNormalValMin() As Global.System.Web.UI.HtmlControls.HtmlInputText
            Dim ctrl As New Global.System.Web.UI.HtmlControls.HtmlInputText()
            txtSBPNormalValMin = ctrl
            ctrl.TemplateControl = Me
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txtSBPNormalValMin"
            ' numOnly is the same client filter used for pulse and respiration. Only the length
            ' limit differs for this group.
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("onkeypress", " return numOnly(event)")
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("class", "w4em")
            ' With maxlength="5", typing 123456 leaves 12345 in the box.
            ctrl.MaxLength = 5
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the upper normal-range SBP input, configured the same way as the lower bound.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtSBPNormalValMax() As Global.System.Web.UI.HtmlControls.HtmlInputText
            Dim ctrl As New Global.System.Web.UI.HtmlControls.HtmlInputText()
            txtSBPNormalValMax = ctrl
            ctrl.TemplateControl = Me
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txtSBPNormalValMax"
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("onkeypress", " return numOnly(event)")
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("class", "w4em")
            ' Matches the 5-character limit of the other SBP inputs.
            ctrl.MaxLength = 5
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the lower panic-bound SBP input.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtSBPPanicMin() As Global.System.Web.UI.HtmlControls.HtmlInputText
            Dim ctrl As New Global.System.Web.UI.HtmlControls.HtmlInputText()
            txtSBPPanicMin = ctrl
            ctrl.TemplateControl = Me
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txtSBPPanicMin"
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("onkeypress", " return numOnly(event)")
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("class", "w4em")
            ' The SBP panic bounds keep the same 5-character limit as the normal bounds.
            ctrl.MaxLength = 5
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the upper panic-bound SBP input, which completes the four SBP boxes.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtSBPPanicMax() As Global.System.Web.UI.HtmlControls.HtmlInputText
            Dim ctrl As New Global.System.Web.UI.HtmlControls.HtmlInputText()
            txtSBPPanicMax = ctrl
            ctrl.TemplateControl = Me
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
            ' This ID has to stay distinct from txtSBPPanicMin, or the posted values of the two
            ' boxes cannot be told apart.
            ctrl.ID = "txtSBPPanicMax"
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("onkeypress", " return numOnly(event)")
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("class", "w4em")
            ctrl.MaxLength = 5
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the checkbox for the DBP group, following the same naming pattern as ChkBPSBP.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlChkBPDBP() As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
            Dim ctrl As New Global.System.Web.UI.HtmlControls.HtmlInputCheckBox()
            ChkBPDBP = ctrl
            ctrl.TemplateControl = Me
            ' Client script must refer to this checkbox as ChkBPDBP, not by the txtDBP prefix used
            ' for the related text boxes.
            ctrl.ID = "ChkBPDBP"
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "checkbox")
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("class", "ShowHideCheckBox")
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("title", "Need To show in Right Panel")
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the lower normal-range DBP input, configured like the SBP inputs with numOnly and
        ''' a 5-character limit.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtDBPNormalValMin() As Global.System.Web.UI.HtmlControls.HtmlInputText
            Dim ctrl As New Global.System.Web.UI.HtmlControls.HtmlInputText()
            txtDBPNormalValMin = ctrl
            ctrl.TemplateControl = Me
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txtDBPNormalValMin"
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("onkeypress", " return numOnly(event)")
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("class", "w4em")
            ' With 5 characters, 99999 fits, and a sixth character is refused by the browser.
            ctrl.MaxLength = 5
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the upper normal-range DBP input, matching the lower bound.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtDBPNormalValMax() As Global.System.Web.UI.HtmlControls.HtmlInputText
            Dim ctrl As New Global.System.Web.UI.HtmlControls.HtmlInputText()
            txtDBPNormalValMax = ctrl
            ctrl.TemplateControl = Me
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
            ' The DBP IDs follow the same four-suffix pattern as SBP, so parallel handling of the
            ' two groups can build IDs from a shared suffix list.
            ctrl.ID = "txtDBPNormalValMax"
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("onkeypress", " return numOnly(event)")
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("class", "w4em")
            ctrl.MaxLength = 5
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the lower panic-bound DBP input.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtDBPPanicMin() As Global.System.Web.UI.HtmlControls.HtmlInputText
            Dim ctrl As New Global.System.Web.UI.HtmlControls.HtmlInputText()
            txtDBPPanicMin = ctrl
            ctrl.TemplateControl = Me
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txtDBPPanicMin"
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("onkeypress", " return numOnly(event)")
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("class", "w4em")
            ' The DBP panic bounds use the same 5-character limit as the DBP normal bounds.
            ctrl.MaxLength = 5
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the upper panic-bound DBP input, the last of the four DBP boxes.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtDBPPanicMax() As Global.System.Web.UI.HtmlControls.HtmlInputText
            Dim ctrl As New Global.System.Web.UI.HtmlControls.HtmlInputText()
            txtDBPPanicMax = ctrl
            ctrl.TemplateControl = Me
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txtDBPPanicMax"
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("onkeypress", " return numOnly(event)")
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("class", "w4em")
            ' Keeping all four DBP limits at 5 means any value that fits one DBP box fits the
            ' others.
            ctrl.MaxLength = 5
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the weight checkbox, identical to the other checkboxes apart from its field and
        ''' ID.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlChkWeight() As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
            Dim ctrl As New Global.System.Web.UI.HtmlControls.HtmlInputCheckBox()
            ' Handlers attached through Handles ChkWeight become active here, at the moment the
            ' field is assigned.
            ChkWeight = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "ChkWeight"
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "checkbox")
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("class", "ShowHideCheckBox")
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("title", "Need To show in Right Panel")
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the lower weight input. Weight and height use MinValue, MaxValue, PanicMin and
        ''' PanicMax names, unlike the NormalValMin and NormalValMax names of the other groups, so
        ''' code must not assume one suffix pattern.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtWeightMinValue() As Global.System.Web.UI.HtmlControls.HtmlInputText
            Dim ctrl As New Global.System.Web.UI.HtmlControls.HtmlInputText()
            txtWeightMinValue = ctrl
            ctrl.TemplateControl = Me
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txtWeightMinValue"
            ' Weight goes back to numDotOnly, the same filter used for the temperature panic
            ' inputs, rather than the numOnly used for pulse, respiration, SBP, DBP and heart
            ' rate.
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("onkeypress", "return numDotOnly(event)")
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("class", "w4em")
            ' A 7-character limit leaves room for a fractional part, for example 1234.56. Typing
            ' 1234.567 stops at 1234.56.
            ctrl.MaxLength = 7
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the upper weight input, configured the same way as the lower bound.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtWeightMaxValue() As Global.System.Web.UI.HtmlControls.HtmlInputText
            Dim ctrl As New Global.System.Web.UI.HtmlControls.HtmlInputText()
            txtWeightMaxValue = ctrl
            ctrl.TemplateControl = Me
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
            ' Note the MaxValue suffix here, in place of the NormalValMax used for pulse,
            ' respiration, SBP and DBP.
            ctrl.ID = "txtWeightMaxValue"
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("onkeypress", "return numDotOnly(event)")
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("class", "w4em")
            ctrl.MaxLength = 7
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the lower panic-bound weight input.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtWeightPanicMin() As Global.System.Web.UI.HtmlControls.HtmlInputText
            Dim ctrl As New Global.System.Web.UI.HtmlControls.HtmlInputText()
            txtWeightPanicMin = ctrl
            ctrl.TemplateControl = Me
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txtWeightPanicMin"
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("onkeypress", "return numDotOnly(event)")
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("class", "w4em")
            ' Matches the 7-character limit of the other weight inputs and the temperature panic
            ' inputs.
            ctrl.MaxLength = 7
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the upper panic-bound weight input, the last of the four weight boxes.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtWeightPanicMax() As Global.System.Web.UI.HtmlControls.HtmlInputText
            Dim ctrl As New Global.System.Web.UI.HtmlControls.HtmlInputText()
            txtWeightPanicMax = ctrl
            ctrl.TemplateControl = Me
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txtWeightPanicMax"
            ' All four weight boxes use numDotOnly. Switching one to numOnly would make that bound
            ' reject keys the other three accept.
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("onkeypress", "return numDotOnly(event)")
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("class", "w4em")
            ctrl.MaxLength = 7
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the height checkbox with the same class and tooltip as the others.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlChkHeight() As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
            Dim ctrl As New Global.System.Web.UI.HtmlControls.HtmlInputCheckBox()
            ChkHeight = ctrl
            ctrl.TemplateControl = Me
            ' Posted checkbox state is matched to this control through the UniqueID derived from
            ' ChkHeight.
            ctrl.ID = "ChkHeight"
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "checkbox")
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("class", "ShowHideCheckBox")
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("title", "Need To show in Right Panel")
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the lower height input, using the same MinValue naming and numDotOnly filtering
        ''' as weight.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtHeightMinValue() As Global.System.Web.UI.HtmlControls.HtmlInputText
            Dim ctrl As New Global.System.Web.UI.HtmlControls.HtmlInputText()
            txtHeightMinValue = ctrl
            ctrl.TemplateControl = Me
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txtHeightMinValue"
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("onkeypress", "return numDotOnly(event)")
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("class", "w4em")
            ' A 7-character limit here as well, so 1234.56 fits and an eighth character is refused
            ' by the browser.
            ctrl.MaxLength = 7
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the upper height input, matching the lower bound's settings.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtHeightMaxValue() As Global.System.Web.UI.HtmlControls.HtmlInputText
            Dim ctrl As New Global.System.Web.UI.HtmlControls.HtmlInputText()
            txtHeightMaxValue = ctrl
            ctrl.TemplateControl = Me
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
            ' The MaxValue suffix matches weight, not the NormalValMax pattern of the other
            ' groups.
            ctrl.ID = "txtHeightMaxValue"
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("onkeypress", "return numDotOnly(event)")
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("class", "w4em")
            ctrl.MaxLength = 7
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the lower panic-bound height input.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtHeightPanicMin() As Global.System.Web.UI.HtmlControls.HtmlInputText
            Dim ctrl As New Global.System.Web.UI.HtmlControls.HtmlInputText()
            txtHeightPanicMin = ctrl
            ctrl.TemplateControl = Me
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txtHeightPanicMin"
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("onkeypress", "return numDotOnly(event)")
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("class", "w4em")
            ' The height panic bounds share the 7-character limit of the height range bounds.
            ctrl.MaxLength = 7
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the upper panic-bound height input, which completes the four height boxes.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtHeightPanicMax() As Global.System.Web.UI.HtmlControls.HtmlInputText
            Dim ctrl As New Global.System.Web.UI.HtmlControls.HtmlInputText()
            txtHeightPanicMax = ctrl
            ctrl.TemplateControl = Me
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txtHeightPanicMax"
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("onkeypress", "return numDotOnly(event)")
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("class", "w4em")
            ' Keeping all height limits at 7 keeps the four boxes consistent with each other and
            ' with weight.
            ctrl.MaxLength = 7
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the checkbox for the HR group, the last checkbox built here.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlChkHR() As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
            Dim ctrl As New Global.System.Web.UI.HtmlControls.HtmlInputCheckBox()
            ChkHR = ctrl
            ctrl.TemplateControl = Me
            ' The ID ChkHR uses different capitalisation from the txtHr prefix of the related text
            ' boxes. Any lookup by ID must use each spelling exactly.
            ctrl.ID = "ChkHR"
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "checkbox")
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("class", "ShowHideCheckBox")
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("title", "Need To show in Right Panel")
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the lower HR input. It uses a third naming pattern, MinVal and MaxVal, and the
        ''' numOnly filter with a 4-character limit like pulse.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtHrMinVal() As Global.System.Web.UI.HtmlControls.HtmlInputText
            Dim ctrl As New Global.System.Web.UI.HtmlControls.HtmlInputText()
            txtHrMinVal = ctrl
            ctrl.TemplateControl = Me
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txtHrMinVal"
            ' numOnly filtering with a leading space, as in the other numOnly inputs. The space
            ' has no effect on how the handler runs.
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("onkeypress", " return numOnly(event)")
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("class", "w4em")
            ' With maxlength="4", typing 12345 leaves 1234 in the box.
            ctrl.MaxLength = 4
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the upper HR input, configured the same way as the lower bound.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtHrMaxVal() As Global.System.Web.UI.HtmlControls.HtmlInputText
            Dim ctrl As New Global.System.Web.UI.HtmlControls.HtmlInputText()
            txtHrMaxVal = ctrl
            ctrl.TemplateControl = Me
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
            ' The MaxVal suffix differs from both MaxValue and NormalValMax, so HR IDs cannot be
            ' built from either of the other groups' patterns.
            ctrl.ID = "txtHrMaxVal"
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("onkeypress", " return numOnly(event)")
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("class", "w4em")
            ctrl.MaxLength = 4
            Return ctrl
        End Function

        ''' <summary>
        ''' Builds the lower panic-bound HR input. Its field, txtHrPanicMin, is the last control
        ''' declared in EMR_Default.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControltxtHrPanicMin() As Global.System.Web.UI.HtmlControls.HtmlInputText
            Dim ctrl As New Global.System.Web.UI.HtmlControls.HtmlInputText()
            ' As in every builder here, the field is assigned before configuration, so
            ' txtHrPanicMin refers to this instance as soon as it exists.
            txtHrPanicMin = ctrl
            ctrl.TemplateControl = Me
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")
            ' This ID must stay unique among sibling controls so the posted panic minimum for HR
            ' is routed to this object.
            ctrl.ID = "txtHrPanicMin"
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("onkeypress", " return numOnly(event)")
            DirectCast(ctrl, Global.System.Web.UI.IAttributeAccessor).SetAttribute("class", "w4em")
            ' The same 4-character limit as the other HR inputs, so 9999 fits and a fifth
            ' character is refused by the browser.
            ctrl.MaxLength = 4
            Return ctrl
        End Function

    End Class
End Namespace
