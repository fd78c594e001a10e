Option Explicit On

''' <summary>
''' The report page, run through the site that ./test starts (SITE_URL) in headless Chromium.
''' </summary>
Public Class BrowserFixture
    Implements IDisposable

    ''' <summary>
    ''' One Chromium session is shared by every test in PageTests through the class fixture, so
    ''' cookies and the CRM session carry over from one test to the next.
    ''' </summary>
    Public ReadOnly Driver As IWebDriver
    ''' <summary>
    ''' This is the base URL that each page path is appended to; since the paths start with "/", it
    ''' should have no trailing slash.
    ''' </summary>
    Public ReadOnly Site As String = Environment.GetEnvironmentVariable("SITE_URL")

    Public Sub New()
        Dim options As New ChromeOptions()
        options.BinaryLocation = "/usr/bin/chromium"
        ' Headless and sandbox-free so it runs without a display, with background networking,
        ' component updates and sync turned off.
        options.AddArguments("--headless", "--no-sandbox", "--disable-gpu", "--disable-quic", "--no-first-run",
                             "--disable-background-networking", "--disable-component-update", "--disable-sync")
        ' Uses the chromedriver in /usr/bin with the options above.
        Driver = New ChromeDriver(ChromeDriverService.CreateDefaultService("/usr/bin", "chromedriver"), options)
    End Sub

    ''' <summary>Opens the page, signs in on the sign-in stand-in as u1 with patient P100 when it asks.</summary>
    Public Sub Open(ByVal page As String)
        Driver.Navigate().GoToUrl(Site & "/CRM/DoctorWiseProcedureCountReport.aspx?Page=" & page)
        ' This branch runs only when the session check redirected; with a session left from an
        ' earlier test, the report page loads directly and the form is skipped.
        If Driver.Url.Contains("/Login.aspx") Then
            Driver.FindElement(By.Id("UserName")).SendKeys("u1")
            Driver.FindElement(By.Id("PatientNo")).SendKeys("P100")
            Driver.FindElement(By.Id("SignIn")).Click()
            Dim wait As New WebDriverWait(Driver, TimeSpan.FromSeconds(20))
            ' The sign-in page redirects to ReturnUrl after submit, so waiting to leave Login.aspx
            ' means the report page is loading before callers read its fields.
            wait.Until(Function(d) Not d.Url.Contains("/Login.aspx"))
        End If
    End Sub

    Public Function Field(ByVal id As String) As String
        ' Reads the value attribute, which is the box's current text, including text that a page
        ' script filled in.
        Return Driver.FindElement(By.Id(id)).GetAttribute("value")
    End Function

    ''' <summary>Waits until the browser is on the report viewer stand-in and returns its URL.</summary>
    Public Function ReportUrl() As String
        Dim wait As New WebDriverWait(Driver, TimeSpan.FromSeconds(20))
        ' Until keeps polling while the lambda returns Nothing, then returns the viewer URL; it
        ' throws a timeout after 20 seconds.
        Return wait.Until(Function(d) If(d.Url.Contains("/CRM/CrmPrint.aspx"), d.Url, Nothing))
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Quit closes the browser and ends the chromedriver process.
        Driver.Quit()
    End Sub
End Class

Public Class PageTests
    Implements IClassFixture(Of BrowserFixture)

    Private ReadOnly _browser As BrowserFixture

    ''' <summary>
    ''' xUnit builds one BrowserFixture for the class and passes it to the constructor of each test.
    ''' </summary>
    Public Sub New(ByVal browser As BrowserFixture)
        _browser = browser
    End Sub

    Private Shared Function Day(ByVal value As Date) As String
        ' Uses the page's dd/MM/yyyy invariant format, so 5 March 2026 gives "05/03/2026".
        Return value.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture)
    End Function

    <Fact>
    Public Sub NoSessionGoesToSignInAndBack()
        ' Dropping the cookies removes the session, so the request has no CRMUser and
        ' CheckCRMSession redirects.
        _browser.Driver.Manage().Cookies.DeleteAllCookies()
        _browser.Driver.Navigate().GoToUrl(_browser.Site & "/CRM/DoctorWiseProcedureCountReport.aspx?Page=DoctorWise")
        Assert.Contains("/Login.aspx", _browser.Driver.Url)
        _browser.Open("DoctorWise")
        ' ReturnUrl carried the RawUrl, so after sign-in the browser is back on the exact path and
        ' query.
        Assert.EndsWith("/CRM/DoctorWiseProcedureCountReport.aspx?Page=DoctorWise", _browser.Driver.Url)
    End Sub

    <Fact>
    Public Sub PatientFormShowsPatientAndLastMonth()
        _browser.Open("DoctorWise")
        ' P100 was typed into the sign-in form and kept in the session as CRMPtno.
        Assert.Equal("P100", _browser.Field("txtPatientNo"))
        ' AddMonths clamps to the month's end, so on 31 March the expected From date is the last
        ' day of February.
        Assert.Equal(Day(Today.AddMonths(-1)), _browser.Field("txtFrom"))
        Assert.Equal(Day(Today), _browser.Field("txtTo"))
    End Sub

    <Fact>
    Public Sub TaskSummaryHasTitleAndNoPatientRow()
        _browser.Open("TaskSummary")
        Assert.Equal("Task Summary", _browser.Driver.FindElement(By.Id("lblReportTitle")).Text)
        ' FindElement would throw if the row were absent, so this shows the row is rendered but
        ' hidden.
        Assert.False(_browser.Driver.FindElement(By.Id("trPatid")).Displayed)
    End Sub

    <Theory>
    <InlineData("DailyTasks")>
    <InlineData("StatusWiseTasks")>
    Public Sub TaskReportsGoStraightToViewer(ByVal page As String)
        _browser.Open(page)
        ' Only Page reaches the viewer, because these reports skip the form.
        Assert.EndsWith("/CRM/CrmPrint.aspx?Page=" & page, _browser.ReportUrl())
    End Sub

    <Theory>
    <InlineData("DoctorWise", "P100", "?Page=DoctorWise&Pt_No=P100&tdate={1}&fdate={0}")>
    <InlineData("DoctorWise", "P1'00", "?Page=DoctorWise&Pt_No=P1%2700&tdate={1}&fdate={0}")>
    <InlineData("TaskSummary", Nothing, "?Page=TaskSummary&fdate={0}&tdate={1}")>
    <InlineData("CRMReport2", Nothing, "?Page=CRMReport2&fdate={0}&tdate={1}")>
    Public Sub PreviewOpensReportWithItsParameters(ByVal page As String, ByVal patient As String, ByVal query As String)
        ' In the query templates {0} is the From date and {1} the To date; DoctorWise sends tdate
        ' before fdate, and an apostrophe must arrive encoded as %27.
        _browser.Open(page)
        If patient IsNot Nothing Then
            Dim box As IWebElement = _browser.Driver.FindElement(By.Id("txtPatientNo"))
            box.Clear()
            box.SendKeys(patient)
        End If
        _browser.Driver.FindElement(By.Id("cmdPreview")).Click()
        Assert.EndsWith("/CRM/CrmPrint.aspx" & String.Format(query, Day(Today.AddMonths(-1)), Day(Today)), _browser.ReportUrl())
    End Sub

    <Fact>
    Public Sub CalendarPicksTheReportDates()
        _browser.Open("TaskSummary")
        Dim wait As New WebDriverWait(_browser.Driver, TimeSpan.FromSeconds(10))
        ' Ignoring these exceptions lets the wait retry while the calendar is missing or redrawn.
        wait.IgnoreExceptionTypes(GetType(NoSuchElementException), GetType(StaleElementReferenceException))
        ' Each pair is the image that opens a calendar (img1 for From, img2 for To) and the day
        ' text to click.
        For Each pick In {({"img1", "1"}), ({"img2", "15"})}
            ' The calendar fades out after a pick; the next one opens once it is gone.
            wait.Until(Function(d) d.FindElements(By.Id("ui-datepicker-div")).All(Function(calendar) Not calendar.Displayed))
            _browser.Driver.FindElement(By.Id(pick(0))).Click()
            wait.Until(Function(d)
                           ' The exact text match keeps "1" from matching "11" or "21".
                           Dim day As IWebElement = d.FindElement(By.XPath("//div[@id='ui-datepicker-div']//a[text()='" & pick(1) & "']"))
                           Return If(day.Displayed, day, Nothing)
                       End Function).Click()
        Next
        ' These expected values assume each calendar opens on the month of its box's default date,
        ' one month back for From and the current month for To.
        Dim fromValue As String = "01/" & Today.AddMonths(-1).ToString("MM/yyyy", CultureInfo.InvariantCulture)
        Dim toValue As String = "15/" & Today.ToString("MM/yyyy", CultureInfo.InvariantCulture)
        Assert.Equal(fromValue, _browser.Field("txtFrom"))
        Assert.Equal(toValue, _browser.Field("txtTo"))
        ' Dispatches a synthetic keypress and returns whether the page's handler called
        ' preventDefault, so True means the key was refused.
        Dim refused As String = "var e = new KeyboardEvent('keypress', {charCode: arguments[1], keyCode: arguments[1], cancelable: true});" &
            " document.getElementById(arguments[0]).dispatchEvent(e); return e.defaultPrevented;"
        Dim script As IJavaScriptExecutor = CType(_browser.Driver, IJavaScriptExecutor)
        Assert.Equal(True, script.ExecuteScript(refused, "txtFrom", AscW("a"c)))
        Assert.Equal(False, script.ExecuteScript(refused, "txtTo", AscW("/"c)))
        Assert.Equal(False, script.ExecuteScript(refused, "txtTo", AscW("7"c)))
        _browser.Driver.FindElement(By.Id("cmdPreview")).Click()
        ' Preview must send the picked dates, not the defaults.
        Assert.EndsWith("/CRM/CrmPrint.aspx?Page=TaskSummary&fdate=" & fromValue & "&tdate=" & toValue, _browser.ReportUrl())
    End Sub

    <Fact>
    Public Sub RowStyleAlternatesByKey()
        ' The page class is built directly without a request, which tests TextBoxClass as a plain
        ' method.
        Dim page As New CRM_DoctorWiseProcedureCountReport()
        Assert.Equal("MasterListLightBlue", page.TextBoxClass(4))
        Assert.Equal("MasterListBlue", page.TextBoxClass(7))
    End Sub

    <Fact>
    Public Sub DateStringKeepsSlashesInAnyCulture()
        Dim culture As CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        ' In de-DE the date separator is ".", so a culture-bound "/" would give 05.03.2026.
        Threading.Thread.CurrentThread.CurrentCulture = New CultureInfo("de-DE")
        Try
            Assert.Equal("05/03/2026", New GenFunction().GetDateString(New Date(2026, 3, 5), "dd/MM/yyyy"))
        Finally
            ' Restored in Finally so the thread's culture comes back even when the assertion
            ' fails.
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try
    End Sub
End Class
