Namespace Cylaza.Mediware.CAS.Domain

    ''' <summary>
    ''' Physiotherapists.
    ''' </summary>
    Public Class PhysiotherapyScheduleBLL

        ''' <summary>
        ''' The name (DOC_NAME) of the doctor with that code.
        ''' </summary>
        Public Function getDefaultdoctorPhysiotherapy(ByVal doCode As String) As DataTable
            Return Db.FillTable("SELECT doc_name AS ""DOC_NAME"" FROM doctor WHERE do_code = @do_code", Db.Param("do_code", doCode))
        End Function

        ''' <summary>
        ''' Physiotherapists whose name contains text, case-insensitively (Name, Code), at most 20
        ''' by name.
        ''' </summary>
        Public Function SearchPhysiotherapists(ByVal text As String) As DataTable
            Return Db.FillTable("SELECT doc_name AS ""Name"", do_code AS ""Code"" FROM doctor " &
                                "WHERE doc_physiotherapist = 'Y' AND doc_name ILIKE '%' || @text || '%' ORDER BY doc_name LIMIT 20",
                                Db.Param("text", text))
        End Function

    End Class

End Namespace
