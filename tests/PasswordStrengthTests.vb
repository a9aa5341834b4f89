''' <summary>
''' Drives the running site (SITE_URL, http://127.0.0.1:8080 unless set) over HTTP, as a browser
''' opens the help page from a password list. Each test stores its own policies.
''' </summary>
Public Class PasswordStrengthTests

    ''' <summary>
    ''' Tests drive the running site over HTTP while writing policies straight into its SQLite file,
    ''' so each row exists before any page is requested. AddPolicy inserts a row and returns its ID.
    ''' OpenFromList uses one cookie-keeping client to visit the password list page, which fills the
    ''' session from that policy, and then the help page. BothModes gives the help page reached
    ''' through the session and as a preview. Labels and ImageTag pull the checked values out of the
    ''' returned HTML with regular expressions.
    ''' </summary>
    Private Shared ReadOnly SiteUrl As String = If(Environment.GetEnvironmentVariable("SITE_URL"), "http://127.0.0.1:8080")
    ''' <summary>
    ''' Four levels up from the test build folder, then into src/App_Data, so the tests must run
    ''' from a build inside the same tree as the site.
    ''' </summary>
    Private Shared ReadOnly DatabasePath As String = Path.Combine(AppContext.BaseDirectory, "..", "..", "..", "..", "src", "App_Data", "Passwordstate.db")

    ''' <summary>
    ''' Stores a policy whose first five values are 2, 3, 4, 5 and 14, and returns its ID.
    ''' </summary>
    Private Shared Function AddPolicy(Optional ByVal requiresUpperAndLowerCase As Integer = 1, Optional ByVal compliance As Integer = 3,
                                      Optional ByVal mandatory As Boolean = True, Optional ByVal weightings As String = "40;30;20;10") As Long
        ' This opens the database file directly rather than through the site's connection string,
        ' so the site must read this same file to see the new rows.
        Using conn As New SqliteConnection("Data Source=" & DatabasePath)
            conn.Open()
            Dim cmd As SqliteCommand = conn.CreateCommand()
            ' The command holds two statements. The INSERT returns no rows, so ExecuteScalar takes
            ' its value from SELECT last_insert_rowid(), which is the new policy's ID.
            cmd.CommandText = "INSERT INTO PasswordStrengthPolicy (MinimumLowerCaseCharacters, MinimumUpperCaseCharacters, MinimumNumericCharacters, MinimumSymbolCharacters, PreferredPasswordLength, RequiresUpperAndLowerCase, PasswordStrengthCompliance, ComplianceMandatory, CalculationWeightings) " &
                "VALUES (2, 3, 4, 5, 14, @RequiresUpperAndLowerCase, @PasswordStrengthCompliance, @ComplianceMandatory, @CalculationWeightings); SELECT last_insert_rowid();"
            cmd.Parameters.AddWithValue("@RequiresUpperAndLowerCase", requiresUpperAndLowerCase)
            cmd.Parameters.AddWithValue("@PasswordStrengthCompliance", compliance)
            ' SQLite has no boolean type, so the Boolean is stored as an integer.
            cmd.Parameters.AddWithValue("@ComplianceMandatory", mandatory)
            cmd.Parameters.AddWithValue("@CalculationWeightings", weightings)
            Return CLng(cmd.ExecuteScalar())
        End Using
    End Function

    ''' <summary>
    ''' Returns a client with cookies of its own, as a fresh browser has.
    ''' </summary>
    Private Shared Function NewBrowser() As HttpClient
        ' Each client gets its own CookieContainer, so no session cookie is shared between tests.
        Return New HttpClient(New HttpClientHandler With {.CookieContainer = New CookieContainer()}) With {.BaseAddress = New Uri(SiteUrl)}
    End Function

    Private Shared Function Open(ByVal browser As HttpClient, ByVal url As String) As String
        ' Result blocks until the request finishes. GetStringAsync throws on a non-success status,
        ' so an error status fails the test.
        Return browser.GetStringAsync(url).Result
    End Function

    ''' <summary>
    ''' Opens the password list of policy listID, which fills the session, then the help page at url.
    ''' </summary>
    Private Shared Function OpenFromList(ByVal listID As Long, ByVal url As String) As String
        ' Both requests use the same client, so the session cookie set by the list page goes with
        ' the help page request.
        Using browser As HttpClient = NewBrowser()
            Open(browser, "/passwordlist.aspx?PasswordStrengthPolicyID=" & listID)
            Return Open(browser, url)
        End Using
    End Function

    ''' <summary>
    ''' The help page for policy id in both modes: through the password list's session, and as a
    ''' preview.
    ''' </summary>
    Private Shared Function BothModes(ByVal id As Long) As String()
        ' The preview is opened from a session filled by a default policy. It therefore passes
        ' only if the page uses policy id wherever id's test value differs from the defaults.
        Return {OpenFromList(id, "/help/PasswordStrength.aspx"), OpenFromList(AddPolicy(), "/help/PasswordStrength.aspx?PasswordStrengthPolicyID=" & id)}
    End Function

    ''' <summary>
    ''' The texts of Label1 to Label10, joined by |.
    ''' </summary>
    Private Shared Function Labels(ByVal page As String) As String
        ' Each capture stops at the next '<'. A missing label yields an empty field, so the result
        ' always has ten fields.
        Return String.Join("|", Enumerable.Range(1, 10).Select(Function(i) Regex.Match(page, "id=""Label" & i & """>([^<]*)<").Groups(1).Value))
    End Function

    Private Shared Function ImageTag(ByVal page As String, ByVal id As String) As String
        ' The tag is found only when its id is the first attribute. Otherwise this returns an
        ' empty string, and the Contains checks that follow fail.
        Return Regex.Match(page, "<img id=""" & id & """[^>]*>").Value
    End Function

    <Fact>
    Public Sub ListModeShowsThePolicyOfThePasswordList()
        Dim page As String = OpenFromList(AddPolicy(), "/help/PasswordStrength.aspx")
        Assert.Contains("which is set for this Password List.", page)
        ' Expected: the five fixed numbers, Yes for RequiresUpperAndLowerCase = 1, and the default
        ' weightings 40;30;20;10, each with %.
        Assert.Equal("2|3|4|5|14|Yes|40%|30%|20%|10%", Labels(page))
    End Sub

    <Fact>
    Public Sub PreviewShowsTheSelectedPolicyNotTheList()
        ' Labels reads only Label1 to Label10, so the fifth weighting, 50, is never checked.
        Dim selected As Long = AddPolicy(requiresUpperAndLowerCase:=0, weightings:="10;20;30;40;50")
        ' The list session holds RequiresUpperAndLowerCase = 1. Seeing No shows the values came
        ' from the selected policy, not the session.
        Dim page As String = OpenFromList(AddPolicy(), "/help/PasswordStrength.aspx?PasswordStrengthPolicyID=" & selected)
        Assert.Contains("for the Password Strength Policy you selected.", page)
        Assert.Equal("2|3|4|5|14|No|10%|20%|30%|40%", Labels(page))
    End Sub

    <Fact>
    Public Sub UnknownOrNonNumericPolicyLandsOnRecordNotFound()
        Using browser As HttpClient = NewBrowser()
            ' The session is filled first, so any redirect comes from the policy lookup, not the
            ' session check.
            Open(browser, "/passwordlist.aspx?PasswordStrengthPolicyID=" & AddPolicy())
            ' One ID is numeric but not stored, and one is not a number. Both must end on the same
            ' page.
            For Each id As String In {"999999999", "abc"}
                Dim response As HttpResponseMessage = browser.GetAsync("/help/PasswordStrength.aspx?PasswordStrengthPolicyID=" & id).Result
                ' HttpClient follows redirects by default, so RequestMessage holds the URL of the
                ' final page.
                Assert.Equal("/error/recordnotfound.aspx", response.RequestMessage.RequestUri.AbsolutePath)
                Assert.Contains("Record Not Found", response.EnsureSuccessStatusCode().Content.ReadAsStringAsync().Result)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub NoSessionLandsOnSessionExpired()
        Using browser As HttpClient = NewBrowser()
            ' This is the client's first request, so its session is new and QuerySessionStatus
            ' redirects it.
            Dim response As HttpResponseMessage = browser.GetAsync("/help/PasswordStrength.aspx?PasswordStrengthPolicyID=" & AddPolicy()).Result
            Assert.Equal("/error/sessionexpired.aspx", response.RequestMessage.RequestUri.AbsolutePath)
            Assert.Contains("Session Expired", response.EnsureSuccessStatusCode().Content.ReadAsStringAsync().Result)
        End Using
    End Sub

    <Fact>
    Public Sub ComplianceShowsItsImageAndTooltip()
        ' The array is indexed by compliance value. For example, compliance 2 expects the title
        ' Average and images/pstrength2_l.png.
        Dim tooltips() As String = {"Very Poor", "Weak", "Average", "Strong", "Excellent"}
        For compliance As Integer = 0 To 4
            For Each page As String In BothModes(AddPolicy(compliance:=compliance))
                Dim image As String = ImageTag(page, "PasswordComplianceStrengthImage")
                Assert.Contains("images/pstrength" & compliance & "_l.png", image)
                Assert.Contains("title=""" & tooltips(compliance) & """", image)
            Next
        Next
    End Sub

    <Fact>
    Public Sub OnlyOneMeansRequiresUpperAndLowerCase()
        For Each value As Integer In {1, 0}
            For Each page As String In BothModes(AddPolicy(requiresUpperAndLowerCase:=value))
                ' Field 5 of the split is Label6, the RequiresUpperAndLowerCase text.
                Assert.Equal(If(value = 1, "Yes", "No"), Labels(page).Split("|"c)(5))
            Next
        Next
    End Sub

    <Fact>
    Public Sub ComplianceMandatoryShowsYesOrNo()
        For Each mandatory As Boolean In {True, False}
            For Each page As String In BothModes(AddPolicy(mandatory:=mandatory))
                Assert.Contains(If(mandatory, "src=""/images/yes.png""", "src=""/images/no.png"""), ImageTag(page, "ComplianceMandatoryImage"))
            Next
        Next
    End Sub

    <Fact>
    Public Sub EveryFileThePageNamesIsServed()
        Using browser As HttpClient = NewBrowser()
            Open(browser, "/passwordlist.aspx?PasswordStrengthPolicyID=" & AddPolicy())
            ' Previews of each compliance, with both mandatory images among them.
            For compliance As Integer = 0 To 4
                ' Compliance 0 to 2 gives mandatory False and 3 to 4 gives True, so both the yes
                ' and no images appear.
                Dim pageUrl As New Uri(browser.BaseAddress, "/help/PasswordStrength.aspx?PasswordStrengthPolicyID=" & AddPolicy(compliance:=compliance, mandatory:=compliance > 2))
                ' The pattern catches every src attribute, and a link tag's href only when href
                ' directly follows "<link ".
                For Each file As Match In Regex.Matches(Open(browser, pageUrl.ToString()), "(?:src|<link href)=""([^""]+)""")
                    ' Values are HTML-decoded (for example, &amp; becomes &) and resolved against
                    ' the page URL, so relative paths work too.
                    Dim fileUrl As New Uri(pageUrl, WebUtility.HtmlDecode(file.Groups(1).Value))
                    Assert.True(browser.GetAsync(fileUrl).Result.IsSuccessStatusCode, fileUrl.ToString())
                Next
            Next
        End Using
    End Sub

    <Fact>
    Public Sub CloseLinkClosesTheWindow()
        Dim page As String = OpenFromList(AddPolicy(), "/help/PasswordStrength.aspx")
        Dim onClick As String = WebUtility.HtmlDecode(Regex.Match(page, "id=""Button2""[^>]*onclick=""([^""]*)""").Groups(1).Value)
        Dim library As String
        Using browser As HttpClient = NewBrowser()
            ' The script path is the src beginning /App_JScript/cs_library. A fresh client fetches
            ' it, since no session is needed.
            library = Open(browser, Regex.Match(page, "src=""(/App_JScript/cs_library[^""]*)""").Groups(1).Value)
        End Using

        ' Node runs the library the head loads, then the link's onclick, against a window whose
        ' close() is recorded; it prints whether the window closed and what onclick returned.
        Dim node As New ProcessStartInfo("node") With {.RedirectStandardInput = True, .RedirectStandardOutput = True}
        node.ArgumentList.Add("-e")
        ' The context's close records the call, and window.window = window lets the script reach
        ' close through window. runInContext returns the script's last value, which here is the
        ' onclick's return value.
        node.ArgumentList.Add("const vm = require('vm'); let closed = false; const window = vm.createContext({ close: () => { closed = true; } }); window.window = window; " &
                              "const returned = vm.runInContext(require('fs').readFileSync(0, 'utf8'), window); console.log(closed + ' ' + returned);")
        Using run As Process = Process.Start(node)
            ' Wrapping onclick in a function makes its return statement valid, and the function's
            ' value becomes the script's result.
            run.StandardInput.Write(library & vbLf & "(function () { " & onClick & " })();")
            run.StandardInput.Close()
            ' "true false" means close() was called and onclick returned false, which stops the
            ' link from being followed.
            Assert.Equal("true false", run.StandardOutput.ReadToEnd().Trim())
        End Using
    End Sub

End Class
