' Builds the whole server control tree for a report-entry page and wires the data binding for its
' two selection grids. The constructor records the page's virtual path and, the first time only,
' loads the shared string resource and file dependencies that every later instance reuses.
' FrameworkInitialize points the page at that resource and then calls __BuildControlTree. That
' method builds the head, then a form holding a ScriptManager, an UpdateProgress and an
' UpdatePanel. The panel's template builds the entry div: patient number, a from/to date range,
' five grouped radio options, doctor and procedure inputs, a doctor grid and a procedure grid, and
' several hidden fields. Grid rows fill themselves through DataBinding handlers that read
' chkStatus, doc_name or PDC_DESC, and ROWNUM from each data item.
Imports System.Globalization
Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP
    ''' <summary>
    ''' The page class derives from CRM_DoctorWiseProcedureCountReport. Fields such as txtPatientNo,
    ''' grddoctor and hidDoctor are assigned here but not declared, so they come from that base
    ''' type. Code-behind logic reaches the controls built below through those fields.
    ''' </summary>
    <System.Runtime.CompilerServices.CompilerGlobalScope()>
    Public Class crm_doctorwiseprocedurecountreport_aspx
        Inherits Global.CRM_DoctorWiseProcedureCountReport

        ''' <summary>
        ''' Shared across all instances of this page type. It guards the one-time loading of
        ''' __stringResource and __fileDependencies in the constructor.
        ''' </summary>
        Private Shared __initialized As Boolean
        ''' <summary>
        ''' Holds the string resource read once. Every CreateResourceBasedLiteralControl call below
        ''' copies its text from it by offset and length, so it must be set before the control tree
        ''' is built.
        ''' </summary>
        Private Shared __stringResource As Object
        ''' <summary>
        ''' Holds the wrapped dependency list built from the .aspx and .vb paths.
        ''' FrameworkInitialize attaches it to each instance so the page is tied to those two files.
        ''' </summary>
        Private Shared __fileDependencies As Object

        <DebuggerNonUserCode()>
        Public Sub New()
            MyBase.New()
            ' This is the application-relative path of the page. It is assigned before the
            ' resource read, so ReadStringResource and the dependency helpers run against this
            ' page's identity.
            Me.AppRelativeVirtualPath = "~/CRM/DoctorWiseProcedureCountReport.aspx"
            ' Only the first constructed instance fills the shared fields. Later requests skip
            ' straight to the timeout assignment and reuse the same resource and dependency
            ' objects.
            If Not __initialized Then
                __stringResource = Me.ReadStringResource()
                ' VB array bounds are inclusive, so New String(1) holds two slots, indexes 0 and
                ' 1. That is exactly the markup path and the code-behind path assigned next.
                Dim dependencies As String() = New String(1) {}
                dependencies(0) = "~/CRM/DoctorWiseProcedureCountReport.aspx"
                dependencies(1) = "~/CRM/DoctorWiseProcedureCountReport.aspx.vb"
                __fileDependencies = Me.GetWrappedFileDependencies(dependencies)
                __initialized = True
            End If
            ' This sits outside the one-time guard, so it runs for every instance. ScriptTimeout
            ' is in seconds, and 30,000,000 seconds is about 347 days (30,000,000 / 86,400 ≈
            ' 347.2), which in practice removes the request time limit for long report runs.
            Me.Server.ScriptTimeout = 30000000
        End Sub

        ''' <summary>
        ''' Returning False turns off automatic wiring of Page_Load-style handlers by method name.
        ''' Any page event handling in the base class must therefore be attached explicitly.
        ''' </summary>
        Protected Overrides ReadOnly Property SupportAutoEvents As Boolean
            Get
                Return False
            End Get
        End Property

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control3() As HtmlTitle
            Dim __ctrl As HtmlTitle = New HtmlTitle()
            Return __ctrl
        End Function

        ''' <summary>
        ''' Attributes set through IAttributeAccessor are written out as given. Type and rel reach
        ''' the browser exactly as these strings, with no checks.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control4() As HtmlLink
            Dim __ctrl As HtmlLink = New HtmlLink()
            __ctrl.Href = "css/StyleForms.css"
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
            CType(__ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control5() As HtmlLink
            Dim __ctrl As HtmlLink = New HtmlLink()
            __ctrl.Href = "js/jquery-ui-1.10.0.custom.css"
            CType(__ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control6() As HtmlLink
            Dim __ctrl As HtmlLink = New HtmlLink()
            CType(__ctrl, IAttributeAccessor).SetAttribute("rel", "shortcut icon")
            __ctrl.Href = "Img/favicon.ico"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control7() As HtmlLink
            Dim __ctrl As HtmlLink = New HtmlLink()
            __ctrl.Href = "../CSS/jquery.datetimepicker.css"
            CType(__ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
            Return __ctrl
        End Function

        ''' <summary>
        ''' The head's children render in the order they are added. That order is title, site
        ''' stylesheet, a literal block of three script tags, the jQuery UI stylesheet, the favicon,
        ''' the date-picker stylesheet, and then a long resource-backed literal.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control2() As HtmlHead
            Dim __ctrl As HtmlHead = New HtmlHead("head")
            Dim title As HtmlTitle = Me.__BuildControl__control3()
            Dim styleLink As HtmlLink
            Dim jqueryUiLink As HtmlLink
            Dim iconLink As HtmlLink
            Dim pickerLink As HtmlLink
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(title)
            styleLink = Me.__BuildControl__control4()
            __parser.AddParsedSubObject(styleLink)
            ' The script tags are emitted in a fixed order: jQuery first, then jQuery UI, then
            ' commonScript.js. jQuery UI needs jQuery to be loaded already, so reordering these
            ' would break it. The onkeypress filter numSlashOnly on the date boxes is presumably
            ' defined in one of these scripts.
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    <script type=""text/javascript"" src=""js/jquery-1.9.0.js""></script>" & vbCrLf & "    <script type=""text/javascript"" src=""js/jquery-ui-1.10.0.custom.js""></script>" & vbCrLf & "    <script type=""text/javascript"" src=""js/commonScript.js""></script>" & vbCrLf & "    "))
            jqueryUiLink = Me.__BuildControl__control5()
            __parser.AddParsedSubObject(jqueryUiLink)
            iconLink = Me.__BuildControl__control6()
            __parser.AddParsedSubObject(iconLink)
            pickerLink = Me.__BuildControl__control7()
            __parser.AddParsedSubObject(pickerLink)
            ' Takes 19,300 characters starting at offset 0 of the shared string resource and adds
            ' them as one literal. The next slice, used in PNLgroupFix, starts at 19,300, so the
            ' two blocks sit end to end without overlapping.
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(0, 19300, True))
            Return __ctrl
        End Function

        ''' <summary>
        ''' The ScriptManager is added to the form ahead of the UpdateProgress and the UpdatePanel.
        ''' Those AJAX controls look for it during their own initialization, so it has to come first
        ''' in the tree.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlScriptManager1() As ScriptManager
            Dim __ctrl As ScriptManager = New ScriptManager()
            Me.ScriptManager1 = __ctrl
            __ctrl.ID = "ScriptManager1"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control8(ByVal __ctrl As Control)
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                <div class=""divLoadStatus"">" & vbCrLf & "                    Processing.... Please Wait...." & vbCrLf & "                </div>" & vbCrLf & "            "))
        End Sub

        ''' <summary>
        ''' With no associated panel ID set, this progress indicator reacts to any asynchronous
        ''' postback on the page. Its template shows the "Processing.... Please Wait...." block
        ''' while the UpdatePanel request is in flight.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlUpdateProgress1() As UpdateProgress
            Dim __ctrl As UpdateProgress = New UpdateProgress()
            Me.UpdateProgress1 = __ctrl
            ' The template is stored as a builder delegate, so __BuildControl__control8 runs only
            ' when the UpdateProgress instantiates its template, not at this point.
            __ctrl.ProgressTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control8))
            __ctrl.ID = "UpdateProgress1"
            Return __ctrl
        End Function

        ''' <summary>
        ''' A server-side label element that starts out holding only whitespace. Because
        ''' lblReportTitle is exposed as a field, its text can be set from code at runtime.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControllblReportTitle() As HtmlGenericControl
            Dim __ctrl As HtmlGenericControl = New HtmlGenericControl("label")
            Me.lblReportTitle = __ctrl
            __ctrl.ID = "lblReportTitle"
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                       " & vbCrLf & "                                    "))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control12() As HtmlTableCell
            Dim __ctrl As HtmlTableCell = New HtmlTableCell("td")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 40%;")
            __ctrl.Align = "right"
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                &nbsp;Patient No." & vbCrLf & "                                            "))
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control13() As HtmlTableCell
            Dim __ctrl As HtmlTableCell = New HtmlTableCell("td")
            __ctrl.Align = "center"
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "style1")
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                :" & vbCrLf & "                                            "))
            Return __ctrl
        End Function

        ''' <summary>
        ''' The patient number box allows at most 25 characters. The required and placeholder
        ''' attributes are only HTML5 hints checked by the browser, and the server does not enforce
        ''' them.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControltxtPatientNo() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            Me.txtPatientNo = __ctrl
            __ctrl.ID = "txtPatientNo"
            __ctrl.MaxLength = 25
            CType(__ctrl, IAttributeAccessor).SetAttribute("required", "")
            __ctrl.Size = 13
            CType(__ctrl, IAttributeAccessor).SetAttribute("tabindex", "0")
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.Value = ""
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "Enter Patient No...")
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control14() As HtmlTableCell
            Dim __ctrl As HtmlTableCell = New HtmlTableCell("td")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 58%;")
            __ctrl.Align = "left"
            Dim patientNo As HtmlInputText
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                " & vbCrLf & "                                                "))
            patientNo = Me.__BuildControltxtPatientNo()
            __parser.AddParsedSubObject(patientNo)
            __parser.AddParsedSubObject(New LiteralControl(" " & vbCrLf & "                                            "))
            Return __ctrl
        End Function

        ''' <summary>
        ''' The cells are added in the order label, colon, input, and that is their left-to-right
        ''' order in the row. Widths are 40% for the label and 58% for the input, with the colon
        ''' cell between them.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control11(ByVal __ctrl As HtmlTableCellCollection)
            Dim labelCell As HtmlTableCell = Me.__BuildControl__control12()
            __ctrl.Add(labelCell)
            Dim colonCell As HtmlTableCell = Me.__BuildControl__control13()
            __ctrl.Add(colonCell)
            Dim inputCell As HtmlTableCell = Me.__BuildControl__control14()
            __ctrl.Add(inputCell)
        End Sub

        ''' <summary>
        ''' Because the row is a server control with an ID, code can reach it through trPatid.
        ''' Setting Visible to False on it leaves the whole patient-number row out of the rendered
        ''' HTML.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControltrPatid() As HtmlTableRow
            Dim __ctrl As HtmlTableRow = New HtmlTableRow()
            Me.trPatid = __ctrl
            __ctrl.ID = "trPatid"
            Me.__BuildControl__control11(__ctrl.Cells)
            Return __ctrl
        End Function

        ''' <summary>
        ''' The box is readonly, so the date normally arrives through the
        ''' NewCal('txtFrom','ddmmyyyy') picker link added right after it. MaxLength 10 fits
        ''' dd/mm/yyyy exactly: 2 + 1 + 2 + 1 + 4 = 10 characters.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControltxtFrom() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            Me.txtFrom = __ctrl
            __ctrl.ID = "txtFrom"
            CType(__ctrl, IAttributeAccessor).SetAttribute("readonly", "readonly")
            __ctrl.MaxLength = 10
            CType(__ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return numSlashOnly(event);")
            CType(__ctrl, IAttributeAccessor).SetAttribute("required", "")
            __ctrl.Size = 13
            CType(__ctrl, IAttributeAccessor).SetAttribute("tabindex", "0")
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.Value = ""
            Return __ctrl
        End Function

        ''' <summary>
        ''' This is the calendar icon inside the picker anchor for txtFrom. Clicking it runs the
        ''' NewCal link rather than anything on the server.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlimg1() As HtmlImage
            Dim __ctrl As HtmlImage = New HtmlImage()
            Me.img1 = __ctrl
            __ctrl.ID = "img1"
            __ctrl.Alt = "Pick a date"
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "imgCalendarIcon")
            __ctrl.Src = "img/date_pick.png"
            Return __ctrl
        End Function

        ''' <summary>
        ''' The to-date box mirrors txtFrom: readonly, 10 characters, filled through the
        ''' NewCal('txtTo','ddmmyyyy') link. Any check that the range is in order has to be done
        ''' elsewhere.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControltxtTo() As HtmlInputText
            Dim __ctrl As HtmlInputText = New HtmlInputText()
            Me.txtTo = __ctrl
            __ctrl.ID = "txtTo"
            CType(__ctrl, IAttributeAccessor).SetAttribute("readonly", "readonly")
            __ctrl.MaxLength = 10
            CType(__ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return numSlashOnly(event);")
            CType(__ctrl, IAttributeAccessor).SetAttribute("required", "")
            __ctrl.Size = 13
            CType(__ctrl, IAttributeAccessor).SetAttribute("tabindex", "0")
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "text")
            __ctrl.Value = ""
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlimg2() As HtmlImage
            Dim __ctrl As HtmlImage = New HtmlImage()
            Me.img2 = __ctrl
            __ctrl.ID = "img2"
            __ctrl.Alt = "Pick a date"
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "imgCalendarIcon")
            __ctrl.Src = "img/date_pick.png"
            Return __ctrl
        End Function

        ''' <summary>
        ''' All five report options share GroupName "groupFix", so the browser lets only one be
        ''' checked at a time. This one starts checked, which makes it the default on first load.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlRDBdoctor() As RadioButton
            Dim __ctrl As RadioButton = New RadioButton()
            Me.RDBdoctor = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.Checked = True
            __ctrl.GroupName = "groupFix"
            __ctrl.ID = "RDBdoctor"
            __ctrl.CssClass = "doc"
            ' AutoPostBack makes a change of selection post back at once. Because the button sits
            ' inside the UpdatePanel, that postback is asynchronous and only the panel content is
            ' refreshed.
            __ctrl.AutoPostBack = True
            Return __ctrl
        End Function

        ''' <summary>
        ''' The procedure option is the same as the doctor option except that it starts unchecked
        ''' and uses CSS class "pr".
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlRDBprocedure() As RadioButton
            Dim __ctrl As RadioButton = New RadioButton()
            Me.RDBprocedure = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.GroupName = "groupFix"
            __ctrl.ID = "RDBprocedure"
            __ctrl.AutoPostBack = True
            __ctrl.CssClass = "pr"
            Return __ctrl
        End Function

        ''' <summary>
        ''' The three group options all use CSS class "pg", so a class selector cannot tell them
        ''' apart. Code that needs one particular option must use its ID: RDBProgroupwise,
        ''' RDBProgroup or RDBProgroupwiseProc.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlRDBProgroupwise() As RadioButton
            Dim __ctrl As RadioButton = New RadioButton()
            Me.RDBProgroupwise = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.GroupName = "groupFix"
            __ctrl.ID = "RDBProgroupwise"
            __ctrl.CssClass = "pg"
            __ctrl.AutoPostBack = True
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlRDBProgroup() As RadioButton
            Dim __ctrl As RadioButton = New RadioButton()
            Me.RDBProgroup = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.GroupName = "groupFix"
            __ctrl.ID = "RDBProgroup"
            __ctrl.CssClass = "pg"
            __ctrl.AutoPostBack = True
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlRDBProgroupwiseProc() As RadioButton
            Dim __ctrl As RadioButton = New RadioButton()
            Me.RDBProgroupwiseProc = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.GroupName = "groupFix"
            __ctrl.ID = "RDBProgroupwiseProc"
            __ctrl.CssClass = "pg"
            __ctrl.AutoPostBack = True
            Return __ctrl
        End Function

        ''' <summary>
        ''' The panel alternates resource-backed literal blocks with the five radio buttons. The
        ''' slices run end to end through the resource: 19300 + 292 = 19592, 19592 + 547 = 20139,
        ''' 20139 + 553 = 20692, 20692 + 1648 = 22340, 22340 + 552 = 22892. Changing any offset or
        ''' length would cut or repeat surrounding markup.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlPNLgroupFix() As Panel
            Dim __ctrl As Panel = New Panel()
            Me.PNLgroupFix = __ctrl
            ' The stylesheet skin is applied before ID and the other properties are set, so the
            ' values assigned afterwards in this method take priority over the skin.
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "PNLgroupFix"
            Dim doctorOption As RadioButton
            Dim procedureOption As RadioButton
            Dim groupWiseOption As RadioButton
            Dim groupOption As RadioButton
            Dim groupWiseProcOption As RadioButton
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(19300, 292, True))
            doctorOption = Me.__BuildControlRDBdoctor()
            __parser.AddParsedSubObject(doctorOption)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(19592, 547, True))
            procedureOption = Me.__BuildControlRDBprocedure()
            __parser.AddParsedSubObject(procedureOption)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(20139, 553, True))
            groupWiseOption = Me.__BuildControlRDBProgroupwise()
            __parser.AddParsedSubObject(groupWiseOption)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(20692, 1648, True))
            groupOption = Me.__BuildControlRDBProgroup()
            __parser.AddParsedSubObject(groupOption)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(22340, 552, True))
            groupWiseProcOption = Me.__BuildControlRDBProgroupwiseProc()
            __parser.AddParsedSubObject(groupWiseProcOption)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(22892, 605, True))
            Return __ctrl
        End Function

        ''' <summary>
        ''' The doctor search box starts hidden by an inline display:none style and is 277 pixels
        ''' wide. Showing it must be done by changing that style, not by the server Visible
        ''' property, which stays true.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControltxtDoctor() As TextBox
            Dim __ctrl As TextBox = New TextBox()
            Me.txtDoctor = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            CType(__ctrl, IAttributeAccessor).SetAttribute("placeholder", "Doctor Name (Leave as blank for all doctors)")
            ' The attribute key is "Style" with a capital S. It goes through IAttributeAccessor as
            ' a raw attribute, so it is written out as given and does not merge with the Style
            ' property.
            CType(__ctrl, IAttributeAccessor).SetAttribute("Style", "display:none; margin-left: 10px;")
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            __ctrl.ID = "txtDoctor"
            __ctrl.Width = New Unit(277.0R, UnitType.Pixel)
            Return __ctrl
        End Function

        ''' <summary>
        ''' A standard submit Button that starts hidden by inline style. When clicked it posts back
        ''' through the UpdatePanel. Any click handling belongs to the base class, since no handler
        ''' is attached here.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlBTNdoctorAdd() As Button
            Dim __ctrl As Button = New Button()
            Me.BTNdoctorAdd = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.CssClass = "btnNormal"
            CType(__ctrl, IAttributeAccessor).SetAttribute("Style", "height: 24px;display:none; margin-left: 1px;")
            __ctrl.ID = "BTNdoctorAdd"
            __ctrl.Text = "Add"
            Return __ctrl
        End Function

        ''' <summary>
        ''' The procedure search box mirrors txtDoctor: it starts hidden, is 277 pixels wide and has
        ''' autocomplete off. Unlike txtDoctor, it has no placeholder.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControltxtProcedure() As TextBox
            Dim __ctrl As TextBox = New TextBox()
            Me.txtProcedure = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            CType(__ctrl, IAttributeAccessor).SetAttribute("Style", "display:none;margin-left: 10px;")
            __ctrl.ID = "txtProcedure"
            __ctrl.Width = New Unit(277.0R, UnitType.Pixel)
            CType(__ctrl, IAttributeAccessor).SetAttribute("autocomplete", "off")
            Return __ctrl
        End Function

        ''' <summary>
        ''' The Add button for procedures matches BTNdoctorAdd. The same height, margin and
        ''' display:none rules are written in a different order, which has no effect on the result.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlBTNprocedureAdd() As Button
            Dim __ctrl As Button = New Button()
            Me.BTNprocedureAdd = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.CssClass = "btnNormal"
            CType(__ctrl, IAttributeAccessor).SetAttribute("Style", "height: 24px; margin-left: 1px;display:none;")
            __ctrl.ID = "BTNprocedureAdd"
            __ctrl.Text = "Add"
            Return __ctrl
        End Function

        ''' <summary>
        ''' Alternating rows of the doctor grid get class grdAltItemStyle and centered text. Normal
        ''' rows only get grdItemStyle, so only every second row is centered.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control15(ByVal __ctrl As TableItemStyle)
            __ctrl.CssClass = "grdAltItemStyle"
            __ctrl.HorizontalAlign = HorizontalAlign.Center
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control16(ByVal __ctrl As TableItemStyle)
            __ctrl.CssClass = "grdItemStyle"
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control17(ByVal __ctrl As TableItemStyle)
            __ctrl.CssClass = "grdHeader"
        End Sub

        ''' <summary>
        ''' The header of the checkbox column is a single resource slice of 361 characters starting
        ''' at offset 23,497. Its content is fixed text, not bound data.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control20(ByVal __ctrl As Control)
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(23497, 361, True))
        End Sub

        ''' <summary>
        ''' Setting TemplateControl to the page lets the DataBinding handler below run in this
        ''' page's context. The ID chkSelect repeats on every row without clashing, because each
        ''' DataGridItem is its own naming container.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control22() As CheckBox
            Dim __ctrl As CheckBox = New CheckBox()
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "chkSelect"
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control22
            Return __ctrl
        End Function

        ''' <summary>
        ''' Runs once for each row's checkbox when the grid is data bound. BindingContainer is the
        ''' enclosing DataGridItem, and its DataItem is the current source row.
        ''' </summary>
        Public Sub __DataBinding__control22(ByVal sender As Object, ByVal e As EventArgs)
            Dim container As DataGridItem
            Dim target As CheckBox = CType(sender, CheckBox)
            container = CType(target.BindingContainer, DataGridItem)
            ' CBool on chkStatus means each source row must carry a value that converts to
            ' Boolean. A DBNull or a text such as "yes" raises an InvalidCastException during
            ' binding.
            target.Checked = CBool(DataBinder.Eval(container, "DataItem.chkStatus"))
        End Sub

        ''' <summary>
        ''' The ItemTemplate builder calls this once for each data row, so every row gets its own
        ''' checkbox wrapped in whitespace literals.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control21(ByVal __ctrl As Control)
            Dim selectBox As CheckBox
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            selectBox = Me.__BuildControl__control22()
            __parser.AddParsedSubObject(selectBox)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    "))
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control23(ByVal __ctrl As TableItemStyle)
            __ctrl.Width = New Unit(5.0R, UnitType.Pixel)
        End Sub

        ''' <summary>
        ''' Column 0 of the doctor grid holds a fixed resource-backed header and a bound checkbox
        ''' per row. Its header cell is set to 5 pixels wide.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control19() As TemplateColumn
            Dim __ctrl As TemplateColumn = New TemplateColumn()
            __ctrl.HeaderTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control20))
            __ctrl.ItemTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control21))
            Me.__BuildControl__control23(__ctrl.HeaderStyle)
            Return __ctrl
        End Function

        ''' <summary>
        ''' The header label starts empty. The column has no HeaderText, so this label is the only
        ''' header content and must be filled from code to show a title.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control26() As Label
            Dim __ctrl As Label = New Label()
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "lblheader1"
            __ctrl.Text = ""
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control25(ByVal __ctrl As Control)
            Dim headerLabel As Label
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            headerLabel = Me.__BuildControl__control26()
            __parser.AddParsedSubObject(headerLabel)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    "))
        End Sub

        ''' <summary>
        ''' This row TextBox reuses the ID txtDoctor, which is also the page-level search box. They
        ''' do not collide because this one lives inside each DataGridItem's naming container.
        ''' FindControl on the page itself returns the search box, not a row's box.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control28() As TextBox
            Dim __ctrl As TextBox = New TextBox()
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "txtDoctor"
            __ctrl.Width = New Unit(99.0R, UnitType.Percentage)
            __ctrl.BorderStyle = BorderStyle.None
            __ctrl.ReadOnly = True
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control28
            Return __ctrl
        End Function

        ''' <summary>
        ''' Fills each row's read-only box with the doctor name and chooses its CSS class from the
        ''' row number.
        ''' </summary>
        Public Sub __DataBinding__control28(ByVal sender As Object, ByVal e As EventArgs)
            Dim container As DataGridItem
            Dim target As TextBox = CType(sender, TextBox)
            container = CType(target.BindingContainer, DataGridItem)
            ' The doctor name is converted using the current culture. A null or DBNull doc_name
            ' becomes an empty string instead of throwing.
            target.Text = Convert.ToString(DataBinder.Eval(container, "DataItem.doc_name"), CultureInfo.CurrentCulture)
            ' ROWNUM must convert to Long, so a DBNull or non-numeric value throws here. The Long
            ' is passed to TextBoxClass, and whatever it returns is turned into a string and used
            ' as the CSS class.
            target.CssClass = Convert.ToString(TextBoxClass(CLng(DataBinder.Eval(container, "DataItem.ROWNUM"))), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control27(ByVal __ctrl As Control)
            Dim doctorBox As TextBox
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            doctorBox = Me.__BuildControl__control28()
            __parser.AddParsedSubObject(doctorBox)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    "))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control24() As TemplateColumn
            Dim __ctrl As TemplateColumn = New TemplateColumn()
            __ctrl.HeaderTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control25))
            __ctrl.ItemTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control27))
            Return __ctrl
        End Function

        ''' <summary>
        ''' A hidden column that carries do_code. It is not rendered, but it keeps index 2 in the
        ''' Columns collection, so code that reads the doctor code by column index depends on this
        ''' position.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control29() As BoundColumn
            Dim __ctrl As BoundColumn = New BoundColumn()
            __ctrl.Visible = False
            __ctrl.DataField = "do_code"
            __ctrl.HeaderText = "Doctor Code"
            Return __ctrl
        End Function

        ''' <summary>
        ''' Column order is fixed at 0 = select checkbox, 1 = name box, 2 = hidden code. Inserting a
        ''' column would shift every index-based lookup.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control18(ByVal __ctrl As DataGridColumnCollection)
            Dim selectColumn As TemplateColumn = Me.__BuildControl__control19()
            __ctrl.Add(selectColumn)
            Dim nameColumn As TemplateColumn = Me.__BuildControl__control24()
            __ctrl.Add(nameColumn)
            Dim codeColumn As BoundColumn = Me.__BuildControl__control29()
            __ctrl.Add(codeColumn)
        End Sub

        ''' <summary>
        ''' AutoGenerateColumns is False, so only the three columns built by
        ''' __BuildControl__control18 appear, whatever fields the data source carries.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlgrddoctor() As DataGrid
            Dim __ctrl As DataGrid = New DataGrid()
            Me.grddoctor = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "grddoctor"
            __ctrl.Width = New Unit(100.0R, UnitType.Percentage)
            __ctrl.AutoGenerateColumns = False
            __ctrl.BorderStyle = BorderStyle.None
            __ctrl.CssClass = "grdDetails"
            Me.__BuildControl__control15(__ctrl.AlternatingItemStyle)
            Me.__BuildControl__control16(__ctrl.ItemStyle)
            Me.__BuildControl__control17(__ctrl.HeaderStyle)
            Me.__BuildControl__control18(__ctrl.Columns)
            Return __ctrl
        End Function

        ''' <summary>
        ''' A server hidden field whose value posts back with the form. The Name property is
        ''' assigned, but the posted key comes from the control's UniqueID.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlSerialNo() As HtmlInputHidden
            Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
            Me.SerialNo = __ctrl
            __ctrl.ID = "SerialNo"
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "size: 10; width: 36px;")
            __ctrl.Name = "SerialNo"
            Return __ctrl
        End Function

        ''' <summary>
        ''' The procedure grid's row, alternating-row and header styles repeat the doctor grid's
        ''' settings one for one, so both grids look the same.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control30(ByVal __ctrl As TableItemStyle)
            __ctrl.CssClass = "grdAltItemStyle"
            __ctrl.HorizontalAlign = HorizontalAlign.Center
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control31(ByVal __ctrl As TableItemStyle)
            __ctrl.CssClass = "grdItemStyle"
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control32(ByVal __ctrl As TableItemStyle)
            __ctrl.CssClass = "grdHeader"
        End Sub

        ''' <summary>
        ''' The procedure grid's checkbox header is the resource slice that begins where the doctor
        ''' header's slice ends: 23497 + 361 = 23858, length 370.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control35(ByVal __ctrl As Control)
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(23858, 370, True))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control37() As CheckBox
            Dim __ctrl As CheckBox = New CheckBox()
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "chkSelect"
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control37
            Return __ctrl
        End Function

        ''' <summary>
        ''' Works like the doctor grid's checkbox binding. It reads chkStatus from the procedure
        ''' row, with the same rule that the value must convert to Boolean.
        ''' </summary>
        Public Sub __DataBinding__control37(ByVal sender As Object, ByVal e As EventArgs)
            Dim container As DataGridItem
            Dim target As CheckBox = CType(sender, CheckBox)
            container = CType(target.BindingContainer, DataGridItem)
            target.Checked = CBool(DataBinder.Eval(container, "DataItem.chkStatus"))
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control36(ByVal __ctrl As Control)
            Dim selectBox As CheckBox
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            selectBox = Me.__BuildControl__control37()
            __parser.AddParsedSubObject(selectBox)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    "))
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control38(ByVal __ctrl As TableItemStyle)
            __ctrl.Width = New Unit(5.0R, UnitType.Pixel)
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control34() As TemplateColumn
            Dim __ctrl As TemplateColumn = New TemplateColumn()
            __ctrl.HeaderTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control35))
            __ctrl.ItemTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control36))
            Me.__BuildControl__control38(__ctrl.HeaderStyle)
            Return __ctrl
        End Function

        ''' <summary>
        ''' The ID here is lblheader, while the doctor grid uses lblheader1, so code finding each
        ''' header label must use the matching ID.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control41() As Label
            Dim __ctrl As Label = New Label()
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "lblheader"
            __ctrl.Text = ""
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control40(ByVal __ctrl As Control)
            Dim headerLabel As Label
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            headerLabel = Me.__BuildControl__control41()
            __parser.AddParsedSubObject(headerLabel)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    "))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control43() As TextBox
            Dim __ctrl As TextBox = New TextBox()
            __ctrl.TemplateControl = Me
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "txtProcedure"
            __ctrl.Width = New Unit(99.0R, UnitType.Percentage)
            __ctrl.BorderStyle = BorderStyle.None
            __ctrl.ReadOnly = True
            AddHandler __ctrl.DataBinding, AddressOf Me.__DataBinding__control43
            Return __ctrl
        End Function

        ''' <summary>
        ''' Fills the procedure name from PDC_DESC. The CSS class comes from TextBoxClass applied to
        ''' ROWNUM, with the same conversion rules as the doctor row handler.
        ''' </summary>
        Public Sub __DataBinding__control43(ByVal sender As Object, ByVal e As EventArgs)
            Dim container As DataGridItem
            Dim target As TextBox = CType(sender, TextBox)
            container = CType(target.BindingContainer, DataGridItem)
            target.Text = Convert.ToString(DataBinder.Eval(container, "DataItem.PDC_DESC"), CultureInfo.CurrentCulture)
            target.CssClass = Convert.ToString(TextBoxClass(CLng(DataBinder.Eval(container, "DataItem.ROWNUM"))), CultureInfo.CurrentCulture)
        End Sub

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control42(ByVal __ctrl As Control)
            Dim procedureBox As TextBox
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                        "))
            procedureBox = Me.__BuildControl__control43()
            __parser.AddParsedSubObject(procedureBox)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                                    "))
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control39() As TemplateColumn
            Dim __ctrl As TemplateColumn = New TemplateColumn()
            __ctrl.HeaderTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control40))
            __ctrl.ItemTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control42))
            Return __ctrl
        End Function

        ''' <summary>
        ''' A hidden PD_CODE column at index 2 of the procedure grid, mirroring do_code in the
        ''' doctor grid.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control44() As BoundColumn
            Dim __ctrl As BoundColumn = New BoundColumn()
            __ctrl.Visible = False
            __ctrl.DataField = "PD_CODE"
            __ctrl.HeaderText = "Procedure Code"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control33(ByVal __ctrl As DataGridColumnCollection)
            Dim selectColumn As TemplateColumn = Me.__BuildControl__control34()
            __ctrl.Add(selectColumn)
            Dim nameColumn As TemplateColumn = Me.__BuildControl__control39()
            __ctrl.Add(nameColumn)
            Dim codeColumn As BoundColumn = Me.__BuildControl__control44()
            __ctrl.Add(codeColumn)
        End Sub

        ''' <summary>
        ''' Built the same way as grddoctor but with its own column set. Each grid binds only the
        ''' fields its own columns name.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlgrdProcedures() As DataGrid
            Dim __ctrl As DataGrid = New DataGrid()
            Me.grdProcedures = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "grdProcedures"
            __ctrl.Width = New Unit(100.0R, UnitType.Percentage)
            __ctrl.AutoGenerateColumns = False
            __ctrl.BorderStyle = BorderStyle.None
            __ctrl.CssClass = "grdDetails"
            Me.__BuildControl__control30(__ctrl.AlternatingItemStyle)
            Me.__BuildControl__control31(__ctrl.ItemStyle)
            Me.__BuildControl__control32(__ctrl.HeaderStyle)
            Me.__BuildControl__control33(__ctrl.Columns)
            Return __ctrl
        End Function

        ''' <summary>
        ''' A second hidden field that also sets Name to "SerialNo". Its server identity and posted
        ''' key come from its ID, Hidden1, not from that name.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlHidden1() As HtmlInputHidden
            Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
            Me.Hidden1 = __ctrl
            __ctrl.ID = "Hidden1"
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "size: 10; width: 36px;")
            __ctrl.Name = "SerialNo"
            Return __ctrl
        End Function

        ''' <summary>
        ''' Hidden fields like this one, hidDoctor and hidProcedure start empty. They carry values
        ''' set by client script or server code between postbacks, where code-behind can read them
        ''' through their fields.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlhdnSerialNo() As HtmlInputHidden
            Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
            Me.hdnSerialNo = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.Value = ""
            __ctrl.ID = "hdnSerialNo"
            Return __ctrl
        End Function

        ''' <summary>
        ''' With UseSubmitBehavior False, the button renders as type="button" and posts back through
        ''' the __doPostBack script, not as a native form submit. Pressing Enter in a text box
        ''' therefore does not trigger it.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlcmdPreview() As Button
            Dim __ctrl As Button = New Button()
            Me.cmdPreview = __ctrl
            __ctrl.ApplyStyleSheetSkin(Me)
            __ctrl.ID = "cmdPreview"
            __ctrl.CssClass = "btnNormal"
            __ctrl.Text = "Preview"
            __ctrl.UseSubmitBehavior = False
            __ctrl.Width = New Unit(79.0R, UnitType.Pixel)
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhidDoctor() As HtmlInputHidden
            Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
            Me.hidDoctor = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.Value = ""
            __ctrl.ID = "hidDoctor"
            Return __ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlhidProcedure() As HtmlInputHidden
            Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
            Me.hidProcedure = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.Value = ""
            __ctrl.ID = "hidProcedure"
            Return __ctrl
        End Function

        ''' <summary>
        ''' An HTML button kept hidden by inline style. It renders as type="button", so it does not
        ''' submit the form by itself.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlbtnclear() As HtmlInputButton
            Dim __ctrl As HtmlInputButton = New HtmlInputButton()
            Me.btnclear = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "button")
            __ctrl.ID = "btnclear"
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "display: none")
            Return __ctrl
        End Function

        ''' <summary>
        ''' A hidden flag field with no initial value. Its meaning is set by whatever code writes
        ''' it.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlhdngrdflag() As HtmlInputHidden
            Dim __ctrl As HtmlInputHidden = New HtmlInputHidden()
            Me.hdngrdflag = __ctrl
            CType(__ctrl, IAttributeAccessor).SetAttribute("type", "hidden")
            __ctrl.ID = "hdngrdflag"
            Return __ctrl
        End Function

        ''' <summary>
        ''' Children render in the order they are added: title header, patient row, date range,
        ''' option panel, doctor and procedure inputs, the two grids, then hidden fields and the
        ''' preview button. The resource slices continue end to end, for example 24228 + 569 = 24797
        ''' and 24797 + 607 = 25404.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControldivEntryform() As HtmlGenericControl
            Dim __ctrl As HtmlGenericControl = New HtmlGenericControl("div")
            Me.divEntryform = __ctrl
            __ctrl.TemplateControl = Me
            __ctrl.ID = "divEntryform"
            CType(__ctrl, IAttributeAccessor).SetAttribute("class", "divReportForm ")
            CType(__ctrl, IAttributeAccessor).SetAttribute("style", "width: 800px")
            Dim reportTitle As HtmlGenericControl
            Dim procedureBox As TextBox
            Dim procedureAdd As Button
            Dim doctorGrid As DataGrid
            Dim serialNoField As HtmlInputHidden
            Dim procedureGrid As DataGrid
            Dim hiddenField As HtmlInputHidden
            Dim serialNoHidden As HtmlInputHidden
            Dim preview As Button
            Dim doctorHidden As HtmlInputHidden
            Dim procedureHidden As HtmlInputHidden
            Dim patientRow As HtmlTableRow
            Dim clearButton As HtmlInputButton
            Dim gridFlag As HtmlInputHidden
            Dim fromDate As HtmlInputText
            Dim fromPicker As HtmlImage
            Dim toDate As HtmlInputText
            Dim toPicker As HtmlImage
            Dim groupPanel As Panel
            Dim doctorBox As TextBox
            Dim doctorAdd As Button
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                    <table cellspacing=""0"" class=""ui-accordion"">" & vbCrLf & "                        <thead>" & vbCrLf & "                            <tr>" & vbCrLf & "                                <td class=""thReportFormHead"" colspan=""2"">" & vbCrLf & "                                    "))
            reportTitle = Me.__BuildControllblReportTitle()
            __parser.AddParsedSubObject(reportTitle)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(24228, 569, True))
            patientRow = Me.__BuildControltrPatid()
            __parser.AddParsedSubObject(patientRow)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(24797, 607, True))
            fromDate = Me.__BuildControltxtFrom()
            __parser.AddParsedSubObject(fromDate)
            ' The literal wraps the picker icon in a javascript: link that calls NewCal with the
            ' target box ID and a day-month-year format. The ID passed must match txtFrom's
            ' rendered client ID for the picker to find the box.
            __parser.AddParsedSubObject(New LiteralControl("</select> <a href=""javascript:NewCal('txtFrom','ddmmyyyy')"">" & vbCrLf & "                                                        "))
            fromPicker = Me.__BuildControlimg1()
            __parser.AddParsedSubObject(fromPicker)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(25404, 986, True))
            toDate = Me.__BuildControltxtTo()
            __parser.AddParsedSubObject(toDate)
            __parser.AddParsedSubObject(New LiteralControl("</select> <a href=""javascript:NewCal('txtTo','ddmmyyyy')"">" & vbCrLf & "                                                        "))
            toPicker = Me.__BuildControlimg2()
            __parser.AddParsedSubObject(toPicker)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(26390, 549, True))
            groupPanel = Me.__BuildControlPNLgroupFix()
            __parser.AddParsedSubObject(groupPanel)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(26939, 340, True))
            doctorBox = Me.__BuildControltxtDoctor()
            __parser.AddParsedSubObject(doctorBox)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            doctorAdd = Me.__BuildControlBTNdoctorAdd()
            __parser.AddParsedSubObject(doctorAdd)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(27279, 304, True))
            procedureBox = Me.__BuildControltxtProcedure()
            __parser.AddParsedSubObject(procedureBox)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                        "))
            procedureAdd = Me.__BuildControlBTNprocedureAdd()
            __parser.AddParsedSubObject(procedureAdd)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(27583, 378, True))
            doctorGrid = Me.__BuildControlgrddoctor()
            __parser.AddParsedSubObject(doctorGrid)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    </div>" & vbCrLf & "                                    "))
            serialNoField = Me.__BuildControlSerialNo()
            __parser.AddParsedSubObject(serialNoField)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(27961, 362, True))
            procedureGrid = Me.__BuildControlgrdProcedures()
            __parser.AddParsedSubObject(procedureGrid)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    </div>" & vbCrLf & "                                    "))
            hiddenField = Me.__BuildControlHidden1()
            __parser.AddParsedSubObject(hiddenField)
            __parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(28323, 402, True))
            serialNoHidden = Me.__BuildControlhdnSerialNo()
            __parser.AddParsedSubObject(serialNoHidden)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            preview = Me.__BuildControlcmdPreview()
            __parser.AddParsedSubObject(preview)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    " & vbCrLf & "                                    "))
            doctorHidden = Me.__BuildControlhidDoctor()
            __parser.AddParsedSubObject(doctorHidden)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            procedureHidden = Me.__BuildControlhidProcedure()
            __parser.AddParsedSubObject(procedureHidden)
            ' hidMode is plain markup, not a server control. It has no field on the page and its
            ' value cannot be read on the server.
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    <input type=""hidden"" value="""" id=""hidMode"" />" & vbCrLf & "                                    "))
            clearButton = Me.__BuildControlbtnclear()
            __parser.AddParsedSubObject(clearButton)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    "))
            gridFlag = Me.__BuildControlhdngrdflag()
            __parser.AddParsedSubObject(gridFlag)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                </td>" & vbCrLf & "                            </tr>" & vbCrLf & "                    </table>" & vbCrLf & "                "))
            Return __ctrl
        End Function

        ''' <summary>
        ''' The UpdatePanel's content template runs this to place the entry div between two
        ''' whitespace literals. Everything in the form, apart from the head elements, is refreshed
        ''' by partial postbacks.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control10(ByVal __ctrl As Control)
            Dim entryForm As HtmlGenericControl
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                "))
            entryForm = Me.__BuildControldivEntryform()
            __parser.AddParsedSubObject(entryForm)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            "))
        End Sub

        ''' <summary>
        ''' The panel has no explicit ID, so ASP.NET gives it an automatic one. Code cannot address
        ''' it by a stable name or through a field.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control9() As UpdatePanel
            Dim __ctrl As UpdatePanel = New UpdatePanel()
            __ctrl.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control10))
            Return __ctrl
        End Function

        ''' <summary>
        ''' The form's children are the ScriptManager, then the progress indicator, then the
        ''' UpdatePanel, all inside a center element. The ScriptManager has to stay ahead of the
        ''' other two.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlform1() As HtmlForm
            Dim __ctrl As HtmlForm = New HtmlForm()
            Me.form1 = __ctrl
            __ctrl.ID = "form1"
            Dim scriptManager As ScriptManager
            Dim progress As UpdateProgress
            Dim updatePanel As UpdatePanel
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "   "))
            scriptManager = Me.__BuildControlScriptManager1()
            __parser.AddParsedSubObject(scriptManager)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "           <center>" & vbCrLf & "        "))
            progress = Me.__BuildControlUpdateProgress1()
            __parser.AddParsedSubObject(progress)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "        "))
            updatePanel = Me.__BuildControl__control9()
            __parser.AddParsedSubObject(updatePanel)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    </center>" & vbCrLf & "    "))
            Return __ctrl
        End Function

        ''' <summary>
        ''' Builds the page top-down: the doctype and html opening literal, the head, the body with
        ''' the form, then the closing tags. Each piece is attached to the page in that order.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Sub __BuildControlTree(ByVal __ctrl As crm_doctorwiseprocedurecountreport_aspx)
            ' Culture is initialized before any control is created, so culture-dependent work
            ' during building, such as the CurrentCulture conversions in the binding handlers,
            ' uses the request's chosen culture.
            Me.InitializeCulture()
            Dim head As HtmlHead
            Dim form As HtmlForm
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "<!DOCTYPE html>" & vbCrLf & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf & vbCrLf))
            head = Me.__BuildControl__control2()
            __parser.AddParsedSubObject(head)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "<body>" & vbCrLf & "    "))
            form = Me.__BuildControlform1()
            __parser.AddParsedSubObject(form)
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf))
        End Sub

        ''' <summary>
        ''' The order of steps matters here. The string-resource pointer must be set before
        ''' __BuildControlTree, because every resource-based literal reads from it, and dependencies
        ''' are attached once the tree exists.
        ''' </summary>
        <DebuggerNonUserCode()>
        Protected Overrides Sub FrameworkInitialize()
            MyBase.FrameworkInitialize()
            Me.SetStringResourcePointer(__stringResource, 0)
            Me.__BuildControlTree(Me)
            Me.AddWrappedFileDependencies(__fileDependencies)
            ' Turns on request validation for form, query string and cookie values, so input that
            ' looks like markup is rejected when those collections are read.
            Me.Request.ValidateInput()
        End Sub

        ''' <summary>
        ''' Returns a fixed integer that does not depend on the instance, so every instance of this
        ''' page type reports the same value.
        ''' </summary>
        <DebuggerNonUserCode()>
        Public Overrides Function GetTypeHashCode() As Integer
            Return 2118629313
        End Function

        ''' <summary>
        ''' Hands the request straight to the base page pipeline, which runs FrameworkInitialize and
        ''' the page lifecycle.
        ''' </summary>
        <DebuggerNonUserCode()>
        Public Overrides Sub ProcessRequest(ByVal context As System.Web.HttpContext)
            MyBase.ProcessRequest(context)
        End Sub
    End Class
End Namespace
