' The built and hosted screen as a signed-in user opens it.
Public Class OpenScreenTests
    Public Sub New()
        Db.Reset()
    End Sub

    <Fact>
    Public Sub SignedInUserOpensTheScreen()
        Dim site As New Site
        ' The sign-in request follows the redirect, so the response and Page are the search screen
        ' itself.
        Dim response = site.SignIn("U1", "ANNE", sepCashColl:="Y")
        Assert.Equal(HttpStatusCode.OK, response.StatusCode)
        ' RequestMessage holds the final request after the redirect.
        Assert.Equal("/Pharmacy/Search.aspx", response.RequestMessage.RequestUri.AbsolutePath)
        For Each field In {"txtFDate", "txtTDate", "txtBillno", "txtPatientNo", "txtPatientName", "ddlBill", "txtItem", "txtDoctor", "txtPhNo", "txtUser", "btnShowData"}
            ' Server controls sit inside the master page placeholder, so every form field name
            ' carries Prefix.
            Assert.Contains($"name=""{Site.Prefix}{field}""", site.Page)
        Next
        ' The session's values stand inside their script strings: the view's pieces line up.
        Assert.Contains("var SepCashColl = 'Y';", site.Page)
        Assert.Matches("var HoCode = 'H1';", site.Page)
        Assert.Matches("var MhCode = 'H1';\s+var OuCode = 'OU1';", site.Page)
        Assert.Contains($"$('#spnToday').text('{Date.Today.ToString("dd MMM yyyy", Globalization.CultureInfo.InvariantCulture)}');", site.Page)
        Assert.Matches("</script>\s*</head>", site.Page)
        ' The selected-date input starts at today.
        Assert.Matches($"id=""txtSelectedDate"" value='\s*{Site.Today}' />", site.Page)
        Assert.Matches("<td style=""width: 6%;"">\s*<span id=""\w+_Span1""", site.Page)
        Assert.Matches("<h1 nowrap class=""Label"">Patient Name</h1>\s*<h1 id=""\w+_name""", site.Page)
        ' An empty grid (its header alone) and the empty summary box.
        Assert.Contains(">Bill Date</th>", site.Page)
        Assert.Empty(site.Bills())
        ' Before any search, the summary box has no counts.
        Assert.Contains("<div class='SummaryMain'></div>", site.Page)
        Assert.Empty(site.Summary())
    End Sub

    <Fact>
    Public Sub ViewAndCancelRightsSetTheirHiddenInputs()
        Db.Grant("U1", "ALLOW_VIEW_BILL", "ALLOW_BILL_CANCEL")
        Dim allowed As New Site
        allowed.SignIn("U1", "ANNE")
        Assert.Matches("id=""\w+_hidViewRight"" type=""hidden"" value=""Y""", allowed.Page)
        Assert.Matches("id=""\w+_hidDelRight"" type=""hidden"" value=""Y""", allowed.Page)
        Dim other As New Site
        other.SignIn("U2", "BOB")
        ' With no rights, the hidden inputs are rendered with no value attribute.
        Assert.Matches("id=""\w+_hidViewRight"" type=""hidden"" />", other.Page)
        Assert.Matches("id=""\w+_hidDelRight"" type=""hidden"" />", other.Page)
    End Sub

    <Fact>
    Public Sub RequestWithoutSessionIsSentToSignIn()
        ' Turning off automatic redirects lets the test see the 302 itself. A new client sends no
        ' session cookie, so the request has no UserCode.
        Using client As New HttpClient(New HttpClientHandler With {.AllowAutoRedirect = False})
            Dim response = client.GetAsync(Site.BaseUrl & "/Pharmacy/Search.aspx").Result
            Assert.Equal(HttpStatusCode.Found, response.StatusCode)
            ' The ~/ path resolves to /Login.aspx at the site root.
            Assert.Equal("/Login.aspx", response.Headers.Location.OriginalString)
        End Using
    End Sub
End Class
