' Stand-in for the government portals (TAXISnet, gov.gr, e-ΕΦΚΑ, Κ.Ε.Α.Ο., Ermis, ...), which cannot be reached here.
' Run: mono Portal.exe PORT. It listens on http://127.0.0.1:PORT/ and takes the public address after the port, as
' in http://127.0.0.1:PORT/www1.aade.gr/taxisnet/... Sign-in is a plain stand-in: every page first asks for a
' username and a password (inputs with id username and password), takes any non-empty pair, sets a cookie and shows
' the asked page with "Συνδεδεμένος ως: <username>". Two pages do real work over the register people.csv: the
' look-up by ΑΜΚΑ or ΑΦΜ (LookUpPath) and the ΑΜΚΑ search by a person's details (SearchPath). Any other page
' shows its address as its title.
Module Portal
    Const LookUpPath = "/apps.ika.gr/eAccess/", SearchPath = "/www.amka.gr/AMKAGR/"
    ' The register's columns; the first nine are the look-up's results, in this order.
    ReadOnly Columns As String() = {"amka", "amefka", "afm", "surname", "name", "father", "mother", "birthdate", "indication", "adt"}
    Dim Titles As String() ' the register's header, shown as the fields' labels

    Sub Main(args As String())
        Dim people = IO.File.ReadAllLines(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "people.csv")).Select(Function(l) l.Split(";"c)).ToList()
        Titles = people(0) : people.RemoveAt(0)
        Dim listener As New HttpListener
        listener.Prefixes.Add("http://127.0.0.1:" & args(0) & "/")
        listener.Start()
        Do
            Dim context = listener.GetContext()
            Dim request = context.Request, fields As New Dictionary(Of String, String)
            Dim pairs = request.Url.Query.TrimStart("?"c)
            If request.HttpMethod = "POST" Then pairs &= "&" & New IO.StreamReader(request.InputStream).ReadToEnd()
            For Each pair In pairs.Split("&"c).Where(Function(p) p.Contains("="))
                fields(WebUtility.UrlDecode(pair.Split("="c)(0))) = WebUtility.UrlDecode(pair.Split("="c)(1)).Trim()
            Next
            Dim user = WebUtility.UrlDecode(If(request.Cookies("portaluser")?.Value, ""))
            If user = "" AndAlso fields.ContainsKey("username") AndAlso fields("username") <> "" AndAlso fields.ContainsKey("password") AndAlso fields("password") <> "" Then
                user = fields("username")
                context.Response.SetCookie(New Cookie("portaluser", WebUtility.UrlEncode(user), "/"))
            End If
            Dim path = request.Url.AbsolutePath, body As String
            If user = "" Then
                body = "<p>Είσοδος: γράψτε τους κωδικούς σας.</p><form id=""signin"" method=""post"" action=""" & WebUtility.HtmlEncode(request.RawUrl) & """>" &
                       "<label>Όνομα χρήστη</label><input type=""text"" id=""username"" name=""username"">" &
                       "<label>Κωδικός</label><input type=""password"" id=""password"" name=""password"">" &
                       "<input type=""submit"" value=""Σύνδεση""></form>"
            Else
                body = "<p id=""user"">Συνδεδεμένος ως: " & WebUtility.HtmlEncode(user) & "</p>"
                If path.StartsWith(LookUpPath) Then body &= LookUp(people, fields)
                If path.StartsWith(SearchPath) Then body &= Search(people, fields)
            End If
            Dim page = Text.Encoding.UTF8.GetBytes("<html><head><meta charset=""utf-8""><title>" & WebUtility.HtmlEncode(path) & "</title></head><body><h1>" & WebUtility.HtmlEncode(path.Trim("/"c)) & "</h1>" & body & "</body></html>")
            context.Response.ContentType = "text/html; charset=utf-8"
            context.Response.OutputStream.Write(page, 0, page.Length)
            context.Response.Close()
        Loop
    End Sub

    ' Asks for an ΑΜΚΑ or ΑΦΜ (field "number") and shows the person's first nine columns, each with its id.
    Function LookUp(people As List(Of String()), fields As Dictionary(Of String, String)) As String
        Dim form = "<form id=""lookup"" method=""get"" action=""""><label>ΑΜΚΑ ή ΑΦΜ</label><input type=""text"" id=""number"" name=""number""><input type=""submit"" value=""Αναζήτηση""></form>"
        If Not fields.ContainsKey("number") Then Return form
        Dim person = people.FirstOrDefault(Function(p) p(0) = fields("number") Or p(2) = fields("number"))
        If person Is Nothing Then Return "<p id=""notfound"">Δεν βρέθηκαν στοιχεία για " & WebUtility.HtmlEncode(fields("number")) & "</p>" & form
        Return String.Join("", Enumerable.Range(0, 9).Select(Function(i) "<p>" & Titles(i) & ": <span id=""" & Columns(i) & """>" & WebUtility.HtmlEncode(person(i)) & "</span></p>"))
    End Function

    ' Asks for a person's surname, name, father's and mother's names, birth date, ΑΦΜ and ID number, and shows the
    ' ΑΜΚΑ of the one person whose details all match (letter case and accents aside).
    Function Search(people As List(Of String()), fields As Dictionary(Of String, String)) As String
        Dim asked = {3, 4, 5, 6, 7, 2, 9}
        If Not fields.ContainsKey("surname") Then
            Return "<form id=""search"" method=""post"" action="""">" & String.Join("", asked.Select(Function(i) "<label>" & Titles(i) & "</label><input type=""text"" id=""" & Columns(i) & """ name=""" & Columns(i) & """>")) & "<input type=""submit"" value=""Αναζήτηση ΑΜΚΑ""></form>"
        End If
        Dim plain = Function(t As String) New String(t.Normalize(Text.NormalizationForm.FormD).Where(Function(c) Char.GetUnicodeCategory(c) <> Globalization.UnicodeCategory.NonSpacingMark).ToArray()).ToUpperInvariant().Replace("ς"c, "Σ"c)
        Dim person = people.FirstOrDefault(Function(p) asked.All(Function(i) fields.ContainsKey(Columns(i)) AndAlso plain(p(i)) = plain(fields(Columns(i)))))
        If person Is Nothing Then Return "<p id=""notfound"">Δεν βρέθηκε ΑΜΚΑ με αυτά τα στοιχεία.</p>"
        Return "<p>" & WebUtility.HtmlEncode(person(3) & " " & person(4)) & ", ΑΜΚΑ: <span id=""amka"">" & person(0) & "</span></p>"
    End Function
End Module
