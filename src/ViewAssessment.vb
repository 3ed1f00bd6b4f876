Imports Cylaza.Sysatro.CAS.Core
Imports Cylaza.Sysatro.CAS.Domain

''' <summary>
''' Shows one assessment of the signed-in hospital (?assno=PAN_CODE) as a plain HTML page with the
''' fields the grid shows, formatted as the grid shows them. The page opens it in its frame.
''' </summary>
Public Class PAssessment_ViewAssessment
    Implements IHttpHandler, System.Web.SessionState.IRequiresSessionState

    Public ReadOnly Property IsReusable As Boolean Implements IHttpHandler.IsReusable
        Get
            Return True
        End Get
    End Property

    Public Sub ProcessRequest(ByVal context As HttpContext) Implements IHttpHandler.ProcessRequest
        Dim oGenFunction As New GenFunction
        oGenFunction.CheckSession()

        Dim panCode As Integer
        ' A missing or non-numeric assno leaves panCode at 0.
        Integer.TryParse(context.Request("assno"), panCode)
        Dim oPAssessmentBll As New PAssessmentBLL
        ' GetAssessment also filters on the session's hospital code, so another hospital's
        ' assessment gives no row.
        Dim ds As DataTable = oPAssessmentBll.GetAssessment(panCode, context.Session("HoCode").ToString.Trim)

        Dim html As New StringBuilder("<!DOCTYPE html><html><head><meta charset=""utf-8""/><title>Assessment</title></head><body>")
        If ds.Rows.Count = 0 Then
            html.Append("<p>Assessment not found.</p>")
        Else
            Dim row As DataRow = ds.Rows(0)
            Dim oHoBll As New HospitalBLL
            ' FormatNumber below rounds to this many places. With 2, an amount of 1123.456 shows
            ' as 1123.46, with the culture's separators.
            Dim hDecimal As Integer = oHoBll.Retrieve(New Criteria).ElementAtOrDefault(0).HospitalDecimal
            ' The date uses dd/MM/yyyy, as in the grid. IP No, doctor and reason go through
            ' ToString, so a null column shows as an empty cell.
            Dim fields As String(,) = {
                {"Assessment Code", row("PAC_ASSMENTNO")}, {"Patient ID", row("PT_NO")}, {"IP No", row("IP_NO").ToString},
                {"Patient Name", row("PATIENTNAME")}, {"Assessment Date", String.Format("{0:dd/MM/yyyy}", row("AssessmentDate"))},
                {"Doctor Name", row("DOCTORNAME").ToString}, {"Assessment Reason", row("ASSESSMENTREASON").ToString},
                {"Estimated Amount", FormatNumber(row("PAN_ESTAMOUNT"), hDecimal)}, {"Assessment Status", row("PSTATUS")}}
            html.Append("<table>")
            For i As Integer = 0 To fields.GetLength(0) - 1
                ' The labels are fixed text. Only the database values are HTML-encoded.
                html.AppendFormat("<tr><th align=""left"">{0}</th><td>{1}</td></tr>", fields(i, 0), HttpUtility.HtmlEncode(fields(i, 1)))
            Next
            html.Append("</table>")
        End If
        context.Response.ContentType = "text/html"
        ' The closing tags are appended in both branches, after either the table or the not-found
        ' message.
        context.Response.Write(html.Append("</body></html>").ToString)
    End Sub

End Class
