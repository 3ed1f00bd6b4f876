' Shows a patient's earlier assessments in a paged grid, filtered by a date range, an optional
' assessment and an optional room. The first load fills a default date range and runs the query.
' The search button and the pager run the same query again using the current control values.
' loadPrevAssessment builds the date filter, reads the patient number from the query string and
' the hospital code from session, binds the results, and formats one amount column to the
' hospital's decimal places.
Imports Cylaza.Sysatro.CAS.Core
Imports Cylaza.Sysatro.CAS.Domain
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Globalization

Partial Public Class PAssessment_PreviousAssHistory
    Inherits System.Web.UI.Page
    Implements System.Web.SessionState.IRequiresSessionState
    ''' <summary>
    ''' One helper shared by all handlers on this page, used for session checks, date parsing and
    ''' running client scripts.
    ''' </summary>
    Private _genfun As New GenFunction
    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Postbacks check the session too: the search and the pager read it.
        _genfun.CheckSession()

        If Not IsPostBack Then
            ' The default range runs from one year before today up to today, and is only filled
            ' when the From box is empty.
            If txtFrmAssess.Value = "" Then
                txtToAssess.Value = Today.Date.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture)
                txtFrmAssess.Value = Today.Date.AddYears(-1).ToString("dd/MM/yyyy", CultureInfo.InvariantCulture)
            End If
            loadPrevAssessment()
        End If
        txtRoom.Focus()

    End Sub

    Public Sub loadPrevAssessment()
        Dim oHoDto As HospitalDto
        Dim oHoBll As New HospitalBLL
        Dim oCriteria As New Criteria
        ' The first hospital record returned for an empty criteria supplies HospitalDecimal, which
        ' sets the decimal places used below.
        oHoDto = oHoBll.Retrieve(oCriteria).ElementAtOrDefault(0)

        Dim Hdecimal As Integer = oHoDto.HospitalDecimal

        Dim sFrmDate As Date
        Dim sToDate As Date
        Dim sPatientNo As String = ""
        Dim sRoomCode As String = ""
        Dim oPatientBll As New PatientBLL
        Dim ds As DataTable
        Dim filterDate As String = ""
        Dim sAssCode As String
        Dim sHospitalCode As String = ""

        ' The patient number comes from the PTNO query value and is normalised by
        ' PatientNumberConvert before trimming.
        sPatientNo = Request("PTNO")

        sPatientNo = oPatientBll.PatientNumberConvert(sPatientNo).Trim
        ' The hidden code only counts while the visible box has text, so clearing the box drops
        ' the filter even if the hidden field still holds a code.
        If Not IsNothing(hidAssCode.Value.Trim) And txtAss.Value <> "" Then
            sAssCode = hidAssCode.Value
        Else
            sAssCode = ""
        End If


        If Not IsNothing(hidRoomCode.Value.Trim()) And txtRoom.Value <> "" Then
            sRoomCode = hidRoomCode.Value
        Else
            sRoomCode = ""
        End If

        ' This part opens the BETWEEN clause that the next part completes, so it must come first;
        ' without both dates no date filter applies.
        ' Dates are written back as dd/MM/yyyy to match the TO_DATE mask.
        If _genfun.ConvertToDate(txtFrmAssess.Value.Trim, sFrmDate, "dd/MM/yyyy") Then
            filterDate = " BETWEEN TO_DATE('" & sFrmDate.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture) & "','dd/MM/yyyy') "
        End If
        If filterDate <> "" AndAlso _genfun.ConvertToDate(txtToAssess.Value.Trim, sToDate, "dd/MM/yyyy") Then
            filterDate = filterDate & " AND TO_DATE('" & sToDate.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture) & "','dd/MM/yyyy') "
        Else
            filterDate = ""
        End If

        ' Requires the HoCode session entry, which Page_Load's CheckSession runs ahead of.
        sHospitalCode = Session("HoCode").ToString.Trim

        Dim oPAssessmentBll As New PAssessmentBLL
        ds = oPAssessmentBll.GetPrevAssHistory(sPatientNo, filterDate, sAssCode, sRoomCode, sHospitalCode)

        If ds.Rows.Count > 0 Then
            _genfun.RunScript(Me, "$('#divItemSelection').show();", True)
            grdResults.DataSource = ds
            grdResults.DataBind()

            ' Only the current page's rows exist here; for example, with Hdecimal 2, "12.5"
            ' becomes "12.50".
            For i As Integer = 0 To grdResults.Rows.Count - 1
                grdResults.Rows(i).Cells(8).Text = FormatNumber(grdResults.Rows(i).Cells(8).Text, Hdecimal)
            Next

        Else
            grdResults.DataSource = Nothing
            grdResults.DataBind()
            _genfun.RunScript(Me, "$('#infodiv').show();$('#divItemSelection').hide();", True)
        End If

    End Sub

    ''' <summary>
    ''' PageIndex must be set before reloading, so that rebinding shows the requested page with the
    ''' same filters.
    ''' </summary>
    Protected Sub grdResults_PageIndexChanging(ByVal sender As Object, ByVal e As System.Web.UI.WebControls.GridViewPageEventArgs) Handles grdResults.PageIndexChanging
        grdResults.PageIndex = e.NewPageIndex
        loadPrevAssessment()
    End Sub

    Protected Sub btnSearchAssessment_ServerClick(sender As Object, e As System.EventArgs) Handles btnSearchAssessment.ServerClick
        loadPrevAssessment()
    End Sub

End Class
