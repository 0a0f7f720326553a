''' <summary>The hospital's general helpers that its pages call.</summary>
Public Class GenFunction
    ''' <summary>
    ''' Sends a visitor whose session holds no UserCode to the sign-in page that the setting
    ''' SignInPage names, with the page asked for as its ReturnUrl.
    ''' </summary>
    Public Sub CheckSession()
        Dim context As HttpContext = HttpContext.Current
        If String.IsNullOrEmpty(context.Session("UserCode")) Then
            context.Response.Redirect(VirtualPathUtility.ToAbsolute(ConfigurationManager.AppSettings("SignInPage")) & "?ReturnUrl=" & HttpUtility.UrlEncode(context.Request.RawUrl))
        End If
    End Sub

    ''' <summary>Appends the message and the exception to the log file that the setting LogFile names.</summary>
    Public Sub AddToLogFile(ByVal message As String, ByVal ex As Exception, ByVal ParamArray notUsed() As String)
        IO.File.AppendAllText(Hosting.HostingEnvironment.MapPath(ConfigurationManager.AppSettings("LogFile")),
                              DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss ") & message & Environment.NewLine & ex.ToString() & Environment.NewLine)
    End Sub

    ''' <summary>Reads text of exactly that format, in the invariant culture; False for empty or bad text.</summary>
    Public Function ConvertToDate(ByVal text As String, ByRef value As DateTime, ByVal format As String) As Boolean
        Return DateTime.TryParseExact(text, format, Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, value)
    End Function
End Class
