Namespace Cylaza.Mediware.CAS.Domain

    ''' <summary>
    ''' Procedures and lab tests.
    ''' </summary>
    Public Class CareDeskBLL

        ''' <summary>
        ''' Procedures of the given type (PD_Code, Pdc_desc), at most limit rows by description.
        ''' filter is SQL appended as given to the WHERE clause, e.g. " AND PD_Code='X' ".
        ''' </summary>
        Public Function LoadNurseProcedure(ByVal filter As String, ByVal type As String, ByVal limit As Integer) As DataTable
            Return Db.FillTable("SELECT pd_code AS ""PD_Code"", pdc_desc AS ""Pdc_desc"" FROM medical_procedure " &
                                "WHERE pdc_type = @type " & filter & " ORDER BY pdc_desc LIMIT @limit",
                                Db.Param("type", type), Db.Param("limit", limit))
        End Function

        ''' <summary>
        ''' Procedures of type "P" (lab tests included) whose description contains text,
        ''' case-insensitively (Name, Code), at most 20 by name.
        ''' </summary>
        Public Function SearchProcedures(ByVal text As String) As DataTable
            Return Db.FillTable("SELECT pdc_desc AS ""Name"", pd_code AS ""Code"" FROM medical_procedure " &
                                "WHERE pdc_type = 'P' AND pdc_desc ILIKE '%' || @text || '%' ORDER BY pdc_desc LIMIT 20",
                                Db.Param("text", text))
        End Function

    End Class

End Namespace
