' Shows a read-only summary of one password strength policy: minimum counts per character class,
' preferred length, whether mixed case is required, a compliance-level image, whether compliance
' is mandatory, and four percentage weightings. On the first load, Page_Load checks session
' status, adds CSS, and then chooses where the policy comes from. If a PasswordStrengthPolicyID is
' in the query string, the values come from a row returned by QueryPasswordStrengthPolicy.
' Otherwise they come from session keys. Both display methods fill the same labels and images the
' same way, so a change to one usually needs the same change in the other.
Imports System.Data
Imports System.Reflection
Imports Passwordstate

Partial Class help_passwordstrength
    Inherits System.Web.UI.Page
    Implements System.Web.SessionState.IRequiresSessionState

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Only on the first request; postbacks keep the control values restored from view state.
        If Page.IsPostBack = False Then
            Common.QuerySessionStatus(Page.Request.Url.AbsolutePath)
            litHead.Text = Environment.NewLine & Common.ReturnCSSStyling()

            ' A missing key returns Nothing, which VB string comparison treats as equal to "", so
            ' the session path is used.
            If Request.QueryString("PasswordStrengthPolicyID") <> "" Then
                DisplayForPreviewing()
            Else
                DisplayForPasswordList()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Each session key must already exist, because ToString on a missing ComplianceMandatory or
    ''' CalculationWeightings entry would throw.
    ''' </summary>
    Public Sub DisplayForPasswordList()
        Label1.Text = Session("MinimumLowerCaseCharacters")
        Label2.Text = Session("MinimumUpperCaseCharacters")
        Label3.Text = Session("MinimumNumericCharacters")
        Label4.Text = Session("MinimumSymbolCharacters")
        Label5.Text = Session("PreferredPasswordLength")
        If Session("RequiresUpperAndLowerCase") = "1" Then
            Label6.Text = "Yes"
        Else
            Label6.Text = "No"
        End If

        Dim strCompliance As String = Session("PasswordStrengthCompliance")
        ' Levels "0" to "4" map to an image and tooltip; any other value leaves the control's
        ' markup defaults in place.
        Select Case strCompliance
            Case "0"
                PasswordComplianceStrengthImage.ImageUrl = "~/images/pstrength0_l.png"
                PasswordComplianceStrengthImage.ToolTip = "Very Poor"
            Case "1"
                PasswordComplianceStrengthImage.ImageUrl = "~/images/pstrength1_l.png"
                PasswordComplianceStrengthImage.ToolTip = "Weak"
            Case "2"
                PasswordComplianceStrengthImage.ImageUrl = "~/images/pstrength2_l.png"
                PasswordComplianceStrengthImage.ToolTip = "Average"
            Case "3"
                PasswordComplianceStrengthImage.ImageUrl = "~/images/pstrength3_l.png"
                PasswordComplianceStrengthImage.ToolTip = "Strong"
            Case "4"
                PasswordComplianceStrengthImage.ImageUrl = "~/images/pstrength4_l.png"
                PasswordComplianceStrengthImage.ToolTip = "Excellent"
        End Select

        ' CBool accepts "True" or "False" and also numeric strings, so "1" counts as mandatory and
        ' "0" does not.
        If CBool(Session("ComplianceMandatory").ToString()) = True Then
            ComplianceMandatoryImage.ImageUrl = "/images/yes.png"
        Else
            ComplianceMandatoryImage.ImageUrl = "/images/no.png"
        End If

        ' The value must hold at least four semicolon-separated parts; for example "40;20;20;20"
        ' shows 40%, 20%, 20% and 20% on Label7 to Label10.
        Dim calculationWeightings() As String = Session("CalculationWeightings").ToString().Split(";"c)
        Label7.Text = calculationWeightings(0) & "%"
        Label8.Text = calculationWeightings(1) & "%"
        Label9.Text = calculationWeightings(2) & "%"
        Label10.Text = calculationWeightings(3) & "%"
    End Sub

    Public Sub DisplayForPreviewing()
        ' The single ID is wrapped in a one-element array for the query call.
        Dim dt As DataTable = PasswordStrengthPolicy.QueryPasswordStrengthPolicy(New String() {Request.QueryString("PasswordStrengthPolicyID")})

        If dt.Rows.Count = 0 Then
            ' Stores the page path and method name in session before redirecting, for the error
            ' page's use.
            HttpContext.Current.Session("FunctionCall") = "Page = " & Page.Request.Url.AbsolutePath & ", Method = " & MethodBase.GetCurrentMethod().Name
            ' Passing False does not end the response here, so execution goes on to dispose the
            ' table.
            Response.Redirect("/error/recordnotfound.aspx", False)
        Else
            Dim row As DataRow
            ' Every row writes to the same controls, so if several rows come back, the last one is
            ' what is shown.
            For Each row In dt.Rows
                Label1.Text = row("MinimumLowerCaseCharacters")
                Label2.Text = row("MinimumUpperCaseCharacters")
                Label3.Text = row("MinimumNumericCharacters")
                Label4.Text = row("MinimumSymbolCharacters")
                Label5.Text = row("PreferredPasswordLength")
                If row("RequiresUpperAndLowerCase") = "1" Then
                    Label6.Text = "Yes"
                Else
                    Label6.Text = "No"
                End If

                Dim strCompliance As String = row("PasswordStrengthCompliance")
                Select Case strCompliance
                    Case "0"
                        PasswordComplianceStrengthImage.ImageUrl = "~/images/pstrength0_l.png"
                        PasswordComplianceStrengthImage.ToolTip = "Very Poor"
                    Case "1"
                        PasswordComplianceStrengthImage.ImageUrl = "~/images/pstrength1_l.png"
                        PasswordComplianceStrengthImage.ToolTip = "Weak"
                    Case "2"
                        PasswordComplianceStrengthImage.ImageUrl = "~/images/pstrength2_l.png"
                        PasswordComplianceStrengthImage.ToolTip = "Average"
                    Case "3"
                        PasswordComplianceStrengthImage.ImageUrl = "~/images/pstrength3_l.png"
                        PasswordComplianceStrengthImage.ToolTip = "Strong"
                    Case "4"
                        PasswordComplianceStrengthImage.ImageUrl = "~/images/pstrength4_l.png"
                        PasswordComplianceStrengthImage.ToolTip = "Excellent"
                End Select

                If CBool(row("ComplianceMandatory").ToString()) = True Then
                    ComplianceMandatoryImage.ImageUrl = "/images/yes.png"
                Else
                    ComplianceMandatoryImage.ImageUrl = "/images/no.png"
                End If

                Dim calculationWeightings() As String = row("CalculationWeightings").ToString().Split(";"c)
                Label7.Text = calculationWeightings(0) & "%"
                Label8.Text = calculationWeightings(1) & "%"
                Label9.Text = calculationWeightings(2) & "%"
                Label10.Text = calculationWeightings(3) & "%"
            Next
        End If
        ' Reached on both the not-found and the found branch.
        dt.Dispose()
    End Sub

End Class
