Namespace Cylaza.Mediware.CAS.Domain

    ''' <summary>
    ''' Pharmacies.
    ''' </summary>
    Public Class PharmacyBLL

        ''' <summary>
        ''' Every pharmacy (PharmacyCode, PharmacyName), by name.
        ''' </summary>
        Public Function GetPharmacy() As DataTable
            Return Db.FillTable("SELECT ph_code AS ""PharmacyCode"", phc_name AS ""PharmacyName"" FROM pharmacy ORDER BY phc_name")
        End Function

    End Class

End Namespace
