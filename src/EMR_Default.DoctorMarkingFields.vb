' Declares the page's server controls as protected WithEvents fields, so the page can reach them
' by ID and attach handlers with Handles clauses.
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls
Imports System.Web.UI.WebControls.WebControl
Imports System.Security.Cryptography

Partial Class EMR_Default
    Inherits System.Web.UI.Page

    ''' <summary>
    ''' A hidden input's value is posted back with the form, so the server reads whatever the client
    ''' holds.
    ''' </summary>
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
    ''' These are CheckBox controls, not radio buttons, so male and female can both be checked or
    ''' both cleared.
    ''' </summary>
    Protected WithEvents rbtn_Male As System.Web.UI.WebControls.CheckBox
    Protected WithEvents rbtn_Female As System.Web.UI.WebControls.CheckBox
    Protected WithEvents btnGenderChange As System.Web.UI.HtmlControls.HtmlInputSubmit

    Protected WithEvents ChkTemperature As System.Web.UI.HtmlControls.HtmlInputCheckBox
    ''' <summary>
    ''' Both values arrive as plain text and must be parsed before any numeric use.
    ''' </summary>
    Protected WithEvents txtTempNormalValMin As System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents txtTempNormalValMax As System.Web.UI.HtmlControls.HtmlInputText

End Class
