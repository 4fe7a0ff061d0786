' Stand-in for the Geckofx browser engine (namespace Gecko), which no package registry here serves. Only the
' members the program calls, named as in the engine's .NET API: GeckoWebBrowser.Navigate, Document, Url,
' DocumentCompleted (Gecko.Events.GeckoDocumentCompletedEventArgs); GeckoDocument.GetElementById, TextContent;
' GeckoElement.GetAttribute, TextContent; Gecko.DOM.GeckoInputElement.Value, Form; Gecko.DOM.GeckoFormElement.submit;
' CookieManager.RemoveAll. It loads pages over HTTP (cookies shared by all browsers, as in one profile), reads the
' elements that carry an id, the inputs and the forms, sends a form's fields (GET or POST), raises DocumentCompleted
' on the UI thread after each load, and draws the page's text and fields as labels and text boxes, so that what
' was typed can be seen. No scripts, no styles, no images.
Namespace Gecko
    Public Class GeckoWebBrowser
        Inherits Control
        Public Event DocumentCompleted As EventHandler(Of Events.GeckoDocumentCompletedEventArgs)
        Public Property Document As GeckoDocument
        Public Property Url As Uri
        Friend Shared Cookies As New CookieContainer
        Private ReadOnly Page As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .FlowDirection = FlowDirection.TopDown, .WrapContents = False, .AutoScroll = True, .BackColor = Drawing.Color.White}

        Public Sub New()
            Controls.Add(Page)
        End Sub

        Public Sub Navigate(url As String)
            Dim address As Uri = Nothing
            If Uri.TryCreate(url, UriKind.Absolute, address) Then Load(address, Nothing, "get")
        End Sub

        ' Fetches on a worker thread; a UI timer hands the page over on the thread that asked for it.
        Friend Sub Load(address As Uri, fields As String, method As String)
            Dim loading = Threading.Tasks.Task.Run(Function() Fetch(address, fields, method))
            Dim poll As New Timer With {.Interval = 20}
            AddHandler poll.Tick, Sub()
                                      If Not loading.IsCompleted Then Return
                                      poll.Dispose()
                                      If Not IsDisposed Then ShowPage(loading.Result.Key, loading.Result.Value)
                                  End Sub
            poll.Start()
        End Sub

        Private Function Fetch(address As Uri, fields As String, method As String) As KeyValuePair(Of Uri, String)
            Try
                If fields IsNot Nothing And method <> "post" Then address = New Uri(address.GetLeftPart(UriPartial.Path) & "?" & fields)
                Dim request As HttpWebRequest = WebRequest.Create(address)
                request.CookieContainer = Cookies
                If fields IsNot Nothing And method = "post" Then
                    request.Method = "POST"
                    request.ContentType = "application/x-www-form-urlencoded"
                    Dim body = System.Text.Encoding.UTF8.GetBytes(fields)
                    Using s = request.GetRequestStream() : s.Write(body, 0, body.Length) : End Using
                End If
                ' A browser shows the server's own page for a status such as 404; GetResponse
                ' throws there instead, so the catch below shows only the exception's message. The
                ' body is read as UTF-8 whatever charset the server declares.
                Using response = request.GetResponse(), reader As New IO.StreamReader(response.GetResponseStream(), System.Text.Encoding.UTF8)
                    Return New KeyValuePair(Of Uri, String)(response.ResponseUri, reader.ReadToEnd())
                End Using
            Catch ex As Exception
                Return New KeyValuePair(Of Uri, String)(address, "<p>" & WebUtility.HtmlEncode(ex.Message) & "</p>")
            End Try
        End Function

        Private Sub ShowPage(address As Uri, html As String)
            Url = address
            Document = New GeckoDocument(Me, address, html)
            Page.SuspendLayout()
            While Page.Controls.Count > 0 : Page.Controls(0).Dispose() : End While
            For Each item In Document.Items
                Dim input = TryCast(item, DOM.GeckoInputElement)
                If input Is Nothing Then
                    Page.Controls.Add(New Label With {.Text = item, .AutoSize = True, .MaximumSize = New Drawing.Size(Math.Max(Width - 30, 200), 0)})
                ElseIf input.Type = "submit" Then
                    Dim button As New Button With {.Text = If(input.GetAttribute("value"), "Υποβολή"), .AutoSize = True}
                    AddHandler button.Click, Sub() input.Form.submit()
                    Page.Controls.Add(button)
                Else
                    input.Box = New TextBox With {.Text = input.GetAttribute("value"), .Width = 320, .UseSystemPasswordChar = (input.Type = "password")}
                    Page.Controls.Add(input.Box)
                End If
            Next
            Page.ResumeLayout()
            RaiseEvent DocumentCompleted(Me, New Events.GeckoDocumentCompletedEventArgs(address))
        End Sub
    End Class

    Public NotInheritable Class CookieManager
        Public Shared Sub RemoveAll()
            GeckoWebBrowser.Cookies = New CookieContainer
        End Sub
    End Class

    Public Class GeckoDocument
        Friend ReadOnly Items As New List(Of Object) ' the page's lines of text (String) and fields, in order
        Private ReadOnly ById As New Dictionary(Of String, GeckoElement)
        Public ReadOnly Property TextContent As String

        Friend Sub New(browser As GeckoWebBrowser, address As Uri, html As String)
            html = Regex.Replace(html, "<!--.*?-->|<(script|style|title)\b.*?</\1\s*>", "", RegexOptions.Singleline Or RegexOptions.IgnoreCase)
            Dim form As DOM.GeckoFormElement = Nothing, line = "", all As New Text.StringBuilder
            For Each m As Match In Regex.Matches(html, "<(/?)([a-zA-Z][a-zA-Z0-9]*)([^>]*)>|([^<]+)")
                If m.Groups(4).Success Then
                    Dim t = Regex.Replace(WebUtility.HtmlDecode(m.Value), "\s+", " ")
                    line &= t : all.Append(t)
                    Continue For
                End If
                Dim tag = m.Groups(2).Value.ToLower()
                If Not {"b", "i", "u", "a", "span", "strong", "em", "small", "font"}.Contains(tag) Then
                    If line.Trim() <> "" Then Items.Add(line.Trim())
                    line = "" : all.Append(vbLf)
                End If
                If m.Groups(1).Value = "/" Then
                    If tag = "form" Then form = Nothing
                    Continue For
                End If
                Dim attributes As New Dictionary(Of String, String)
                For Each a As Match In Regex.Matches(m.Groups(3).Value, "([\w-]+)\s*=\s*(?:""([^""]*)""|'([^']*)'|([^\s>]+))")
                    attributes(a.Groups(1).Value.ToLower()) = WebUtility.HtmlDecode(a.Groups(2).Value & a.Groups(3).Value & a.Groups(4).Value)
                Next
                Dim element As GeckoElement
                If tag = "form" Then
                    form = New DOM.GeckoFormElement(attributes) With {.Browser = browser, .Address = address}
                    element = form
                ElseIf tag = "input" Then
                    Dim input As New DOM.GeckoInputElement(attributes) With {.Form = form}
                    If form IsNot Nothing Then form.Fields.Add(input)
                    If input.Type <> "hidden" Then Items.Add(input)
                    element = input
                Else
                    ' Only these elements get a TextContent, cut at the first closing tag of the
                    ' same name: a form's stays empty and a nested same-name tag ends it early,
                    ' while the DOM's textContent holds all descendant text.
                    element = New GeckoElement(attributes)
                    Dim close = html.IndexOf("</" & tag, m.Index + m.Length, StringComparison.OrdinalIgnoreCase)
                    If close > 0 Then element.TextContent = WebUtility.HtmlDecode(Regex.Replace(html.Substring(m.Index + m.Length, close - m.Index - m.Length), "<[^>]*>", "")).Trim()
                End If
                ' A later element with the same id replaces the earlier one, so GetElementById
                ' returns the last match, where the DOM returns the first.
                If attributes.ContainsKey("id") Then ById(attributes("id")) = element
            Next
            If line.Trim() <> "" Then Items.Add(line.Trim())
            TextContent = all.ToString()
        End Sub

        Public Function GetElementById(id As String) As GeckoElement
            Dim element As GeckoElement = Nothing
            ById.TryGetValue(id, element)
            Return element
        End Function
    End Class

    Public Class GeckoElement
        Friend ReadOnly Attributes As Dictionary(Of String, String)
        Public Property TextContent As String = ""

        Friend Sub New(attributes As Dictionary(Of String, String))
            Me.Attributes = attributes
        End Sub

        Public Function GetAttribute(name As String) As String
            Dim value As String = Nothing
            Attributes.TryGetValue(name.ToLower(), value)
            Return value
        End Function
    End Class

    Namespace DOM
        Public Class GeckoInputElement
            Inherits GeckoElement
            Public Property Form As GeckoFormElement
            Friend Box As TextBox ' the drawn field, which holds the live value

            Friend Sub New(attributes As Dictionary(Of String, String))
                MyBase.New(attributes)
            End Sub

            Public ReadOnly Property Type As String
                Get
                    Return If(GetAttribute("type"), "text").ToLower()
                End Get
            End Property

            Public Property Value As String
                Get
                    Return If(Box Is Nothing, If(GetAttribute("value"), ""), Box.Text)
                End Get
                Set(text As String)
                    ' Before the page is drawn the value goes into the value attribute, so
                    ' GetAttribute("value") returns it; in the DOM, setting value leaves the
                    ' attribute alone.
                    If Box Is Nothing Then Attributes("value") = text Else Box.Text = text
                End Set
            End Property
        End Class

        Public Class GeckoFormElement
            Inherits GeckoElement
            Friend ReadOnly Fields As New List(Of GeckoInputElement)
            Friend Browser As GeckoWebBrowser, Address As Uri

            Friend Sub New(attributes As Dictionary(Of String, String))
                MyBase.New(attributes)
            End Sub

            Public Sub submit()
                ' Checkboxes and radios are sent whether checked or not, and disabled fields too,
                ' unlike the DOM's submit, which leaves out both.
                Dim pairs = From f In Fields Where f.GetAttribute("name") IsNot Nothing And f.Type <> "submit"
                            Select Uri.EscapeDataString(f.GetAttribute("name")) & "=" & Uri.EscapeDataString(f.Value)
                Browser.Load(New Uri(Address, If(GetAttribute("action"), "")), String.Join("&", pairs), If(GetAttribute("method"), "get").ToLower())
            End Sub
        End Class
    End Namespace

    Namespace Events
        Public Class GeckoDocumentCompletedEventArgs
            Inherits EventArgs
            Public ReadOnly Property Uri As Uri

            Public Sub New(uri As Uri)
                Me.Uri = uri
            End Sub
        End Class
    End Namespace
End Namespace
