<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Drives the started site over HTTP as a browser does.
Public Class Site
    Public Const Prefix As String = "ctl00$DoctorContentPlaceHolder$"
    Public Shared ReadOnly BaseUrl As String = If(Environment.GetEnvironmentVariable("PHARMACY_URL"), "http://127.0.0.1:8080")
    Public Shared ReadOnly Today As String = Date.Today.ToString("dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture)

    Private ReadOnly Client As New HttpClient(New HttpClientHandler With {.CookieContainer = New CookieContainer()}) With {.BaseAddress = New Uri(BaseUrl)}
    ' The page last served.
    Public Page As String

    ' Signs in through the stand-in, which sends the browser on to the screen.
    Public Function SignIn(userCode As String, userName As String, Optional hoCode As String = "H1", Optional sepCashColl As String = "N") As HttpResponseMessage
        Dim response = Client.GetAsync($"/Login.aspx?UserCode={userCode}&UserName={userName}&HoCode={hoCode}&PHCode=OU1&PHCounter=C1&SepCashColl={sepCashColl}").Result
        Page = response.Content.ReadAsStringAsync().Result
        Return response
    End Function

    ' Posts the form back with its inputs' values, the given ones (by control ID) and the event.
    Public Function PostBack(target As String, Optional argument As String = "", Optional values As Object = Nothing) As String
        Dim form As New Dictionary(Of String, String) From {{Prefix & "ddlBill", "ALL"}}
        For Each input As Match In Regex.Matches(Page, "<input [^>]*name=""([^""]+)""[^>]*>")
            If Not input.Value.Contains("type=""button""") Then form(input.Groups(1).Value) = WebUtility.HtmlDecode(Regex.Match(input.Value, "value=""([^""]*)""").Groups(1).Value)
        Next
        If values IsNot Nothing Then
            For Each field In values.GetType().GetProperties()
                form(Prefix & field.Name) = CStr(field.GetValue(values))
            Next
        End If
        form("__EVENTTARGET") = Prefix & target
        form("__EVENTARGUMENT") = argument
        Page = Client.PostAsync("/Pharmacy/Search.aspx", New FormUrlEncodedContent(form)).Result.Content.ReadAsStringAsync().Result
        Return Page
    End Function

    ' Presses Search with the given filters (empty dates mean today).
    Public Function Search(Optional filters As Object = Nothing) As String
        Return PostBack("btnShowData", values:=filters)
    End Function

    ' The value of an input, by its control ID.
    Public Function Value(id As String) As String
        Dim input = Regex.Match(Page, $"<input [^>]*name=""{Regex.Escape(Prefix & id)}""[^>]*>").Value
        Return WebUtility.HtmlDecode(Regex.Match(input, "value=""([^""]*)""").Groups(1).Value)
    End Function

    ' The bill serial numbers of the grid's rows, in order.
    Public Function Bills() As String()
        Return Regex.Matches(Page, "data-slno='([^']*)'").Select(Function(m) m.Groups(1).Value).ToArray()
    End Function

    ' The summary box's counts by their notes.
    Public Function Summary() As Dictionary(Of String, Integer)
        Return Regex.Matches(Page, "<div class='SummaryCount'>(\d+)</div>\s*<div class='SummaryNote'>([^<]+)</div>").ToDictionary(Function(m) m.Groups(2).Value.Trim(), Function(m) CInt(m.Groups(1).Value))
    End Function

    ' Calls the page method as the browser's PageMethods proxy does; returns its FAPost answer.
    Public Shared Function FAPost(billnum As String, bmdDate As String, opcslno As String, billmode As String, billtype As String) As String
        Dim body = Text.Json.JsonSerializer.Serialize(New With {.Billnum = billnum, .BmdDate = bmdDate, .Opcslno = opcslno, .Oucode = "OU1", .Billmode = billmode, .Billtype = billtype, .MhCode = "H1"})
        Using client As New HttpClient
            Dim answer = client.PostAsync(BaseUrl & "/Pharmacy/Search.aspx/GetFAPostvalidation", New StringContent(body, Text.Encoding.UTF8, "application/json")).Result.Content.ReadAsStringAsync().Result
            Return Text.Json.JsonDocument.Parse(answer).RootElement.GetProperty("d").GetProperty("FAPost").GetString()
        End Using
    End Function
End Class
