Namespace Passwordstate

    ''' <summary>
    ''' Helpers that the site's pages call as they load.
    ''' </summary>
    Public Class Common

        ''' <summary>
        ''' Sends a request without a live session to the session-expired page and ends it. A new
        ''' session holds none of the keys that the pages read.
        ''' </summary>
        Public Shared Sub QuerySessionStatus(ByVal pagePath As String)
            If HttpContext.Current.Session.IsNewSession Then
                HttpContext.Current.Response.Redirect("/error/sessionexpired.aspx", True)
            End If
        End Sub

        ''' <summary>
        ''' Returns a style element with the styling that web.config's CSSStyling setting holds.
        ''' </summary>
        Public Shared Function ReturnCSSStyling() As String
            Return "<style type=""text/css"">" & ConfigurationManager.AppSettings("CSSStyling") & "</style>"
        End Function

    End Class

End Namespace
