Imports System.IO
Imports System.Net.Http
Imports System.Net.Sockets
Imports System.Text.RegularExpressions
Imports Xunit

' The site, started by the project's start command for the tests and stopped after them.
Public Class Site
    Implements IDisposable

    Public Const Url As String = "http://127.0.0.1:8088/AddOrganization.aspx"
    ''' <summary>
    ''' Root is the nearest folder, walking up from the test binaries' folder, that holds the
    ''' start-site script; the start command, the designer file and App_Data are all found from it.
    ''' </summary>
    Public Shared ReadOnly Root As String = FindRoot(AppContext.BaseDirectory)
    Private ReadOnly server As Process

    Private Shared Function FindRoot(ByVal folder As String) As String
        ' Each pass moves one folder up; if no ancestor holds start-site, Path.GetDirectoryName
        ' returns Nothing at the top and Path.Combine then throws, so the type initializer fails
        ' instead of looping forever.
        Do Until File.Exists(Path.Combine(folder, "start-site"))
            folder = Path.GetDirectoryName(folder)
        Loop
        Return folder
    End Function

    Public Sub New()
        ' The bash process is kept in server so Dispose can signal it by id.
        server = Process.Start("bash", Path.Combine(Root, "start-site"))
        ' The first request also compiles the page's markup.
        Using http As New HttpClient()
            ' Polls once a second for up to 120 attempts, giving the site about two minutes to
            ' answer with a success status.
            For attempt = 1 To 120
                Try
                    ' Blocking on .Result wraps a refused connection in an AggregateException,
                    ' which the Catch swallows so polling continues; a non-success status also
                    ' falls through to the next attempt.
                    If http.GetAsync(Url).Result.IsSuccessStatusCode Then Return
                Catch ex As AggregateException
                End Try
                Threading.Thread.Sleep(1000)
            Next
        End Using
        ' Stops the started process before throwing, because a constructor that throws hands no
        ' object to anyone who could dispose it.
        Dispose()
        Throw New TimeoutException("The site did not answer at " & Url)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' SIGTERM lets the start command stop the servers it started.
        Process.Start("kill", server.Id.ToString()).WaitForExit()
        ' Waits for the script itself to exit, so teardown ends only after the start command has
        ' finished stopping its servers.
        server.WaitForExit()
    End Sub
End Class

''' <summary>
''' IClassFixture makes xUnit build one Site before this class's first test and dispose it after the
''' last, so the tests share one running site.
''' </summary>
Public Class AddOrganizationTests
    Implements IClassFixture(Of Site)

    ''' <summary>
    ''' One client serves every request in this class; its User-Agent is set once in the shared
    ''' constructor.
    ''' </summary>
    Private Shared ReadOnly http As New HttpClient()

    ' A complete, valid submission; each test changes what it needs.
    Private Shared ReadOnly Complete As New Dictionary(Of String, String) From {
        {"txtCompanyName", "Smith & Sons"}, {"txtAddressLine1", "1 Main St"}, {"txtCity", "Vancouver"},
        {"txtPostalCode", "V6B 1A1"}, {"txtTelLocal", "604-555-1234"}, {"txtPrimaryEmail", "info@smith.example"},
        {"txtProductsAndServices", "Widgets"}, {"txtContact1FirstName", "Ann"},
        {"txtSubmitterFirstName", "Jane"}, {"txtSubmitterLastName", "Doe"}, {"txtSubmitterEmail", "jane@doe.example"},
        {"rblIncludeMeAsAContact", "No"}, {"rblSendProviderEval", "No"}, {"rblSendProviderCopyOfFormInfo", "No"},
        {"btnSubmit", "Submit"}}

    ' The page's controls as the designer file declares them, in its order: id, then type.
    Private Shared ReadOnly DesignerControls As MatchCollection = Regex.Matches(
        File.ReadAllText(Path.Combine(Site.Root, "src", "AddOrganization.aspx.designer.vb")), "Protected WithEvents (\w+) As \S+\.(\w+)")

    Shared Sub New()
        ' A browser that ASP.NET serves the client-side validators to.
        http.DefaultRequestHeaders.UserAgent.ParseAdd("Mozilla/5.0 (X11; Linux x86_64) AppleWebKit/537.36 (KHTML, like Gecko) Chrome/120.0 Safari/537.36")
    End Sub

    ' Posts the form back as a browser does: the hidden state of a fresh GET, the complete submission, then the changes.
    Private Shared Function Submit(ByVal ParamArray changes As String()) As String
        Dim page = http.GetStringAsync(Site.Url).Result
        ' Copies Complete so a test's changes never alter the shared submission.
        Dim form As New Dictionary(Of String, String)(Complete)
        For Each hidden In {"__VIEWSTATE", "__EVENTVALIDATION"}
            ' Takes the value attribute that directly follows each hidden field's id in the GET's
            ' markup.
            form(hidden) = Regex.Match(page, "id=""" & hidden & """ value=""([^""]*)""").Groups(1).Value
        Next
        ' changes are name/value pairs: Submit("txtCity", "Victoria") sets form("txtCity") to
        ' "Victoria"; a name not in Complete is added, and an odd count throws
        ' IndexOutOfRangeException at the last name.
        For i = 0 To changes.Length - 1 Step 2
            form(changes(i)) = changes(i + 1)
        Next
        Return http.PostAsync(Site.Url, New FormUrlEncodedContent(form)).Result.Content.ReadAsStringAsync().Result
    End Function

    ' Runs a local aiosmtpd on the port that Web.config names while the action runs; returns the mails it stored.
    Private Shared Function MailsDuring(ByVal action As Action) As String()
        ' A fresh temporary folder per call keeps mails from earlier tests out of the result.
        Dim box = Path.Combine(Directory.CreateTempSubdirectory("jobpro").FullName, "mail")
        Using smtp = Process.Start("/usr/bin/python3", "-m aiosmtpd -n -l 127.0.0.1:2525 -c aiosmtpd.handlers.Mailbox " & box)
            Try
                Dim listening = False
                ' Probes the port until it accepts a connection, so the action never posts before
                ' the server listens; if the process has exited, the Assert fails the test instead
                ' of looping forever.
                Do Until listening
                    Using probe As New TcpClient()
                        Try
                            probe.Connect("127.0.0.1", 2525)
                            listening = True
                        Catch ex As SocketException
                            Assert.False(smtp.HasExited, "aiosmtpd did not start")
                            Threading.Thread.Sleep(200)
                        End Try
                    End Using
                Loop
                action()
            Finally
                ' Runs even when the action or an assertion throws, so no listener stays on the
                ' port for later tests.
                smtp.Kill()
                smtp.WaitForExit()
            End Try
        End Using
        ' The Mailbox handler stores each message as one file in the maildir's new folder; the
        ' result holds one string per mail in file-listing order, so tests pick mails by content,
        ' not index.
        Return Directory.GetFiles(Path.Combine(box, "new")).Select(AddressOf File.ReadAllText).ToArray()
    End Function

    ' Both status labels: the thank-you line in the color, then the rest of the text.
    Private Shared Sub AssertStatus(ByVal page As String, ByVal color As String, ByVal rest As String)
        For Each label In {"lblStatusTop", "lblStatusBottom"}
            ' The pattern fixes the label id, its background color and the closing span, allows
            ' any text without "<" up to the sentence's period, and escapes rest so its tags and
            ' periods match literally.
            Assert.Matches("id=""" & label & """ style=""background-color:" & color & ";"">" &
                           "Thank you for submitting your organization [^<]+\." & Regex.Escape(rest) & "</span>", page)
        Next
    End Sub

    <Fact>
    Public Sub OpensWithEveryControlAndNoStatusLine()
        Dim page = http.GetStringAsync(Site.Url).Result
        ' Status labels must be absent before any submission; every other declared control must
        ' appear by id.
        For Each control As Match In DesignerControls
            Dim id = control.Groups(1).Value
            If id.StartsWith("lblStatus") Then
                Assert.DoesNotContain("id=""" & id & """", page)
            Else
                Assert.Contains("id=""" & id & """", page)
            End If
        Next
        Assert.Contains("<span id=""lblCompanyName"">Company Name:</span>", page)
        For Each list In {"rblIncludeMeAsAContact", "rblSendProviderEval", "rblSendProviderCopyOfFormInfo"}
            ' Each list must have some item prechecked with value Yes or No; \d allows any
            ' single-digit item index.
            Assert.Matches("<input id=""" & list & "_\d"" type=""radio"" name=""" & list & """ value=""(Yes|No)"" checked=""checked""", page)
        Next
    End Sub

    <Fact>
    Public Sub EachValidatorChecksTheBoxItFollowsAndFillsTheSummary()
        Dim page = http.GetStringAsync(Site.Url).Result
        Dim box As String = Nothing
        For Each control As Match In DesignerControls
            ' box tracks the latest TextBox in designer order, so each validator is checked
            ' against the box declared just before it.
            If control.Groups(2).Value = "TextBox" Then box = control.Groups(1).Value
            If control.Groups(2).Value.EndsWith("Validator") Then
                ' Matches the assignment in the emitted validator script, so the link is checked
                ' as the browser receives it.
                Assert.Contains(control.Groups(1).Value & ".controltovalidate = """ & box & """", page)
            End If
        Next

        ' An address without "@" should trip only the e-mail format validator.
        page = Submit("txtSubmitterEmail", "jane.doe.example")
        Dim summary = Regex.Match(page, "id=""ValidationSummary1""[^>]*>.*?(<ul>.*?</ul>)", RegexOptions.Singleline)
        ' The summary must hold exactly this one message, proving no other validator fired on the
        ' otherwise complete form.
        Assert.Equal("<ul><li>Your e-mail must be an e-mail address.</li></ul>", summary.Groups(1).Value)
    End Sub

    <Fact>
    Public Sub SubmissionMailsTheAdministratorOnly()
        Dim page As String = Nothing
        ' Assert.Single checks that exactly one mail was sent and returns it; page is captured
        ' from the lambda for the status check.
        Dim mail = Assert.Single(MailsDuring(Sub() page = Submit("txtContact2FirstName", "Bob")))
        ' The leading line feed anchors the header at a line start, so the Reply-To line cannot
        ' satisfy it.
        Assert.Contains(vbLf & "To: directory@jobpro.example", mail)
        Assert.Contains("Subject: JobPro Directory Update from Jane Doe", mail)
        Assert.Contains("Reply-To: ""Jane Doe"" <jane@doe.example>", mail)
        Assert.Contains("Content-Type: text/html", mail)
        ' The ampersand in the company name must arrive HTML-encoded.
        Assert.Contains("<br />Smith &amp; Sons<br />", mail)
        ' Contact 2 appears only because this test filled its first name;
        ' RequestedCopyGoesToTheSubmitter checks it is absent otherwise.
        Assert.Contains("Contact Person 2: <br />Bob, <br />", mail)
        Assert.Contains("Information Provider Requested Copy: No", mail)
        ' An empty rest means the label ends right after the thank-you sentence.
        AssertStatus(page, "LightGreen", "")
    End Sub

    <Fact>
    Public Sub RequestedCopyGoesToTheSubmitter()
        Dim mails = MailsDuring(Sub() Submit("rblSendProviderCopyOfFormInfo", "Yes"))
        ' With a copy requested, exactly two mails go out: the administrator's and the
        ' submitter's.
        Assert.Equal(2, mails.Length)
        Dim admin = Assert.Single(mails, Function(m) m.Contains("Subject: JobPro Directory Update from Jane Doe"))
        Assert.DoesNotContain("Contact Person 2", admin)
        Dim copy = Assert.Single(mails, Function(m) m.Contains(vbLf & "To: ""Jane Doe"" <jane@doe.example>"))
        Assert.Contains("Subject: Your JobPro Directory Submission", copy)
        Assert.Contains("Reply-To: directory@jobpro.example", copy)
        ' Two line feeds end the headers, so the body must start with this greeting.
        Assert.Contains(vbLf & vbLf & "<br /><br />Dear Jane Doe,<br /><br />Thank you", copy)
        Assert.Contains("Smith &amp; Sons", copy)
    End Sub

    <Fact>
    Public Sub WithoutMailTheSubmissionIsSavedToAppData()
        ' A unique name finds this submission's record even when the file holds earlier ones.
        Dim company = "Acme " & Guid.NewGuid().ToString("N")
        ' No SMTP listener runs during this test, so sending fails and the page reports the pink
        ' saved-but-not-mailed status.
        Dim page = Submit("txtCompanyName", company)
        AssertStatus(page, "LightPink", "<br />Your submission has been saved and the directory administrator " &
                     "will notify you when it is added.<br /><br />Error Mailing Form Content: Message could not be sent.")
        Dim saved = File.ReadAllText(Path.Combine(Site.Root, "src", "App_Data", "Submissions.txt"))
        ' The saved record joins the company name, first address line and city followed by " BC"
        ' with CRLF line breaks.
        Assert.Contains(company & vbCrLf & "1 Main St" & vbCrLf & "Vancouver BC", saved)
    End Sub

End Class
