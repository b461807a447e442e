Imports System.Net
Imports System.Net.Http
Imports System.Text.RegularExpressions
Imports System.Web.Script.Serialization

''' <summary>
''' A browser's session on the site that scripts/serve.sh serves (SITE_URL, else localhost:8088):
''' it posts the page's form with all its fields and the checked radio, as a browser does.
''' </summary>
Public Class WebSite
    Public Const PagePath As String = "/Theatre/THPendingSurRequisition.aspx"
    Private Const Prefix As String = "ctl00$ContentPlaceHolder1$"
    Private ReadOnly client As HttpClient
    Public Property Html As String
    Public Property Url As Uri

    Public Sub New()
        client = New HttpClient(New HttpClientHandler With {.CookieContainer = New CookieContainer}) With {
            .BaseAddress = New Uri(If(Environment.GetEnvironmentVariable("SITE_URL"), "http://localhost:8088"))}
    End Sub

    Public Shared Function SignedIn(Optional ByVal hoCode As String = "MH") As WebSite
        Dim site As New WebSite
        site.Open("/SignIn.aspx")
        site.Send("/SignIn.aspx", New Dictionary(Of String, String) From {
            {"__VIEWSTATE", site.Field("__VIEWSTATE")}, {"__EVENTVALIDATION", site.Field("__EVENTVALIDATION")},
            {"txtUserCode", "U1"}, {"txtHoCode", hoCode}, {"btnSignIn", "Sign in"}})
        Return site
    End Function

    Public Function Open(ByVal path As String) As String
        Return Receive(client.GetAsync(path).Result)
    End Function

    Private Function Send(ByVal path As String, ByVal fields As Dictionary(Of String, String)) As String
        Return Receive(client.PostAsync(path, New FormUrlEncodedContent(fields)).Result)
    End Function

    Private Function Receive(ByVal response As HttpResponseMessage) As String
        Url = response.RequestMessage.RequestUri
        Html = response.Content.ReadAsStringAsync().Result
        Return Html
    End Function

    ''' <summary>
    ''' Posts the form back through the named control, with the fields changed in name, value pairs.
    ''' Names without a "$" are the page's own controls; "Summery" names the checked radio.
    ''' </summary>
    Public Function PostBack(ByVal control As String, ByVal ParamArray changes() As String) As String
        Dim fields As Dictionary(Of String, String) = FormFields()
        For i As Integer = 0 To changes.Length - 1 Step 2
            fields(FullName(changes(i))) = changes(i + 1)
        Next
        If control = "btnSearch" Then
            fields(FullName(control)) = "Search [Alt+R]"
        Else
            fields("__EVENTTARGET") = FullName(control)
        End If
        Return Send(PagePath, fields)
    End Function

    Private Shared Function FullName(ByVal name As String) As String
        Return If(name.StartsWith("__") OrElse name.StartsWith("ctl00$"), name, Prefix & name)
    End Function

    Private Function FormFields() As Dictionary(Of String, String)
        Dim fields As New Dictionary(Of String, String)
        For Each tag As Match In Regex.Matches(Html, "<input\b[^>]*>")
            Dim type As String = Attribute(tag.Value, "type")
            Dim name As String = Attribute(tag.Value, "name")
            If name Is Nothing OrElse {"submit", "button", "image"}.Contains(type) Then Continue For
            If (type = "radio" OrElse type = "checkbox") AndAlso Not tag.Value.Contains("checked") Then Continue For
            fields(name) = If(Attribute(tag.Value, "value"), If(type = "radio", "on", ""))
        Next
        For Each tag As Match In Regex.Matches(Html, "<select\b([^>]*)>(.*?)</select>", RegexOptions.Singleline)
            Dim options As MatchCollection = Regex.Matches(tag.Groups(2).Value, "<option\b[^>]*>")
            Dim chosen = options.Cast(Of Match).FirstOrDefault(Function(o) o.Value.Contains("selected"))
            fields(Attribute(tag.Groups(1).Value, "name")) = Attribute(If(chosen, options(0)).Value, "value")
        Next
        For Each tag As Match In Regex.Matches(Html, "<textarea\b([^>]*)>(.*?)</textarea>", RegexOptions.Singleline)
            fields(Attribute(tag.Groups(1).Value, "name")) = WebUtility.HtmlDecode(tag.Groups(2).Value)
        Next
        Return fields
    End Function

    Private Shared Function Attribute(ByVal tag As String, ByVal name As String) As String
        Dim found As Match = Regex.Match(tag, "\s" & name & "\s*=\s*(""([^""]*)""|'([^']*)')", RegexOptions.IgnoreCase)
        Return If(found.Success, WebUtility.HtmlDecode(found.Groups(2).Value & found.Groups(3).Value), Nothing)
    End Function

    ''' <summary>The value of a form field of the page.</summary>
    Public Function Field(ByVal name As String) As String
        Return FormFields()(FullName(name))
    End Function

    ''' <summary>The trimmed text of the page's element with that server ID.</summary>
    Public Function Text(ByVal id As String) As String
        Dim found As Match = Regex.Match(Html, "id=""ctl00_ContentPlaceHolder1_" & id & """[^>]*>([^<]*)<")
        Return If(found.Success, found.Groups(1).Value.Trim(), Nothing)
    End Function

    ''' <summary>The SR_SLNOUQ of the listed rows, sorted: Mono's DataTable.Select does not keep the query's order.</summary>
    Public Function Rows() As String()
        Return Regex.Matches(Html, "data-uniquesrslno='([^']*)'").Cast(Of Match).Select(Function(m) m.Groups(1).Value).Distinct().OrderBy(Function(id) id).ToArray()
    End Function

    ''' <summary>The markup of the listed row with that SR_SLNOUQ.</summary>
    Public Function Row(ByVal slnoUq As String) As String
        Return Regex.Split(Html, "<tr>").First(Function(part) part.Contains("data-uniquesrslno='" & slnoUq & "'"))
    End Function

    ''' <summary>The name of a row's field, found through the row's hidsr_slno.</summary>
    Public Function RowField(ByVal srSlno As String, ByVal field As String) As String
        Dim found As Match = Regex.Match(Html, "name=""([^""]*)hidsr_slno""[^>]*value=""" & srSlno & """")
        Return found.Groups(1).Value & field
    End Function

    ''' <summary>Calls the page method LoadAjax with these keys and returns its answer.</summary>
    Public Function LoadAjax(ByVal ParamArray pairs() As String) As String
        Dim paramData As New Dictionary(Of String, String)
        For i As Integer = 0 To pairs.Length - 1 Step 2
            paramData(pairs(i)) = pairs(i + 1)
        Next
        Dim serializer As New JavaScriptSerializer
        Dim body As New StringContent(serializer.Serialize(New Dictionary(Of String, Object) From {{"paramData", paramData}}),
                                      System.Text.Encoding.UTF8, "application/json")
        Dim answer As String = client.PostAsync(PagePath & "/LoadAjax", body).Result.Content.ReadAsStringAsync().Result
        Return CStr(serializer.Deserialize(Of Dictionary(Of String, Object))(answer)("d"))
    End Function
End Class
