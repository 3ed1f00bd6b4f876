Namespace Cylaza.Sysatro.CAS.Core

    ''' <summary>
    ''' Helpers shared by the pages: the session check, date parsing and startup scripts.
    ''' </summary>
    Public Class GenFunction

        ''' <summary>
        ''' Sends a request without a signed-in hospital to the sign-in page, which brings it back.
        ''' </summary>
        Public Sub CheckSession()
            Dim context As HttpContext = HttpContext.Current
            If Convert.ToString(context.Session("HoCode")) = "" Then
                context.Response.Redirect("~/Login.aspx?ReturnUrl=" & HttpUtility.UrlEncode(context.Request.RawUrl))
            End If
        End Sub

        ''' <summary>
        ''' Parses the text exactly in the given format. Returns False for empty or invalid text.
        ''' </summary>
        Public Function ConvertToDate(ByVal text As String, ByRef value As Date, ByVal format As String) As Boolean
            Return Date.TryParseExact(text, format, CultureInfo.InvariantCulture, DateTimeStyles.None, value)
        End Function

        ''' <summary>
        ''' Registers the script with the ScriptManager, so it runs after full and partial postbacks.
        ''' </summary>
        Public Sub RunScript(ByVal page As Page, ByVal script As String, ByVal addScriptTags As Boolean)
            ScriptManager.RegisterStartupScript(page, page.GetType(), script, script, addScriptTags)
        End Sub

    End Class

End Namespace
