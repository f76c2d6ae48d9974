Namespace Cylaza.Mediware.CAS.Core
    ''' <summary>
    ''' Search criteria handed to a Retrieve call; an empty one asks for every row.
    ''' </summary>
    Public Class Criteria
    End Class
End Namespace
