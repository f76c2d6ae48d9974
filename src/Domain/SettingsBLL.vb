Imports System.Globalization
Imports System.Reflection
Imports Npgsql

Namespace Cylaza.Mediware.CAS.Domain

    ''' <summary>
    ''' Doctor and hospital settings, the lists the settings page binds, vital favourites, doctor
    ''' marking and the APACHE II lab test settings.
    ''' </summary>
    Public Class SettingsBLL

#Region "Doctor and hospital settings"

        ''' <summary>
        ''' The doctor's settings. Settings never saved keep the DTO's defaults.
        ''' </summary>
        Public Function GetDoctorSettings(ByVal doCode As String) As DoctorSettingsDto
            Dim dto As New DoctorSettingsDto()
            FillFromRows(dto, Db.FillTable("SELECT name, value FROM doctor_setting WHERE do_code = @do_code", Db.Param("do_code", doCode)))
            Return dto
        End Function

        ''' <summary>
        ''' The hospital-wide settings. Settings never saved keep the DTO's defaults.
        ''' </summary>
        Public Function GetHospitalSettings() As HospitalSettingsDto
            Dim dto As New HospitalSettingsDto()
            FillFromRows(dto, Db.FillTable("SELECT name, value FROM hospital_setting"))
            Return dto
        End Function

        ''' <summary>
        ''' Stores every property of the DTO as a setting of the doctor dto.DoCode.
        ''' </summary>
        Public Function SaveDoctorSettings(ByVal dto As DoctorSettingsDto) As Boolean
            Db.Execute("INSERT INTO doctor_setting (do_code, name, value) " &
                       "SELECT @do_code, n, v FROM unnest(@names, @values) AS t(n, v) " &
                       "ON CONFLICT (do_code, name) DO UPDATE SET value = EXCLUDED.value",
                       Db.Param("do_code", dto.DoCode), Db.Param("names", PropertyNames(dto)), Db.Param("values", PropertyValues(dto)))
            Return True
        End Function

        ''' <summary>
        ''' Stores every property of the DTO as a hospital-wide setting.
        ''' </summary>
        Public Function SaveHospitalSettings(ByVal dto As HospitalSettingsDto) As Boolean
            Db.Execute("INSERT INTO hospital_setting (name, value) " &
                       "SELECT n, v FROM unnest(@names, @values) AS t(n, v) " &
                       "ON CONFLICT (name) DO UPDATE SET value = EXCLUDED.value",
                       Db.Param("names", PropertyNames(dto)), Db.Param("values", PropertyValues(dto)))
            Return True
        End Function

        ''' <summary>
        ''' Sets each property named in the name column to the value column, converted to the
        ''' property's type. Names that match no property are skipped.
        ''' </summary>
        Private Shared Sub FillFromRows(ByVal dto As Object, ByVal rows As DataTable)
            For Each row As DataRow In rows.Rows
                Dim prop As PropertyInfo = dto.GetType().GetProperty(row("name"))
                If prop IsNot Nothing Then
                    prop.SetValue(dto, Convert.ChangeType(row("value"), prop.PropertyType, CultureInfo.InvariantCulture))
                End If
            Next
        End Sub

        Private Shared Function PropertyNames(ByVal dto As Object) As String()
            Return dto.GetType().GetProperties().Select(Function(p) p.Name).ToArray()
        End Function

        Private Shared Function PropertyValues(ByVal dto As Object) As String()
            Return dto.GetType().GetProperties().Select(Function(p) Convert.ToString(p.GetValue(dto), CultureInfo.InvariantCulture)).ToArray()
        End Function

#End Region

#Region "Lists"

        ''' <summary>
        ''' Outlets (OU_CODE, OUC_DESC): all of them for "", or those whose medicine type is
        ''' medicineType ("M").
        ''' </summary>
        Public Function GetOutletForChart(ByVal medicineType As String) As DataTable
            Return Db.FillTable("SELECT ou_code AS ""OU_CODE"", ouc_desc AS ""OUC_DESC"" FROM outlet " &
                                "WHERE @type = '' OR ouc_medicine_type = @type ORDER BY ouc_desc",
                                Db.Param("type", medicineType))
        End Function

        ''' <summary>
        ''' The OP counters (cn_code, cnc_desc).
        ''' </summary>
        Public Function LoadOPCounter() As DataTable
            Return Db.FillTable("SELECT cn_code AS ""cn_code"", cnc_desc AS ""cnc_desc"" FROM op_counter ORDER BY cnc_desc")
        End Function

        ''' <summary>
        ''' The age groups (AG_CODE, AGC_DESC). The argument is not used.
        ''' </summary>
        Public Function getAgeGroupsList(ByVal filter As String) As DataTable
            Return Db.FillTable("SELECT ag_code AS ""AG_CODE"", agc_desc AS ""AGC_DESC"" FROM age_group ORDER BY ag_code")
        End Function

        ''' <summary>
        ''' Users whose name contains text, case-insensitively (Name, Code), at most 20 by name.
        ''' </summary>
        Public Function SearchUsers(ByVal text As String) As DataTable
            Return Db.FillTable("SELECT usc_name AS ""Name"", us_code AS ""Code"" FROM users " &
                                "WHERE usc_name ILIKE '%' || @text || '%' ORDER BY usc_name LIMIT 20",
                                Db.Param("text", text))
        End Function

        ''' <summary>
        ''' Doctors whose name contains text, case-insensitively (Name, Code), at most 20 by name.
        ''' </summary>
        Public Function SearchDoctors(ByVal text As String) As DataTable
            Return Db.FillTable("SELECT doc_name AS ""Name"", do_code AS ""Code"" FROM doctor " &
                                "WHERE doc_name ILIKE '%' || @text || '%' ORDER BY doc_name LIMIT 20",
                                Db.Param("text", text))
        End Function

#End Region

#Region "Vital favourites"

        ''' <summary>
        ''' The favourite vitals (DVC_VITALNAME) of the signed-in doctor, Session("DoCode"), in
        ''' their saved order.
        ''' </summary>
        Public Function LoadDoctorFavoritesVitals() As DataTable
            Return Db.FillTable("SELECT vital_name AS ""DVC_VITALNAME"" FROM doctor_favourite_vital WHERE do_code = @do_code ORDER BY order_no",
                                Db.Param("do_code", HttpContext.Current.Session("DoCode")))
        End Function

        ''' <summary>
        ''' Replaces the doctor's favourite vitals with the given vital codes and their order.
        ''' </summary>
        Public Function SaveDotorFavorites(ByVal vitals As Dictionary(Of String, Integer), ByVal doCode As String) As Boolean
            Db.Execute("DELETE FROM doctor_favourite_vital WHERE do_code = @do_code;" &
                       "INSERT INTO doctor_favourite_vital (do_code, vital_name, order_no) " &
                       "SELECT @do_code, n, o FROM unnest(@names, @orders) AS t(n, o)",
                       Db.Param("do_code", doCode), Db.Param("names", vitals.Keys.ToArray()), Db.Param("orders", vitals.Values.ToArray()))
            Return True
        End Function

#End Region

#Region "Doctor marking"

        ''' <summary>
        ''' The doctors marked for the user with exactly this userType ("O", "I" or "" for both):
        ''' DOC_NAME, DO_CODE, SLNO, DEFADOCTOR ("Y"/"N"), UserOpIp, ordered by SLNO. hoCode and
        ''' mode are not used.
        ''' </summary>
        Public Function GetMarkedDoctors(ByVal userCode As String, ByVal hoCode As String, ByVal userType As String, ByVal mode As String) As DataTable
            Return Db.FillTable("SELECT d.doc_name AS ""DOC_NAME"", m.do_code AS ""DO_CODE"", m.slno AS ""SLNO"", " &
                                "m.default_doctor AS ""DEFADOCTOR"", m.us_type AS ""UserOpIp"" " &
                                "FROM user_doctor_marking m LEFT JOIN doctor d ON d.do_code = m.do_code " &
                                "WHERE m.us_code = @us_code AND m.us_type = @us_type ORDER BY m.slno",
                                Db.Param("us_code", userCode), Db.Param("us_type", userType))
        End Function

        ''' <summary>
        ''' Replaces the user's marking for usType with the listed doctors; the one whose code is
        ''' defaultDoctorCode is flagged "Y". doctorCodes (the same codes, comma-separated) is not
        ''' used.
        ''' </summary>
        Public Function SaveUsersDoctorMarking(ByVal userCode As String, ByVal doctorCodes As String, ByVal defaultDoctorCode As String, ByVal hoCode As String, ByVal usType As String, ByVal doctors As List(Of DoctorMarkingDto)) As Boolean
            Db.Execute("DELETE FROM user_doctor_marking WHERE us_code = @us_code AND us_type = @us_type;" &
                       "INSERT INTO user_doctor_marking (us_code, us_type, do_code, slno, default_doctor, ho_code) " &
                       "SELECT @us_code, @us_type, c, s, CASE WHEN c = @default THEN 'Y' ELSE 'N' END, @ho_code " &
                       "FROM unnest(@codes, @slnos) AS t(c, s)",
                       Db.Param("us_code", userCode), Db.Param("us_type", usType), Db.Param("default", defaultDoctorCode),
                       Db.Param("ho_code", hoCode),
                       Db.Param("codes", doctors.Select(Function(d) d.DoCode).ToArray()),
                       Db.Param("slnos", doctors.Select(Function(d) d.slno).ToArray()))
            Return True
        End Function

#End Region

#Region "APACHE II"

        ''' <summary>
        ''' The APACHE II lab test settings row: a code and a procedure name for each test, and
        ''' ApacheSlNo. The argument is not used.
        ''' </summary>
        Public Function GetApacheSettings(ByVal filter As String) As DataTable
            Return Db.FillTable("SELECT a.slno AS ""ApacheSlNo"", " &
                                "a.arterial_ph AS ""ArterialpHCode"", COALESCE(p1.pdc_desc, '') AS ""ArterialpHName"", " &
                                "a.serum_sodium AS ""SerumSodiumCode"", COALESCE(p2.pdc_desc, '') AS ""SerumSodiumName"", " &
                                "a.serum_potassium AS ""SerumPotassiumCode"", COALESCE(p3.pdc_desc, '') AS ""SerumPotassiumName"", " &
                                "a.haematocrit AS ""HaematocritCode"", COALESCE(p4.pdc_desc, '') AS ""HaematocritName"", " &
                                "a.serum_creatinine_with AS ""SerumCreatinineWithCode"", COALESCE(p5.pdc_desc, '') AS ""SerumCreatinineWithName"", " &
                                "a.serum_creatinine_without AS ""SerumCreatinineWithOutCode"", COALESCE(p6.pdc_desc, '') AS ""SerumCreatinineWithOutName"", " &
                                "a.wbc AS ""WBCCode"", COALESCE(p7.pdc_desc, '') AS ""WBCName"" " &
                                "FROM apache_setting a " &
                                "LEFT JOIN medical_procedure p1 ON p1.pd_code = a.arterial_ph " &
                                "LEFT JOIN medical_procedure p2 ON p2.pd_code = a.serum_sodium " &
                                "LEFT JOIN medical_procedure p3 ON p3.pd_code = a.serum_potassium " &
                                "LEFT JOIN medical_procedure p4 ON p4.pd_code = a.haematocrit " &
                                "LEFT JOIN medical_procedure p5 ON p5.pd_code = a.serum_creatinine_with " &
                                "LEFT JOIN medical_procedure p6 ON p6.pd_code = a.serum_creatinine_without " &
                                "LEFT JOIN medical_procedure p7 ON p7.pd_code = a.wbc " &
                                "ORDER BY a.slno LIMIT 1")
        End Function

        ''' <summary>
        ''' Saves the seven APACHE II lab test codes: updates the row that ApacheAsnSlno names, or,
        ''' when it is blank or names no row, replaces the settings with a single new row.
        ''' </summary>
        Public Function SaveApacheSettings(ByVal dto As DoctorSettingsDto) As Boolean
            Dim updated As Integer = 0
            If dto.ApacheAsnSlno <> "" Then
                updated = Db.Execute("UPDATE apache_setting SET arterial_ph = @ph, serum_sodium = @na, serum_potassium = @k, " &
                                     "haematocrit = @hct, serum_creatinine_with = @cr_with, serum_creatinine_without = @cr_without, wbc = @wbc " &
                                     "WHERE slno = @slno",
                                     ApacheParams(dto).Concat({Db.Param("slno", CInt(dto.ApacheAsnSlno))}).ToArray())
            End If
            If updated = 0 Then
                Db.Execute("DELETE FROM apache_setting;" &
                           "INSERT INTO apache_setting (arterial_ph, serum_sodium, serum_potassium, haematocrit, serum_creatinine_with, serum_creatinine_without, wbc) " &
                           "VALUES (@ph, @na, @k, @hct, @cr_with, @cr_without, @wbc)",
                           ApacheParams(dto))
            End If
            Return True
        End Function

        Private Shared Function ApacheParams(ByVal dto As DoctorSettingsDto) As NpgsqlParameter()
            Return {Db.Param("ph", dto.ArterialpH), Db.Param("na", dto.SerumSodium), Db.Param("k", dto.SerumPotassium),
                    Db.Param("hct", dto.Haematocrit), Db.Param("cr_with", dto.SerumCreatinineWith),
                    Db.Param("cr_without", dto.SerumCreatinineWithOut), Db.Param("wbc", dto.WBC)}
        End Function

#End Region

    End Class

End Namespace
