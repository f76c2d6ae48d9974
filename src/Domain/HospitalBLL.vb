Namespace Cylaza.Mediware.CAS.Domain

    ''' <summary>
    ''' Hospitals.
    ''' </summary>
    Public Class HospitalBLL

        ''' <summary>
        ''' Every hospital, by code. criteria is not used (Criteria has no members yet).
        ''' </summary>
        Public Function Retrieve(ByVal criteria As Criteria) As List(Of HospitalDto)
            Return Db.FillTable("SELECT ho_code FROM hospital ORDER BY ho_code").AsEnumerable().
                Select(Function(row) New HospitalDto With {.HospitalCode = row("ho_code")}).ToList()
        End Function

    End Class

End Namespace
