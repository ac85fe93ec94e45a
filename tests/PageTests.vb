''' <summary>Opening the page: sign-in, the pending and the approved lists, Print.</summary>
<Collection("site")>
Public Class PageTests
    Private ReadOnly site As Site

    Public Sub New(ByVal site As Site)
        Me.site = site
    End Sub

    <Fact>
    Public Sub ListsPendingAndApprovedRequests()
        ' A null status and "P" are both pending, "Y" is approved, and "N" is rejected and belongs
        ' in neither list.
        site.AddRequests({"Dolo", Nothing}, {"Amoxil", "P"}, {"Crocin", "Y"}, {"Zinetac", "N"})
        Dim page = Site.GetPage(site.NewClient("asha"))
        ' Text before tblApproved stands for the pending list and text after it for the approved
        ' list.
        Dim pending = page.Substring(0, page.IndexOf("tblApproved"))
        Dim approved = page.Substring(page.IndexOf("tblApproved"))

        Assert.Contains("Dolo", pending)
        Assert.Contains("Amoxil", pending)
        Assert.DoesNotContain("Crocin", pending)
        Assert.DoesNotContain("Zinetac", page)
        Assert.Contains("Crocin", approved)
        ' AddRequests stores 2026-12-01, so the pending list must show the date day first.
        Assert.Contains("01/12/2026", pending)
        ' ctl01 is the first repeater row, Dolo with no status, and its pending box is unticked;
        ' ctl02, Amoxil with status P, has it ticked.
        Assert.Matches("ctl01\$chkPending""[^>]*class=""childcheck2"" />", pending)
        Assert.Matches("ctl02\$chkPending""[^>]*checked=""checked""", pending)
        Assert.DoesNotMatch("id=""btnPrint""[^>]*disabled", page)
    End Sub

    <Fact>
    Public Sub NoPendingRequestLeavesListEmptyAndPrintDisabled()
        site.AddRequests({"Crocin", "Y"})
        Dim page = Site.GetPage(site.NewClient("asha"))

        Assert.DoesNotContain("chkAppprove", page)
        Assert.Matches("id=""btnPrint""[^>]*disabled=""disabled""", page)
    End Sub

    <Fact>
    Public Sub WithoutSignInGoesToSignInPage()
        ' No user is signed in and redirects are not followed, so the 302 that CheckSession sends
        ' is seen directly.
        Dim response = site.NewClient().GetAsync(Site.PagePath).Result

        Assert.Equal(Net.HttpStatusCode.Found, response.StatusCode)
        Assert.Equal("/Login.aspx", response.Headers.Location.OriginalString)
    End Sub
End Class
