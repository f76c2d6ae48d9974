Imports Npgsql

Namespace Cylaza.Mediware.CAS.Domain

    ''' <summary>
    ''' Normal and panic ranges of the vital signs, one row per age group and gender ("" = none).
    ''' </summary>
    Public Class VitalsBLL

        ''' <summary>
        ''' Each range property of VitalSettingsDto and the vital_range column that stores it,
        ''' spelt as the page reads it.
        ''' </summary>
        Private Shared ReadOnly RangeColumns As New Dictionary(Of String, String) From {
            {"TempNormalValMax", "TEMP_NORM_MAX"},
            {"TempNormalValMin", "TEMP_NORM_MIN"},
            {"PulseNormalValMax", "PULSE_NORM_MAX"},
            {"PulseNormalValMin", "PULSE_NORM_MIN"},
            {"RespirationNormalValMax", "RESP_NORM_MAX"},
            {"RespirationNormalValMin", "RESP_NORM_MIN"},
            {"SBPNormalValMax", "SBP_NORM_MAX"},
            {"SBPNormalValMin", "SBP_NORM_MIN"},
            {"DBPNormalValMax", "DBP_NORM_MAX"},
            {"DBPNormalValMin", "DBP_NORM_MIN"},
            {"WeightMaxValue", "WEIGHT_MAX"},
            {"WeightMinValue", "WEIGHT_MIN"},
            {"HeightMaxValue", "HEIGHT_MAX"},
            {"HeightMinValue", "HEIGHT_MIN"},
            {"HrMaxVal", "HR_MAX"},
            {"HrMinVal", "HR_MIN"},
            {"HeadCircumMaxVal", "HEADC_MAX"},
            {"HeadCircumMinVal", "HEADC_MIN"},
            {"ApgarScoreMaxVal", "VNN_APGAR_NORM_MAX"},
            {"ApgarScoreMinVal", "VNN_APGAR_NORM_MIN"},
            {"AbdominalGirthMaxVal", "VNN_ABDOMGIRTH_NORM_MAX"},
            {"AbdominalGirthMinVal", "VNN_ABDOMGIRTH_NORM_MIN"},
            {"BirthWeightMaxVal", "BIRTHWEIGHT_MAX"},
            {"BirthWeightMinVal", "BIRTHWEIGHT_MIN"},
            {"WaistCircumMax", "WAISTC_MAX"},
            {"WaistCircumMin", "WAISTC_MIN"},
            {"EwsMax", "VNN_EWSNORM_MAX"},
            {"EwsMin", "VNN_EWSNORM_MIN"},
            {"HipCircumMax", "HIPC_MAX"},
            {"HipCircumMin", "HIPC_MIN"},
            {"MidArmCircumMax", "MIDARM_MAX"},
            {"MidArmCircumMin", "MIDARM_MIN"},
            {"HeadNeckCircmMax", "HEADNECKC_MAX"},
            {"HeadNeckCircmMin", "HEADNECKC_MIN"},
            {"Spo2NorValMax", "SPO2_NORM_MAX"},
            {"Spo2NorValMin", "SPO2_NORM_MIN"},
            {"CrtMaxValue", "CRT_MAX"},
            {"CrtMinValue", "CRT_MIN"},
            {"BloodGloucoseMaxVal", "BLOODGLUCOSE_MAX"},
            {"BloodGloucoseMinVal", "BLOODGLUCOSE_MIN"},
            {"PainScoreMaxVal", "PAINSCORE_MAX"},
            {"PainScoreMinVal", "PAINSCORE_MIN"},
            {"TempPanicMax", "TEMP_PANIC_MAX"},
            {"TempPanicMin", "TEMP_PANIC_MIN"},
            {"PulsePanicMax", "PULSE_PANIC_MAX"},
            {"PulsePanicMin", "PULSE_PANIC_MIN"},
            {"RespirationPanicMax", "RESP_PANIC_MAX"},
            {"RespirationPanicMin", "RESP_PANIC_MIN"},
            {"SBPPanicMax", "SBP_PANIC_MAX"},
            {"SBPPanicMin", "SBP_PANIC_MIN"},
            {"DBPPanicMax", "DBP_PANIC_MAX"},
            {"DBPPanicMin", "DBP_PANIC_MIN"},
            {"WeightPanicMax", "WEIGHT_PANIC_MAX"},
            {"WeightPanicMin", "WEIGHT_PANIC_MIN"},
            {"HeightPanicMax", "HEIGHT_PANIC_MAX"},
            {"HeightPanicMin", "HEIGHT_PANIC_MIN"},
            {"HrPanicMax", "HR_PANIC_MAX"},
            {"HrPanicMin", "HR_PANIC_MIN"},
            {"HeadCircumPanicMax", "HEADC_PANIC_MAX"},
            {"HeadCircumPanicMin", "HEADC_PANIC_MIN"},
            {"ApgarScorePanicMax", "VNN_APGAR_PANIC_MAX"},
            {"ApgarScorePanicMin", "VNN_APGAR_PANIC_MIN"},
            {"AbdominalGirthPanicMax", "VNN_ABDOMGIRTH_PANIC_MAX"},
            {"AbdominalGirthPanicMin", "VNN_ABDOMGIRTH_PANIC_MIN"},
            {"BirthWeightPanicMax", "BIRTHWEIGHT_PANIC_MAX"},
            {"BirthWeightPanicMin", "BIRTHWEIGHT_PANIC_MIN"},
            {"WaistCircumPanicMax", "WAISTC_PANIC_MAX"},
            {"WaistCircumPanicMin", "WAISTC_PANIC_MIN"},
            {"HipCircumPanicMax", "HIPC_PANIC_MAX"},
            {"HipCircumPanicMin", "HIPC_PANIC_MIN"},
            {"EwsPanicMax", "VNN_EWSPANIC_MAX"},
            {"EwsPanicMin", "VNN_EWSPANIC_MIN"},
            {"MidArmCircumPanicMax", "MIDARM_PANIC_MAX"},
            {"MidArmCircumPanicMin", "MIDARM_PANIC_MIN"},
            {"HeadNeckCircmPanicMax", "HEADNECKC_PANIC_MAX"},
            {"HeadNeckCircmPanicMin", "HEADNECKC_PANIC_MIN"},
            {"Spo2PanicMax", "SPO2_PANIC_MAX"},
            {"Spo2PanicMin", "SPO2_PANIC_MIN"},
            {"CrtPanicMax", "CRT_PANIC_MAX"},
            {"CrtPanicMin", "CRT_PANIC_MIN"},
            {"BloodGloucosePanicMax", "BLOODGLUCOSE_PANIC_MAX"},
            {"BloodGloucosePanicMin", "BLOODGLUCOSE_PANIC_MIN"},
            {"PainScorePanicMax", "PAINSCORE_PANIC_MAX"},
            {"PainScorePanicMin", "PAINSCORE_PANIC_MIN"}
        }

        ''' <summary>
        ''' The ranges row of the age group and gender ("" and "" = the general row): every range
        ''' column, ag_code (NULL for no age group, so the page leaves its list alone) and VNC_gender.
        ''' The first, fourth and fifth arguments are not used.
        ''' </summary>
        Public Function GetVitalsRange(ByVal filter As String, ByVal ageGroupCode As String, ByVal gender As String, ByVal callFrom As String, ByVal extra As String) As DataTable
            ' The select list is built from RangeColumns, aliasing each column to itself in double
            ' quotes, such as TEMP_NORM_MAX AS "TEMP_NORM_MAX", so PostgreSQL keeps the upper-case
            ' name the page reads instead of folding it to lower case. NULLIF turns the stored ""
            ' of the general row into DBNull. When no row matches the age group and gender, the
            ' table comes back empty.
            Return Db.FillTable("SELECT " & String.Join(", ", RangeColumns.Values.Select(Function(c) c & " AS """ & c & """")) & ", " &
                                "NULLIF(ag_code, '') AS ""ag_code"", vnc_gender AS ""VNC_gender"" FROM vital_range " &
                                "WHERE ag_code = @ag_code AND vnc_gender = @gender",
                                Db.Param("ag_code", ageGroupCode), Db.Param("gender", gender))
        End Function

        ''' <summary>
        ''' The ranges rows (ag_code, VNC_gender) that exist for the age group and gender.
        ''' </summary>
        Public Function CheckVitalsRangedata(ByVal ageGroupCode As String, ByVal gender As String) As DataTable
            ' The filter is the same as in GetVitalsRange. ON CONFLICT (ag_code, vnc_gender) in
            ' SaveRange needs a unique key on that pair, so this returns zero rows or one row, and
            ' a count above zero means the row exists. Unlike GetVitalsRange, ag_code is not
            ' passed through NULLIF here, so the general row reports "" and not DBNull.
            Return Db.FillTable("SELECT ag_code AS ""ag_code"", vnc_gender AS ""VNC_gender"" FROM vital_range " &
                                "WHERE ag_code = @ag_code AND vnc_gender = @gender",
                                Db.Param("ag_code", ageGroupCode), Db.Param("gender", gender))
        End Function

        ''' <summary>
        ''' Inserts the general ranges row with adult defaults (temperature in degrees C) when it
        ''' does not exist yet.
        ''' </summary>
        Public Sub CreateVitalRange()
            ' AgrGroupCode, Gender and UserCode are left unset, so SaveRange keys this row by
            ' whatever the DTO holds for them; for Nothing that is "" and "", the general row. "DO
            ' NOTHING" leaves an existing row untouched, so calling this again never overwrites
            ' ranges a user has edited.
            SaveRange(New VitalSettingsDto With {
                .TempNormalValMin = 36.1D, .TempNormalValMax = 37.2D, .TempPanicMin = 35, .TempPanicMax = 40,
                .PulseNormalValMin = 60, .PulseNormalValMax = 100, .PulsePanicMin = 40, .PulsePanicMax = 140,
                .RespirationNormalValMin = 12, .RespirationNormalValMax = 20, .RespirationPanicMin = 8, .RespirationPanicMax = 30,
                .SBPNormalValMin = 90, .SBPNormalValMax = 140, .SBPPanicMin = 70, .SBPPanicMax = 180,
                .DBPNormalValMin = 60, .DBPNormalValMax = 90, .DBPPanicMin = 40, .DBPPanicMax = 110,
                .WeightMinValue = 40, .WeightMaxValue = 120, .WeightPanicMin = 30, .WeightPanicMax = 200,
                .HeightMinValue = 140, .HeightMaxValue = 200, .HeightPanicMin = 100, .HeightPanicMax = 230,
                .HrMinVal = 60, .HrMaxVal = 100, .HrPanicMin = 40, .HrPanicMax = 140,
                .HeadCircumMinVal = 52, .HeadCircumMaxVal = 60, .HeadCircumPanicMin = 48, .HeadCircumPanicMax = 64,
                .ApgarScoreMinVal = 7, .ApgarScoreMaxVal = 10, .ApgarScorePanicMin = 3, .ApgarScorePanicMax = 10,
                .AbdominalGirthMinVal = 70, .AbdominalGirthMaxVal = 100, .AbdominalGirthPanicMin = 50, .AbdominalGirthPanicMax = 150,
                .BirthWeightMinVal = 2.5D, .BirthWeightMaxVal = 4, .BirthWeightPanicMin = 1.5D, .BirthWeightPanicMax = 4.5D,
                .WaistCircumMin = 70, .WaistCircumMax = 94, .WaistCircumPanicMin = 50, .WaistCircumPanicMax = 150,
                .EwsMin = 0, .EwsMax = 4, .EwsPanicMin = 0, .EwsPanicMax = 7,
                .HipCircumMin = 85, .HipCircumMax = 105, .HipCircumPanicMin = 60, .HipCircumPanicMax = 150,
                .MidArmCircumMin = 23, .MidArmCircumMax = 35, .MidArmCircumPanicMin = 18, .MidArmCircumPanicMax = 45,
                .HeadNeckCircmMin = 30, .HeadNeckCircmMax = 40, .HeadNeckCircmPanicMin = 25, .HeadNeckCircmPanicMax = 50,
                .Spo2NorValMin = 95, .Spo2NorValMax = 100, .Spo2PanicMin = 88, .Spo2PanicMax = 100,
                .CrtMinValue = 0, .CrtMaxValue = 2, .CrtPanicMin = 0, .CrtPanicMax = 3,
                .BloodGloucoseMinVal = 70, .BloodGloucoseMaxVal = 140, .BloodGloucosePanicMin = 50, .BloodGloucosePanicMax = 400,
                .PainScoreMinVal = 0, .PainScoreMaxVal = 3, .PainScorePanicMin = 0, .PainScorePanicMax = 7
            }, "DO NOTHING")
        End Sub

        ''' <summary>
        ''' Inserts or replaces the ranges row of dto.AgrGroupCode and dto.Gender (Nothing or "" =
        ''' none) with every value of the DTO; a value that is Nothing is stored as NULL.
        ''' </summary>
        Public Function UpdateVitalsRange(ByVal dto As VitalSettingsDto) As Boolean
            ' The update clause assigns vnc_user_code and every range column from EXCLUDED, for
            ' example TEMP_NORM_MAX = EXCLUDED.TEMP_NORM_MAX, so an existing row takes every
            ' incoming value, NULLs included. ag_code and vnc_gender form the conflict key and are
            ' not changed. An entry added to RangeColumns is picked up here without further edits.
            SaveRange(dto, "DO UPDATE SET vnc_user_code = EXCLUDED.vnc_user_code, " &
                      String.Join(", ", RangeColumns.Values.Select(Function(c) c & " = EXCLUDED." & c)))
            ' The result is True whenever SaveRange returns, so the Boolean tells the caller
            ' nothing about what the write changed.
            Return True
        End Function

        ''' <summary>
        ''' Inserts the DTO as a ranges row; onConflict says what to do when the row of that age
        ''' group and gender exists.
        ''' </summary>
        Private Shared Sub SaveRange(ByVal dto As VitalSettingsDto, ByVal onConflict As String)
            ' Nothing is mapped to "" because a PostgreSQL unique key never treats two NULLs as
            ' equal. A NULL key would let ON CONFLICT miss the existing row and insert a second
            ' one, and the equality filters in GetVitalsRange and CheckVitalsRangedata would never
            ' find it. The names ag_code, gender and user_code do not clash with any lower-cased
            ' range column name.
            Dim parameters As New List(Of NpgsqlParameter) From {
                Db.Param("ag_code", If(dto.AgrGroupCode, "")), Db.Param("gender", If(dto.Gender, "")), Db.Param("user_code", dto.UserCode)}
            ' Each range gets one parameter, named after its column in lower case.
            For Each pair As KeyValuePair(Of String, String) In RangeColumns
                ' The property is found by the dictionary key through reflection. For example,
                ' "TempNormalValMax" becomes parameter "temp_norm_max" holding
                ' dto.TempNormalValMax. A key that names no property makes GetProperty return
                ' Nothing, and GetValue then throws, so every new entry needs a matching
                ' VitalSettingsDto property.
                parameters.Add(Db.Param(pair.Value.ToLower(), GetType(VitalSettingsDto).GetProperty(pair.Key).GetValue(dto)))
            Next
            ' The column list and the placeholder list both come from the same unchanged
            ' RangeColumns.Values, so they line up position by position. Each placeholder is "@"
            ' plus the lower-cased name used for the parameters above. onConflict is appended as
            ' raw SQL. It is only ever one of the two constant clauses passed by CreateVitalRange
            ' and UpdateVitalsRange.
            Db.Execute("INSERT INTO vital_range (ag_code, vnc_gender, vnc_user_code, " & String.Join(", ", RangeColumns.Values) & ") " &
                       "VALUES (@ag_code, @gender, @user_code, " & String.Join(", ", RangeColumns.Values.Select(Function(c) "@" & c.ToLower())) & ") " &
                       "ON CONFLICT (ag_code, vnc_gender) " & onConflict,
                       parameters.ToArray())
        End Sub

    End Class

End Namespace
