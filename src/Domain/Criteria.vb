Namespace Cylaza.Sysatro.CAS.Domain

    ''' <summary>
    ''' Search criteria handed to a Retrieve call. The callers here set none, so every row is taken.
    ''' </summary>
    Public Class Criteria
    End Class

End Namespace
