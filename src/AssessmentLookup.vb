Imports Cylaza.Sysatro.CAS.Core
Imports Cylaza.Sysatro.CAS.Domain

''' <summary>
''' Suggestions for the page's Room Category and Assessment Reason boxes:
''' ?list=room|reason&amp;term=... gives JSON [{"label": description, "value": code}, ...].
''' </summary>
Public Class PAssessment_AssessmentLookup
    Implements IHttpHandler, System.Web.SessionState.IRequiresSessionState

    ''' <summary>
    ''' The handler keeps no fields between requests, so ASP.NET may reuse one instance for many
    ''' requests.
    ''' </summary>
    Public ReadOnly Property IsReusable As Boolean Implements IHttpHandler.IsReusable
        Get
            Return True
        End Get
    End Property

    Public Sub ProcessRequest(ByVal context As HttpContext) Implements IHttpHandler.ProcessRequest
        Dim oGenFunction As New GenFunction
        ' A request with no hospital in the session is redirected to the sign-in page before any
        ' lookup runs.
        oGenFunction.CheckSession()

        Dim oPAssessmentBll As New PAssessmentBLL
        ' Any list other than "room", including a missing one, gives assessment reasons. A missing
        ' term becomes "", which starts_with matches against every description. For example,
        ' list=room&term=ic gives ICU with code RC1.
        Dim suggestions = oPAssessmentBll.GetSuggestions(context.Request("list"), If(context.Request("term"), "")).Rows.Cast(Of DataRow).
            Select(Function(row) New With {.label = row("label"), .value = row("value")}).ToList
        context.Response.ContentType = "application/json"
        ' JavaScriptSerializer uses the anonymous type's lower-case property names label and value
        ' as the JSON keys.
        context.Response.Write(New System.Web.Script.Serialization.JavaScriptSerializer().Serialize(suggestions))
    End Sub

End Class
