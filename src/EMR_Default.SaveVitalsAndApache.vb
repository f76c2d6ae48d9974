' Saves the vital-sign range settings and the Apache lab settings for this page. On the
' save-vitals click, each non-empty normal and panic min/max input is copied into a
' VitalSettingsDto. The handler then adds the session user code, age group and gender, and passes
' the DTO to VitalsBLL.UpdateVitalsRange, followed by SaveVitalFavorites. SaveApache instead reads
' hidden fields into a DoctorSettingsDto and stops at the first empty one before handing the rest
' to SettingsBLL.SaveApacheSettings. Both routines report results by passing client script text to
' RunScript, and they log exceptions through _genFun.AddToLogFile rather than rethrowing.
#Region "NameSpace"

Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.UI.HtmlControls
Imports Cylaza.Mediware.CAS.Domain
Imports Cylaza.Mediware.CAS.Core
Imports System.Web.Services
Imports IVVRSSOAPI
Imports System.Net.Dns
Imports System.Reflection
Imports System.IO

#End Region

Partial Class EMR_Default
    Inherits System.Web.UI.Page

#Region "Events"

    ''' <summary>
    ''' On Save Vital Button click event
    ''' </summary>
    Protected Sub btnSaveVital_ServerClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSaveVital.ServerClick
        ' Both message spans are cleared first so that text left from an earlier postback is not
        ' shown next to this save's result.
        spMessage.InnerText = ""
        spMessageSave.InnerText = ""

        ' The DTO is filled field by field; any property whose input box is empty is never
        ' assigned and keeps whatever value the DTO starts with, so an empty box cannot overwrite
        ' it with an empty string here.
        Dim vitalSettings As New VitalSettingsDto
        Dim oVitals As New VitalsBLL()

        ' Everything below, including the two saves, sits in one Try, so any exception only logs
        ' and sends no script; the user then sees neither the success nor the error message.
        Try

            'Temperature Max and Min
            If txtTempNormalValMax.Value <> String.Empty Then vitalSettings.TempNormalValMax = txtTempNormalValMax.Value
            ' Each line tests its box independently, so a range can be half filled: with Max "38"
            ' and Min empty, only TempNormalValMax is set. The .Value text is assigned straight to
            ' the property; if that property is not a String, VB converts it implicitly, and text
            ' that cannot convert throws into the Catch below before anything is saved.
            If txtTempNormalValMin.Value <> String.Empty Then vitalSettings.TempNormalValMin = txtTempNormalValMin.Value
            'Puls Max and Min
            If txtPulseNormalValMax.Value <> String.Empty Then vitalSettings.PulseNormalValMax = txtPulseNormalValMax.Value
            If txtPulseNormalValMin.Value <> String.Empty Then vitalSettings.PulseNormalValMin = txtPulseNormalValMin.Value
            'Respiration Max and Min
            If txtRespirationNormalValMax.Value <> String.Empty Then vitalSettings.RespirationNormalValMax = txtRespirationNormalValMax.Value
            If txtRespirationNormalValMin.Value <> String.Empty Then vitalSettings.RespirationNormalValMin = txtRespirationNormalValMin.Value
            'SBP Max and Min
            If txtSBPNormalValMax.Value <> String.Empty Then vitalSettings.SBPNormalValMax = txtSBPNormalValMax.Value
            If txtSBPNormalValMin.Value <> String.Empty Then vitalSettings.SBPNormalValMin = txtSBPNormalValMin.Value
            'DBP Max and Min
            If txtDBPNormalValMax.Value <> String.Empty Then vitalSettings.DBPNormalValMax = txtDBPNormalValMax.Value
            If txtDBPNormalValMin.Value <> String.Empty Then vitalSettings.DBPNormalValMin = txtDBPNormalValMin.Value
            'Weight Max and Min
            If txtWeightMaxValue.Value <> String.Empty Then vitalSettings.WeightMaxValue = txtWeightMaxValue.Value
            If txtWeightMinValue.Value <> String.Empty Then vitalSettings.WeightMinValue = txtWeightMinValue.Value
            'Height Max and Min
            If txtHeightMaxValue.Value <> String.Empty Then vitalSettings.HeightMaxValue = txtHeightMaxValue.Value
            If txtHeightMinValue.Value <> String.Empty Then vitalSettings.HeightMinValue = txtHeightMinValue.Value

            ' No check is made anywhere in this handler that Min is at most Max for a pair; a Min
            ' of 100 with a Max of 60 is passed on unchanged.
            If txtHrMaxVal.Value <> String.Empty Then vitalSettings.HrMaxVal = txtHrMaxVal.Value
            If txtHrMinVal.Value <> String.Empty Then vitalSettings.HrMinVal = txtHrMinVal.Value

            If txtBirthWeightMaxVal.Value <> String.Empty Then vitalSettings.BirthWeightMaxVal = txtBirthWeightMaxVal.Value
            If txtBirthWeightMinVal.Value <> String.Empty Then vitalSettings.BirthWeightMinVal = txtBirthWeightMinVal.Value

            If txtWaistCircumMax.Value <> String.Empty Then vitalSettings.WaistCircumMax = txtWaistCircumMax.Value
            If txtWaistCircumMin.Value <> String.Empty Then vitalSettings.WaistCircumMin = txtWaistCircumMin.Value

            ' These pairs follow the same empty-means-skip rule as the ones above; the property
            ' names are used exactly as the DTO spells them.
            If txtEwsMax.Value <> String.Empty Then vitalSettings.EwsMax = txtEwsMax.Value
            If txtEwsMin.Value <> String.Empty Then vitalSettings.EwsMin = txtEwsMin.Value

            If txtHipCircumMax.Value <> String.Empty Then vitalSettings.HipCircumMax = txtHipCircumMax.Value
            If txtHipCircumMin.Value <> String.Empty Then vitalSettings.HipCircumMin = txtHipCircumMin.Value

            If txtMidArmCircumMax.Value <> String.Empty Then vitalSettings.MidArmCircumMax = txtMidArmCircumMax.Value
            If txtMidArmCircumMin.Value <> String.Empty Then vitalSettings.MidArmCircumMin = txtMidArmCircumMin.Value

            If txtSpo2NorValMax.Value <> String.Empty Then vitalSettings.Spo2NorValMax = txtSpo2NorValMax.Value
            If txtSpo2NorValMin.Value <> String.Empty Then vitalSettings.Spo2NorValMin = txtSpo2NorValMin.Value

            If txtCrtMaxValue.Value <> String.Empty Then vitalSettings.CrtMaxValue = txtCrtMaxValue.Value
            If txtCrtMinValue.Value <> String.Empty Then vitalSettings.CrtMinValue = txtCrtMinValue.Value

            If txtBloodGloucoseMaxVal.Value <> String.Empty Then vitalSettings.BloodGloucoseMaxVal = txtBloodGloucoseMaxVal.Value
            If txtBloodGloucoseMinVal.Value <> String.Empty Then vitalSettings.BloodGloucoseMinVal = txtBloodGloucoseMinVal.Value

            If txtPainScoreMaxVal.Value <> String.Empty Then vitalSettings.PainScoreMaxVal = txtPainScoreMaxVal.Value
            If txtPainScoreMinVal.Value <> String.Empty Then vitalSettings.PainScoreMinVal = txtPainScoreMinVal.Value


            If txtHeadCircumMaxVal.Value <> String.Empty Then vitalSettings.HeadCircumMaxVal = txtHeadCircumMaxVal.Value
            If txtHeadCircumMinVal.Value <> String.Empty Then vitalSettings.HeadCircumMinVal = txtHeadCircumMinVal.Value

            If txtApgarSCoreMaxVal.Value <> String.Empty Then vitalSettings.ApgarScoreMaxVal = txtApgarSCoreMaxVal.Value
            If txtApgarSCoreMinVal.Value <> String.Empty Then vitalSettings.ApgarScoreMinVal = txtApgarSCoreMinVal.Value

            If txtAbdominalGirthMaxVal.Value <> String.Empty Then vitalSettings.AbdominalGirthMaxVal = txtAbdominalGirthMaxVal.Value
            If txtAbdominalGirthMinVal.Value <> String.Empty Then vitalSettings.AbdominalGirthMinVal = txtAbdominalGirthMinVal.Value
            'Panic--------------------------------------------------------------------------
            'Temperature Max and Min
            If txtTempPanicMax.Value <> String.Empty Then vitalSettings.TempPanicMax = txtTempPanicMax.Value
            If txtTempPanicMin.Value <> String.Empty Then vitalSettings.TempPanicMin = txtTempPanicMin.Value
            'Pulse Max and Min
            If txtPulsePanicMax.Value <> String.Empty Then vitalSettings.PulsePanicMax = txtPulsePanicMax.Value
            If txtPulsePanicMin.Value <> String.Empty Then vitalSettings.PulsePanicMin = txtPulsePanicMin.Value
            'Respiration Max and Min
            If txtRespirationPanicMax.Value <> String.Empty Then vitalSettings.RespirationPanicMax = txtRespirationPanicMax.Value
            If txtRespirationPanicMin.Value <> String.Empty Then vitalSettings.RespirationPanicMin = txtRespirationPanicMin.Value
            'SBP Max and Min
            If txtSBPPanicMax.Value <> String.Empty Then vitalSettings.SBPPanicMax = txtSBPPanicMax.Value
            If txtSBPPanicMin.Value <> String.Empty Then vitalSettings.SBPPanicMin = txtSBPPanicMin.Value
            'DBP Max and Min
            If txtDBPPanicMax.Value <> String.Empty Then vitalSettings.DBPPanicMax = txtDBPPanicMax.Value
            If txtDBPPanicMin.Value <> String.Empty Then vitalSettings.DBPPanicMin = txtDBPPanicMin.Value
            'Weight Max and Min
            If txtWeightPanicMax.Value <> String.Empty Then vitalSettings.WeightPanicMax = txtWeightPanicMax.Value
            If txtWeightPanicMin.Value <> String.Empty Then vitalSettings.WeightPanicMin = txtWeightPanicMin.Value
            'Height Max and Min
            If txtHeightPanicMax.Value <> String.Empty Then vitalSettings.HeightPanicMax = txtHeightPanicMax.Value
            If txtHeightPanicMin.Value <> String.Empty Then vitalSettings.HeightPanicMin = txtHeightPanicMin.Value

            If txtHrPanicMax.Value <> String.Empty Then vitalSettings.HrPanicMax = txtHrPanicMax.Value
            If txtHrPanicMin.Value <> String.Empty Then vitalSettings.HrPanicMin = txtHrPanicMin.Value

            ' Each panic pair is still independent, so leaving only the Min box filled sends just
            ' the Min property for that vital.
            If txtBirthWeightPanicMax.Value <> String.Empty Then vitalSettings.BirthWeightPanicMax = txtBirthWeightPanicMax.Value
            If txtBirthWeightPanicMin.Value <> String.Empty Then vitalSettings.BirthWeightPanicMin = txtBirthWeightPanicMin.Value

            If txtWaistCircumPanicMax.Value <> String.Empty Then vitalSettings.WaistCircumPanicMax = txtWaistCircumPanicMax.Value
            If txtWaistCircumPanicMin.Value <> String.Empty Then vitalSettings.WaistCircumPanicMin = txtWaistCircumPanicMin.Value

            If txtHipCircumPanicMax.Value <> String.Empty Then vitalSettings.HipCircumPanicMax = txtHipCircumPanicMax.Value
            If txtHipCircumPanicMin.Value <> String.Empty Then vitalSettings.HipCircumPanicMin = txtHipCircumPanicMin.Value

            If txtEwsPanicMax.Value <> String.Empty Then vitalSettings.EwsPanicMax = txtEwsPanicMax.Value
            If txtEwsPanicMin.Value <> String.Empty Then vitalSettings.EwsPanicMin = txtEwsPanicMin.Value

            If txtMidArmCircumPanicMax.Value <> String.Empty Then vitalSettings.MidArmCircumPanicMax = txtMidArmCircumPanicMax.Value
            If txtMidArmCircumPanicMin.Value <> String.Empty Then vitalSettings.MidArmCircumPanicMin = txtMidArmCircumPanicMin.Value

            If txtSpo2PanicMax.Value <> String.Empty Then vitalSettings.Spo2PanicMax = txtSpo2PanicMax.Value
            If txtSpo2PanicMin.Value <> String.Empty Then vitalSettings.Spo2PanicMin = txtSpo2PanicMin.Value

            If txtCrtPanicMax.Value <> String.Empty Then vitalSettings.CrtPanicMax = txtCrtPanicMax.Value
            If txtCrtPanicMin.Value <> String.Empty Then vitalSettings.CrtPanicMin = txtCrtPanicMin.Value

            If txtBloodGloucosePanicMax.Value <> String.Empty Then vitalSettings.BloodGloucosePanicMax = txtBloodGloucosePanicMax.Value
            If txtBloodGloucosePanicMin.Value <> String.Empty Then vitalSettings.BloodGloucosePanicMin = txtBloodGloucosePanicMin.Value

            If txtPainScorePanicMax.Value <> String.Empty Then vitalSettings.PainScorePanicMax = txtPainScorePanicMax.Value
            If txtPainScorePanicMin.Value <> String.Empty Then vitalSettings.PainScorePanicMin = txtPainScorePanicMin.Value


            If txtHeadCircumPanicMax.Value <> String.Empty Then vitalSettings.HeadCircumPanicMax = txtHeadCircumPanicMax.Value
            If txtHeadCircumPanicMin.Value <> String.Empty Then vitalSettings.HeadCircumPanicMin = txtHeadCircumPanicMin.Value

            ' The control IDs use "SCore" while the DTO properties use "Score"; the two names must
            ' stay paired this way when either side is renamed.
            If txtApgarSCorePanicMax.Value <> String.Empty Then vitalSettings.ApgarScorePanicMax = txtApgarSCorePanicMax.Value
            If txtApgarSCorePanicMin.Value <> String.Empty Then vitalSettings.ApgarScorePanicMin = txtApgarSCorePanicMin.Value

            If txtAbdominalGirthPanicMax.Value <> String.Empty Then vitalSettings.AbdominalGirthPanicMax = txtAbdominalGirthPanicMax.Value
            If txtAbdominalGirthPanicMin.Value <> String.Empty Then vitalSettings.AbdominalGirthPanicMin = txtAbdominalGirthPanicMin.Value


            ' Session("UserCode") is assigned as read, so if the session no longer holds the key,
            ' Nothing reaches the DTO and no error is raised at this point.
            vitalSettings.UserCode = Session("UserCode")

            ' "0" is treated as the no-selection entry; picking it leaves AgrGroupCode unset
            ' instead of sending "0".
            If ddl_agegroup.SelectedValue <> "0" Then vitalSettings.AgrGroupCode = ddl_agegroup.SelectedValue

            ' Both-checked is tested first because either single test would otherwise match it.
            ' Male and Female checked together give "B", only one gives "M" or "F", and neither
            ' leaves Gender unset.
            If rbtn_Male.Checked = True AndAlso rbtn_Female.Checked = True Then
                vitalSettings.Gender = "B"
            ElseIf rbtn_Male.Checked = True Then
                vitalSettings.Gender = "M"
            ElseIf rbtn_Female.Checked = True Then
                vitalSettings.Gender = "F"
            End If

            ' These head-neck pairs are set after gender, but the order has no effect because each
            ' line only writes its own DTO property before the single save call below.
            If txtHeadNeckCircmMax.Value <> String.Empty Then vitalSettings.HeadNeckCircmMax = txtHeadNeckCircmMax.Value
            If txtHeadNeckCircmMin.Value <> String.Empty Then vitalSettings.HeadNeckCircmMin = txtHeadNeckCircmMin.Value
            If txtHeadNeckCircmPanicMax.Value <> String.Empty Then vitalSettings.HeadNeckCircmPanicMax = txtHeadNeckCircmPanicMax.Value
            If txtHeadNeckCircmPanicMin.Value <> String.Empty Then vitalSettings.HeadNeckCircmPanicMin = txtHeadNeckCircmPanicMin.Value

            ' Favourites are saved only after the range update returns True, and success is shown
            ' only when both return True. A False range update shows the error and skips
            ' SaveVitalFavorites.
            If oVitals.UpdateVitalsRange(vitalSettings) AndAlso SaveVitalFavorites() Then
                RunScript("ShowSuccess();", False)
            Else
                ' The same message is shown whether UpdateVitalsRange or SaveVitalFavorites
                ' returned False, so the user cannot tell which of the two saves failed.
                RunScript("ShowError('Error','Items Cannot be saved.');", False)
            End If

        Catch ex As Exception
            ' The log entry combines the current method name obtained through reflection, the
            ' exception message and the request's raw URL, and passes the exception itself; the
            ' two trailing arguments are empty strings.
            _genFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , " & "Exception: " & ex.Message & " " & "Exception Path : " & HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try

    End Sub

#End Region


#Region "Apache Calculation"

    ''' <summary>
    ''' Returns True only when all seven required hidden fields are non-empty and SaveApacheSettings
    ''' also returns True; every other path returns False. Values are read from the hdn fields,
    ''' while a warning moves focus to the matching visible txt input.
    ''' </summary>
    Private Function SaveApache() As Boolean
        Dim oSave As New SettingsBLL()
        Dim oDoc As New DoctorSettingsDto

        Try

            ' The checks run in a fixed order and return at the first gap, so with both pH and
            ' sodium empty only the pH warning appears. IsNullOrEmpty lets a value of only spaces
            ' through, and that text is assigned unchanged.
            If Not String.IsNullOrEmpty(hdnArterialpH.Value) Then
                oDoc.ArterialpH = hdnArterialpH.Value
            Else
                RunScript("ShowError('Warning','Enter valid Arterial pH');", False)
                txtArterialpH.Focus()
                Return False
            End If
            If Not String.IsNullOrEmpty(hdnSerumSodium.Value) Then
                oDoc.SerumSodium = hdnSerumSodium.Value
            Else
                RunScript("ShowError('Warning','Enter valid Serum Sodium');", False)
                txtSerumSodium.Focus()
                Return False
            End If
            If Not String.IsNullOrEmpty(hdnSerumPotassium.Value) Then
                oDoc.SerumPotassium = hdnSerumPotassium.Value
            Else
                RunScript("ShowError('Warning','Enter valid Serum Potassium');", False)
                txtSerumPotassium.Focus()
                Return False
            End If
            If Not String.IsNullOrEmpty(hdnHaematocrit.Value) Then
                oDoc.Haematocrit = hdnHaematocrit.Value
            Else
                RunScript("ShowError('Warning','Enter valid Haematocrit');", False)
                txtHaematocrit.Focus()
                Return False
            End If
            ' The with and without acute renal failure creatinine values are separate required
            ' fields; filling only one of them still fails here or at the next check.
            If Not String.IsNullOrEmpty(hdnSerumCreatinineWith.Value) Then
                oDoc.SerumCreatinineWith = hdnSerumCreatinineWith.Value
            Else
                RunScript("ShowError('Warning','Enter valid  Serum Creatinine(With Acute Renal Failure)');", False)
                txtSerumCreatinineWith.Focus()
                Return False
            End If
            If Not String.IsNullOrEmpty(hdnSerumCreatinineWithOut.Value) Then
                oDoc.SerumCreatinineWithOut = hdnSerumCreatinineWithOut.Value
            Else
                RunScript("ShowError('Warning','Enter valid  Serum Creatinine(Without Acute Renal Failure)');", False)
                txtSerumCreatinineWithOut.Focus()
                Return False
            End If
            If Not String.IsNullOrEmpty(hdnWBC.Value) Then
                oDoc.WBC = hdnWBC.Value
            Else
                RunScript("ShowError('Warning','Enter valid  W.B.C');", False)
                txtWBC.Focus()
                Return False
            End If
            ' The serial number is the one optional input; when it is empty ApacheAsnSlno stays
            ' unset and no warning is raised.
            If Not String.IsNullOrEmpty(hdnApacheSerialNo.Value) Then
                oDoc.ApacheAsnSlno = hdnApacheSerialNo.Value
            End If

            ' The outcome of the business call is returned as is; this function sends no success
            ' script, so any message after a successful save is up to the caller.
            Return oSave.SaveApacheSettings(oDoc)

        Catch ex As Exception
            _genFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , " & "Exception: " & ex.Message & " " & "Exception Path : " & HttpContext.Current.Request.RawUrl, ex, "", "")
            ' An exception returns False just like a failed validation, but unlike a validation
            ' failure it sends no ShowError script, so the caller alone decides what the user
            ' sees.
            Return False
        End Try
    End Function

#End Region

End Class
