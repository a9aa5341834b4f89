' Stand-in for the Passwords screen of a password list and the policy administration screen,
' which are not part of this code: it puts a policy's values into the session, as the Passwords
' screen does, and opens the help page in a window, for this list or as a preview.
Namespace ASP

    ''' <summary>
    ''' Page class for ~/passwordlist.aspx?PasswordStrengthPolicyID=N.
    ''' </summary>
    Public Class passwordlist_aspx
        Inherits Page
        Implements SessionState.IRequiresSessionState

        ''' <summary>
        ''' Stores each column of policy N in the session under the column's name, then shows the
        ''' two links to the help page.
        ''' </summary>
        Protected Overrides Sub OnLoad(ByVal e As EventArgs)
            Dim policyID As String = Request.QueryString("PasswordStrengthPolicyID")
            Dim dt As DataTable = PasswordStrengthPolicy.QueryPasswordStrengthPolicy(New String() {policyID})
            For Each row As DataRow In dt.Rows
                For Each column As DataColumn In dt.Columns
                    Session(column.ColumnName) = row(column)
                Next
            Next
            dt.Dispose()

            Dim preview As String = "/help/PasswordStrength.aspx?PasswordStrengthPolicyID=" & HttpUtility.UrlEncode(policyID)
            Controls.Add(New LiteralControl("<!DOCTYPE html>" & vbCrLf & "<html><head><title>Password List</title></head><body>" & vbCrLf &
                OpenLink("/help/PasswordStrength.aspx", "Password Strength Policy of this Password List") & "<br />" & vbCrLf &
                OpenLink(preview, "Preview Password Strength Policy " & HttpUtility.HtmlEncode(policyID)) & vbCrLf & "</body></html>"))
            MyBase.OnLoad(e)
        End Sub

        ''' <summary>
        ''' Returns a link that opens url in a new window.
        ''' </summary>
        Private Shared Function OpenLink(ByVal url As String, ByVal text As String) As String
            Return "<a href=""" & HttpUtility.HtmlAttributeEncode(url) & """ onclick=""window.open(this.href, 'PasswordStrength', 'width=700,height=700'); return false;"">" & text & "</a>"
        End Function

    End Class

End Namespace
