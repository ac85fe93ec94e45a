''' <summary>Saving the ticked statuses, with the page's checks.</summary>
<Collection("site")>
Public Class SaveTests
    Private ReadOnly site As Site

    Public Sub New(ByVal site As Site)
        Me.site = site
    End Sub

    ''' <summary>
    ''' Returns status, cancel flag and sub brand joined by slashes, with "-" for a null status or
    ''' flag; for example an approved Dolo gives "Y/N/I-Dolo".
    ''' </summary>
    Private Function Status(ByVal slno As Long) As String
        Dim row = site.Query("SELECT IFNULL(NRC_STATUS, '-') || '/' || IFNULL(NRC_CANCEL, '-') || '/' || NRC_SUBBRAND FROM MEDICINE_REQUEST WHERE NRN_SLNO = @p0", slno).Rows(0)
        Return CStr(row(0))
    End Function

    <Fact>
    Public Sub SaveStoresApprovedRejectedAndPending()
        Dim ids = site.AddRequests({"Dolo", Nothing}, {"Amoxil", Nothing}, {"Crocin", Nothing}, {"Zinetac", Nothing})
        Dim client = site.NewClient("asha")

        ' Row 1 is approved, row 2 rejected, row 3 kept pending, and row 4 is left without a tick.
        Dim result = Site.PostBack(client, Site.GetPage(client), "btnSave", "ctl01$chkAppprove", "ctl02$chekRejected", "ctl03$chkPending")

        ' Approval stores cancel N, rejection stores cancel Y, pending stores P with cancel N, and
        ' the unticked row keeps its nulls.
        Assert.Equal("Y/N/I-Dolo", Status(ids(0)))
        Assert.Equal("N/Y/I-Amoxil", Status(ids(1)))
        Assert.Equal("P/N/I-Crocin", Status(ids(2)))
        Assert.Equal("-/-/I-Zinetac", Status(ids(3)))
        Assert.Contains("ShowError('Information','Medicine Saved')", result)
        ' The pending list is reloaded after the save: approved and rejected rows drop out, while
        ' the pending row and the untouched row stay.
        Dim pending = result.Substring(0, result.IndexOf("tblApproved"))
        Assert.DoesNotContain("Dolo", pending)
        Assert.DoesNotContain("Amoxil", pending)
        Assert.Matches("ctl01\$chkPending""[^>]*checked=""checked""", pending)
        Assert.Contains("Zinetac", pending)
    End Sub

    <Fact>
    Public Sub TwoBoxesOnARowSaveNothing()
        Dim ids = site.AddRequests({"Dolo", Nothing}, {"Amoxil", Nothing})
        Dim client = site.NewClient("asha")

        ' Row 2 has two boxes ticked, and the whole save is refused, including row 1, which on its
        ' own is valid.
        Dim result = Site.PostBack(client, Site.GetPage(client), "btnSave", "ctl01$chkAppprove", "ctl02$chkAppprove", "ctl02$chekRejected")

        Assert.Contains("ShowError('Warning','Multiple selection for status is not allowed ')", result)
        Assert.Equal("-/-/I-Dolo", Status(ids(0)))
        ' After the warning, row 2's boxes come back unticked.
        Assert.DoesNotMatch("ctl02\$(chkAppprove|chekRejected)""[^>]*checked", result)
    End Sub

    <Fact>
    Public Sub NoBoxTickedSavesNothing()
        Dim ids = site.AddRequests({"Dolo", "P"})
        Dim client = site.NewClient("asha")

        Dim result = Site.PostBack(client, Site.GetPage(client), "btnSave")

        Assert.Contains("ShowError('Warning','Select any item status ')", result)
        Assert.Equal("P/-/I-Dolo", Status(ids(0)))

        ' With no pending request listed there is no box to focus: the same warning, and no error.
        site.AddRequests()
        ' The log is read before the second postback, so an equal log afterwards shows that no
        ' exception was written.
        Dim log = site.LogText()
        result = Site.PostBack(client, Site.GetPage(client), "btnSave")
        Assert.Contains("ShowError('Warning','Select any item status ')", result)
        Assert.Equal(log, site.LogText())
    End Sub

    <Fact>
    Public Sub RequestGoneMeanwhileFailsAndSavesNothing()
        Dim ids = site.AddRequests({"Dolo", Nothing}, {"Amoxil", Nothing})
        Dim client = site.NewClient("asha")
        Dim page = Site.GetPage(client)
        ' The row is deleted after the page was fetched, so its update changes no row;
        ' UpdateMedApproval throws and rolls back, which also undoes Dolo's update.
        site.Query("DELETE FROM MEDICINE_REQUEST WHERE NRN_SLNO = @p0", ids(1))

        Dim result = Site.PostBack(client, page, "btnSave", "ctl01$chkAppprove", "ctl02$chkAppprove")

        Assert.Contains("ShowError('Warning','Medicine approval Failed')", result)
        Assert.Equal("-/-/I-Dolo", Status(ids(0)))
    End Sub

    <Fact>
    Public Sub ExceptionIsLoggedAndKeepsTicks()
        Dim ids = site.AddRequests({"Dolo", Nothing})
        Dim client = site.NewClient("asha")
        ' The hidden row number of the first row is replaced with "x", which cannot be read as a
        ' number; the test expects this to end in the "Save Failed" error logged under
        ' btnSave_ServerClick.
        Dim page = Regex.Replace(Site.GetPage(client), "(hidnrnslno_0"" type=""hidden"" value="")\d+", "$1x")

        Dim result = Site.PostBack(client, page, "btnSave", "ctl01$chkAppprove")

        Assert.Contains("ShowError('Error','Save Failed')", result)
        Assert.Contains("btnSave_ServerClick", site.LogText())
        Assert.Equal("-/-/I-Dolo", Status(ids(0)))
        Assert.Matches("ctl01\$chkAppprove""[^>]*checked=""checked""", result)
    End Sub
End Class
