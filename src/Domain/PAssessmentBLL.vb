Namespace Cylaza.Sysatro.CAS.Domain

    Public Class PAssessmentBLL

        ''' <summary>
        ''' The grid's columns, one row per assessment, with the reason's description.
        ''' </summary>
        Private Const SelectAssessments As String =
            "SELECT A.PAN_CODE AS ""PAN_CODE"", A.PAC_ASSMENTNO AS ""PAC_ASSMENTNO"", A.PT_NO AS ""PT_NO"", A.IP_NO AS ""IP_NO""," &
            " A.PATIENTNAME AS ""PATIENTNAME"", A.PAN_DATE AS ""AssessmentDate"", A.DOCTORNAME AS ""DOCTORNAME""," &
            " R.AR_DESC AS ""ASSESSMENTREASON"", A.PAN_ESTAMOUNT AS ""PAN_ESTAMOUNT"", A.PSTATUS AS ""PSTATUS""" &
            " FROM PASSESSMENT A LEFT JOIN ASSESSMENTREASON R ON R.AR_CODE = A.AR_CODE WHERE A.HO_CODE = @p0"

        ''' <summary>
        ''' The hospital's assessments, newest first. The patient, reason and room category filters
        ''' apply only when not empty; filterDate is a BETWEEN clause on the assessment date.
        ''' </summary>
        Public Function GetPrevAssHistory(ByVal patientNo As String, ByVal filterDate As String, ByVal assCode As String, ByVal roomCode As String, ByVal hospitalCode As String) As DataTable
            Dim sql As String = SelectAssessments &
                " AND (@p1 = '' OR A.PT_NO = @p1) AND (@p2 = '' OR A.AR_CODE = @p2) AND (@p3 = '' OR A.RC_CODE = @p3)"
            If filterDate <> "" Then
                sql &= " AND A.PAN_DATE " & filterDate
            End If
            Return DataHelper.GetDataTable(sql & " ORDER BY A.PAN_DATE DESC, A.PAN_CODE DESC", hospitalCode, patientNo, assCode, roomCode)
        End Function

        ''' <summary>
        ''' The hospital's assessment with that PAN_CODE, with the grid's columns.
        ''' </summary>
        Public Function GetAssessment(ByVal panCode As Integer, ByVal hospitalCode As String) As DataTable
            Return DataHelper.GetDataTable(SelectAssessments & " AND A.PAN_CODE = @p1", hospitalCode, panCode)
        End Function

        ''' <summary>
        ''' The room categories (list "room") or assessment reasons (any other list) whose description
        ''' starts with the term, ignoring case, as label (description) and value (code).
        ''' </summary>
        Public Function GetSuggestions(ByVal list As String, ByVal term As String) As DataTable
            Dim sql As String = If(list = "room",
                "SELECT RC_DESC AS label, RC_CODE AS value FROM ROOMCATEGORY WHERE starts_with(lower(RC_DESC), lower(@p0))",
                "SELECT AR_DESC AS label, AR_CODE AS value FROM ASSESSMENTREASON WHERE starts_with(lower(AR_DESC), lower(@p0))")
            Return DataHelper.GetDataTable(sql & " ORDER BY label", term)
        End Function

    End Class

End Namespace
