' Code-behind for the settings page: it loads lab-parameter settings into paired visible and
' hidden inputs, fills the radiology type dropdown, empties the vitals range inputs, and reloads
' vitals ranges when the age group or gender changes. GetApacheSetting fills the lab-parameter
' fields from the first settings row, and the save handler calls it again only after SaveApache
' reports success, so the form shows stored values after a save. The two vitals handlers build the
' same age-group and gender arguments for LoadVitalsRange. Each method catches its own exceptions
' and logs them through _genFun.AddToLogFile instead of rethrowing.
Imports System.Data
Imports System.Web
Imports Cylaza.Mediware.CAS.Domain

Partial Class EMR_Default
    Inherits System.Web.UI.Page

    ''' <summary>
    ''' Only the first row is read. For each lab parameter, the display name goes to the txt field
    ''' and the code goes to the paired hdn field. A pair is written only when its code column is
    ''' not DBNull, so a null code leaves both fields with their earlier values instead of clearing
    ''' them.
    ''' </summary>
    Private Sub GetApacheSetting()
        Dim settingsbal As New SettingsBLL
        Dim dtApache As DataTable
        Try

            ' The empty-string argument is passed unchanged to GetApacheSettings, and the result
            ' is used without a Nothing check, so a missing table ends in the Catch block.
            dtApache = settingsbal.GetApacheSettings("")

            ' With zero rows, no field is touched and the form keeps whatever it already showed.
            If dtApache.Rows.Count > 0 Then
                If IsDBNull(dtApache.Rows(0)("ArterialpHCode")) = False Then
                    txtArterialpH.Value = dtApache.Rows(0)("ArterialpHName")
                    hdnArterialpH.Value = dtApache.Rows(0)("ArterialpHCode")
                End If
                If IsDBNull(dtApache.Rows(0)("SerumSodiumCode")) = False Then
                    txtSerumSodium.Value = dtApache.Rows(0)("SerumSodiumName")
                    hdnSerumSodium.Value = dtApache.Rows(0)("SerumSodiumCode")
                End If
                If IsDBNull(dtApache.Rows(0)("SerumPotassiumCode")) = False Then
                    txtSerumPotassium.Value = dtApache.Rows(0)("SerumPotassiumName")
                    hdnSerumPotassium.Value = dtApache.Rows(0)("SerumPotassiumCode")
                End If
                If IsDBNull(dtApache.Rows(0)("SerumCreatinineWithCode")) = False Then
                    txtSerumCreatinineWith.Value = dtApache.Rows(0)("SerumCreatinineWithName")
                    hdnSerumCreatinineWith.Value = dtApache.Rows(0)("SerumCreatinineWithCode")
                End If
                If IsDBNull(dtApache.Rows(0)("SerumCreatinineWithOutCode")) = False Then
                    txtSerumCreatinineWithOut.Value = dtApache.Rows(0)("SerumCreatinineWithOutName")
                    hdnSerumCreatinineWithOut.Value = dtApache.Rows(0)("SerumCreatinineWithOutCode")
                End If
                If IsDBNull(dtApache.Rows(0)("HaematocritCode")) = False Then
                    txtHaematocrit.Value = dtApache.Rows(0)("HaematocritName")
                    hdnHaematocrit.Value = dtApache.Rows(0)("HaematocritCode")
                End If
                If IsDBNull(dtApache.Rows(0)("WBCCode")) = False Then
                    txtWBC.Value = dtApache.Rows(0)("WBCName")
                    hdnWBC.Value = dtApache.Rows(0)("WBCCode")
                End If

                ' The serial number is kept in a hidden field so that it goes back with the form
                ' on the next postback. A DBNull value leaves the earlier value in place.
                If IsDBNull(dtApache.Rows(0)("ApacheSlNo")) = False Then
                    hdnApacheSerialNo.Value = dtApache.Rows(0)("ApacheSlNo")
                End If

            End If

        Catch ex As Exception
            ' Assignments made before a failure stay on the page, so an exception partway through
            ' leaves some pairs updated and the rest unchanged.
            _genFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod.Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub

    ''' <summary>
    ''' The form is refreshed from storage only when SaveApache returns True. A False result or an
    ''' exception leaves the values the user posted on screen.
    ''' </summary>
    Protected Sub btnSaveApache_ServerClick(sender As Object, e As EventArgs) Handles btnSaveApache.ServerClick
        Try
            If SaveApache() = True Then
                GetApacheSetting()
            End If
        Catch ex As Exception
            _genFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod.Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try

    End Sub

    ''' <summary>
    ''' Returns True whenever the query and binding finish without error, including when no
    ''' radiology types exist. It returns False only when an exception was caught and logged.
    ''' </summary>
    Private Function LoadRadiologyType() As Boolean
        Dim oRadiologyBLL As New GraphicalRadiologyBLL
        Dim DtResult As DataTable
        Try
            DtResult = oRadiologyBLL.GetRadiologyType("")
            If DtResult.Rows.Count > 0 Then


                ' Each item shows the PRC_DESC text and posts the PRC_CODE value, so SelectedValue
                ' gives a code and not a description.
                cmbRadType.DataTextField = "PRC_DESC"
                cmbRadType.DataValueField = "PRC_CODE"
                cmbRadType.DataSource = DtResult
                cmbRadType.DataBind()
            Else

                ' The empty case binds with no data source instead of the empty table, so the
                ' dropdown is bound with no items from this query.
                cmbRadType.DataSource = Nothing
                cmbRadType.DataBind()
            End If
            Return True
        Catch ex As Exception
            _genFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod.Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl, ex, "", "")
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Sets every vitals range input to an empty string, first the normal-value max/min pairs and
    ''' then the panic max/min pairs. Nothing is read or saved here, and the method returns nothing.
    ''' </summary>
    Private Sub clearVitalsData()
        Try
            txtTempNormalValMax.Value = String.Empty
            txtTempNormalValMin.Value = String.Empty
            txtPulseNormalValMax.Value = String.Empty
            txtPulseNormalValMin.Value = String.Empty
            txtRespirationNormalValMax.Value = String.Empty
            txtRespirationNormalValMin.Value = String.Empty
            txtSBPNormalValMax.Value = String.Empty
            txtSBPNormalValMin.Value = String.Empty
            txtDBPNormalValMax.Value = String.Empty
            txtDBPNormalValMin.Value = String.Empty
            txtWeightMaxValue.Value = String.Empty
            txtWeightMinValue.Value = String.Empty
            txtHeightMaxValue.Value = String.Empty
            txtHeightMinValue.Value = String.Empty
            txtHrMaxVal.Value = String.Empty
            txtHrMinVal.Value = String.Empty
            txtBirthWeightMaxVal.Value = String.Empty
            txtBirthWeightMinVal.Value = String.Empty
            txtWaistCircumMax.Value = String.Empty
            txtWaistCircumMin.Value = String.Empty
            txtEwsMax.Value = String.Empty
            txtEwsMin.Value = String.Empty
            txtHipCircumMax.Value = String.Empty
            txtHipCircumMin.Value = String.Empty
            txtMidArmCircumMax.Value = String.Empty
            txtMidArmCircumMin.Value = String.Empty
            txtSpo2NorValMax.Value = String.Empty
            txtSpo2NorValMin.Value = String.Empty
            txtCrtMaxValue.Value = String.Empty
            txtCrtMinValue.Value = String.Empty
            txtBloodGloucoseMaxVal.Value = String.Empty
            txtBloodGloucoseMinVal.Value = String.Empty
            txtPainScoreMaxVal.Value = String.Empty
            txtPainScoreMinVal.Value = String.Empty
            txtHeadCircumMaxVal.Value = String.Empty
            txtHeadCircumMinVal.Value = String.Empty
            txtApgarSCoreMaxVal.Value = String.Empty
            txtApgarSCoreMinVal.Value = String.Empty
            txtAbdominalGirthMaxVal.Value = String.Empty
            txtAbdominalGirthMinVal.Value = String.Empty
            txtHeadNeckCircmMin.Value = String.Empty
            txtHeadNeckCircmMax.Value = String.Empty

            ' Panic-limit pairs; each vital in the normal block above has a matching panic max and
            ' min here.
            txtTempPanicMax.Value = String.Empty
            txtTempPanicMin.Value = String.Empty
            txtPulsePanicMax.Value = String.Empty
            txtPulsePanicMin.Value = String.Empty
            txtRespirationPanicMax.Value = String.Empty
            txtRespirationPanicMin.Value = String.Empty
            txtSBPPanicMax.Value = String.Empty
            txtSBPPanicMin.Value = String.Empty
            txtDBPPanicMax.Value = String.Empty
            txtDBPPanicMin.Value = String.Empty
            txtWeightPanicMax.Value = String.Empty
            txtWeightPanicMin.Value = String.Empty
            txtHeightPanicMax.Value = String.Empty
            txtHeightPanicMin.Value = String.Empty
            txtHrPanicMax.Value = String.Empty
            txtHrPanicMin.Value = String.Empty
            txtBirthWeightPanicMax.Value = String.Empty
            txtBirthWeightPanicMin.Value = String.Empty
            txtWaistCircumPanicMax.Value = String.Empty
            txtWaistCircumPanicMin.Value = String.Empty
            txtHipCircumPanicMax.Value = String.Empty
            txtHipCircumPanicMin.Value = String.Empty
            txtEwsPanicMin.Value = String.Empty
            txtEwsPanicMax.Value = String.Empty
            txtHipCircumPanicMin.Value = String.Empty
            txtMidArmCircumPanicMax.Value = String.Empty
            txtMidArmCircumPanicMin.Value = String.Empty
            txtSpo2PanicMax.Value = String.Empty
            txtSpo2PanicMin.Value = String.Empty
            txtCrtPanicMax.Value = String.Empty
            txtCrtPanicMin.Value = String.Empty
            txtBloodGloucosePanicMax.Value = String.Empty
            txtBloodGloucosePanicMin.Value = String.Empty
            txtPainScorePanicMax.Value = String.Empty
            txtPainScorePanicMin.Value = String.Empty
            txtHeadCircumPanicMax.Value = String.Empty
            txtHeadCircumPanicMin.Value = String.Empty
            txtApgarSCorePanicMax.Value = String.Empty
            txtApgarSCorePanicMin.Value = String.Empty
            txtAbdominalGirthPanicMin.Value = String.Empty
            txtAbdominalGirthPanicMax.Value = String.Empty
            txtHeadNeckCircmPanicMin.Value = String.Empty
            txtHeadNeckCircmPanicMax.Value = String.Empty

        Catch ex As Exception
            _genFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod.Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub

    ''' <summary>
    ''' Argument mapping: an age-group value of "0" becomes "", and any other value passes through.
    ''' For gender, both radio buttons checked gives "B", only female gives "F", only male gives
    ''' "M", and neither gives "". Example: age group "3" with only male checked calls
    ''' LoadVitalsRange("3", "M"). IIf evaluates every branch before choosing one, which is harmless
    ''' here because each branch only reads Checked.
    ''' </summary>
    Protected Sub ddl_agegroup_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ddl_agegroup.SelectedIndexChanged
        Try
            LoadVitalsRange(IIf(ddl_agegroup.SelectedValue <> "0", ddl_agegroup.SelectedValue, ""), IIf(rbtn_Male.Checked And rbtn_Female.Checked, "B", IIf(rbtn_Female.Checked, "F", IIf(rbtn_Male.Checked = True, "M", ""))))
        Catch ex As Exception
            _genFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod.Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the ranges with the same age-group and gender mapping as
    ''' ddl_agegroup_SelectedIndexChanged, so both handlers send LoadVitalsRange the same arguments
    ''' for the same selections.
    ''' </summary>
    Protected Sub btnGenderChange_ServerClick(sender As Object, e As EventArgs) Handles btnGenderChange.ServerClick
        Try
            LoadVitalsRange(IIf(ddl_agegroup.SelectedValue <> "0", ddl_agegroup.SelectedValue, ""), IIf(rbtn_Male.Checked And rbtn_Female.Checked, "B", IIf(rbtn_Female.Checked, "F", IIf(rbtn_Male.Checked = True, "M", ""))))

            ' CheckDoctorMarkingOPIPBothCheckBoxStyle is requested only after LoadVitalsRange
            ' returns. If that call throws, execution jumps to the Catch block and the script is
            ' never registered.
            _genFun.RunScript(Me, "CheckDoctorMarkingOPIPBothCheckBoxStyle()", True)
        Catch ex As Exception
            _genFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod.Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub

End Class
