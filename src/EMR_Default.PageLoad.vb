' Fills the settings page's dropdown lists on the first request and decides on every request which
' tabs are rendered or shown. Page_Load checks the session first, then on a non-postback request
' calls the loaders; each loader gets a DataTable from a SettingsBLL or PharmacyBLL object and
' binds it to one or more lists. Tab visibility is set from the session user name and the PageFrom
' query value on every request, postbacks included. Each method catches and logs its own
' exceptions, so a failing loader does not stop the loaders after it.
Imports Cylaza.Mediware.CAS
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.UI.HtmlControls

Partial Class EMR_Default
    Inherits System.Web.UI.Page

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            _genFun.CheckSession()
            ' The loaders run only on the first request, so a postback does not fetch the lists
            ' again.
            If Not IsPostBack Then
                LoadPharmacy()
                LoadOutletForChartRequest()
                LoadOPCounter()
                LoadRadiologyType()
                LoadSettings()
                LoadVitalsRange("", "")
                GetApacheSetting()
                LoadAgeGroupsList()
                ' This sets the default doctor-marking choice on first load only; a postback keeps
                ' whatever the user picked.
                rdoBothDocMarking.Checked = True

            End If

            ' The user name is upper-cased before comparing, so "dsoft" or "Supervisor" also
            ' get every tab.
            Dim isAdmin As Boolean = (Session("UserName").ToString().ToUpper = "DSOFT") Or (Session("UserName").ToString().ToUpper = "SUPERVISOR")
            ' When opened with PageFrom "CA" or "DT", the page is embedded elsewhere; only for
            ' DSOFT or Supervisor, other users get their usual tab. Visible = False stops a tab
            ' from being rendered at all, while display "none" keeps its markup so client script
            ' can still show it. tab4 (Vitals) is rendered only for "CA".
            If (Request.Item("PageFrom") = "CA" Or Request.Item("PageFrom") = "DT") And isAdmin Then
                ' tab1 and tab2 are left out of the output in the embedded case, and tab3 is
                ' always rendered.
                tab1.Visible = False
                If Request.Item("PageFrom") = "CA" Then
                    tab4.Visible = True
                Else
                    tab4.Visible = False
                End If
                tab2.Visible = False
                tab3.Style("display") = "block"
                tab4.Style("display") = "block"
                tabDocMarking.Style("display") = "none"
                tabVitals.Style("display") = "none"
                tab3.Visible = True
                RunScript("$('html').css('background-color', 'white');", True)
                If Request.Item("from") = "Vitals" Then
                    ' The client script hides the general tab header, the close button and the
                    ' title, then clicks a tab link. A from value of "Vitals" opens the Vitals
                    ' tab; any other value, or none, opens doctor marking.
                    RunScript("$('#tabGeneral,#DivRightCloseButton,#Title').hide();$('#tabVitals a').click();", True)
                Else
                    RunScript("$('#tabGeneral,#DivRightCloseButton,#Title').hide();$('#tabDocMarking a').click();", True)
                End If
            Else
                ' Both names set hdnUser to "DSOFT", so client script sees a single value for
                ' either.
                If isAdmin Then
                    tab1.Style("display") = "block"
                    tab3.Style("display") = "block"
                    tab4.Style("display") = "block"
                    tab2.Style("display") = "block"
                    tabGeneral.Style("display") = "inline"
                    tabDoctor.Style("display") = "inline"
                    tabDocMarking.Style("display") = "inline"
                    tabVitals.Style("display") = "inline"
                    tabApacheII.Style("display") = "inline"
                    hdnUser.Value = "DSOFT"
                Else
                    ' For ordinary users, tab2 is the only one of the four tab panels left in the
                    ' output. The script then hides the other tab headers and opens the doctor
                    ' tab.
                    tab1.Visible = False
                    tab4.Visible = False
                    tab3.Visible = False
                    RunScript("$('#tabGeneral,#tabDocMarking,#tabVitals,#tabApacheII').hide();$('#tabDoctor a').click();", True)
                    hdnUser.Value = "USER"
                End If
            End If

            ' This runs after the tab choice on every request, so the client styling follows the
            ' current radio state and not just the first-load default.
            _genFun.RunScript(Me, "CheckDoctorMarkingOPIPBothCheckBoxStyle()", True)

        Catch ex As Exception
            ' The log text names the failing method and the requested URL, for example "Method :
            ' Page_Load , Exception: ... Exception Path :
            ' /EMR/Settings.aspx?PageFrom=CA".
            _genFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub

    ''' <summary>
    ''' Binds two outlet lists from GetOutletForChart. The "" result goes to the chart-request list
    ''' and the "M" result to the medication outlet list. The first result is checked for Nothing,
    ''' but the second is checked only for rows, so a Nothing second result throws and is logged,
    ''' leaving the medication list unbound.
    ''' </summary>
    Private Sub LoadOutletForChartRequest()
        Try
            Dim oSettingsBLL As New Cylaza.Mediware.CAS.Domain.SettingsBLL
            Dim dt As DataTable = oSettingsBLL.GetOutletForChart("")
            If dt IsNot Nothing AndAlso dt.Rows.Count > 0 Then
                ddlChartRequestOutlet.DataSource = dt
                ddlChartRequestOutlet.DataTextField = "OUC_DESC"
                ddlChartRequestOutlet.DataValueField = "OU_CODE"
                ddlChartRequestOutlet.DataBind()
                ddlChartRequestOutlet.DataSource = dt
                ddlChartRequestOutlet.DataTextField = "OUC_DESC"
                ddlChartRequestOutlet.DataValueField = "OU_CODE"
                ddlChartRequestOutlet.DataBind()

            End If
            Dim dtMed As DataTable = oSettingsBLL.GetOutletForChart("M")
            If dtMed.Rows.Count > 0 Then
                cmbMedOutlet.DataSource = dtMed
                cmbMedOutlet.DataTextField = "OUC_DESC"
                cmbMedOutlet.DataValueField = "OU_CODE"
                cmbMedOutlet.DataBind()

                ' The placeholder is inserted after DataBind because binding replaces the list's
                ' items. It sits at index 0 with the value "0", so a "--Select--" choice can be
                ' told apart from a real outlet code.
                cmbMedOutlet.Items.Insert(0, New ListItem("--Select--", 0))
            End If
        Catch ex As Exception
            _genFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try

    End Sub
    ''' <summary>
    ''' Binds the OP counter list, using cn_code as the value and cnc_desc as the text. No
    ''' placeholder is added, so the first counter row is what the list selects by default. An empty
    ''' or Nothing result leaves the list empty.
    ''' </summary>
    Private Sub LoadOPCounter()
        Try
            Dim oSettingsBLL As New Cylaza.Mediware.CAS.Domain.SettingsBLL
            Dim dt As DataTable = oSettingsBLL.LoadOPCounter()
            If dt IsNot Nothing AndAlso dt.Rows.Count > 0 Then
                ddlOPCounter.DataSource = dt
                ddlOPCounter.DataTextField = "cnc_desc"
                ddlOPCounter.DataValueField = "cn_code"
                ddlOPCounter.DataBind()
                ddlOPCounter.DataSource = dt
                ddlOPCounter.DataTextField = "cnc_desc"
                ddlOPCounter.DataValueField = "cn_code"
                ddlOPCounter.DataBind()
            End If
        Catch ex As Exception
            _genFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try

    End Sub
    ''' <summary>
    ''' One pharmacy table feeds the OP, IP and ER default lists, with the same text and value
    ''' fields. This means the three lists always offer identical choices. An empty or Nothing
    ''' result leaves all three lists empty.
    ''' </summary>
    Private Sub LoadPharmacy()
        Try
            Dim oPharmacyBLL As New Cylaza.Mediware.CAS.Domain.PharmacyBLL
            Dim dt As DataTable = oPharmacyBLL.GetPharmacy()
            If dt IsNot Nothing AndAlso dt.Rows.Count > 0 Then
                DdlDefOPPharmacy.DataSource = dt
                DdlDefOPPharmacy.DataTextField = "PharmacyName"
                DdlDefOPPharmacy.DataValueField = "PharmacyCode"
                DdlDefOPPharmacy.DataBind()
                DdlFedfIPPharmacy.DataSource = dt
                DdlFedfIPPharmacy.DataTextField = "PharmacyName"
                DdlFedfIPPharmacy.DataValueField = "PharmacyCode"
                DdlFedfIPPharmacy.DataBind()

                DdlDefERPharmacy.DataSource = dt
                DdlDefERPharmacy.DataTextField = "PharmacyName"
                DdlDefERPharmacy.DataValueField = "PharmacyCode"
                DdlDefERPharmacy.DataBind()

            End If
        Catch ex As Exception
            _genFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try

    End Sub
    Private Sub LoadAgeGroupsList()
        Try
            Dim oSettingsBLL As New Cylaza.Mediware.CAS.Domain.SettingsBLL
            Dim dt As DataTable = oSettingsBLL.getAgeGroupsList("")
            If dt IsNot Nothing AndAlso dt.Rows.Count > 0 Then
                ddl_agegroup.DataSource = dt
                ddl_agegroup.DataTextField = "AGC_DESC"
                ddl_agegroup.DataValueField = "AG_CODE"
                ddl_agegroup.DataBind()
            End If
            ' The placeholder is inserted outside the row check, so the list always has
            ' "--Select--" with the value "0". If no age groups come back, it is the only entry.
            ddl_agegroup.Items.Insert(0, New ListItem("--Select--", 0))

        Catch ex As Exception
            _genFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try

    End Sub
End Class
