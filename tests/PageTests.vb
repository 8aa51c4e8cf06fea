''' <summary>The page's jobs over HTTP, through the site that start.sh serves, signed in to hospital code TP.</summary>
Public Class PageTests

    ''' <summary>
    ''' Both dates are in the page's dd/MM/yyyy form and are computed once for the class.
    ''' </summary>
    Private Shared ReadOnly Today As String = DateTime.Today.ToString("dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture)
    Private Shared ReadOnly Yesterday As String = DateTime.Today.AddDays(-1).ToString("dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture)
    ''' <summary>
    ''' The cookie container carries the session cookie from sign-in to later requests. Redirects
    ''' are not followed, so tests can read the 302 and its Location.
    ''' </summary>
    Private ReadOnly client As New HttpClient(New HttpClientHandler With {.CookieContainer = New CookieContainer, .AllowAutoRedirect = False}) With {
        .BaseAddress = New Uri(ConfigurationManager.AppSettings("SiteUrl"))}

    ''' <summary>
    ''' xUnit makes a new instance for each test, so each test rebuilds the TP rows. These are one
    ''' bill today at 10:00 and one five days old, which the ranges here leave out.
    ''' </summary>
    Public Sub New()
        Dim data As New TestData("TP")
        data.AddPatient("TP00000001", "IRA JONES")
        data.AddBill("800001", "TP00000001", DateTime.Today.AddHours(10), 1250.5D)
        data.AddBill("800002", "TP00000001", DateTime.Today.AddDays(-5), 99D)
    End Sub

    ''' <summary>
    ''' Posts the hospital code to the sign-in handler and checks that it sends the user back to
    ''' pageUrl. It then fetches that page with the session cookie.
    ''' </summary>
    Private Function SignIn(ByVal pageUrl As String) As String
        Dim response As HttpResponseMessage = client.PostAsync("/SignIn.aspx?ReturnUrl=" & Uri.EscapeDataString(pageUrl),
                                                               New FormUrlEncodedContent(New Dictionary(Of String, String) From {{"HoCode", "TP"}})).Result
        Assert.Equal(pageUrl, response.Headers.Location.OriginalString)
        Return client.GetStringAsync(pageUrl).Result
    End Function

    ''' <summary>A full-page postback of the form, as the button named by target sends it.</summary>
    Private Function PostBack(ByVal page As String, ByVal target As String, ByVal patientNo As String, ByVal billNo As String, ByVal fromDate As String, ByVal toDate As String, ByVal name As String) As String
        ' target goes in __EVENTTARGET so that the page raises that control's event. The other
        ' fields carry the boxes' typed values.
        Dim fields As New Dictionary(Of String, String) From {
            {"__EVENTTARGET", target}, {"__EVENTARGUMENT", ""}, {"txtPatientID", patientNo}, {"txtBillNo", billNo}, {"txtFrom", fromDate}, {"txtTo", toDate}, {"txtPatientName", name}}
        For Each hidden As String In {"__VIEWSTATE", "__EVENTVALIDATION"}
            ' Copies these fields from the page last rendered, because ASP.NET rejects a postback
            ' whose event validation does not match. The regex expects id before value, and a
            ' missing field is sent as "".
            fields(hidden) = Regex.Match(page, "id=""" & hidden & """ value=""([^""]*)""").Groups(1).Value
        Next
        ' Always posts to the page without a query string.
        Return client.PostAsync("/Collection/RefundRequest.aspx", New FormUrlEncodedContent(fields)).Result.Content.ReadAsStringAsync().Result
    End Function

    Private Shared Function Box(ByVal page As String, ByVal id As String) As String
        ' Finds the input whose name comes first in the tag and returns its value, or "" when
        ' there is no such tag or value.
        Return Regex.Match(Regex.Match(page, "<input name=""" & id & """[^>]*>").Value, "value=""([^""]*)""").Groups(1).Value
    End Function

    <Fact>
    Public Sub OpenAsksForSignInThenShowsTodayAndThePatient()
        Dim signedOut As HttpResponseMessage = client.GetAsync("/Collection/RefundRequest.aspx").Result
        ' A signed-out request gets a 302 to the sign-in page rather than the page itself.
        Assert.Equal(HttpStatusCode.Found, signedOut.StatusCode)
        Assert.StartsWith("/SignIn.aspx?ReturnUrl=", signedOut.Headers.Location.OriginalString)

        Dim page As String = SignIn("/Collection/RefundRequest.aspx?PT_NO=TP00000001")
        ' PT_NO fills the patient box and both dates default to today.
        Assert.Equal({"TP00000001", Today, Today}, {Box(page, "txtPatientID"), Box(page, "txtFrom"), Box(page, "txtTo")})
    End Sub

    <Fact>
    Public Sub SearchListsThePatientsBillsOfTheRange()
        ' The typed "tp1" must come back as the stored "TP00000001".
        Dim page As String = PostBack(SignIn("/Collection/RefundRequest.aspx"), "btSearch", "tp1", "", Yesterday, Today, "")
        Assert.Equal("TP00000001", Box(page, "txtPatientID"))
        Assert.Contains("800001", page)
        Assert.Contains("Dr.Test Doctor", page)
        Assert.Contains("1250.50", page)
        ' 800002 is five days old, before yesterday.
        Assert.DoesNotContain("800002", page)
    End Sub

    <Fact>
    Public Sub SearchWarnsOfAMissingOrReversedRangeAndOfNoRecords()
        Dim page As String = SignIn("/Collection/RefundRequest.aspx")
        ' With no from date the page warns and lists nothing.
        Dim missing As String = PostBack(page, "btSearch", "", "", "", Today, "")
        Assert.Contains("ShowError('Warning','Enter the from and to dates as dd/mm/yyyy')", missing)
        Assert.DoesNotContain("800002", missing)
        Dim reversed As String = PostBack(page, "btSearch", "", "", Today, Yesterday, "")
        Assert.Contains("ShowError('Warning','From date cannot be greater than to date')", reversed)
        Assert.DoesNotContain("800001", reversed)
        ' No patient is called NOBODY, so the range finds no record.
        Assert.Contains("ShowError('Warning','No records.')", PostBack(page, "btSearch", "", "", Yesterday, Today, "NOBODY"))
    End Sub

    <Fact>
    Public Sub ClearEmptiesTheBoxesAndListsTodaysBills()
        ' The boxes are full, including bill 800002, yet the result must show empty boxes and
        ' today's dates, listing only today's bill.
        Dim page As String = PostBack(SignIn("/Collection/RefundRequest.aspx"), "btnClear", "TP00000001", "800002", Yesterday, Yesterday, "IRA")
        Assert.Equal({"", "", "", Today, Today}, {Box(page, "txtPatientID"), Box(page, "txtBillNo"), Box(page, "txtPatientName"), Box(page, "txtFrom"), Box(page, "txtTo")})
        Assert.Contains("800001", page)
        Assert.DoesNotContain("800002", page)
    End Sub

End Class
