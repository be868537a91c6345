Namespace Passwordstate
    Public Class Common

        ''' <summary>
        ''' Sends the user to the session expired page when the session has ended: the request still
        ''' carries the session cookie, but the runtime had to start a new session for it. A request
        ''' without the cookie, or with a live session, returns.
        ''' </summary>
        Public Shared Sub QuerySessionStatus(ByVal PagePath As String)
            Dim Context As HttpContext = HttpContext.Current
            Dim CookieName As String = CType(WebConfigurationManager.GetSection("system.web/sessionState"), SessionStateSection).CookieName
            Dim Cookies As String = Context.Request.Headers("Cookie")

            If Context.Session.IsNewSession AndAlso Cookies IsNot Nothing AndAlso Cookies.Contains(CookieName & "=") Then
                Context.Session("FunctionCall") = "Page = " & PagePath & ", Method = " & MethodInfo.GetCurrentMethod.Name
                Context.Response.Redirect("/error/sessionexpired.aspx")
            End If
        End Sub

        ''' <summary>
        ''' The style block for the page's head, built from the site's styling settings in web.config.
        ''' </summary>
        Public Shared Function ReturnCSSStyling() As String
            Dim Settings = WebConfigurationManager.AppSettings

            Return "<style type=""text/css"">" & Environment.NewLine &
                "    body, td, input, textarea, select { font-family: " & Settings("FontFamily") & "; font-size: " & Settings("FontSize") & "; }" & Environment.NewLine &
                "</style>" & Environment.NewLine
        End Function

    End Class
End Namespace
