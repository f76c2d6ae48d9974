Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls
Imports System.Web.UI.WebControls.WebControl
Imports System.Security.Cryptography

Partial Class EMR_Default
    Inherits System.Web.UI.Page

    'IP Settings
    Protected WithEvents chkSignificantNKA As System.Web.UI.HtmlControls.HtmlInputCheckBox
    ''' <summary>
    ''' Each field name must match a control ID in the markup, because ASP.NET assigns the control
    ''' to the field by that ID. If the names differ, the field stays Nothing.
    ''' </summary>
    Protected WithEvents chkShowInvPendingRequest As System.Web.UI.HtmlControls.HtmlInputCheckBox
    Protected WithEvents chkPrevOtherdiag As System.Web.UI.HtmlControls.HtmlInputCheckBox
    Protected WithEvents chkHideDiagDeleteMsg As System.Web.UI.HtmlControls.HtmlInputCheckBox
    Protected WithEvents chkSendMedReqToNS As System.Web.UI.HtmlControls.HtmlInputCheckBox
    Protected WithEvents chkAutoAdviceSelection As System.Web.UI.HtmlControls.HtmlInputCheckBox
    Protected WithEvents chkdrumarkWithoutTime As System.Web.UI.HtmlControls.HtmlInputCheckBox
    Protected WithEvents chkHidePrescColumns As System.Web.UI.HtmlControls.HtmlInputCheckBox
    Protected WithEvents chkMandatoryColumns As System.Web.UI.HtmlControls.HtmlInputCheckBox

    ' Prescription page Settings
    Protected WithEvents chkShowAllTPR As System.Web.UI.HtmlControls.HtmlInputCheckBox
    Protected WithEvents chkPrescStatusColor As System.Web.UI.HtmlControls.HtmlInputCheckBox
    Protected WithEvents ChkShowPrecConsumable As System.Web.UI.HtmlControls.HtmlInputCheckBox
    Protected WithEvents chkShowHideScheduleTime As System.Web.UI.HtmlControls.HtmlInputCheckBox
    Protected WithEvents DdlFedfIPPharmacy As System.Web.UI.WebControls.DropDownList
    ''' <summary>
    ''' This is an HtmlSelect, not a DropDownList like the one above. The chosen item is read
    ''' through Value rather than SelectedValue.
    ''' </summary>
    Protected WithEvents cmbpresctemplate As System.Web.UI.HtmlControls.HtmlSelect
    Protected WithEvents chkLoadIpPresc As System.Web.UI.HtmlControls.HtmlInputCheckBox
    Protected WithEvents chkDynamicPage As System.Web.UI.HtmlControls.HtmlInputCheckBox
    Protected WithEvents chkOpLastVisitEntry As System.Web.UI.HtmlControls.HtmlInputCheckBox
    ''' <summary>
    ''' During a partial postback, only controls inside an UpdatePanel that gets refreshed show
    ''' their changed state.
    ''' </summary>
    Protected WithEvents UpdatePanel4 As System.Web.UI.UpdatePanel

    '   Set Doctors Marking radio buttons
    Protected WithEvents tab2 As System.Web.UI.HtmlControls.HtmlGenericControl
    ''' <summary>
    ''' These buttons exclude each other only if they share one Name in the markup; the field
    ''' declarations do not group them.
    ''' </summary>
    Protected WithEvents rdoOPDocMarking As System.Web.UI.HtmlControls.HtmlInputRadioButton
    Protected WithEvents rdoIPDocMarking As System.Web.UI.HtmlControls.HtmlInputRadioButton
    Protected WithEvents rdoBothDocMarking As System.Web.UI.HtmlControls.HtmlInputRadioButton

    'username
    Protected WithEvents txtUserName As System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents hidUserCode As System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents btnDoctor As System.Web.UI.HtmlControls.HtmlInputButton
    'doctorname
    Protected WithEvents txtDoctorName As System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents hidDoctorCode As System.Web.UI.HtmlControls.HtmlInputHidden
    'addbutton
    Protected WithEvents btnAddDoctor As System.Web.UI.HtmlControls.HtmlInputButton
    ' displayrepeater

    Protected WithEvents rptDoctor As System.Web.UI.WebControls.Repeater
    Protected WithEvents spMessage As System.Web.UI.HtmlControls.HtmlGenericControl
    Protected WithEvents spMessageSave As System.Web.UI.HtmlControls.HtmlGenericControl
    Protected WithEvents UpdatePanel1 As System.Web.UI.UpdatePanel
    Protected WithEvents btSaveDoctorMarking As System.Web.UI.HtmlControls.HtmlInputButton

    Protected WithEvents tab3 As System.Web.UI.HtmlControls.HtmlGenericControl
    Protected WithEvents ddl_agegroup As System.Web.UI.WebControls.DropDownList
    ''' <summary>
    ''' Despite the rbtn prefix, both are CheckBox controls, so Male and Female can be ticked
    ''' together. Nothing here makes them exclusive.
    ''' </summary>
    Protected WithEvents rbtn_Male As System.Web.UI.WebControls.CheckBox
    Protected WithEvents rbtn_Female As System.Web.UI.WebControls.CheckBox
    Protected WithEvents btnGenderChange As System.Web.UI.HtmlControls.HtmlInputSubmit

    Protected WithEvents ChkTemperature As System.Web.UI.HtmlControls.HtmlInputCheckBox
    ''' <summary>
    ''' Each box yields its Value as text, and an empty box yields an empty string rather than a
    ''' number.
    ''' </summary>
    Protected WithEvents txtTempNormalValMin As System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents txtTempNormalValMax As System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents txtTempPanicMin As System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents txtTempPanicMax As System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents lblTempUnit As System.Web.UI.HtmlControls.HtmlGenericControl

    Protected WithEvents ChkPulse As System.Web.UI.HtmlControls.HtmlInputCheckBox
    Protected WithEvents txtPulseNormalValMin As System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents txtPulseNormalValMax As System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents txtPulsePanicMin As System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents txtPulsePanicMax As System.Web.UI.HtmlControls.HtmlInputText

    Protected WithEvents ChkRespiration As System.Web.UI.HtmlControls.HtmlInputCheckBox
    Protected WithEvents txtRespirationNormalValMin As System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents txtRespirationNormalValMax As System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents txtRespirationPanicMin As System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents txtRespirationPanicMax As System.Web.UI.HtmlControls.HtmlInputText

    Protected WithEvents ChkBPSBP As System.Web.UI.HtmlControls.HtmlInputCheckBox
    Protected WithEvents txtSBPNormalValMin As System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents txtSBPNormalValMax As System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents txtSBPPanicMin As System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents txtSBPPanicMax As System.Web.UI.HtmlControls.HtmlInputText

    Protected WithEvents ChkBPDBP As System.Web.UI.HtmlControls.HtmlInputCheckBox
    Protected WithEvents txtDBPNormalValMin As System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents txtDBPNormalValMax As System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents txtDBPPanicMin As System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents txtDBPPanicMax As System.Web.UI.HtmlControls.HtmlInputText

    Protected WithEvents ChkWeight As System.Web.UI.HtmlControls.HtmlInputCheckBox
    ''' <summary>
    ''' Weight uses MinValue/MaxValue instead of the NormalValMin/NormalValMax pattern of the other
    ''' vitals. Code that builds these names by pattern would not find them.
    ''' </summary>
    Protected WithEvents txtWeightMinValue As System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents txtWeightMaxValue As System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents txtWeightPanicMin As System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents txtWeightPanicMax As System.Web.UI.HtmlControls.HtmlInputText

    ''' <summary>
    ''' Height has only normal-range boxes, with no panic minimum or maximum, unlike every other
    ''' vital on this tab.
    ''' </summary>
    Protected WithEvents ChkHeight As System.Web.UI.HtmlControls.HtmlInputCheckBox
    Protected WithEvents txtHeightMinValue As System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents txtHeightMaxValue As System.Web.UI.HtmlControls.HtmlInputText

End Class
