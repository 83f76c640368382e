' End-to-end tests of the Store Issue List jobs against the sample data of src/App_Data.
Public Class StoreIssueListTests
    ''' <summary>
    ''' xUnit builds a new class instance for each test, so each test has its own Site and cookie
    ''' container, and therefore its own session. Counter changes do not carry over between tests.
    ''' </summary>
    Private ReadOnly site As New Site()

    <Fact>
    Public Sub OpeningTheListShowsTodaysIssuesOfTheStoreCounter()
        Dim page = site.GetPage()
        Assert.Equal({"SI/1001", "SI/1002", "SI/1003", "SI/1004"}, Site.IssueNumbers(page))
        Assert.Equal({2, 1, 1, 4}, Site.Counts(page))
        Assert.Contains("$('#lblToday').text('" & Date.Today.ToString("dd MMM yyyy", Globalization.CultureInfo.InvariantCulture) & "')", page)
        Assert.Contains("var storeCounter = '1';", page)
        Assert.Contains("<th id=""hospitalCodeHead"" class='HIDEHOS'", page)
        Assert.Contains("<span style='color: #037EEA;'>Surgical Store</span>", page)
        Assert.DoesNotContain("<span style='color: #037EEA;'>IP Pharmacy</span>", page)
    End Sub

    <Fact>
    Public Sub SearchListsAndCountsTheIssuesOfTheDateRange()
        Dim page = site.GetPage()
        ' btnShow as the event target fires its ServerClick. The view state comes from the page
        ' first fetched.
        Dim earlier = site.PostBack(page, Site.Prefix & "btnShow", "txtFrmDate", Site.DaysAgo(7), "txtToDate", Site.DaysAgo(1))
        Assert.Equal({"SI/0998", "SI/0997"}, Site.IssueNumbers(earlier))
        Assert.Equal({1, 1, 0, 2}, Site.Counts(earlier))
        ' A range with no issues still writes zero into every box rather than leaving them blank.
        Dim empty = site.PostBack(page, Site.Prefix & "btnShow", "txtFrmDate", Site.DaysAgo(30), "txtToDate", Site.DaysAgo(20))
        Assert.Empty(Site.IssueNumbers(empty))
        Assert.Equal({0, 0, 0, 0}, Site.Counts(empty))
    End Sub

    <Fact>
    Public Sub SummaryBoxesListTheirSetAndKeepTheCounts()
        Dim page = site.GetPage()
        Dim today = Site.DaysAgo(0)
        ' Radio buttons are not picked up from the page, so the checked one is posted as the
        ' Summery group's value.
        Dim requests = site.PostBack(page, Site.Prefix & "btnShow", "txtFrmDate", today, "txtToDate", today, "Summery", "radRequest")
        Assert.Equal({"SI/1002"}, Site.IssueNumbers(requests))
        ' The counts are unchanged even though only the request issue is listed.
        Assert.Equal({2, 1, 1, 4}, Site.Counts(requests))
        Dim cancelled = site.PostBack(page, Site.Prefix & "btnShow", "txtFrmDate", today, "txtToDate", today, "Summery", "radCancelled")
        Assert.Equal({"SI/1003"}, Site.IssueNumbers(cancelled))
    End Sub

    <Fact>
    Public Sub ItemSearchOffersTheCountersItemsAndFiltersTheList()
        Assert.Equal("{""d"":[{""code"":""P001"",""name"":""Paracetamol 500mg Tab""}]}",
                     site.CallPageMethod("GetItems", "{""counter"":1,""prefix"":""para""}"))
        ' The same prefix returns nothing on counter 2, because the item was never issued from it.
        Assert.Equal("{""d"":[]}", site.CallPageMethod("GetItems", "{""counter"":2,""prefix"":""para""}"))
        Assert.Equal("{""d"":[]}", site.CallPageMethod("GetItems", "{""counter"":1,""prefix"":""xyz""}"))
        Dim today = Site.DaysAgo(0)
        Dim page = site.PostBack(site.GetPage(), Site.Prefix & "btnShow", "txtFrmDate", today, "txtToDate", today,
                                 "txtItemSearch", "Paracetamol 500mg Tab", "hdnItemcode", "P001")
        Assert.Equal({"SI/1001", "SI/1003"}, Site.IssueNumbers(page))
        ' The item code filters in SQL, so the counts shrink with the list: 1 direct, 0 request, 1
        ' cancelled.
        Assert.Equal({1, 0, 1, 2}, Site.Counts(page))
    End Sub

    <Fact>
    Public Sub ViewReturnsTheIssuesItemLines()
        Assert.Equal("{""d"":[{""item"":""Cetirizine 10mg Tab"",""qty"":50.00,""rate"":2.00,""amount"":100.0000}," &
                     "{""item"":""Paracetamol 500mg Tab"",""qty"":100.00,""rate"":1.50,""amount"":150.0000}]}",
                     site.CallPageMethod("GetIssueItems", "{""sicslno"":1}"))
        ' An unknown issue number gives an empty array, not an error.
        Assert.Equal("{""d"":[]}", site.CallPageMethod("GetIssueItems", "{""sicslno"":999}"))
    End Sub

    <Fact>
    Public Sub ChangingTheStoreCounterListsThatStoreAndKeepsIt()
        ' An empty event target still raises ServerChange, because the posted value differs from
        ' the one kept in view state.
        Dim changed = site.PostBack(site.GetPage(), "", "btnCounterChange", "2")
        Assert.Equal({"SS/2001"}, Site.IssueNumbers(changed))
        ' A plain GET on the same client keeps the session cookie, so counter 2 is still in use.
        Dim reloaded = site.GetPage()
        Assert.Equal({"SS/2001"}, Site.IssueNumbers(reloaded))
        Assert.Contains("<option selected=""selected"" value=""2"">Surgical Store</option>", reloaded)
    End Sub
End Class
