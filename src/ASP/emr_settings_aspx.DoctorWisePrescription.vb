Option Strict On
Option Explicit On

Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Partial Public Class EMR_Default

    '''<summary>
    '''chkSignificantNKA control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents chkSignificantNKA As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''chkShowInvPendingRequest control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents chkShowInvPendingRequest As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''chkPrevOtherdiag control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents chkPrevOtherdiag As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''chkHideDiagDeleteMsg control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents chkHideDiagDeleteMsg As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''chkSendMedReqToNS control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents chkSendMedReqToNS As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''chkAutoAdviceSelection control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents chkAutoAdviceSelection As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''chkdrumarkWithoutTime control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents chkdrumarkWithoutTime As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''chkHidePrescColumns control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents chkHidePrescColumns As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''chkMandatoryColumns control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents chkMandatoryColumns As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''chkShowAllTPR control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents chkShowAllTPR As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''chkPrescStatusColor control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents chkPrescStatusColor As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''ChkShowPrecConsumable control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents ChkShowPrecConsumable As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''chkShowHideScheduleTime control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents chkShowHideScheduleTime As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''DdlFedfIPPharmacy control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents DdlFedfIPPharmacy As Global.System.Web.UI.WebControls.DropDownList

    '''<summary>
    '''cmbpresctemplate control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents cmbpresctemplate As Global.System.Web.UI.HtmlControls.HtmlSelect

    '''<summary>
    '''chkLoadIpPresc control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents chkLoadIpPresc As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''chkDynamicPage control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents chkDynamicPage As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

    '''<summary>
    '''chkOpLastVisitEntry control.
    '''</summary>
    '''<remarks>
    '''Auto-generated field.
    '''To modify move field declaration from designer file to code-behind file.
    '''</remarks>
    Protected WithEvents chkOpLastVisitEntry As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox

End Class

Namespace ASP
Partial Public Class emr_settings_aspx
    Inherits Global.EMR_Default

    <DebuggerNonUserCode>
    Private Function __BuildControlchkSignificantNKA() As HtmlInputCheckBox
        Dim result As HtmlInputCheckBox
        Dim ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
        chkSignificantNKA = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "chkSignificantNKA"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode>
    Private Function __BuildControlchkShowInvPendingRequest() As HtmlInputCheckBox
        Dim result As HtmlInputCheckBox
        Dim ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
        chkShowInvPendingRequest = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "chkShowInvPendingRequest"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode>
    Private Function __BuildControlchkPrevOtherdiag() As HtmlInputCheckBox
        Dim result As HtmlInputCheckBox
        Dim ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
        chkPrevOtherdiag = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "chkPrevOtherdiag"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode>
    Private Function __BuildControlchkHideDiagDeleteMsg() As HtmlInputCheckBox
        Dim result As HtmlInputCheckBox
        Dim ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
        chkHideDiagDeleteMsg = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "chkHideDiagDeleteMsg"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode>
    Private Function __BuildControlchkSendMedReqToNS() As HtmlInputCheckBox
        Dim result As HtmlInputCheckBox
        Dim ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
        chkSendMedReqToNS = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "chkSendMedReqToNS"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode>
    Private Function __BuildControlchkAutoAdviceSelection() As HtmlInputCheckBox
        Dim result As HtmlInputCheckBox
        Dim ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
        chkAutoAdviceSelection = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "chkAutoAdviceSelection"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode>
    Private Function __BuildControlchkdrumarkWithoutTime() As HtmlInputCheckBox
        Dim result As HtmlInputCheckBox
        Dim ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
        chkdrumarkWithoutTime = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "chkdrumarkWithoutTime"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode>
    Private Function __BuildControlchkHidePrescColumns() As HtmlInputCheckBox
        Dim result As HtmlInputCheckBox
        Dim ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
        chkHidePrescColumns = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "chkHidePrescColumns"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode>
    Private Function __BuildControlchkMandatoryColumns() As HtmlInputCheckBox
        Dim result As HtmlInputCheckBox
        Dim ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
        chkMandatoryColumns = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "chkMandatoryColumns"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode>
    Private Function __BuildControlchkShowAllTPR() As HtmlInputCheckBox
        Dim result As HtmlInputCheckBox
        Dim ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
        chkShowAllTPR = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "chkShowAllTPR"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode>
    Private Function __BuildControlchkPrescStatusColor() As HtmlInputCheckBox
        Dim result As HtmlInputCheckBox
        Dim ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
        chkPrescStatusColor = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "chkPrescStatusColor"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode>
    Private Function __BuildControlChkShowPrecConsumable() As HtmlInputCheckBox
        Dim result As HtmlInputCheckBox
        Dim ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
        ChkShowPrecConsumable = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "ChkShowPrecConsumable"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode>
    Private Function __BuildControlchkShowHideScheduleTime() As HtmlInputCheckBox
        Dim result As HtmlInputCheckBox
        Dim ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
        chkShowHideScheduleTime = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "chkShowHideScheduleTime"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode>
    Private Function __BuildControl__control29() As ListItem
        Dim result As ListItem
        Dim item As ListItem = New ListItem()
        item.Value = ""
        item.Text = "--Select--"
        result = item
        Return result
    End Function

    <DebuggerNonUserCode>
    Private Sub __BuildControl__control28(ByVal __ctrl As ListItemCollection)
        Dim item As ListItem = __BuildControl__control29()
        __ctrl.Add(item)
    End Sub

    <DebuggerNonUserCode>
    Private Function __BuildControlDdlFedfIPPharmacy() As DropDownList
        Dim result As DropDownList
        Dim ctrl As DropDownList = New DropDownList()
        DdlFedfIPPharmacy = ctrl
        ctrl.TemplateControl = Me
        ctrl.ApplyStyleSheetSkin(Me)
        ctrl.ID = "DdlFedfIPPharmacy"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("Style", "margin-left: 6px;")
        __BuildControl__control28(ctrl.Items)
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode>
    Private Function __BuildControl__control30() As ListItem
        Dim result As ListItem
        Dim item As ListItem = New ListItem()
        item.Value = "1"
        item.Text = "Automatically"
        result = item
        Return result
    End Function

    <DebuggerNonUserCode>
    Private Function __BuildControl__control31() As ListItem
        Dim result As ListItem
        Dim item As ListItem = New ListItem()
        item.Value = "2"
        item.Text = "From select"
        result = item
        Return result
    End Function

    <DebuggerNonUserCode>
    Private Function __BuildControl__control32() As ListItem
        Dim result As ListItem
        Dim item As ListItem = New ListItem()
        item.Value = "3"
        item.Text = "Both"
        result = item
        Return result
    End Function

    <DebuggerNonUserCode>
    Private Function __BuildControlcmbpresctemplate() As HtmlSelect
        Dim result As HtmlSelect
        Dim ctrl As HtmlSelect = New HtmlSelect()
        cmbpresctemplate = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "cmbpresctemplate"
        Dim firstItem As ListItem = __BuildControl__control30()
        Dim secondItem, thirdItem As ListItem
        Dim parser As IParserAccessor = ctrl
        parser.AddParsedSubObject(firstItem)
        secondItem = __BuildControl__control31()
        parser.AddParsedSubObject(secondItem)
        thirdItem = __BuildControl__control32()
        parser.AddParsedSubObject(thirdItem)
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode>
    Private Function __BuildControlchkLoadIpPresc() As HtmlInputCheckBox
        Dim result As HtmlInputCheckBox
        Dim ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
        chkLoadIpPresc = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "chkLoadIpPresc"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode>
    Private Function __BuildControlchkDynamicPage() As HtmlInputCheckBox
        Dim result As HtmlInputCheckBox
        Dim ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
        chkDynamicPage = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "chkDynamicPage"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        result = ctrl
        Return result
    End Function

    <DebuggerNonUserCode>
    Private Function __BuildControlchkOpLastVisitEntry() As HtmlInputCheckBox
        Dim result As HtmlInputCheckBox
        Dim ctrl As HtmlInputCheckBox = New HtmlInputCheckBox()
        chkOpLastVisitEntry = ctrl
        ctrl.TemplateControl = Me
        ctrl.ID = "chkOpLastVisitEntry"
        DirectCast(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
        result = ctrl
        Return result
    End Function
End Class
End Namespace
