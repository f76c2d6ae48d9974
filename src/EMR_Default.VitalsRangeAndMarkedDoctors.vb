' Fills two parts of a settings screen: the normal and panic limits for each vital sign, and the
' list of marked doctors. LoadVitalsRange clears the vitals inputs and reads one settings row for
' an optional age-group and gender filter. For the unfiltered case it first creates default ranges
' when none are stored, then copies each limit column into its matching input and sets the
' age-group list and gender buttons. BindRptDoctor turns the radio choice into a user type,
' fetches the marked doctors for the current user and session code, and binds them to a repeater.
' Both methods log any exception with the method name and request URL, then return False;
' otherwise they return True.
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Web.Hosting
Imports System.Web
Imports Cylaza.Mediware.CAS.Domain
Partial Class EMR_Default
    Inherits System.Web.UI.Page
#Region "Vitals Range and Doctors Marking"
#Region "Vitals Range"
    ''' <summary>
    ''' Both filters default to empty. With no age group and a gender of empty or "B", defaults may
    ''' be seeded before the read. Any other filter only reads, so a filter with no stored row
    ''' leaves the inputs as clearVitalsData left them.
    ''' </summary>
    Private Function LoadVitalsRange(Optional AgeGrpWise As String = "", Optional GenderWise As String = "") As Boolean

        Dim objVitalsBLL As New VitalsBLL()
        Dim dt_VitalsRange As DataTable
        Dim dtExistingRanges As DataTable

        Try
            ' Clearing comes first so that an empty result cannot leave limits from an earlier
            ' load on screen.
            clearVitalsData()
            ' This first read is kept as the result unless the seeding branch below replaces it.
            dt_VitalsRange = objVitalsBLL.GetVitalsRange("", AgeGrpWise, GenderWise, "SETTINGS", "")
            ' Only the unfiltered combination can seed defaults. For example, GenderWise "F" or
            ' any non-empty age group skips this block, and an empty read simply shows blank
            ' inputs.
            If AgeGrpWise = "" AndAlso (GenderWise = "" Or GenderWise = "B") Then
                dtExistingRanges = objVitalsBLL.CheckVitalsRangedata(AgeGrpWise, GenderWise)
                ' When the check finds no stored rows, CreateVitalRange runs and the range is read
                ' again. The page then shows the newly created values instead of the empty first
                ' result.
                If dtExistingRanges.Rows.Count = 0 Then
                    objVitalsBLL.CreateVitalRange()
                    dt_VitalsRange = objVitalsBLL.GetVitalsRange("", AgeGrpWise, GenderWise, "SETTINGS", "")
                End If
            End If
            ' This count guard matters because CopyToDataTable throws InvalidOperationException
            ' when the selection is empty.
            If dt_VitalsRange.Rows.Count > 0 Then
                ' Select() with no filter takes every row and copies it into a new table. Only row
                ' 0 is used below, so any further rows are ignored.
                Dim dtVitalsSettingsEx As DataTable = dt_VitalsRange.Select.CopyToDataTable()
                If dtVitalsSettingsEx.Rows.Count > 0 Then

                    ' Each limit is concatenated with "". Because VB's & treats DBNull as an empty
                    ' string, a null column shows as a blank input instead of throwing.
                    txtTempNormalValMax.Value = (dtVitalsSettingsEx.Rows(0).Item("TEMP_NORM_MAX") & "")
                    txtTempNormalValMin.Value = (dtVitalsSettingsEx.Rows(0).Item("TEMP_NORM_MIN") & "")
                    txtPulseNormalValMax.Value = (dtVitalsSettingsEx.Rows(0).Item("PULSE_NORM_MAX") & "")
                    txtPulseNormalValMin.Value = (dtVitalsSettingsEx.Rows(0).Item("PULSE_NORM_MIN") & "")
                    txtRespirationNormalValMax.Value = (dtVitalsSettingsEx.Rows(0).Item("RESP_NORM_MAX") & "")
                    txtRespirationNormalValMin.Value = (dtVitalsSettingsEx.Rows(0).Item("RESP_NORM_MIN") & "")

                    txtSBPNormalValMax.Value = (dtVitalsSettingsEx.Rows(0).Item("SBP_NORM_MAX") & "")
                    txtSBPNormalValMin.Value = (dtVitalsSettingsEx.Rows(0).Item("SBP_NORM_MIN") & "")
                    txtDBPNormalValMax.Value = (dtVitalsSettingsEx.Rows(0).Item("DBP_NORM_MAX") & "")
                    txtDBPNormalValMin.Value = (dtVitalsSettingsEx.Rows(0).Item("DBP_NORM_MIN") & "")

                    txtWeightMaxValue.Value = (dtVitalsSettingsEx.Rows(0).Item("WEIGHT_MAX") & "")
                    txtWeightMinValue.Value = (dtVitalsSettingsEx.Rows(0).Item("WEIGHT_MIN") & "")

                    txtHeightMaxValue.Value = (dtVitalsSettingsEx.Rows(0).Item("HEIGHT_MAX") & "")
                    txtHeightMinValue.Value = (dtVitalsSettingsEx.Rows(0).Item("HEIGHT_MIN") & "")

                    txtHrMaxVal.Value = (dtVitalsSettingsEx.Rows(0).Item("HR_MAX") & "")
                    txtHrMinVal.Value = (dtVitalsSettingsEx.Rows(0).Item("HR_MIN") & "")

                    txtHeadCircumMaxVal.Value = (dtVitalsSettingsEx.Rows(0).Item("HEADC_MAX") & "")
                    txtHeadCircumMinVal.Value = (dtVitalsSettingsEx.Rows(0).Item("HEADC_MIN") & "")

                    txtApgarSCoreMaxVal.Value = (dtVitalsSettingsEx.Rows(0).Item("VNN_APGAR_NORM_MAX") & "")
                    txtApgarSCoreMinVal.Value = (dtVitalsSettingsEx.Rows(0).Item("VNN_APGAR_NORM_MIN") & "")

                    txtAbdominalGirthMaxVal.Value = (dtVitalsSettingsEx.Rows(0).Item("VNN_ABDOMGIRTH_NORM_MAX") & "")
                    txtAbdominalGirthMinVal.Value = (dtVitalsSettingsEx.Rows(0).Item("VNN_ABDOMGIRTH_NORM_MIN") & "")

                    txtBirthWeightMaxVal.Value = (dtVitalsSettingsEx.Rows(0).Item("BIRTHWEIGHT_MAX") & "")
                    txtBirthWeightMinVal.Value = (dtVitalsSettingsEx.Rows(0).Item("BIRTHWEIGHT_MIN") & "")

                    txtWaistCircumMax.Value = (dtVitalsSettingsEx.Rows(0).Item("WAISTC_MAX") & "")
                    txtWaistCircumMin.Value = (dtVitalsSettingsEx.Rows(0).Item("WAISTC_MIN") & "")

                    txtEwsMax.Value = (dtVitalsSettingsEx.Rows(0).Item("VNN_EWSNORM_MAX") & "")
                    txtEwsMin.Value = (dtVitalsSettingsEx.Rows(0).Item("VNN_EWSNORM_MIN") & "")

                    txtHipCircumMax.Value = (dtVitalsSettingsEx.Rows(0).Item("HIPC_MAX") & "")
                    txtHipCircumMin.Value = (dtVitalsSettingsEx.Rows(0).Item("HIPC_MIN") & "")

                    txtMidArmCircumMax.Value = (dtVitalsSettingsEx.Rows(0).Item("MIDARM_MAX") & "")
                    txtMidArmCircumMin.Value = (dtVitalsSettingsEx.Rows(0).Item("MIDARM_MIN") & "")

                    txtHeadNeckCircmMax.Value = (dtVitalsSettingsEx.Rows(0).Item("HEADNECKC_MAX") & "")
                    txtHeadNeckCircmMin.Value = (dtVitalsSettingsEx.Rows(0).Item("HEADNECKC_MIN") & "")

                    txtSpo2NorValMax.Value = (dtVitalsSettingsEx.Rows(0).Item("SPO2_NORM_MAX") & "")
                    txtSpo2NorValMin.Value = (dtVitalsSettingsEx.Rows(0).Item("SPO2_NORM_MIN") & "")

                    txtCrtMaxValue.Value = (dtVitalsSettingsEx.Rows(0).Item("CRT_MAX") & "")
                    txtCrtMinValue.Value = (dtVitalsSettingsEx.Rows(0).Item("CRT_MIN") & "")

                    txtBloodGloucoseMaxVal.Value = (dtVitalsSettingsEx.Rows(0).Item("BLOODGLUCOSE_MAX") & "")
                    txtBloodGloucoseMinVal.Value = (dtVitalsSettingsEx.Rows(0).Item("BLOODGLUCOSE_MIN") & "")

                    ' Pain score goes through Val, unlike the other limits. A null column becomes
                    ' "", Val("") is 0, and the input shows "0" rather than blank. A value such as
                    ' "7.5" shows as "7.5".
                    txtPainScoreMaxVal.Value = Val(dtVitalsSettingsEx.Rows(0).Item("PAINSCORE_MAX").ToString()) & ""
                    txtPainScoreMinVal.Value = Val(dtVitalsSettingsEx.Rows(0).Item("PAINSCORE_MIN").ToString()) & ""

                    ' Panic limits follow the same column pattern as the normal limits, with PANIC
                    ' in place of NORM. They are copied the same way, so nulls become blanks.
                    txtTempPanicMax.Value = (dtVitalsSettingsEx.Rows(0).Item("TEMP_PANIC_MAX") & "")
                    txtTempPanicMin.Value = (dtVitalsSettingsEx.Rows(0).Item("TEMP_PANIC_MIN") & "")
                    txtPulsePanicMax.Value = (dtVitalsSettingsEx.Rows(0).Item("PULSE_PANIC_MAX") & "")
                    txtPulsePanicMin.Value = (dtVitalsSettingsEx.Rows(0).Item("PULSE_PANIC_MIN") & "")
                    txtRespirationPanicMax.Value = (dtVitalsSettingsEx.Rows(0).Item("RESP_PANIC_MAX") & "")
                    txtRespirationPanicMin.Value = (dtVitalsSettingsEx.Rows(0).Item("RESP_PANIC_MIN") & "")

                    txtSBPPanicMax.Value = (dtVitalsSettingsEx.Rows(0).Item("SBP_PANIC_MAX") & "")
                    txtSBPPanicMin.Value = (dtVitalsSettingsEx.Rows(0).Item("SBP_PANIC_MIN") & "")
                    txtDBPPanicMax.Value = (dtVitalsSettingsEx.Rows(0).Item("DBP_PANIC_MAX") & "")
                    txtDBPPanicMin.Value = (dtVitalsSettingsEx.Rows(0).Item("DBP_PANIC_MIN") & "")

                    txtWeightPanicMax.Value = (dtVitalsSettingsEx.Rows(0).Item("WEIGHT_PANIC_MAX") & "")
                    txtWeightPanicMin.Value = (dtVitalsSettingsEx.Rows(0).Item("WEIGHT_PANIC_MIN") & "")

                    txtHeightPanicMax.Value = (dtVitalsSettingsEx.Rows(0).Item("HEIGHT_PANIC_MAX") & "")
                    txtHeightPanicMin.Value = (dtVitalsSettingsEx.Rows(0).Item("HEIGHT_PANIC_MIN") & "")

                    txtHrPanicMax.Value = (dtVitalsSettingsEx.Rows(0).Item("HR_PANIC_MAX") & "")
                    txtHrPanicMin.Value = (dtVitalsSettingsEx.Rows(0).Item("HR_PANIC_MIN") & "")

                    txtHeadCircumPanicMax.Value = (dtVitalsSettingsEx.Rows(0).Item("HEADC_PANIC_MAX") & "")
                    txtHeadCircumPanicMin.Value = (dtVitalsSettingsEx.Rows(0).Item("HEADC_PANIC_MIN") & "")

                    txtApgarSCorePanicMax.Value = (dtVitalsSettingsEx.Rows(0).Item("VNN_APGAR_PANIC_MAX") & "")
                    txtApgarSCorePanicMin.Value = (dtVitalsSettingsEx.Rows(0).Item("VNN_APGAR_PANIC_MIN") & "")

                    txtAbdominalGirthPanicMax.Value = (dtVitalsSettingsEx.Rows(0).Item("VNN_ABDOMGIRTH_PANIC_MAX") & "")
                    txtAbdominalGirthPanicMin.Value = (dtVitalsSettingsEx.Rows(0).Item("VNN_ABDOMGIRTH_PANIC_MIN") & "")

                    txtBirthWeightPanicMax.Value = (dtVitalsSettingsEx.Rows(0).Item("BIRTHWEIGHT_PANIC_MAX") & "")
                    txtBirthWeightPanicMin.Value = (dtVitalsSettingsEx.Rows(0).Item("BIRTHWEIGHT_PANIC_MIN") & "")

                    txtWaistCircumPanicMax.Value = (dtVitalsSettingsEx.Rows(0).Item("WAISTC_PANIC_MAX") & "")
                    txtWaistCircumPanicMin.Value = (dtVitalsSettingsEx.Rows(0).Item("WAISTC_PANIC_MIN") & "")

                    txtHipCircumPanicMax.Value = (dtVitalsSettingsEx.Rows(0).Item("HIPC_PANIC_MAX") & "")
                    txtHipCircumPanicMin.Value = (dtVitalsSettingsEx.Rows(0).Item("HIPC_PANIC_MIN") & "")

                    txtEwsPanicMax.Value = (dtVitalsSettingsEx.Rows(0).Item("VNN_EWSPANIC_MAX") & "")
                    txtEwsPanicMin.Value = (dtVitalsSettingsEx.Rows(0).Item("VNN_EWSPANIC_MIN") & "")

                    txtMidArmCircumPanicMax.Value = (dtVitalsSettingsEx.Rows(0).Item("MIDARM_PANIC_MAX") & "")
                    txtMidArmCircumPanicMin.Value = (dtVitalsSettingsEx.Rows(0).Item("MIDARM_PANIC_MIN") & "")

                    txtHeadNeckCircmPanicMax.Value = (dtVitalsSettingsEx.Rows(0).Item("HEADNECKC_PANIC_MAX") & "")
                    txtHeadNeckCircmPanicMin.Value = (dtVitalsSettingsEx.Rows(0).Item("HEADNECKC_PANIC_MIN") & "")

                    txtSpo2PanicMax.Value = (dtVitalsSettingsEx.Rows(0).Item("SPO2_PANIC_MAX") & "")
                    txtSpo2PanicMin.Value = (dtVitalsSettingsEx.Rows(0).Item("SPO2_PANIC_MIN") & "")

                    txtCrtPanicMax.Value = (dtVitalsSettingsEx.Rows(0).Item("CRT_PANIC_MAX") & "")
                    txtCrtPanicMin.Value = (dtVitalsSettingsEx.Rows(0).Item("CRT_PANIC_MIN") & "")

                    txtBloodGloucosePanicMax.Value = (dtVitalsSettingsEx.Rows(0).Item("BLOODGLUCOSE_PANIC_MAX") & "")
                    txtBloodGloucosePanicMin.Value = (dtVitalsSettingsEx.Rows(0).Item("BLOODGLUCOSE_PANIC_MIN") & "")
                    ' As with the normal pain-score limits, Val turns a null or empty panic value
                    ' into "0".
                    txtPainScorePanicMax.Value = Val(dtVitalsSettingsEx.Rows(0).Item("PAINSCORE_PANIC_MAX").ToString()) & ""
                    txtPainScorePanicMin.Value = Val(dtVitalsSettingsEx.Rows(0).Item("PAINSCORE_PANIC_MIN").ToString()) & ""


                    ' A non-null ag_code selects its own value, while an empty string selects 0. A
                    ' null ag_code leaves the list selection as it was.
                    If Not IsDBNull(dtVitalsSettingsEx.Rows(0).Item("ag_code")) Then ddl_agegroup.SelectedValue = IIf((dtVitalsSettingsEx.Rows(0).Item("ag_code") <> ""), dtVitalsSettingsEx.Rows(0).Item("ag_code"), 0)
                    ' Gender codes map to the buttons as follows: "M" checks male, "F" checks
                    ' female, and "B" checks both. Null or empty unchecks both. Any other code
                    ' leaves both buttons unchanged.
                    If Not IsDBNull(dtVitalsSettingsEx.Rows(0).Item("VNC_gender")) Then
                        If dtVitalsSettingsEx.Rows(0).Item("VNC_gender") <> "" Then
                            If dtVitalsSettingsEx.Rows(0).Item("VNC_gender") = "M" Then
                                rbtn_Male.Checked = True
                            ElseIf dtVitalsSettingsEx.Rows(0).Item("VNC_gender") = "F" Then
                                rbtn_Female.Checked = True
                            ElseIf dtVitalsSettingsEx.Rows(0).Item("VNC_gender") = "B" Then
                                ' For "B" both buttons are set, matching the "B" value that the
                                ' seeding branch above treats like an empty gender.
                                rbtn_Male.Checked = True
                                rbtn_Female.Checked = True
                            End If
                        Else
                            rbtn_Male.Checked = False
                            rbtn_Female.Checked = False
                        End If
                    Else
                        rbtn_Male.Checked = False
                        rbtn_Female.Checked = False
                    End If

                End If

            End If
            ' True is returned whether or not a settings row was found. Only an exception yields
            ' False.
            Return True
        Catch ex As Exception
            ' The exception is logged and swallowed, so callers must check the Boolean to notice a
            ' failure.
            _genFun.AddToLogFile("Method : " + System.Reflection.MethodBase.GetCurrentMethod().Name + " , Exception: " & ex.Message & " Exception Path : " & System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
            Return False
        End Try

    End Function

#End Region

#Region "ASSIGN Doctors marking"

    ''' <summary>
    ''' Rebinds the doctor repeater from the radio choice each time it is called. It returns False
    ''' only when an exception is caught and logged.
    ''' </summary>
    Private Function BindRptDoctor() As Boolean

        Dim objSettingsBLL As New SettingsBLL()
        Dim dtMarkedDoctors As DataTable
        Dim UserType As String = ""
        Try
            ' The three buttons map to "I", "O" and "". If none is checked, UserType keeps its
            ' initial "", the same as choosing both.
            If rdoIPDocMarking.Checked = True Then
                UserType = "I"
            ElseIf rdoOPDocMarking.Checked = True Then
                UserType = "O"
            ElseIf rdoBothDocMarking.Checked = True Then
                UserType = ""
            End If
            ' The user code comes from a hidden field and the second key from session state. If
            ' that session entry is missing, Nothing is passed on to GetMarkedDoctors.
            dtMarkedDoctors = objSettingsBLL.GetMarkedDoctors(hidUserCode.Value, Session("HoCode"), UserType, "SET")
            ' Both branches call DataBind. An empty result therefore clears rows left from an
            ' earlier bind instead of keeping the old list.
            If dtMarkedDoctors.Rows.Count > 0 Then
                rptDoctor.DataSource = dtMarkedDoctors
                rptDoctor.DataBind()
            Else
                ' Binding Nothing makes the repeater render no items.
                rptDoctor.DataSource = Nothing
                rptDoctor.DataBind()
            End If
            Return True
        Catch ex As Exception
            ' Logged the same way as in LoadVitalsRange. The repeater keeps whatever it last bound
            ' when this path is taken.
            _genFun.AddToLogFile("Method : " + System.Reflection.MethodBase.GetCurrentMethod().Name + " , Exception: " & ex.Message & " Exception Path : " & System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
            Return False
        End Try
    End Function


#End Region


#End Region
End Class
