''' <summary>
''' Serves the site through the project's start.sh, on a copy of src/ whose database is new, so
''' that the tests' rows and the user's never meet.
''' </summary>
Public Class Site
    Implements IDisposable

    Public Const Address As String = "http://127.0.0.1:18080"
    Public Const PagePath As String = "/PharmacyStore/MedicineRequestApproval.aspx"
    ''' <summary>
    ''' Each Site gets its own temporary folder, made unique by a GUID and removed in Dispose.
    ''' </summary>
    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), "approval-site-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly server As Process

    Public Sub New()
        ' Four levels above the test output folder is taken as the project root that holds src and
        ' start.sh.
        Dim root = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", ".."))
        ' Only bin and web.config are copied, so App_Data starts empty.
        Directory.CreateDirectory(Path.Combine(folder, "App_Data"))
        Directory.CreateDirectory(Path.Combine(folder, "bin"))
        For Each file In Directory.GetFiles(Path.Combine(root, "src", "bin"))
            IO.File.Copy(file, Path.Combine(folder, "bin", Path.GetFileName(file)))
        Next
        IO.File.Copy(Path.Combine(root, "src", "web.config"), Path.Combine(folder, "web.config"))
        Dim start As New ProcessStartInfo("bash", Path.Combine(root, "start.sh")) With {.UseShellExecute = False}
        ' Address uses port 18080, so PORT must stay the same as that port.
        start.EnvironmentVariables("PORT") = "18080"
        start.EnvironmentVariables("FCGI_PORT") = "19000"
        start.EnvironmentVariables("SITE") = folder
        server = Process.Start(start)
        ' Polls once a second for up to three minutes, and gives up at once if the server process
        ' has exited.
        Dim deadline = Now.AddMinutes(3)
        Do
            Threading.Thread.Sleep(1000)
            If server.HasExited OrElse Now > deadline Then Throw New TimeoutException("The site did not start.")
            Try
                Using client As New HttpClient()
                    ' Login.aspx answers without a sign-in, so it works as the readiness probe;
                    ' while the server is not yet listening, .Result throws an AggregateException,
                    ' which is swallowed so that the loop tries again.
                    If client.GetAsync(Address & "/Login.aspx").Result.IsSuccessStatusCode Then Exit Do
                End Using
            Catch ex As AggregateException
            End Try
        Loop
    End Sub

    ''' <summary>Runs SQL on the site's database, with @p0, @p1 … as its values.</summary>
    Public Function Query(ByVal sql As String, ByVal ParamArray values() As Object) As DataTable
        Dim table As New DataTable
        ' Opens the site's database file directly, bypassing the site, with a new connection on
        ' each call.
        Using con As New SqliteConnection("Data Source=" & Path.Combine(folder, "App_Data", "pharmacy.db")), adapter As New SqliteDataAdapter(sql, con)
            For i = 0 To values.Length - 1
                ' Values are bound by position, so values(0) becomes @p0, values(1) becomes @p1,
                ' and so on.
                adapter.SelectCommand.Parameters.AddWithValue("@p" & i, values(i))
            Next
            ' UPDATE, DELETE and INSERT statements also run through Fill; a batch that ends with a
            ' SELECT returns that SELECT's rows.
            adapter.Fill(table)
        End Using
        Return table
    End Function

    ''' <summary>Empties the request table, then adds one request a description with its status.</summary>
    Public Function AddRequests(ByVal ParamArray requests()() As String) As Long()
        ' Each call starts from an empty table, so the repeater rows ctl01, ctl02 and onward
        ' follow the order of the given requests; with no arguments it only empties the table.
        Query("DELETE FROM MEDICINE_REQUEST")
        ' Each request is {description, status}; Dolo becomes sub brand "I-Dolo" and name "Brand
        ' Dolo" with a fixed date, and last_insert_rowid in the same batch returns the new
        ' NRN_SLNO.
        Return requests.Select(Function(r) CLng(Query("INSERT INTO MEDICINE_REQUEST (NRD_DATE, DOC_NAME, NRC_DESC, NRC_SUBBRAND, NRC_SUBBRAND_NAME, NRC_STATUS) " &
            "VALUES ('2026-12-01 10:30:00', 'Dr. Nair', @p0, 'I-' || @p0, 'Brand ' || @p0, @p1); SELECT last_insert_rowid()", r(0), r(1)).Rows(0)(0))).ToArray()
    End Function

    Public Function LogText() As String
        Dim log = Path.Combine(folder, "App_Data", "error.log")
        ' Gives an empty string until the first error creates the file, so comparing before and
        ' after works from the start.
        Return If(IO.File.Exists(log), IO.File.ReadAllText(log), "")
    End Function

    ''' <summary>A browser session, signed in through the sign-in stand-in when a user is given.</summary>
    Public Function NewClient(Optional ByVal userName As String = Nothing) As HttpClient
        ' Redirects are off so that tests see 302 responses themselves; the handler keeps cookies
        ' by default, so the session cookie from the sign-in carries over to later requests.
        Dim client As New HttpClient(New HttpClientHandler With {.AllowAutoRedirect = False}) With {.BaseAddress = New Uri(Address)}
        If userName IsNot Nothing Then
            ' These fixed values are the ones the Print test expects to find in the page's script.
            client.PostAsync("/Login.aspx", New FormUrlEncodedContent(New Dictionary(Of String, String) From {
                {"Username", userName}, {"UserCode", "U7"}, {"HoCode", "H1"}, {"MarginBased", "1"}})).Wait()
        End If
        Return client
    End Function

    Public Shared Function GetPage(ByVal client As HttpClient) As String
        ' GetStringAsync throws on a status that is not a success, so a redirect to sign-in fails
        ' the test here.
        Return client.GetStringAsync(PagePath).Result
    End Function

    ''' <summary>
    ''' Posts the page back as the UpdatePanel does, with the page's inputs, the button that posts and
    ''' the check boxes to tick (name ends such as "ctl01$chkAppprove"); returns the partial response.
    ''' </summary>
    Public Shared Function PostBack(ByVal client As HttpClient, ByVal page As String, ByVal button As String, ByVal ParamArray ticked() As String) As String
        Dim form As New Dictionary(Of String, String)
        ' Only named hidden and text inputs are posted, such as the view state and each row's
        ' hidden fields; check boxes are left out, so only those in the ticked list arrive as
        ' ticked.
        For Each input As Match In Regex.Matches(page, "<input [^>]*>")
            Dim attrs = Regex.Matches(input.Value, "(\w+)=""([^""]*)""").Cast(Of Match).ToDictionary(Function(a) a.Groups(1).Value, Function(a) Net.WebUtility.HtmlDecode(a.Groups(2).Value))
            If attrs.ContainsKey("name") AndAlso (attrs("type") = "hidden" OrElse attrs("type") = "text") Then form(attrs("name")) = If(attrs.ContainsKey("value"), attrs("value"), "")
        Next
        For Each box In ticked
            ' Adds the repeater's prefix, so "ctl01$chkAppprove" is posted as
            ' "rptMedApprovWiseSearch$ctl01$chkAppprove" with "on", the value a browser sends for
            ' a ticked box.
            form("rptMedApprovWiseSearch$" & box) = "on"
        Next
        ' The ScriptManager field, __ASYNCPOST and the X-MicrosoftAjax header make ASP.NET handle
        ' this as a partial postback from UpdatePanel1 and send back a delta rather than a full
        ' page.
        form("ScriptManager1") = "UpdatePanel1|" & button
        form("__EVENTTARGET") = button
        form("__ASYNCPOST") = "true"
        Dim request As New HttpRequestMessage(HttpMethod.Post, PagePath) With {.Content = New FormUrlEncodedContent(form)}
        request.Headers.Add("X-MicrosoftAjax", "Delta=true")
        Return client.SendAsync(request).Result.Content.ReadAsStringAsync().Result
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Stops the start.sh process and waits up to 30 seconds for it to end before the folder is
        ' deleted.
        Process.Start("kill", server.Id.ToString()).WaitForExit()
        server.WaitForExit(30000)
        Directory.Delete(folder, True)
    End Sub
End Class

''' <summary>
''' Every test class in the "site" collection shares one Site, started once, and xUnit runs these
''' classes one after another, not in parallel.
''' </summary>
<CollectionDefinition("site")>
Public Class SiteCollection
    Implements ICollectionFixture(Of Site)
End Class
