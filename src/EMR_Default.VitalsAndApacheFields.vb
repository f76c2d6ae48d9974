' Declares, in one part of a partial page class, the server-side fields for controls that set
' value ranges for several measures, plus message areas, a save button and the form. The inputs
' come in groups: a checkbox, then text inputs for a normal minimum, a normal maximum, a panic
' minimum and a panic maximum. Code elsewhere in the class reads and writes these fields, and a
' handler on the save button can react to clicks.
Imports System.Web
Imports System.Web.Security
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.UI.WebControls.WebControl
Imports System.Web.Configuration.WebConfigurationManager
Imports Cylaza.Mediware.CAS.Core
Imports Cylaza.Mediware.CAS.Domain

Partial Public Class EMR_Default
    Inherits System.Web.UI.Page

    ''' <summary>
    ''' These list items are declared without WithEvents, so no Handles clause can attach to them.
    ''' </summary>
    Protected Option1 As Global.System.Web.UI.WebControls.ListItem
    Protected Option2 As Global.System.Web.UI.WebControls.ListItem
    ''' <summary>
    ''' Each field name must equal the id of its control in the page markup, spelling included;
    ''' renaming one on either side leaves the field unbound.
    ''' </summary>
    Protected WithEvents txtSpo2PanicMax As Global.System.Web.UI.HtmlControls.HtmlInputText
    ''' <summary>
    ''' Each group follows the same order: checkbox, normal minimum, normal maximum, panic minimum,
    ''' panic maximum. A new measure needs all five fields to fit the pattern.
    ''' </summary>
    Protected WithEvents ChkCRT As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
    Protected WithEvents txtCrtMinValue As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents txtCrtMaxValue As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents txtCrtPanicMin As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents txtCrtPanicMax As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents ChkBGlevel As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
    Protected WithEvents txtBloodGloucoseMinVal As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents txtBloodGloucoseMaxVal As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents txtBloodGloucosePanicMin As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents txtBloodGloucosePanicMax As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents ChkPainScore As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
    Protected WithEvents txtPainScoreMinVal As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents txtPainScoreMaxVal As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents txtPainScorePanicMin As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents txtPainScorePanicMax As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents ChkHC As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
    Protected WithEvents txtHeadCircumMinVal As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents txtHeadCircumMaxVal As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents txtHeadCircumPanicMin As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents txtHeadCircumPanicMax As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents ChkAS As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
    Protected WithEvents txtApgarSCoreMinVal As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents txtApgarSCoreMaxVal As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents txtApgarSCorePanicMin As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents txtApgarSCorePanicMax As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents ChkAG As Global.System.Web.UI.HtmlControls.HtmlInputCheckBox
    Protected WithEvents txtAbdominalGirthMinVal As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents txtAbdominalGirthMaxVal As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents txtAbdominalGirthPanicMin As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents txtAbdominalGirthPanicMax As Global.System.Web.UI.HtmlControls.HtmlInputText
    ''' <summary>
    ''' These two spans are generic HTML elements, so code can set their inner text or markup to
    ''' show a message.
    ''' </summary>
    Protected WithEvents SpVitalMsg As Global.System.Web.UI.HtmlControls.HtmlGenericControl
    Protected WithEvents SpSavevVitalMsg As Global.System.Web.UI.HtmlControls.HtmlGenericControl
    ''' <summary>
    ''' WithEvents lets a handler use Handles btnSaveApache.ServerClick for the save postback.
    ''' </summary>
    Protected WithEvents btnSaveApache As Global.System.Web.UI.HtmlControls.HtmlButton
    Protected WithEvents Form1 As Global.System.Web.UI.HtmlControls.HtmlForm

    ''' <summary>
    ''' This field is private and not a control, so page control binding never assigns it, and it
    ''' stays Nothing until class code sets it.
    ''' </summary>
    Private _genFun As GenFunction

End Class
