''' <summary>
''' One user's browser session on the page, as its own client drives it: the sign-in, the page,
''' and UpdatePanel postbacks (the ScriptManager's async form, with the form's fields as they
''' stand). Html is the last answer, Fields the form's fields after it.
''' </summary>
Public Class PageSession
    Public Const PagePath As String = "/Radiology/RadiologyResultDelivery.aspx?Module=RAD"
    Public Const Prefix As String = "ctl00$ContentPlaceHolder1$"
    Public Shared ReadOnly BaseUrl As String = If(Environment.GetEnvironmentVariable("SITE_URL"), "http://127.0.0.1:8080")

    Private ReadOnly _client As HttpClient
    Public ReadOnly Fields As New Dictionary(Of String, String)
    Public Html As String = ""

    Public Sub New(Optional ByVal followRedirects As Boolean = True)
        _client = New HttpClient(New HttpClientHandler With {.CookieContainer = New CookieContainer, .AllowAutoRedirect = followRedirects}) With {.BaseAddress = New Uri(BaseUrl)}
        ' As Chromium: ASP.NET renders the focus script only for a browser it knows.
        _client.DefaultRequestHeaders.Add("User-Agent", "Mozilla/5.0 (X11; Linux x86_64) AppleWebKit/537.36 (KHTML, like Gecko) Chrome/156.0.0.0 Safari/537.36")
    End Sub

    ''' <summary>Signs in on the sign-in stand-in, which returns to the page (query appended).</summary>
    Public Shared Function SignIn(Optional ByVal userCode As String = "U001", Optional ByVal hoCode As String = "HO1", Optional ByVal query As String = "") As PageSession
        Dim session As New PageSession
        session.Send(session._client.PostAsync("/Login.aspx?ReturnUrl=" & Uri.EscapeDataString(PagePath & query),
            New FormUrlEncodedContent(New Dictionary(Of String, String) From {{"UserCode", userCode}, {"UserName", "Test User " & userCode}, {"HoCode", hoCode}})))
        session.ReadInputs(session.Html)
        Return session
    End Function

    Public Function [Get](ByVal path As String) As HttpResponseMessage
        Return _client.GetAsync(path).Result
    End Function

    ''' <summary>
    ''' An UpdatePanel postback by the control target, with the fields changed first; names
    ''' without "$" are the page's controls.
    ''' </summary>
    Public Function Post(ByVal target As String, Optional ByVal changes As Dictionary(Of String, String) = Nothing) As PageSession
        If changes IsNot Nothing Then
            For Each change In changes
                Dim name As String = If(change.Key.Contains("$") OrElse change.Key.StartsWith("__"), change.Key, Prefix & change.Key)
                If change.Value Is Nothing Then Fields.Remove(name) Else Fields(name) = change.Value
            Next
        End If
        Dim form As New Dictionary(Of String, String)(Fields)
        form("ctl00$ScriptManager1") = Prefix & "Updatepanel1|" & Prefix & target
        form("__EVENTTARGET") = Prefix & target
        form("__EVENTARGUMENT") = ""
        form("__ASYNCPOST") = "true"
        Dim request As New HttpRequestMessage(HttpMethod.Post, PagePath) With {.Content = New FormUrlEncodedContent(form)}
        request.Headers.Add("X-MicrosoftAjax", "Delta=true")
        Send(_client.SendAsync(request))
        ReadDelta(Html)
        Return Me
    End Function

    Private Sub Send(ByVal response As Threading.Tasks.Task(Of HttpResponseMessage))
        Html = response.Result.EnsureSuccessStatusCode().Content.ReadAsStringAsync().Result
    End Sub

    ' The async answer: length|type|id|content| records; a panel's inputs and the hidden fields
    ' update the form.
    Private Sub ReadDelta(ByVal delta As String)
        Dim position As Integer = 0
        While position < delta.Length
            Dim lengthEnd As Integer = delta.IndexOf("|"c, position)
            Dim length As Integer = Integer.Parse(delta.Substring(position, lengthEnd - position))
            Dim typeEnd As Integer = delta.IndexOf("|"c, lengthEnd + 1)
            Dim idEnd As Integer = delta.IndexOf("|"c, typeEnd + 1)
            Dim type As String = delta.Substring(lengthEnd + 1, typeEnd - lengthEnd - 1)
            Dim content As String = delta.Substring(idEnd + 1, length)
            If type = "updatePanel" Then ReadInputs(content)
            If type = "hiddenField" Then Fields(delta.Substring(typeEnd + 1, idEnd - typeEnd - 1)) = content
            position = idEnd + 1 + length + 1
        End While
    End Sub

    Private Sub ReadInputs(ByVal markup As String)
        For Each input As Match In Regex.Matches(markup, "<input\b[^>]*>")
            Dim attributes As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            For Each attribute As Match In Regex.Matches(input.Value, "([\w:$-]+)\s*=\s*(?:""([^""]*)""|'([^']*)')")
                attributes(attribute.Groups(1).Value) = WebUtility.HtmlDecode(attribute.Groups(2).Value & attribute.Groups(3).Value)
            Next
            Dim name As String = Nothing, type As String = Nothing, value As String = Nothing
            If Not attributes.TryGetValue("name", name) Then Continue For
            attributes.TryGetValue("type", type)
            If Not attributes.TryGetValue("value", value) Then value = If(type = "checkbox", "on", "")
            Select Case type
                Case "checkbox", "radio"
                    If attributes.ContainsKey("checked") Then
                        Fields(name) = value
                    ElseIf type = "checkbox" OrElse (Fields.ContainsKey(name) AndAlso Fields(name) = value) Then
                        Fields.Remove(name)
                    End If
                Case "button", "submit"
                Case Else
                    Fields(name) = value
            End Select
        Next
    End Sub

    ''' <summary>The listed rows, as bill number-line/film code, sorted.</summary>
    Public Function Rows() As List(Of String)
        Return Regex.Matches(Html, "<input[^>]*class=""btnDelivery[^>]*>").Cast(Of Match).Select(
            Function(row) Regex.Match(row.Value, "data-bmno=""([^""]*)""").Groups(1).Value & "-" & Regex.Match(row.Value, "data-bmccnt=""([^""]*)""").Groups(1).Value & "/" & Regex.Match(row.Value, "data-filimcode=""([^""]*)""").Groups(1).Value).OrderBy(Function(row) row).ToList()
    End Function

    ''' <summary>The text of the page's control with that ID (a tile's count or a legend's badge).</summary>
    Public Function Text(ByVal id As String) As String
        Return Regex.Match(Html, "id=""ctl00_ContentPlaceHolder1_" & id & """[^>]*>([^<]*)<").Groups(1).Value.Trim
    End Function

    ''' <summary>The tiles' counts VVIP, VIP, IP, OP, Emergency and Total, then the badges VVIP, VIP, IP, OP, Emergency.</summary>
    Public Function Counts() As String
        Return String.Join(" ", {"divVvipReq", "divVipreq", "div1", "div2", "divEmerg", "divtotReq", "SpnVVip", "SpnVip", "SpnIp", "SpnOp", "SpnEmerg"}.Select(AddressOf Text))
    End Function

    ''' <summary>The form as it stands after Show with the range of dates.</summary>
    Public Function Show(ByVal fromDate As String, ByVal toDate As String) As PageSession
        Return Post("btnshow", New Dictionary(Of String, String) From {{"txtFdate", fromDate}, {"txtTdate", toDate}})
    End Function
End Class
