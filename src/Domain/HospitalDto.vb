Namespace Cylaza.Sysatro.CAS.Domain

    ''' <summary>
    ''' One row of HOSPITAL.
    ''' </summary>
    Public Class HospitalDto

        ''' <summary>
        ''' How many decimals the hospital shows amounts with.
        ''' </summary>
        Public Property HospitalDecimal As Integer

    End Class

End Namespace
