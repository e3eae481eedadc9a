''' <summary>
''' Does with a Web Forms page what a browser without JavaScript does, and no more: keeps cookies, follows redirects,
''' sends the form back with its hidden fields and current values, clicks buttons, image buttons, links and
''' AutoPostBack lists, uploads files as multipart. Controls are found by their server ID, the last part of their name.
''' </summary>
Public Class Browser
    ''' <summary>
    ''' Relative paths given to Open are resolved against this base. SITE_URL overrides it.
    ''' </summary>
    Public Shared ReadOnly Site As New Uri(If(Environment.GetEnvironmentVariable("SITE_URL"), "http://127.0.0.1:18080/"))
    ''' <summary>
    ''' The CookieContainer keeps the session cookie between requests, and the default handler
    ''' follows redirects.
    ''' </summary>
    ReadOnly Http As New HttpClient(New HttpClientHandler With {.CookieContainer = New CookieContainer}) With {.Timeout = TimeSpan.FromSeconds(90)}
    ''' <summary>
    ''' Maps a file input's name to the chosen file name and bytes. Only the next Submit sends them,
    ''' and it then clears the map.
    ''' </summary>
    ReadOnly Files As New Dictionary(Of String, Tuple(Of String, Byte()))
    Public Url As Uri
    Public Html As String
    ''' <summary>
    ''' Url, Html and Doc always describe the last response; every Send replaces all three.
    ''' </summary>
    Public Doc As IHtmlDocument

    Public Function Open(path As String) As Browser
        Return Send(New HttpRequestMessage(HttpMethod.Get, New Uri(Site, path)))
    End Function

    ''' <summary>Opens a fresh browser and logs in through validar.aspx, starting from the page asked for.</summary>
    Public Shared Function LogIn(user As String, password As String, Optional page As String = "Default.3.aspx") As Browser
        Dim b As New Browser
        ' The first page is opened before logging in so the login form's fields come from whatever
        ' that request ends on.
        b.Open(page)
        b.Type("TXTUsuario", user).Type("TXTClave", password).Click("BTNAceptar")
        Return b
    End Function

    ''' <summary>The page's visible text, whitespace folded.</summary>
    Public ReadOnly Property Text As String
        Get
            ' Only text nodes whose direct parent is not a script are kept. They are joined
            ' without adding separators, and each run of whitespace becomes one space.
            Return Regex.Replace(String.Concat(Doc.Body.GetDescendants().OfType(Of IText).Where(Function(t) t.ParentElement.LocalName <> "script").Select(Function(t) t.Data)), "\s+", " ")
        End Get
    End Property

    Public ReadOnly Property Path As String
        Get
            Return Url.AbsolutePath.TrimStart("/"c)
        End Get
    End Property

    ''' <summary>The control with server ID id (optionally the one in the table row whose text holds row).</summary>
    Public Function Find(id As String, Optional row As String = Nothing) As IElement
        ' Returns the first match in document order. If row is given, only controls whose
        ' innermost enclosing tr contains that text are considered. The exception carries the page
        ' text to help diagnose a failure.
        Dim found = Doc.QuerySelectorAll("[name],[id]").Where(Function(e) Matches(e, id) AndAlso (row Is Nothing OrElse RowOf(e)?.TextContent.Contains(row))).ToList()
        If found.Count = 0 Then Throw New Xunit.Sdk.XunitException($"no control {id} {row} in {Path}: {Text}")
        Return found(0)
    End Function

    ''' <summary>Whether the control is rendered and not hidden by its style (as the popups are).</summary>
    Public Function Shown(id As String) As Boolean
        ' Only an inline display:none on the control itself counts; classes and hidden ancestors
        ' are not checked.
        Return Has(id) AndAlso Not Regex.IsMatch(If(Find(id).GetAttribute("style"), ""), "display:\s*none")
    End Function

    Public Function Has(id As String, Optional row As String = Nothing) As Boolean
        Return Doc.QuerySelectorAll("[name],[id]").Any(Function(e) Matches(e, id) AndAlso (row Is Nothing OrElse RowOf(e)?.TextContent.Contains(row)))
    End Function

    Shared Function Matches(e As IElement, id As String) As Boolean
        Dim n = If(e.GetAttribute("name"), "")
        ' A control's name is its UniqueID, so "ctl00$Main$TXTHotel" matches TXTHotel. The "$"
        ' prefix stops "XTXTHotel" from matching.
        If n = id OrElse n.EndsWith("$" & id) Then Return True
        Dim i = If(e.GetAttribute("id"), "")
        ' The id is consulted only for elements without a name. A "_id_N" ending matches list
        ' items such as "ctl00_RCategoria_3".
        Return n = "" AndAlso (i = id OrElse i.EndsWith("_" & id) OrElse Regex.IsMatch(i, "_" & id & "_\d+$"))
    End Function

    ''' <summary>The innermost table row around e.</summary>
    Public Shared Function RowOf(e As IElement) As IElement
        Dim p = e.ParentElement
        While p IsNot Nothing AndAlso p.LocalName <> "tr"
            p = p.ParentElement
        End While
        ' Returns Nothing when e is not inside any table row.
        Return p
    End Function

    ''' <summary>The rows of the grid with server ID grid whose text holds text.</summary>
    Public Function Rows(grid As String, Optional text As String = "") As List(Of IElement)
        ' The grid table is found by its client id, either exactly or as the "_grid" suffix.
        Dim table = Doc.QuerySelectorAll("table[id]").FirstOrDefault(Function(t) t.Id = grid OrElse t.Id.EndsWith("_" & grid))
        If table Is Nothing Then Throw New Xunit.Sdk.XunitException($"no grid {grid} in {Path}: {Me.Text}")
        ' Closest("table") keeps out rows of tables nested inside the grid. The default "" matches
        ' every row, header included.
        Return table.QuerySelectorAll("tr").Where(Function(r) r.Closest("table") Is table AndAlso r.TextContent.Contains(text)).ToList()
    End Function

    Public Function Value(id As String, Optional row As String = Nothing) As String
        Dim e = Find(id, row)
        ' For a list, returns the selected option's value, or Nothing if none is selected. For
        ' other elements with no value, such as spans and labels, returns their trimmed text.
        If TypeOf e Is IHtmlSelectElement Then Return DirectCast(e, IHtmlSelectElement).Options.FirstOrDefault(Function(o) o.IsSelected)?.Value
        If TypeOf e Is IHtmlTextAreaElement Then Return DirectCast(e, IHtmlTextAreaElement).Value
        If TypeOf e Is IHtmlInputElement Then Return DirectCast(e, IHtmlInputElement).Value
        Return e.TextContent.Trim()
    End Function

    Public Function Type(id As String, text As String, Optional row As String = Nothing) As Browser
        Dim e = Find(id, row)
        ' Any control that is not a textarea is assumed to be an input. The DOM value set here is
        ' what Submit later posts.
        If TypeOf e Is IHtmlTextAreaElement Then DirectCast(e, IHtmlTextAreaElement).Value = text Else DirectCast(e, IHtmlInputElement).Value = text
        Return Me
    End Function

    Public Function Check(id As String, Optional checked As Boolean = True, Optional row As String = Nothing) As Browser
        DirectCast(Find(id, row), IHtmlInputElement).IsChecked = checked
        Return Me
    End Function

    ''' <summary>Selects the option whose value or text is choice; posts back when the list is AutoPostBack.</summary>
    Public Function Choose(id As String, choice As String, Optional row As String = Nothing) As Browser
        ' Radio buttons are looked for first, by group and ignoring row. They never post back
        ' here, even when AutoPostBack is set.
        Dim radios = Doc.QuerySelectorAll("input[type=radio]").OfType(Of IHtmlInputElement).Where(Function(r) Matches(r, id)).ToList()
        If radios.Count > 0 Then
            For Each r In radios
                r.IsChecked = r.Value = choice
            Next
            Return Me
        End If
        Dim s = DirectCast(Find(id, row), IHtmlSelectElement)
        ' An option is matched by value first, then by its trimmed text. Afterwards exactly one
        ' option is selected.
        Dim o = s.Options.FirstOrDefault(Function(x) x.Value = choice)
        If o Is Nothing Then o = s.Options.FirstOrDefault(Function(x) x.Text.Trim() = choice)
        If o Is Nothing Then Throw New Xunit.Sdk.XunitException($"{id} has no option {choice}: {s.TextContent}")
        For Each x In s.Options
            x.IsSelected = x Is o
        Next
        ' An AutoPostBack list posts back at once, with its full name as the event target and an
        ' empty argument.
        If If(s.GetAttribute("onchange"), "").Contains("__doPostBack") Then Return Submit(s.Name, "", Nothing)
        Return Me
    End Function

    ''' <summary>Chooses a file in the file input id, which posts the form (as the upload control's onchange does).</summary>
    Public Function Upload(id As String, fileName As String, content As Byte()) As Browser
        Files(Find(id).GetAttribute("name")) = Tuple.Create(fileName, content)
        ' The file is posted with no event target, as the upload control's onchange does.
        Return Submit("", "", Nothing)
    End Function

    ''' <summary>Clicks a Button, an ImageButton, a LinkButton or a link, found by server ID (or by its text for links).</summary>
    Public Function Click(id As String, Optional row As String = Nothing) As Browser
        ' When no control has that server ID, falls back to the first link whose trimmed text
        ' equals id.
        Dim e = If(Has(id, row), Find(id, row), Doc.QuerySelectorAll("a").FirstOrDefault(Function(a) a.TextContent.Trim() = id AndAlso (row Is Nothing OrElse RowOf(a)?.TextContent.Contains(row))))
        If e Is Nothing Then Throw New Xunit.Sdk.XunitException($"nothing to click named {id} {row} in {Path}: {Text}")
        Return ClickOn(e)
    End Function

    Public Function ClickOn(e As IElement) As Browser
        Dim href = If(e.GetAttribute("href"), "")
        ' A LinkButton or a GridView command carries __doPostBack('target','argument') in its href
        ' or onclick. Such a control posts back with those values instead of following the link.
        Dim m = Regex.Match(href & If(e.GetAttribute("onclick"), ""), "__doPostBack\('([^']*)','([^']*)'\)")
        If m.Success Then Return Submit(m.Groups(1).Value, m.Groups(2).Value, Nothing)
        If e.LocalName = "a" Then Return Open(New Uri(Url, href).ToString())
        ' A PostBackUrl button posts to another page, as WebForm_DoPostBackWithOptions does.
        Dim options = Regex.Match(If(e.GetAttribute("onclick"), ""), "WebForm_DoPostback\(""[^""]*"",""[^""]*"",""([^""]+)""|WebForm_PostBackOptions\(""[^""]*"",\s*""[^""]*"",\s*\w+,\s*""[^""]*"",\s*""([^""]+)""")
        ' Otherwise this is a plain submit of the form, with e added as the clicked button.
        Return Submit("", "", e, If(options.Success, options.Groups(1).Value & options.Groups(2).Value, Nothing))
    End Function

    ''' <summary>Clicks the command (Edit, Update, Cancel, Delete, Sort...) of a grid row, by its __doPostBack argument or its text.</summary>
    Public Function Command(grid As String, name As String, Optional row As String = "") As Browser
        Dim tr = Rows(grid, row)
        ' Matches a postback argument that starts with name followed by $ or a quote. For example,
        ' 'Editar$3' matches Editar, and 'Sort$tipo' matches only in full. Failing that, matches a
        ' control whose text, value, alt or title equals name.
        Dim hit = tr.SelectMany(Function(r) r.QuerySelectorAll("a, input")).FirstOrDefault(Function(e) _
            Regex.IsMatch(If(e.GetAttribute("href"), "") & If(e.GetAttribute("onclick"), ""), "'" & Regex.Escape(name) & "[$']") OrElse
            {e.TextContent.Trim(), e.GetAttribute("value"), e.GetAttribute("alt"), e.GetAttribute("title")}.Contains(name))
        If hit Is Nothing Then Throw New Xunit.Sdk.XunitException($"no {name} in {grid} row {row}: {Text}")
        Return ClickOn(hit)
    End Function

    ''' <summary>Posts the form back as __doPostBack(target, argument) does, or as a click on the submit element.</summary>
    Public Function Submit(target As String, argument As String, clicked As IElement, Optional action As String = Nothing) As Browser
        ' Only the first form on the page is posted.
        Dim form = Doc.Forms(0)
        Dim fields As New List(Of KeyValuePair(Of String, String))
        For Each e In form.Elements
            Dim name = e.GetAttribute("name")
            If String.IsNullOrEmpty(name) OrElse e.HasAttribute("disabled") Then Continue For
            Select Case e.LocalName
                Case "input"
                    Dim i = DirectCast(e, IHtmlInputElement)
                    Select Case i.Type.ToLowerInvariant()
                        ' Buttons are left out here; only the clicked one is added below. File
                        ' inputs are sent as multipart parts further down.
                        Case "submit", "button", "reset", "image", "file"
                        Case "checkbox", "radio"
                            ' Unchecked boxes are not sent. A checked one with no value attribute
                            ' sends "on".
                            If i.IsChecked Then fields.Add(KV(name, If(e.GetAttribute("value"), "on")))
                        Case Else
                            ' The hidden event fields are overwritten. A button click therefore
                            ' sends them empty, even after an earlier postback filled them in the
                            ' DOM.
                            fields.Add(KV(name, If(name = "__EVENTTARGET", target, If(name = "__EVENTARGUMENT", argument, i.Value))))
                    End Select
                Case "select"
                    Dim s = DirectCast(e, IHtmlSelectElement)
                    Dim chosen = s.Options.Where(Function(o) o.IsSelected).ToList()
                    ' A single-line list with nothing selected sends its first option, as a
                    ' browser does.
                    If chosen.Count = 0 AndAlso Not s.IsMultiple AndAlso s.Size <= 1 AndAlso s.Options.Length > 0 Then chosen.Add(s.Options(0))
                    fields.AddRange(chosen.Select(Function(o) KV(name, o.Value)))
                Case "textarea"
                    fields.Add(KV(name, DirectCast(e, IHtmlTextAreaElement).Value))
            End Select
        Next
        ' ASP.NET renders the hidden event fields only when the page needs __doPostBack, so they
        ' are added here if they are missing.
        If target <> "" AndAlso Not fields.Any(Function(f) f.Key = "__EVENTTARGET") Then
            fields.Add(KV("__EVENTTARGET", target))
            fields.Add(KV("__EVENTARGUMENT", argument))
        End If
        If clicked IsNot Nothing Then
            Dim n = clicked.GetAttribute("name")
            ' An image button sends click coordinates as name.x and name.y instead of its value.
            ' Any coordinates inside the button will do.
            If clicked.GetAttribute("type") = "image" Then
                fields.Add(KV(n & ".x", "5"))
                fields.Add(KV(n & ".y", "5"))
            Else
                fields.Add(KV(n, If(clicked.GetAttribute("value"), "")))
            End If
        End If
        ' A PostBackUrl target overrides the form's action. An empty action resolves to the
        ' current Url.
        Dim req As New HttpRequestMessage(HttpMethod.Post, New Uri(Url, If(action, If(form.GetAttribute("action"), ""))))
        If Files.Count > 0 OrElse form.Enctype = "multipart/form-data" Then
            Dim body As New MultipartFormDataContent
            For Each f In fields
                Dim part As New StringContent(f.Value)
                ' Removing the content type makes each field part look like a browser's plain form
                ' field.
                part.Headers.ContentType = Nothing
                body.Add(part, Quote(f.Key))
            Next
            For Each f In form.QuerySelectorAll("input[type=file]").Select(Function(x) x.GetAttribute("name"))
                ' Every file input gets a part. One with no chosen file is sent with an empty file
                ' name and no bytes.
                Dim file = If(Files.ContainsKey(f), Files(f), Tuple.Create("", New Byte() {}))
                Dim fpart As New ByteArrayContent(file.Item2)
                fpart.Headers.ContentType = New Headers.MediaTypeHeaderValue("application/octet-stream")
                body.Add(fpart, Quote(f), Quote(file.Item1))
            Next
            req.Content = body
        Else
            req.Content = New FormUrlEncodedContent(fields)
        End If
        ' Clearing here means a chosen file goes out with one post only.
        Files.Clear()
        Return Send(req)
    End Function

    Shared Function KV(k As String, v As String) As KeyValuePair(Of String, String)
        Return New KeyValuePair(Of String, String)(k, v)
    End Function

    Shared Function Quote(s As String) As String
        Return """" & s & """"
    End Function

    Function Send(req As HttpRequestMessage) As Browser
        Using res = Http.SendAsync(req).GetAwaiter().GetResult()
            ' The response's request is the last one after redirects, so Url is where the browser
            ' ended up.
            Url = res.RequestMessage.RequestUri
            Html = res.Content.ReadAsStringAsync().GetAwaiter().GetResult()
            Doc = New HtmlParser().ParseDocument(Html)
            ' Doc is replaced before the status check, so the exception can quote the error page's
            ' title and first 1500 characters.
            If Not res.IsSuccessStatusCode Then Throw New Xunit.Sdk.XunitException($"{CInt(res.StatusCode)} from {Url}: {Doc.Title} {Left(Text, 1500)}")
        End Using
        Return Me
    End Function
End Class
