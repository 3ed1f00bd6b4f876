''' <summary>
''' A browser's part against the started site (SITE_URL, by default http://127.0.0.1:8080):
''' keeps the session cookie, signs in as the sample hospital H01 and posts the page's form back.
''' </summary>
Public Class Site

    Public Const PageUrl As String = "/PAssessment/PreviousAssHistory.aspx"

    Public ReadOnly Client As HttpClient

    Public Sub New(Optional ByVal signIn As Boolean = True)
        Client = New HttpClient(New HttpClientHandler With {.CookieContainer = New CookieContainer}) With {
            .BaseAddress = New Uri(If(Environment.GetEnvironmentVariable("SITE_URL"), "http://127.0.0.1:8080"))}
        If signIn Then Post("/Login.aspx", New Dictionary(Of String, String) From {{"HoCode", "H01"}})
    End Sub

    Public Function GetText(ByVal url As String) As String
        Return Client.GetStringAsync(url).Result
    End Function

    Public Function Post(ByVal url As String, ByVal fields As Dictionary(Of String, String)) As HttpResponseMessage
        Dim response As HttpResponseMessage = Client.PostAsync(url, New FormUrlEncodedContent(fields)).Result
        response.EnsureSuccessStatusCode()
        Return response
    End Function

    ''' <summary>
    ''' Posts the page's hidden and text fields back, as __doPostBack does, with the given changes.
    ''' </summary>
    Public Function PostBack(ByVal page As String, ByVal target As String, ByVal argument As String, ByVal changes As Dictionary(Of String, String)) As String
        Dim fields As New Dictionary(Of String, String)
        For Each input As Match In Regex.Matches(page, "<input [^>]*type=""(hidden|text)""[^>]*>")
            Dim value As Match = Regex.Match(input.Value, " value=""([^""]*)""")
            fields(Regex.Match(input.Value, " name=""([^""]*)""").Groups(1).Value) = WebUtility.HtmlDecode(value.Groups(1).Value)
        Next
        fields("__EVENTTARGET") = target
        fields("__EVENTARGUMENT") = argument
        For Each change In changes
            fields(change.Key) = change.Value
        Next
        Return Post(PageUrl, fields).Content.ReadAsStringAsync().Result
    End Function

    ''' <summary>
    ''' The Search button's postback with the four filter boxes and the two hidden codes.
    ''' </summary>
    Public Function Search(ByVal fromDate As Date, ByVal toDate As Date, Optional ByVal room As String = "", Optional ByVal roomCode As String = "", Optional ByVal reason As String = "", Optional ByVal reasonCode As String = "") As String
        Return PostBack(GetText(PageUrl), "btnSearchAssessment", "", New Dictionary(Of String, String) From {
            {"txtFrmAssess", Day(fromDate)}, {"txtToAssess", Day(toDate)}, {"txtRoom", room}, {"hidRoomCode", roomCode}, {"txtAss", reason}, {"hidAssCode", reasonCode}})
    End Function

    Public Shared Function Day(ByVal value As Date) As String
        Return value.ToString("dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' The Assessment Codes of the grid's rows, in order.
    ''' </summary>
    Public Shared Function Codes(ByVal page As String) As String()
        Return Regex.Matches(page, "<td>(AS\d{4})</td>").Select(Function(m) m.Groups(1).Value).ToArray
    End Function

    ''' <summary>
    ''' The sample assessments of H01 numbered n are n * 20 days old, so these are their codes.
    ''' </summary>
    Public Shared Function Expected(ByVal ParamArray numbers() As Integer) As String()
        Return numbers.Select(Function(n) "AS" & n.ToString("0000")).ToArray
    End Function

End Class
