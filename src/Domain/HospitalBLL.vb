Namespace Cylaza.Sysatro.CAS.Domain

    Public Class HospitalBLL

        ''' <summary>
        ''' The hospitals in code order.
        ''' </summary>
        Public Function Retrieve(ByVal oCriteria As Criteria) As List(Of HospitalDto)
            ' The criteria argument is not read, so every hospital comes back. Callers taking
            ' element 0 get the hospital with the lowest HO_CODE.
            Dim hospitals As New List(Of HospitalDto)
            For Each row As DataRow In DataHelper.GetDataTable("SELECT HO_DECIMAL FROM HOSPITAL ORDER BY HO_CODE").Rows
                hospitals.Add(New HospitalDto With {.HospitalDecimal = row("HO_DECIMAL")})
            Next
            Return hospitals
        End Function

    End Class

End Namespace
