' Builds the server-side control tree for a page listing previous assessments: a head with
' stylesheets, then a form with a script manager, a wait message, a search bar of date, room and
' assessment inputs, and a paged results grid. FrameworkInitialize drives the whole build. It
' first points the page at a shared string resource, then __BuildControlTree calls the head and
' form builders, and these call one builder per control or style. Each child is added in document
' order, so the markup renders in that order. Static fields cache the resource and file
' dependencies across instances. Per-row DataBinding handlers fill the serial number, the status
' text and the view button's data attributes.
Namespace ASP
<System.Runtime.CompilerServices.CompilerGlobalScope()>
Public Class passessment_previousasshistory_aspx
    Inherits Global.PAssessment_PreviousAssHistory

    ''' <summary>
    ''' Guards the one-time setup in New. It is shared by every instance, so once it is True, later
    ''' page objects skip reading the resource and the dependency list and reuse the cached values.
    ''' </summary>
    Private Shared __initialized As Boolean

    ''' <summary>
    ''' Holds the string resource read in New. FrameworkInitialize hands it to
    ''' SetStringResourcePointer so that CreateResourceBasedLiteralControl can cut static markup
    ''' chunks out of it by offset and length.
    ''' </summary>
    Private Shared __stringResource As Object

    ''' <summary>
    ''' Wrapped list of the .aspx and .vb files behind this page, built once and registered on each
    ''' request in FrameworkInitialize so that both files are tracked as dependencies of the page.
    ''' </summary>
    Private Shared __fileDependencies As Object

    ''' <summary>
    ''' Runs for every page instance. The virtual path is set each time, but the resource and
    ''' dependency reads happen only while __initialized is still False.
    ''' </summary>
    Public Sub New()

        Me.AppRelativeVirtualPath = "~/PAssessment/PreviousAssHistory.aspx"

        If Global.ASP.passessment_previousasshistory_aspx.__initialized = False Then

            Global.ASP.passessment_previousasshistory_aspx.__stringResource = Me.ReadStringResource

            Global.ASP.passessment_previousasshistory_aspx.__fileDependencies = Me.GetWrappedFileDependencies(New String() {"~/PAssessment/PreviousAssHistory.aspx", "~/PAssessment/PreviousAssHistory.aspx.vb"})

            Global.ASP.passessment_previousasshistory_aspx.__initialized = True

        End If

        ' ScriptTimeout is measured in seconds and is set on every instance, outside the one-time
        ' block. ASP.NET enforces it only when debug compilation is off.
        Me.Server.ScriptTimeout = 30000000

    End Sub

    ''' <summary>
    ''' Returning False turns off wiring of handlers by method name, such as Page_Load. Any page
    ''' event handling must therefore be attached explicitly.
    ''' </summary>
    Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
        Get
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Meta tag declaring UTF-8 encoding. It is the first child added to the head.
    ''' </summary>
    Private Function __BuildControl__control3() As System.Web.UI.HtmlControls.HtmlMeta

        Dim __ctrl As New System.Web.UI.HtmlControls.HtmlMeta

        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("charset", "utf-8")

        Return __ctrl

    End Function

    ''' <summary>
    ''' The title text is added as a parsed literal child, and that literal becomes the rendered
    ''' title element's content.
    ''' </summary>
    Private Function __BuildControl__control4() As System.Web.UI.HtmlControls.HtmlTitle

        Dim __ctrl As New System.Web.UI.HtmlControls.HtmlTitle

        Dim __parser As System.Web.UI.IParserAccessor = __ctrl

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("Pending Assessment List"))

        Return __ctrl

    End Function

    ''' <summary>
    ''' This href is relative to the page's own folder, unlike the other links, which climb one
    ''' level with ../.
    ''' </summary>
    Private Function __BuildControl__control5() As System.Web.UI.HtmlControls.HtmlLink

        Dim __ctrl As New System.Web.UI.HtmlControls.HtmlLink

        __ctrl.Href = "css/style.css"

        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("rel", "stylesheet")

        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "text/css")

        Return __ctrl

    End Function

    ''' <summary>
    ''' Favicon link, resolved one folder above the page.
    ''' </summary>
    Private Function __BuildControl__control6() As System.Web.UI.HtmlControls.HtmlLink

        Dim __ctrl As New System.Web.UI.HtmlControls.HtmlLink

        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("rel", "shortcut icon")

        __ctrl.Href = "../Img/favicon.ico"

        Return __ctrl

    End Function

    Private Function __BuildControl__control7() As System.Web.UI.HtmlControls.HtmlLink

        Dim __ctrl As New System.Web.UI.HtmlControls.HtmlLink

        __ctrl.Href = "../css/EMRStyle.css"

        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("rel", "stylesheet")

        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "text/css")

        Return __ctrl

    End Function

    Private Function __BuildControl__control8() As System.Web.UI.HtmlControls.HtmlLink

        Dim __ctrl As New System.Web.UI.HtmlControls.HtmlLink

        __ctrl.Href = "../css/EMRPatientRecord.css"

        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("rel", "stylesheet")

        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "text/css")

        Return __ctrl

    End Function

    ''' <summary>
    ''' jQuery UI theme stylesheet. Unlike the other stylesheet links, it sets no type attribute.
    ''' </summary>
    Private Function __BuildControl__control9() As System.Web.UI.HtmlControls.HtmlLink

        Dim __ctrl As New System.Web.UI.HtmlControls.HtmlLink

        __ctrl.Href = "../jqueryui/css/cupertino/jquery-ui-1.10.0.custom.css"

        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("rel", "stylesheet")

        Return __ctrl

    End Function

    ''' <summary>
    ''' Assembles the head element. The meta, title and five links are built and added in this exact
    ''' sequence, so they render in that sequence, and a chunk of static markup from the string
    ''' resource follows them.
    ''' </summary>
    Private Function __BuildControl__control2() As System.Web.UI.HtmlControls.HtmlHead

        Dim __ctrl As New System.Web.UI.HtmlControls.HtmlHead("head")

        Dim __ctrl3 As System.Web.UI.HtmlControls.HtmlMeta = __BuildControl__control3()

        Dim __ctrl4 As System.Web.UI.HtmlControls.HtmlTitle

        Dim __ctrl5 As System.Web.UI.HtmlControls.HtmlLink

        Dim __ctrl6 As System.Web.UI.HtmlControls.HtmlLink

        Dim __ctrl7 As System.Web.UI.HtmlControls.HtmlLink

        Dim __ctrl8 As System.Web.UI.HtmlControls.HtmlLink

        Dim __ctrl9 As System.Web.UI.HtmlControls.HtmlLink

        Dim __parser As System.Web.UI.IParserAccessor = __ctrl

        __parser.AddParsedSubObject(__ctrl3)

        __ctrl4 = __BuildControl__control4()

        __parser.AddParsedSubObject(__ctrl4)

        __ctrl5 = __BuildControl__control5()

        __parser.AddParsedSubObject(__ctrl5)

        __ctrl6 = __BuildControl__control6()

        __parser.AddParsedSubObject(__ctrl6)

        __ctrl7 = __BuildControl__control7()

        __parser.AddParsedSubObject(__ctrl7)

        __ctrl8 = __BuildControl__control8()

        __parser.AddParsedSubObject(__ctrl8)

        __ctrl9 = __BuildControl__control9()

        __parser.AddParsedSubObject(__ctrl9)

        ' Emits the resource chunk at offset 0 with length 10200. The later resource literals
        ' continue exactly where the previous one ends: 0+10200=10200, then 10200+653=10853, then
        ' 10853+417=11270. Moving or resizing one chunk without adjusting the others would
        ' misplace the markup.
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(0, 10200, True))

        Return __ctrl

    End Function

    ''' <summary>
    ''' The ScriptManager is also stored in the inherited ScriptManager1 field. It is added to the
    ''' form before the UpdateProgress and UpdatePanels, which look for it when they initialise.
    ''' </summary>
    Private Function __BuildControlScriptManager1() As System.Web.UI.ScriptManager

        Dim __ctrl As New System.Web.UI.ScriptManager

        Me.ScriptManager1 = __ctrl

        __ctrl.ID = "ScriptManager1"

        Return __ctrl

    End Function

    ''' <summary>
    ''' Template body for the wait message: a static div with the processing text, instantiated when
    ''' the UpdateProgress builds its template.
    ''' </summary>
    Private Sub __BuildControl__control10(ByVal __ctrl As System.Web.UI.Control)

        Dim __parser As System.Web.UI.IParserAccessor = __ctrl

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                <div class=""divLoadStatus"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                    Processing.. Please Wait...</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "            "))

    End Sub

    ''' <summary>
    ''' No AssociatedUpdatePanelID is set, so this wait message appears during an asynchronous
    ''' postback from any UpdatePanel on the page, whether UpdatePanel1 or the inner updPanel1.
    ''' </summary>
    Private Function __BuildControldivLoadMessage() As System.Web.UI.UpdateProgress

        Dim __ctrl As New System.Web.UI.UpdateProgress

        Me.divLoadMessage = __ctrl

        __ctrl.ProgressTemplate = New System.Web.UI.CompiledTemplateBuilder(AddressOf __BuildControl__control10)

        __ctrl.ID = "divLoadMessage"

        Return __ctrl

    End Function

    ''' <summary>
    ''' From-date box, stored in the inherited txtFrmAssess field so that page code can read its
    ''' posted Value.
    ''' </summary>
    Private Function __BuildControltxtFrmAssess() As System.Web.UI.HtmlControls.HtmlInputText

        Dim __ctrl As New System.Web.UI.HtmlControls.HtmlInputText

        Me.txtFrmAssess = __ctrl

        __ctrl.TemplateControl = Me

        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")

        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("class", "input_type_tble7")

        __ctrl.Name = "txtFrmDischarge"

        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("placeholder", "From Assess Date")

        ' The readonly attribute takes effect by its presence alone, so the browser blocks typing
        ' in the box. Read-only inputs are still posted with the form.
        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("readonly", "")

        ' Ten characters is exactly the length of a value in the dd/MM/yyyy form the grid uses for
        ' dates, for example 07/02 followed by a four-digit year.
        __ctrl.MaxLength = 10

        __ctrl.ID = "txtFrmAssess"

        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "font-size: 12px; text-align: left; width: 95px; color: black;")

        Return __ctrl

    End Function

    ''' <summary>
    ''' To-date box, built the same way as the from-date box apart from its IDs and placeholder. The
    ''' two placeholders mark them as the two ends of an assessment-date range.
    ''' </summary>
    Private Function __BuildControltxtToAssess() As System.Web.UI.HtmlControls.HtmlInputText

        Dim __ctrl As New System.Web.UI.HtmlControls.HtmlInputText

        Me.txtToAssess = __ctrl

        __ctrl.TemplateControl = Me

        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")

        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("class", "input_type_tble7")

        __ctrl.Name = "txtToDischarge"

        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("placeholder", "To Assess Date")

        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("readonly", "")

        __ctrl.MaxLength = 10

        __ctrl.ID = "txtToAssess"

        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "font-size: 12px; text-align: left; width: 95px; color: black;")

        Return __ctrl

    End Function

    ''' <summary>
    ''' Room category box. Setting autocomplete to off stops the browser from showing its own
    ''' remembered entries over the field.
    ''' </summary>
    Private Function __BuildControltxtRoom() As System.Web.UI.HtmlControls.HtmlInputText

        Dim __ctrl As New System.Web.UI.HtmlControls.HtmlInputText

        Me.txtRoom = __ctrl

        __ctrl.TemplateControl = Me

        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")

        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("class", "input_type_tble7")

        __ctrl.Name = "txtRoom"

        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("autocomplete", "off")

        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("placeholder", "Room Category")

        __ctrl.MaxLength = 10

        __ctrl.ID = "txtRoom"

        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "font-size: 12px; text-align: left; width: 95px; color: black;")

        Return __ctrl

    End Function

    ''' <summary>
    ''' Hidden input placed directly after txtRoom in the markup. It carries a value the user
    ''' neither sees nor types, and that value is posted together with the room text.
    ''' </summary>
    Private Function __BuildControlhidRoomCode() As System.Web.UI.HtmlControls.HtmlInputHidden

        Dim __ctrl As New System.Web.UI.HtmlControls.HtmlInputHidden

        Me.hidRoomCode = __ctrl

        __ctrl.TemplateControl = Me

        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")

        __ctrl.ID = "hidRoomCode"

        Return __ctrl

    End Function

    ''' <summary>
    ''' Text box shown under the Assessment Reason label in the search table, built like txtRoom.
    ''' </summary>
    Private Function __BuildControltxtAss() As System.Web.UI.HtmlControls.HtmlInputText

        Dim __ctrl As New System.Web.UI.HtmlControls.HtmlInputText

        Me.txtAss = __ctrl

        __ctrl.TemplateControl = Me

        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "text")

        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("class", "input_type_tble7")

        __ctrl.Name = "txtAss"

        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("autocomplete", "off")

        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("placeholder", "Assessment")

        __ctrl.MaxLength = 10

        __ctrl.ID = "txtAss"

        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "font-size: 12px; text-align: left; width: 95px; color: black;")

        Return __ctrl

    End Function

    ''' <summary>
    ''' Hidden input placed directly after txtAss, mirroring the pairing of hidRoomCode with
    ''' txtRoom.
    ''' </summary>
    Private Function __BuildControlhidAssCode() As System.Web.UI.HtmlControls.HtmlInputHidden

        Dim __ctrl As New System.Web.UI.HtmlControls.HtmlInputHidden

        Me.hidAssCode = __ctrl

        __ctrl.TemplateControl = Me

        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "hidden")

        __ctrl.ID = "hidAssCode"

        Return __ctrl

    End Function

    ''' <summary>
    ''' The accesskey R matches the "[Alt+R]" hint in the caption. The input type is button, so the
    ''' browser does not submit the form by itself the way a submit input would.
    ''' </summary>
    Private Function __BuildControlbtnSearchAssessment() As System.Web.UI.HtmlControls.HtmlInputButton

        Dim __ctrl As New System.Web.UI.HtmlControls.HtmlInputButton

        Me.btnSearchAssessment = __ctrl

        __ctrl.TemplateControl = Me

        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "button")

        __ctrl.ID = "btnSearchAssessment"

        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("accesskey", "R")

        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("class", "NewButton")

        __ctrl.Value = "Search[Alt+R]"

        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "font-size: small; float: right;")

        Return __ctrl

    End Function

    ''' <summary>
    ''' The alternating style gets "even" and the normal row style gets "odd". With zero-based rows,
    ''' row 0 is styled odd and row 1 even.
    ''' </summary>
    Private Sub __BuildControl__control13(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)

        __ctrl.CssClass = "even"

    End Sub

    Private Sub __BuildControl__control14(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)

        __ctrl.CssClass = "odd"

    End Sub

    Private Sub __BuildControl__control15(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)

        __ctrl.CssClass = "Header"

    End Sub

    ''' <summary>
    ''' NumericFirstLast renders numbered page links plus First and Last links at the bottom of the
    ''' grid. The Next and Prev texts are only used by the NextPrevious modes, so they do not show
    ''' in this mode.
    ''' </summary>
    Private Sub __BuildControl__control16(ByVal __ctrl As System.Web.UI.WebControls.PagerSettings)

        __ctrl.Mode = System.Web.UI.WebControls.PagerButtons.NumericFirstLast

        __ctrl.FirstPageText = "First"

        __ctrl.NextPageText = "Next"

        __ctrl.PreviousPageText = "Prev."

        __ctrl.LastPageText = "Last"

        __ctrl.Position = System.Web.UI.WebControls.PagerPosition.Bottom

    End Sub

    Private Sub __BuildControl__control17(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)

        __ctrl.CssClass = "pgr"

    End Sub

    ''' <summary>
    ''' Serial-number label. Its text is set per row by the DataBinding handler attached below.
    ''' </summary>
    Private Function __BuildControl__control21() As System.Web.UI.WebControls.Label

        Dim __ctrl As New System.Web.UI.WebControls.Label

        __ctrl.TemplateControl = Me

        __ctrl.ApplyStyleSheetSkin(Me.Page)

        __ctrl.ID = "lblSlno"

        AddHandler __ctrl.DataBinding, AddressOf __DataBinding__control21

        Return __ctrl

    End Function

    ''' <summary>
    ''' The serial number is DataItemIndex + 1. DataItemIndex counts rows across the whole data
    ''' source, not the current page. With PageSize 10, the first row of PageIndex 2 has
    ''' DataItemIndex 20 and shows 21.
    ''' </summary>
    Public Sub __DataBinding__control21(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim __ctrl As System.Web.UI.WebControls.Label = CType(sender, System.Web.UI.WebControls.Label)

        Dim Container As System.Web.UI.IDataItemContainer = CType(__ctrl.BindingContainer, System.Web.UI.IDataItemContainer)

        __ctrl.Text = System.Convert.ToString(Container.DataItemIndex + 1, System.Globalization.CultureInfo.CurrentCulture)

    End Sub

    ''' <summary>
    ''' Item template body for the Sl# column: whitespace literals around the label, recreated for
    ''' each row.
    ''' </summary>
    Private Sub __BuildControl__control20(ByVal __ctrl As System.Web.UI.Control)

        Dim __ctrl21 As System.Web.UI.WebControls.Label

        Dim __parser As System.Web.UI.IParserAccessor = __ctrl

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                        "))

        __ctrl21 = __BuildControl__control21()

        __parser.AddParsedSubObject(__ctrl21)

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                    "))

    End Sub

    ''' <summary>
    ''' The extract method passed is Nothing, so this template only displays values and supplies
    ''' none back for two-way binding.
    ''' </summary>
    Private Function __BuildControl__control19() As System.Web.UI.WebControls.TemplateField

        Dim __ctrl As New System.Web.UI.WebControls.TemplateField

        __ctrl.ItemTemplate = New System.Web.UI.CompiledBindableTemplateBuilder(AddressOf __BuildControl__control20, Nothing)

        __ctrl.HeaderText = "Sl#"

        Return __ctrl

    End Function

    ''' <summary>
    ''' Each BoundField reads one named column from the bound data. The data source must expose a
    ''' field with this exact name, or data binding throws when it looks the field up.
    ''' </summary>
    Private Function __BuildControl__control22() As System.Web.UI.WebControls.BoundField

        Dim __ctrl As New System.Web.UI.WebControls.BoundField

        __ctrl.DataField = "PAC_ASSMENTNO"

        __ctrl.HeaderText = "Assessment Code"

        __ctrl.HeaderStyle.HorizontalAlign = System.Web.UI.WebControls.HorizontalAlign.Left

        Return __ctrl

    End Function

    Private Function __BuildControl__control23() As System.Web.UI.WebControls.BoundField

        Dim __ctrl As New System.Web.UI.WebControls.BoundField

        __ctrl.DataField = "PT_NO"

        __ctrl.HeaderText = "Patient ID"

        __ctrl.HeaderStyle.HorizontalAlign = System.Web.UI.WebControls.HorizontalAlign.Left

        Return __ctrl

    End Function

    Private Function __BuildControl__control24() As System.Web.UI.WebControls.BoundField

        Dim __ctrl As New System.Web.UI.WebControls.BoundField

        __ctrl.DataField = "IP_NO"

        __ctrl.HeaderText = "IP No"

        __ctrl.HeaderStyle.HorizontalAlign = System.Web.UI.WebControls.HorizontalAlign.Left

        Return __ctrl

    End Function

    Private Function __BuildControl__control25() As System.Web.UI.WebControls.BoundField

        Dim __ctrl As New System.Web.UI.WebControls.BoundField

        __ctrl.DataField = "PATIENTNAME"

        __ctrl.HeaderText = "Patient Name"

        __ctrl.HeaderStyle.HorizontalAlign = System.Web.UI.WebControls.HorizontalAlign.Left

        Return __ctrl

    End Function

    ''' <summary>
    ''' The format string renders date values as day/month/year with two-digit day and month. For
    ''' example, day 7 of month 2 renders as 07/02 followed by the four-digit year.
    ''' </summary>
    Private Function __BuildControl__control26() As System.Web.UI.WebControls.BoundField

        Dim __ctrl As New System.Web.UI.WebControls.BoundField

        __ctrl.DataField = "AssessmentDate"

        __ctrl.HeaderText = "Assessment Date"

        __ctrl.DataFormatString = "{0:dd/MM/yyyy}"

        __ctrl.HeaderStyle.HorizontalAlign = System.Web.UI.WebControls.HorizontalAlign.Center

        __ctrl.ItemStyle.HorizontalAlign = System.Web.UI.WebControls.HorizontalAlign.Left

        Return __ctrl

    End Function

    Private Function __BuildControl__control27() As System.Web.UI.WebControls.BoundField

        Dim __ctrl As New System.Web.UI.WebControls.BoundField

        __ctrl.DataField = "DOCTORNAME"

        __ctrl.HeaderText = "Doctor Name"

        __ctrl.HeaderStyle.HorizontalAlign = System.Web.UI.WebControls.HorizontalAlign.Left

        Return __ctrl

    End Function

    Private Function __BuildControl__control28() As System.Web.UI.WebControls.BoundField

        Dim __ctrl As New System.Web.UI.WebControls.BoundField

        __ctrl.DataField = "ASSESSMENTREASON"

        __ctrl.HeaderText = "Assessment Reason"

        __ctrl.HeaderStyle.HorizontalAlign = System.Web.UI.WebControls.HorizontalAlign.Left

        Return __ctrl

    End Function

    ''' <summary>
    ''' No format string is set, so the amount shows as its value's default text form. The
    ''' RightAlign class on both the header and the cells keeps the heading lined up with the
    ''' figures.
    ''' </summary>
    Private Function __BuildControl__control29() As System.Web.UI.WebControls.BoundField

        Dim __ctrl As New System.Web.UI.WebControls.BoundField

        __ctrl.DataField = "PAN_ESTAMOUNT"

        __ctrl.HeaderText = "Estimated Amount"

        __ctrl.HeaderStyle.CssClass = "RightAlign"

        __ctrl.ItemStyle.CssClass = "RightAlign"

        Return __ctrl

    End Function

    ''' <summary>
    ''' Status label. Its text comes from the PSTATUS field of the row being bound.
    ''' </summary>
    Private Function __BuildControl__control32() As System.Web.UI.WebControls.Label

        Dim __ctrl As New System.Web.UI.WebControls.Label

        __ctrl.TemplateControl = Me

        __ctrl.ApplyStyleSheetSkin(Me.Page)

        __ctrl.ID = "lblAsStatus"

        AddHandler __ctrl.DataBinding, AddressOf __DataBinding__control32

        Return __ctrl

    End Function

    ''' <summary>
    ''' Me.Eval resolves PSTATUS against the data item currently being bound. It therefore only
    ''' works while a grid row is data binding, and it fails outside a data-binding context.
    ''' </summary>
    Public Sub __DataBinding__control32(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim __ctrl As System.Web.UI.WebControls.Label = CType(sender, System.Web.UI.WebControls.Label)

        __ctrl.Text = System.Convert.ToString(Me.Eval("PSTATUS"), System.Globalization.CultureInfo.CurrentCulture)

    End Sub

    Private Sub __BuildControl__control31(ByVal __ctrl As System.Web.UI.Control)

        Dim __ctrl32 As System.Web.UI.WebControls.Label

        Dim __parser As System.Web.UI.IParserAccessor = __ctrl

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                        "))

        __ctrl32 = __BuildControl__control32()

        __parser.AddParsedSubObject(__ctrl32)

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                    "))

    End Sub

    ''' <summary>
    ''' Header style for the status column: left alignment plus the leftAlignPadng class.
    ''' </summary>
    Private Sub __BuildControl__control33(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)

        __ctrl.HorizontalAlign = System.Web.UI.WebControls.HorizontalAlign.Left

        __ctrl.CssClass = "leftAlignPadng "

    End Sub

    ''' <summary>
    ''' Item style for the status column, with the same alignment and class as its header so the
    ''' cells line up.
    ''' </summary>
    Private Sub __BuildControl__control34(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)

        __ctrl.HorizontalAlign = System.Web.UI.WebControls.HorizontalAlign.Left

        __ctrl.CssClass = "leftAlignPadng "

    End Sub

    Private Function __BuildControl__control30() As System.Web.UI.WebControls.TemplateField

        Dim __ctrl As New System.Web.UI.WebControls.TemplateField

        __ctrl.ItemTemplate = New System.Web.UI.CompiledBindableTemplateBuilder(AddressOf __BuildControl__control31, Nothing)

        __ctrl.HeaderText = "Assessment Status"

        __BuildControl__control33(__ctrl.HeaderStyle)

        __BuildControl__control34(__ctrl.ItemStyle)

        Return __ctrl

    End Function

    ''' <summary>
    ''' Image input showing view.png, with the NewButton and btnView classes. Its per-row data
    ''' attributes are added during data binding.
    ''' </summary>
    Private Function __BuildControl__control37() As System.Web.UI.HtmlControls.HtmlInputImage

        Dim __ctrl As New System.Web.UI.HtmlControls.HtmlInputImage

        __ctrl.TemplateControl = Me

        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("type", "image")

        __ctrl.Src = "../img/view.png"

        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("title", "Click Here To View Asscessment")

        __ctrl.ID = "btnView"

        __ctrl.Value = "View"

        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("class", "NewButton btnView")

        AddHandler __ctrl.DataBinding, AddressOf __DataBinding__control37

        Return __ctrl

    End Function

    ''' <summary>
    ''' Writes data-status and data-assno attributes on each row's view button from PSTATUS and
    ''' PAN_CODE, exposing them to script in the browser. PAN_CODE is a different field from
    ''' PAC_ASSMENTNO, which fills the Assessment Code column.
    ''' </summary>
    Public Sub __DataBinding__control37(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim __ctrl As System.Web.UI.HtmlControls.HtmlInputImage = CType(sender, System.Web.UI.HtmlControls.HtmlInputImage)

        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("data-status", System.Convert.ToString(Me.Eval("PSTATUS"), System.Globalization.CultureInfo.CurrentCulture))

        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("data-assno", System.Convert.ToString(Me.Eval("PAN_CODE"), System.Globalization.CultureInfo.CurrentCulture))

    End Sub

    Private Sub __BuildControl__control36(ByVal __ctrl As System.Web.UI.Control)

        Dim __ctrl37 As System.Web.UI.HtmlControls.HtmlInputImage

        Dim __parser As System.Web.UI.IParserAccessor = __ctrl

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                        "))

        __ctrl37 = __BuildControl__control37()

        __parser.AddParsedSubObject(__ctrl37)

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                                    "))

    End Sub

    ''' <summary>
    ''' Left-aligns the header cell of the view column.
    ''' </summary>
    Private Sub __BuildControl__control38(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)

        __ctrl.HorizontalAlign = System.Web.UI.WebControls.HorizontalAlign.Left

    End Sub

    ''' <summary>
    ''' Left-aligns the view button inside each row's cell.
    ''' </summary>
    Private Sub __BuildControl__control39(ByVal __ctrl As System.Web.UI.WebControls.TableItemStyle)

        __ctrl.HorizontalAlign = System.Web.UI.WebControls.HorizontalAlign.Left

    End Sub

    ''' <summary>
    ''' No HeaderText is set, so the view column's header cell renders empty.
    ''' </summary>
    Private Function __BuildControl__control35() As System.Web.UI.WebControls.TemplateField

        Dim __ctrl As New System.Web.UI.WebControls.TemplateField

        __ctrl.ItemTemplate = New System.Web.UI.CompiledBindableTemplateBuilder(AddressOf __BuildControl__control36, Nothing)

        __BuildControl__control38(__ctrl.HeaderStyle)

        __BuildControl__control39(__ctrl.ItemStyle)

        Return __ctrl

    End Function

    ''' <summary>
    ''' Adds the eleven columns in display order: Sl#, then eight bound fields, then the status and
    ''' view templates. Reordering these Add calls reorders the grid's columns.
    ''' </summary>
    Private Sub __BuildControl__control18(ByVal __ctrl As System.Web.UI.WebControls.DataControlFieldCollection)

        Dim __ctrl19 As System.Web.UI.WebControls.TemplateField = __BuildControl__control19()

        __ctrl.Add(__ctrl19)

        Dim __ctrl22 As System.Web.UI.WebControls.BoundField = __BuildControl__control22()

        __ctrl.Add(__ctrl22)

        Dim __ctrl23 As System.Web.UI.WebControls.BoundField = __BuildControl__control23()

        __ctrl.Add(__ctrl23)

        Dim __ctrl24 As System.Web.UI.WebControls.BoundField = __BuildControl__control24()

        __ctrl.Add(__ctrl24)

        Dim __ctrl25 As System.Web.UI.WebControls.BoundField = __BuildControl__control25()

        __ctrl.Add(__ctrl25)

        Dim __ctrl26 As System.Web.UI.WebControls.BoundField = __BuildControl__control26()

        __ctrl.Add(__ctrl26)

        Dim __ctrl27 As System.Web.UI.WebControls.BoundField = __BuildControl__control27()

        __ctrl.Add(__ctrl27)

        Dim __ctrl28 As System.Web.UI.WebControls.BoundField = __BuildControl__control28()

        __ctrl.Add(__ctrl28)

        Dim __ctrl29 As System.Web.UI.WebControls.BoundField = __BuildControl__control29()

        __ctrl.Add(__ctrl29)

        Dim __ctrl30 As System.Web.UI.WebControls.TemplateField = __BuildControl__control30()

        __ctrl.Add(__ctrl30)

        Dim __ctrl35 As System.Web.UI.WebControls.TemplateField = __BuildControl__control35()

        __ctrl.Add(__ctrl35)

    End Sub

    ''' <summary>
    ''' The grid is stored in the inherited grdResults field so that page code can set its data
    ''' source and bind it.
    ''' </summary>
    Private Function __BuildControlgrdResults() As System.Web.UI.WebControls.GridView

        Dim __ctrl As New System.Web.UI.WebControls.GridView

        Me.grdResults = __ctrl

        __ctrl.ApplyStyleSheetSkin(Me.Page)

        __ctrl.ID = "grdResults"

        __ctrl.CssClass = "CommonTable dataTable"

        ' Automatic columns are off, so only the eleven listed columns render. Fields such as
        ' PSTATUS and PAN_CODE reach the page only through the Eval calls in the templates.
        __ctrl.AutoGenerateColumns = False

        __ctrl.BorderStyle = System.Web.UI.WebControls.BorderStyle.None

        __ctrl.CellSpacing = 0

        __ctrl.CellPadding = 4

        ' With paging on and PageSize 10, a source of 25 rows yields three pages of 10, 10 and 5
        ' rows.
        __ctrl.AllowPaging = True

        __ctrl.GridLines = System.Web.UI.WebControls.GridLines.None

        __ctrl.Width = New System.Web.UI.WebControls.Unit(100, System.Web.UI.WebControls.UnitType.Percentage)

        __ctrl.PageSize = 10

        ' These calls apply the row, header and pager classes to the grid's style objects before
        ' the columns are added.
        __BuildControl__control13(__ctrl.AlternatingRowStyle)

        __BuildControl__control14(__ctrl.RowStyle)

        __BuildControl__control15(__ctrl.HeaderStyle)

        __BuildControl__control16(__ctrl.PagerSettings)

        __BuildControl__control17(__ctrl.PagerStyle)

        __BuildControl__control18(__ctrl.Columns)

        Return __ctrl

    End Function

    ''' <summary>
    ''' Div wrapping the grid. Its negative top margin and equal top padding pull it up against the
    ''' search bar.
    ''' </summary>
    Private Function __BuildControldivItemSelection() As System.Web.UI.HtmlControls.HtmlGenericControl

        Dim __ctrl As New System.Web.UI.HtmlControls.HtmlGenericControl("div")

        Me.divItemSelection = __ctrl

        __ctrl.TemplateControl = Me

        __ctrl.ID = "divItemSelection"

        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("class", "")

        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "margin-top: -5px; padding-top: 5px;")

        Dim __parser As System.Web.UI.IParserAccessor = __ctrl

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        "))

        Dim __ctrlgrdResults As System.Web.UI.WebControls.GridView = __BuildControlgrdResults()

        __parser.AddParsedSubObject(__ctrlgrdResults)

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                    "))

        Return __ctrl

    End Function

    Private Sub __BuildControl__control12(ByVal __ctrl As System.Web.UI.Control)

        Dim __ctrldivItemSelection As System.Web.UI.HtmlControls.HtmlGenericControl

        Dim __parser As System.Web.UI.IParserAccessor = __ctrl

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                    "))

        __ctrldivItemSelection = __BuildControldivItemSelection()

        __parser.AddParsedSubObject(__ctrldivItemSelection)

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                "))

    End Sub

    ''' <summary>
    ''' Inner UpdatePanel holding only the results grid. With the default UpdateMode of Always, it
    ''' re-renders on every asynchronous postback.
    ''' </summary>
    Private Function __BuildControlupdPanel1() As System.Web.UI.UpdatePanel

        Dim __ctrl As New System.Web.UI.UpdatePanel

        Me.updPanel1 = __ctrl

        __ctrl.TemplateControl = Me

        __ctrl.ContentTemplate = New System.Web.UI.CompiledTemplateBuilder(AddressOf __BuildControl__control12)

        __ctrl.ID = "updPanel1"

        Return __ctrl

    End Function

    ''' <summary>
    ''' Content of the outer UpdatePanel. Static resource chunks and inline table-cell literals are
    ''' interleaved with the input controls so that each input lands inside its own table cell of
    ''' the search bar.
    ''' </summary>
    Private Sub __BuildControl__control11(ByVal __ctrl As System.Web.UI.Control)

        Dim __ctrltxtFrmAssess As System.Web.UI.HtmlControls.HtmlInputText

        Dim __ctrltxtToAssess As System.Web.UI.HtmlControls.HtmlInputText

        Dim __ctrltxtRoom As System.Web.UI.HtmlControls.HtmlInputText

        Dim __ctrlhidRoomCode As System.Web.UI.HtmlControls.HtmlInputHidden

        Dim __ctrltxtAss As System.Web.UI.HtmlControls.HtmlInputText

        Dim __ctrlhidAssCode As System.Web.UI.HtmlControls.HtmlInputHidden

        Dim __ctrlbtnSearchAssessment As System.Web.UI.HtmlControls.HtmlInputButton

        Dim __ctrlupdPanel1 As System.Web.UI.UpdatePanel

        Dim __parser As System.Web.UI.IParserAccessor = __ctrl

        ' Resource chunk at offset 10200 with length 653, emitted just before the from-date box.
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(10200, 653, True))

        __ctrltxtFrmAssess = __BuildControltxtFrmAssess()

        __parser.AddParsedSubObject(__ctrltxtFrmAssess)

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                    </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                    <td >To" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                    </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                    <td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        "))

        __ctrltxtToAssess = __BuildControltxtToAssess()

        __parser.AddParsedSubObject(__ctrltxtToAssess)

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                    </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                    <td style=""white-space: nowrap;"">Room Category" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                    </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                    <td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        "))

        __ctrltxtRoom = __BuildControltxtRoom()

        __parser.AddParsedSubObject(__ctrltxtRoom)

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        "))

        __ctrlhidRoomCode = __BuildControlhidRoomCode()

        __parser.AddParsedSubObject(__ctrlhidRoomCode)

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                    </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                    <td style=""white-space: nowrap;"">Assessment Reason" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                    </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                    <td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        "))

        __ctrltxtAss = __BuildControltxtAss()

        __parser.AddParsedSubObject(__ctrltxtAss)

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        "))

        __ctrlhidAssCode = __BuildControlhidAssCode()

        __parser.AddParsedSubObject(__ctrlhidAssCode)

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                    </td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                    <td>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                        "))

        __ctrlbtnSearchAssessment = __BuildControlbtnSearchAssessment()

        __parser.AddParsedSubObject(__ctrlbtnSearchAssessment)

        ' Resource chunk at offset 10853 with length 417, closing the search markup before the
        ' results panel.
        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(10853, 417, True))

        __ctrlupdPanel1 = __BuildControlupdPanel1()

        __parser.AddParsedSubObject(__ctrlupdPanel1)

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "           " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "        </div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "            </div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                "))

    End Sub

    ''' <summary>
    ''' Outer UpdatePanel. Its template holds the search inputs and the inner results panel, so
    ''' everything inside is redrawn whenever this panel updates.
    ''' </summary>
    Private Function __BuildControlUpdatePanel1() As System.Web.UI.UpdatePanel

        Dim __ctrl As New System.Web.UI.UpdatePanel

        Me.UpdatePanel1 = __ctrl

        __ctrl.ContentTemplate = New System.Web.UI.CompiledTemplateBuilder(AddressOf __BuildControl__control11)

        __ctrl.ID = "UpdatePanel1"

        Return __ctrl

    End Function

    ''' <summary>
    ''' Iframe element, despite the field's name, hidden with display none and stored in the
    ''' inherited CallingPageDiv field.
    ''' </summary>
    Private Function __BuildControlCallingPageDiv() As System.Web.UI.HtmlControls.HtmlGenericControl

        Dim __ctrl As New System.Web.UI.HtmlControls.HtmlGenericControl("iframe")

        Me.CallingPageDiv = __ctrl

        __ctrl.ID = "CallingPageDiv"

        CType(__ctrl, System.Web.UI.IAttributeAccessor).SetAttribute("style", "max-width: 100%; display: none;")

        Return __ctrl

    End Function

    ''' <summary>
    ''' Form contents in render order: the script manager first, then the wait message, a resource
    ''' chunk at offset 11270 with length 444, the outer UpdatePanel and the hidden iframe.
    ''' </summary>
    Private Function __BuildControlform1() As System.Web.UI.HtmlControls.HtmlForm

        Dim __ctrl As New System.Web.UI.HtmlControls.HtmlForm

        Me.form1 = __ctrl

        __ctrl.ID = "form1"

        Dim __parser As System.Web.UI.IParserAccessor = __ctrl

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "        "))

        Dim __ctrlScriptManager1 As System.Web.UI.ScriptManager = __BuildControlScriptManager1()

        __parser.AddParsedSubObject(__ctrlScriptManager1)

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "          "))

        Dim __ctrldivLoadMessage As System.Web.UI.UpdateProgress = __BuildControldivLoadMessage()

        __parser.AddParsedSubObject(__ctrldivLoadMessage)

        __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(11270, 444, True))

        Dim __ctrlUpdatePanel1 As System.Web.UI.UpdatePanel = __BuildControlUpdatePanel1()

        __parser.AddParsedSubObject(__ctrlUpdatePanel1)

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "              "))

        Dim __ctrlCallingPageDiv As System.Web.UI.HtmlControls.HtmlGenericControl = __BuildControlCallingPageDiv()

        __parser.AddParsedSubObject(__ctrlCallingPageDiv)

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "        <!--mdl_rigt_cntnt_div-->" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "              " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "             " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    "))

        Return __ctrl

    End Function

    ''' <summary>
    ''' InitializeCulture runs before any control is built, so the culture-sensitive conversions in
    ''' the binding handlers use the culture it sets. The method then emits the doctype literal, the
    ''' head, the body opening, the form and the closing tags, in that order.
    ''' </summary>
    Private Sub __BuildControlTree(ByVal __ctrl As passessment_previousasshistory_aspx)

        Me.InitializeCulture()

        Dim __ctrl2 As System.Web.UI.HtmlControls.HtmlHead

        Dim __ctrlform1 As System.Web.UI.HtmlControls.HtmlForm

        Dim __parser As System.Web.UI.IParserAccessor = __ctrl

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "<!DOCTYPE html>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "<html>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)))

        __ctrl2 = __BuildControl__control2()

        __parser.AddParsedSubObject(__ctrl2)

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "<body style=""overflow: hidden;"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    "))

        __ctrlform1 = __BuildControlform1()

        __parser.AddParsedSubObject(__ctrlform1)

        __parser.AddParsedSubObject(New System.Web.UI.LiteralControl("" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "</body>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "</html>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)))

    End Sub

    ''' <summary>
    ''' Runs when the page starts processing. The string resource must be set before the tree is
    ''' built, because the resource literals read from it.
    ''' </summary>
    Protected Overrides Sub FrameworkInitialize()

        MyBase.FrameworkInitialize()

        ' Points the page at the cached resource starting at offset 0. The chunk offsets used in
        ' the builders are measured from there.
        Me.SetStringResourcePointer(__stringResource, 0)

        __BuildControlTree(Me)

        ' Registers the cached .aspx and .vb dependency list for this request.
        Me.AddWrappedFileDependencies(__fileDependencies)

        ' Turns on request validation, so reading form, query string or cookie values that contain
        ' markup-like input throws a request validation exception.
        Me.Request.ValidateInput()

    End Sub

    ''' <summary>
    ''' Fixed number the framework uses to identify this page type when it checks view state.
    ''' Changing it would reject view state posted from pages rendered with the old value.
    ''' </summary>
    Public Overrides Function GetTypeHashCode() As Integer

        Return 1702449926

    End Function

    ''' <summary>
    ''' Passes the request straight to the base page, whose lifecycle calls FrameworkInitialize and
    ''' then renders the tree built above.
    ''' </summary>
    Public Overrides Sub ProcessRequest(ByVal context As System.Web.HttpContext)

        MyBase.ProcessRequest(context)

    End Sub

End Class

End Namespace
