' Builds a report request from a patient number and a date range, then sends the browser to
' CrmPrint.aspx with those values in the query string. Page_Load fills in defaults on the first
' request. For the DailyTasks and StatusWiseTasks pages it hides the form and redirects at once by
' script. The pageName field is set in Page_Load, which runs before cmdPreview_Click in the same
' request, so the click handler can reuse it.
Option Explicit On

Imports System.Web
Imports System.Web.Security

Imports CrystalDecisions
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.Shared
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Data.SqlClient

Partial Class CRM_DoctorWiseProcedureCountReport
    Inherits System.Web.UI.Page
    Implements System.Web.SessionState.IRequiresSessionState

    Dim _genFun As New GenFunction
    Dim pageName = ""


    ''' <summary>
    ''' Picks a style by parity: 4 gives MasterListLightBlue and 7 gives MasterListBlue; odd
    ''' negatives also give MasterListBlue because their remainder is -1.
    ''' </summary>
    Public Function TextBoxClass(ByVal ARkey As Long) As String
        Dim strClass As String
        If ARkey Mod 2 = 0 Then
            strClass = "MasterListLightBlue"
        Else
            strClass = "MasterListBlue"
        End If
        TextBoxClass = strClass
    End Function

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        _genFun.CheckCRMSession()

        If IsPostBack = False Then

            txtPatientNo.Value = CStr(Session("CRMPtno"))
            ' The default range runs from one month back to today in dd/MM/yyyy form; it is set
            ' only on the first request so that values from a postback are kept.
            txtFrom.Value = _genFun.GetDateString(Today.AddMonths(-1), "dd/MM/yyyy")
            txtTo.Value = _genFun.GetDateString(Today, "dd/MM/yyyy")

        End If

        If Request("Page") = "DailyTasks" Then
            pageName = Request("Page")
            divEntryform.Style.Add("display", "none")
            Dim strnewURL = "CrmPrint.aspx?Page=" & pageName
            lblReportTitle.InnerText = "Daily Tasks"
            _genFun.RunScript(Me, " window.location.href='" & strnewURL & "'", True)

        ElseIf Request("Page") = "StatusWiseTasks" Then
            pageName = Request("Page")
            divEntryform.Style.Add("display", "none")
            Dim strnewURL = "CrmPrint.aspx?Page=" & pageName
            lblReportTitle.InnerText = "Status Wise Tasks"
            _genFun.RunScript(Me, "window.location.href='" & strnewURL & "'", True)

            ''=========================Task Summary Report

        ElseIf Request("Page") = "TaskSummary" Then
            ' The TaskSummary URL built in cmdPreview_Click carries no patient number, so the
            ' patient row is hidden.
            trPatid.Style.Add("display", "none")
            pageName = Request("Page")
            lblReportTitle.InnerText = "Task Summary"

        Else
            pageName = Request("Page")
        End If

    End Sub

    Protected Sub cmdPreview_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPreview.Click

        Dim strnewURL
        If Request("Page") = "TaskSummary" Then
            pageName = Request("Page")
            strnewURL = "CrmPrint.aspx?Page=" & pageName & "&fdate=" & txtFrom.Value & "&tdate=" & txtTo.Value
        ElseIf Request("Page") = "CRMReport2" Then
            ' pageName here still holds the value Page_Load took from Request("Page") in its final
            ' branch during this request.
            strnewURL = "CrmPrint.aspx?Page=" & pageName & "&fdate=" & txtFrom.Value & "&tdate=" & txtTo.Value
        Else
            pageName = Request("Page")
            strnewURL = "CrmPrint.aspx?Page=" & pageName & "&Pt_No=" & txtPatientNo.Value & "&tdate=" & txtTo.Value & "&fdate=" & txtFrom.Value
        End If
        ' The URL is escaped for use inside the single-quoted script string.
        _genFun.RunScript(Me, " window.location.href='" & HttpUtility.JavaScriptStringEncode(CStr(strnewURL)) & "'", True)

    End Sub
End Class
