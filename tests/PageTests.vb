''' <summary>
''' One test a job of the Previous Assessment History page, over HTTP against the started site
''' with the sample data loaded.
''' </summary>
Public Class PageTests

    <Fact>
    Public Sub OpensWithTheLastYearOfThePatientsAssessmentsOfTheSignedInHospital()
        ' %20pt0002 decodes to " pt0002", so this checks that the page trims and upper-cases the
        ' number before matching PT0002.
        Dim page As String = New Site().GetText(Site.PageUrl & "?PTNO=%20pt0002")

        ' The older assessment (16) and the other hospital's (17) are PT0002's too.
        Assert.Equal(Site.Expected(1, 3, 5, 7, 9, 11, 13, 15), Site.Codes(page))
        ' The date boxes default to one year back and to today.
        Assert.Contains("value=""" & Site.Day(Today.AddYears(-1)) & """", page)
        Assert.Contains("value=""" & Site.Day(Today) & """", page)
        ' Assessment 1 is 20 days old, so its date cell shows today minus 20 days.
        Assert.Contains("<td align=""left"">" & Site.Day(Today.AddDays(-20)) & "</td>", page)
        Assert.Contains("<td class=""RightAlign"">1,123.46</td>", page)
        ' The status and PAN_CODE are carried as data attributes on the row.
        Assert.Contains("data-status=""Pending"" data-assno=""1""", page)
    End Sub

    <Fact>
    Public Sub WithoutSessionSendsToSignInAndBack()
        Dim site As New Site(signIn:=False)
        Dim login As HttpResponseMessage = site.Client.GetAsync(Site.PageUrl).Result
        ' HttpClient follows the redirect, so RequestMessage holds the final URL.
        ' HttpUtility.UrlEncode writes the slashes as %2f.
        Assert.Equal("/Login.aspx?ReturnUrl=%2fPAssessment%2fPreviousAssHistory.aspx", login.RequestMessage.RequestUri.PathAndQuery)

        Dim back As HttpResponseMessage = site.Post(login.RequestMessage.RequestUri.PathAndQuery, New Dictionary(Of String, String) From {{"HoCode", "H01"}})
        Assert.Equal(Site.PageUrl, back.RequestMessage.RequestUri.AbsolutePath)
        ' Without PTNO, the first page lists H01's ten newest assessments.
        Assert.Equal(Site.Expected(1, 2, 3, 4, 5, 6, 7, 8, 9, 10), Site.Codes(back.Content.ReadAsStringAsync().Result))

        ' A search after the session is gone goes to the sign-in too.
        Dim expired As String = New Site(signIn:=False).PostBack(New Site().GetText(Site.PageUrl), "btnSearchAssessment", "", New Dictionary(Of String, String))
        Assert.Contains("name=""HoCode""", expired)
    End Sub

    <Fact>
    Public Sub SearchListsTheRowsInTheDateRange()
        Dim site As New Site()
        ' 30 to 100 days back covers assessments 2 to 5, at 40 to 100 days old. Assessment 1 is 20
        ' days old and assessment 6 is 120, so both fall outside, and 100 shows the range is
        ' inclusive.
        Assert.Equal(Site.Expected(2, 3, 4, 5), Site.Codes(site.Search(Today.AddDays(-100), Today.AddDays(-30))))

        ' Without both dates no date filter applies.
        Dim page As String = site.GetText(Site.PageUrl)
        ' An empty from date drops the date filter.
        Assert.Equal(Site.Expected(1, 2, 3, 4, 5, 6, 7, 8, 9, 10), Site.Codes(site.PostBack(page, "btnSearchAssessment", "", New Dictionary(Of String, String) From {{"txtFrmAssess", ""}})))
        ' 31/02/2026 does not parse as a date, so the filter is dropped here too.
        Assert.Equal(Site.Expected(1, 2, 3, 4, 5, 6, 7, 8, 9, 10), Site.Codes(site.PostBack(page, "btnSearchAssessment", "", New Dictionary(Of String, String) From {{"txtToAssess", "31/02/2026"}})))
    End Sub

    <Fact>
    Public Sub RoomCategoryFiltersOnlyWhileItsBoxHasText()
        Dim site As New Site()
        Assert.Equal("[{""label"":""ICU"",""value"":""RC1""}]", site.GetText("/PAssessment/AssessmentLookup.ashx?list=room&term=ic"))
        ' With the box filled, the hidden code RC1 limits the rows to H01's RC1 assessments within
        ' the year.
        Assert.Equal(Site.Expected(3, 6, 9, 12, 15), Site.Codes(site.Search(Today.AddYears(-1), Today, room:="ICU", roomCode:="RC1")))
        ' With the room box empty, the hidden code is ignored.
        Assert.Equal(Site.Expected(1, 2, 3, 4, 5, 6, 7, 8, 9, 10), Site.Codes(site.Search(Today.AddYears(-1), Today, roomCode:="RC1")))
    End Sub

    <Fact>
    Public Sub AssessmentReasonFiltersByThePickedCode()
        Dim site As New Site()
        ' Matching ignores case, and the suggestions come ordered by label.
        Assert.Equal("[{""label"":""Fever"",""value"":""AR1""},{""label"":""Fracture"",""value"":""AR2""}]", site.GetText("/PAssessment/AssessmentLookup.ashx?list=reason&term=F"))
        Assert.Equal(Site.Expected(4, 8, 12), Site.Codes(site.Search(Today.AddYears(-1), Today, reason:="Fever", reasonCode:="AR1")))
    End Sub

    <Fact>
    Public Sub SearchWithoutMatchesShowsTheNoRecordsMessage()
        Dim page As String = New Site().Search(Today, Today)
        Assert.Empty(Site.Codes(page))
        ' An empty result makes the page register a script that shows the info box and hides the
        ' grid area.
        Assert.Contains("$('#infodiv').show();$('#divItemSelection').hide();", page)
    End Sub

    <Fact>
    Public Sub PagerShowsTheEleventhRowOnwards()
        Dim site As New Site()
        ' Page$2 is the grid's pager argument. Rows 11 to 15 show ten rows a page.
        Dim page As String = site.PostBack(site.GetText(Site.PageUrl), "grdResults", "Page$2", New Dictionary(Of String, String))
        Assert.Equal(Site.Expected(11, 12, 13, 14, 15), Site.Codes(page))
    End Sub

    <Fact>
    Public Sub ViewerShowsTheAssessmentOfTheSignedInHospitalOnly()
        Dim site As New Site()
        ' The viewer reads only assno. The status parameter is ignored.
        Dim view As String = site.GetText("/PAssessment/ViewAssessment.ashx?assno=1&status=Pending")
        Assert.Contains("<td>AS0001</td>", view)
        Assert.Contains("<td>" & Site.Day(Today.AddDays(-20)) & "</td>", view)
        Assert.Contains("<td>1,123.46</td>", view)
        ' Assessment 17 belongs to another hospital, so H01's session gets the not-found message.
        Assert.Contains("Assessment not found.", site.GetText("/PAssessment/ViewAssessment.ashx?assno=17&status=Pending"))
    End Sub

End Class
