Namespace Cylaza.Sysatro.CAS.Domain

    Public Class PatientBLL

        ''' <summary>
        ''' Turns a patient number as typed into the form it is stored in: trimmed, in upper case.
        ''' Nothing or blank gives "".
        ''' </summary>
        Public Function PatientNumberConvert(ByVal value As String) As String
            If String.IsNullOrWhiteSpace(value) Then Return ""
            Return value.Trim.ToUpperInvariant
        End Function

    End Class

End Namespace
