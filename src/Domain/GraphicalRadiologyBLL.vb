Namespace Cylaza.Mediware.CAS.Domain

    ''' <summary>
    ''' Radiology (imaging) types.
    ''' </summary>
    Public Class GraphicalRadiologyBLL

        ''' <summary>
        ''' Every radiology type (PRC_CODE, PRC_DESC), by description. The argument is not used.
        ''' </summary>
        Public Function GetRadiologyType(ByVal filter As String) As DataTable
            Return Db.FillTable("SELECT prc_code AS ""PRC_CODE"", prc_desc AS ""PRC_DESC"" FROM radiology_type ORDER BY prc_desc")
        End Function

    End Class

End Namespace
