Imports System.Web.UI
Imports System.Web.UI.HtmlControls

Partial Public Class EMR_Default

    '''<summary>
    '''txtHrPanicMax control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtHrPanicMax As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''ChkBirthWeight control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ChkBirthWeight As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''txtBirthWeightMinVal control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtBirthWeightMinVal As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtBirthWeightMaxVal control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtBirthWeightMaxVal As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtBirthWeightPanicMin control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtBirthWeightPanicMin As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtBirthWeightPanicMax control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtBirthWeightPanicMax As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''ChkWaistCircum control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ChkWaistCircum As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''txtWaistCircumMin control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtWaistCircumMin As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtWaistCircumMax control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtWaistCircumMax As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtWaistCircumPanicMin control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtWaistCircumPanicMin As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtWaistCircumPanicMax control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtWaistCircumPanicMax As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''ChkEws control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ChkEws As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''txtEwsMin control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtEwsMin As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtEwsMax control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtEwsMax As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtEwsPanicMin control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtEwsPanicMin As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtEwsPanicMax control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtEwsPanicMax As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''ChkHipCircum control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ChkHipCircum As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''txtHipCircumMin control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtHipCircumMin As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtHipCircumMax control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtHipCircumMax As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtHipCircumPanicMin control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtHipCircumPanicMin As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtHipCircumPanicMax control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtHipCircumPanicMax As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''ChkMidArmCiricum control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ChkMidArmCiricum As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''txtMidArmCircumMin control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtMidArmCircumMin As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtMidArmCircumMax control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtMidArmCircumMax As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtMidArmCircumPanicMin control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtMidArmCircumPanicMin As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtMidArmCircumPanicMax control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtMidArmCircumPanicMax As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''ChkHeadNeckCiricum control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ChkHeadNeckCiricum As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''txtHeadNeckCircmMin control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtHeadNeckCircmMin As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtHeadNeckCircmMax control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtHeadNeckCircmMax As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtHeadNeckCircmPanicMin control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtHeadNeckCircmPanicMin As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtHeadNeckCircmPanicMax control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtHeadNeckCircmPanicMax As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''ChkSpo control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ChkSpo As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''txtSpo2NorValMin control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtSpo2NorValMin As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtSpo2NorValMax control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtSpo2NorValMax As Global.System.Web.UI.HtmlControls.HtmlInputText

    '''<summary>
    '''txtSpo2PanicMin control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents txtSpo2PanicMin As Global.System.Web.UI.HtmlControls.HtmlInputText

End Class

Namespace ASP
Partial Public Class emr_settings_aspx
    Inherits Global.EMR_Default

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtHrPanicMax() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        txtHrPanicMax = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtHrPanicMax"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("onkeypress", " return numOnly(event)")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "w4em")
        ctrl.MaxLength = 4
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlChkBirthWeight() As HtmlInputCheckBox
        Dim ctrl As New HtmlInputCheckBox()
        ChkBirthWeight = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "ChkBirthWeight"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "ShowHideCheckBox")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("title", "Need To show in Right Panel")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtBirthWeightMinVal() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        txtBirthWeightMinVal = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtBirthWeightMinVal"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return numDotOnly(event)")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "w4em")
        ctrl.MaxLength = 7
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtBirthWeightMaxVal() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        txtBirthWeightMaxVal = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtBirthWeightMaxVal"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return numDotOnly(event)")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "w4em")
        ctrl.MaxLength = 7
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtBirthWeightPanicMin() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        txtBirthWeightPanicMin = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtBirthWeightPanicMin"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return numDotOnly(event)")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "w4em")
        ctrl.MaxLength = 7
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtBirthWeightPanicMax() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        txtBirthWeightPanicMax = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtBirthWeightPanicMax"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return numDotOnly(event)")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "w4em")
        ctrl.MaxLength = 7
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlChkWaistCircum() As HtmlInputCheckBox
        Dim ctrl As New HtmlInputCheckBox()
        ChkWaistCircum = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "ChkWaistCircum"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "ShowHideCheckBox")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("title", "Need To show in Right Panel")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtWaistCircumMin() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        txtWaistCircumMin = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtWaistCircumMin"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return numDotOnly(event)")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "w4em")
        ctrl.MaxLength = 7
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtWaistCircumMax() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        txtWaistCircumMax = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtWaistCircumMax"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return numDotOnly(event)")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "w4em")
        ctrl.MaxLength = 7
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtWaistCircumPanicMin() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        txtWaistCircumPanicMin = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtWaistCircumPanicMin"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return numDotOnly(event)")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "w4em")
        ctrl.MaxLength = 7
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtWaistCircumPanicMax() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        txtWaistCircumPanicMax = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtWaistCircumPanicMax"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return numDotOnly(event)")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "w4em")
        ctrl.MaxLength = 7
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlChkEws() As HtmlInputCheckBox
        Dim ctrl As New HtmlInputCheckBox()
        ChkEws = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "ChkEws"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "ShowHideCheckBox")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("title", "Need To show in Right Panel")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtEwsMin() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        txtEwsMin = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtEwsMin"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return numDotOnly(event)")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "w4em")
        ctrl.MaxLength = 7
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtEwsMax() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        txtEwsMax = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtEwsMax"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return numDotOnly(event)")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "w4em")
        ctrl.MaxLength = 7
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtEwsPanicMin() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        txtEwsPanicMin = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtEwsPanicMin"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return numDotOnly(event)")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "w4em")
        ctrl.MaxLength = 7
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtEwsPanicMax() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        txtEwsPanicMax = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtEwsPanicMax"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return numDotOnly(event)")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "w4em")
        ctrl.MaxLength = 7
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control50() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("label")
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "ShowHideCheckBox")
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    Shows in"))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControl__control51() As HtmlGenericControl
        Dim ctrl As New HtmlGenericControl("label")
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "ShowHideCheckBox")
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    Right Panel"))
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlChkHipCircum() As HtmlInputCheckBox
        Dim ctrl As New HtmlInputCheckBox()
        ChkHipCircum = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "ChkHipCircum"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "ShowHideCheckBox")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("title", "Need To show in Right Panel")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtHipCircumMin() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        txtHipCircumMin = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtHipCircumMin"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return numDotOnly(event)")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "w4em")
        ctrl.MaxLength = 7
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtHipCircumMax() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        txtHipCircumMax = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtHipCircumMax"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return numDotOnly(event)")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "w4em")
        ctrl.MaxLength = 7
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtHipCircumPanicMin() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        txtHipCircumPanicMin = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtHipCircumPanicMin"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return numDotOnly(event)")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "w4em")
        ctrl.MaxLength = 7
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtHipCircumPanicMax() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        txtHipCircumPanicMax = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtHipCircumPanicMax"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return numDotOnly(event)")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "w4em")
        ctrl.MaxLength = 7
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlChkMidArmCiricum() As HtmlInputCheckBox
        Dim ctrl As New HtmlInputCheckBox()
        ChkMidArmCiricum = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "ChkMidArmCiricum"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "ShowHideCheckBox")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("title", "Need To show in Right Panel")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtMidArmCircumMin() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        txtMidArmCircumMin = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtMidArmCircumMin"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return numDotOnly(event)")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "w4em")
        ctrl.MaxLength = 7
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtMidArmCircumMax() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        txtMidArmCircumMax = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtMidArmCircumMax"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return numDotOnly(event)")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "w4em")
        ctrl.MaxLength = 7
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtMidArmCircumPanicMin() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        txtMidArmCircumPanicMin = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtMidArmCircumPanicMin"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return numDotOnly(event)")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "w4em")
        ctrl.MaxLength = 7
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtMidArmCircumPanicMax() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        txtMidArmCircumPanicMax = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtMidArmCircumPanicMax"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return numDotOnly(event)")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "w4em")
        ctrl.MaxLength = 7
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlChkHeadNeckCiricum() As HtmlInputCheckBox
        Dim ctrl As New HtmlInputCheckBox()
        ChkHeadNeckCiricum = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "ChkHeadNeckCiricum"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "ShowHideCheckBox")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("title", "Need To show in Right Panel")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtHeadNeckCircmMin() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        txtHeadNeckCircmMin = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtHeadNeckCircmMin"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return numDotOnly(event)")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "w4em")
        ctrl.MaxLength = 7
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtHeadNeckCircmMax() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        txtHeadNeckCircmMax = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtHeadNeckCircmMax"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return numDotOnly(event)")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "w4em")
        ctrl.MaxLength = 7
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtHeadNeckCircmPanicMin() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        txtHeadNeckCircmPanicMin = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtHeadNeckCircmPanicMin"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return numDotOnly(event)")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "w4em")
        ctrl.MaxLength = 7
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtHeadNeckCircmPanicMax() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        txtHeadNeckCircmPanicMax = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtHeadNeckCircmPanicMax"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return numDotOnly(event)")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "w4em")
        ctrl.MaxLength = 7
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControlChkSpo() As HtmlInputCheckBox
        Dim ctrl As New HtmlInputCheckBox()
        ChkSpo = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "ChkSpo"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "ShowHideCheckBox")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("title", "Need To show in Right Panel")
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtSpo2NorValMin() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        txtSpo2NorValMin = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtSpo2NorValMin"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("onkeypress", " return numOnly(event)")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "w4em")
        ctrl.MaxLength = 4
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtSpo2NorValMax() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        txtSpo2NorValMax = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtSpo2NorValMax"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("onkeypress", " return numOnly(event)")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "w4em")
        ctrl.MaxLength = 4
        Return ctrl
    End Function

    <DebuggerNonUserCode()>
    Private Function __BuildControltxtSpo2PanicMin() As HtmlInputText
        Dim ctrl As New HtmlInputText()
        txtSpo2PanicMin = ctrl
        ctrl.TemplateControl = Me
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "text")
        ctrl.ID = "txtSpo2PanicMin"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("onkeypress", " return numOnly(event)")
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("class", "w4em")
        ctrl.MaxLength = 4
        Return ctrl
    End Function

End Class
End Namespace
