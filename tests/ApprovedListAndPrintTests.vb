''' <summary>The approved list that btnLoadAppr loads, and what Print is given.</summary>
<Collection("site")>
Public Class ApprovedListAndPrintTests
    Private ReadOnly site As Site

    Public Sub New(ByVal site As Site)
        Me.site = site
    End Sub

    <Fact>
    Public Sub LoadApprovedShowsRequestApprovedSincePageOpened()
        Dim ids = site.AddRequests({"Dolo", Nothing}, {"Amoxil", Nothing})
        Dim client = site.NewClient("asha")
        Dim page = Site.GetPage(client)
        ' The approval is made after the page was fetched, so this only passes if btnLoadAppr
        ' reads the approved list again from the database.
        site.Query("UPDATE MEDICINE_REQUEST SET NRC_STATUS = 'Y' WHERE NRN_SLNO = @p0", ids(1))

        Dim result = Site.PostBack(client, page, "btnLoadAppr", "ctl01$chkAppprove")

        ' Only the text after tblApproved is searched, so Amoxil must appear in the approved list,
        ' and the first row's approve box must come back ticked.
        Assert.Contains("Amoxil", result.Substring(result.IndexOf("tblApproved")))
        Assert.Matches("ctl01\$chkAppprove""[^>]*checked=""checked""", result)
    End Sub

    <Fact>
    Public Sub PrintGetsUserValuesAndHmsPath()
        site.Query("UPDATE HOSPITAL_SETTINGS SET HS_HMSPATH = @p0", "http://127.0.0.1:18080/hms/")
        Try
            Dim page = Site.GetPage(site.NewClient("meera"))

            ' Expects the sign-in values that NewClient posts for meera (U7, H1, MarginBased 1) to
            ' be written into the Print script.
            Assert.Contains("aspx?MarginBased=1' + ""&Session=&Uname="" + 'meera' + '&Us_Code=' + 'U7' + '&HoCode=' + 'H1';", page)
            Assert.Matches("id=""hdnHmsPath"" type=""hidden"" value=""http://127.0.0.1:18080/hms/""", page)
        Finally
            ' Puts back the "/" path so that later tests on the shared site see the default.
            site.Query("UPDATE HOSPITAL_SETTINGS SET HS_HMSPATH = '/'")
        End Try
    End Sub
End Class
