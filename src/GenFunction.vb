Option Explicit On

''' <summary>
''' Functions shared by the CRM pages: the session check, date strings and page scripts.
''' </summary>
Public Class GenFunction

    ''' <summary>
    ''' Sends the browser to the CRM sign-in page when no CRM user is signed in. The sign-in page
    ''' returns to the page that asked.
    ''' </summary>
    Public Sub CheckCRMSession()
        Dim context As HttpContext = HttpContext.Current
        If context.Session("CRMUser") Is Nothing Then
            context.Response.Redirect("~/Login.aspx?ReturnUrl=" & HttpUtility.UrlEncode(context.Request.RawUrl))
        End If
    End Sub

    ''' <summary>
    ''' The date in the given format; "/" stays a slash whatever the server's culture.
    ''' </summary>
    Public Function GetDateString(ByVal dateValue As Date, ByVal format As String) As String
        GetDateString = dateValue.ToString(format, CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' Runs the script on the page once it loads, after a partial postback of an UpdatePanel too.
    ''' The statement is ended, since startup scripts are written one after another.
    ''' </summary>
    Public Sub RunScript(ByVal page As Page, ByVal script As String, ByVal addScriptTags As Boolean)
        ScriptManager.RegisterStartupScript(page, page.GetType(), script, script & ";", addScriptTags)
    End Sub
End Class
