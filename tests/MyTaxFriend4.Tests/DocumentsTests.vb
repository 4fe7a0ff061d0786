''' <summary>
''' Tests the client documents: the declaration and the authorisation, each built from the chosen
''' client and the text typed into EntypoText. Each test runs inside UI.Run. ChooseClient adds a
''' client and selects its row, and Answer sets up how the text form is filled and closed. The test
''' then clicks the document's menu item and checks the preview page. PreviewPage renders the page
''' to a bitmap, and Find searches it pixel by pixel for a string. PrintToPdf prints through the
''' preview's dialog and reads the PDF back as text. Stored values are checked by clearing memory
''' and calling ImportAll.
''' </summary>
Public Class DocumentsTests
    ''' <summary>
    ''' The default birth date, 2 February 2000, is the one the first test expects to see written
    ''' out in words.
    ''' </summary>
    Private Shared Sub ChooseClient(Optional birthdate As Date = #2/2/2000#)
        UsersInfo.Add(New MyTaxFriendModule.DataUsers With {.AFM = "123456783", .Onoma = "ΓΙΑΝΝΗΣ", .Eponimo = "ΔΗΜΟΥ", .OnomaPatera = "ΠΕΤΡΟΣ", .OnomaMiteras = "ΕΛΕΝΗ",
            .HmerominiaGennisis = birthdate, .ToposGennisis = "ΒΟΛΟΣ", .IDNumber = "ΑΒ123456", .HomeAddress_Telephone = "2410123456", .HomeAddress_City = "ΛΑΡΙΣΑ",
            .HomeAddress_Street = "ΚΥΠΡΟΥ", .HomeAddress_Number = "19", .HomeAddress_TK = "41222", .Email = "gd@example.gr"})
        ' The first row is selected after the window is shown, so the documents menu has a chosen
        ' client.
        Forms.MainWindow.Show()
        Forms.MainWindow.MainUsersListView.Items(0).Selected = True
    End Sub

    Private Shared Sub Answer(fill As Action, button As String)
        ' Fill and press run together on whichever form the reply receives, so the fields are set
        ' before the button closes that form.
        Reply(New Action(Of Form)(Sub(f)
                                      fill()
                                      Press(f, button)
                                  End Sub))
    End Sub

    ''' <summary>The page that PrintDocuments' PrintPage draws for the preview.</summary>
    Private Shared Function PreviewPage() As Drawing.Bitmap
        ' A PreviewPrintController keeps each printed page as an image instead of sending it to a
        ' printer, so Print here only renders.
        Dim preview As New Drawing.Printing.PreviewPrintController
        Forms.MainWindow.PrintDocuments.PrintController = preview
        Forms.MainWindow.PrintDocuments.Print()
        ' Single also asserts that the document produced exactly one page.
        Return preview.GetPreviewPageInfo().Single().Image
    End Function

    ''' <summary>Where the page shows the text as PrintPage draws it (Arial 10, black), pixel for pixel; Nothing if nowhere.</summary>
    Private Shared Function Find(page As Drawing.Bitmap, text As String) As Drawing.Point?
        ' The text is first drawn alone on a white 800 by 20 template in the same font, so its
        ' exact pixel pattern is known.
        Dim t As New Drawing.Bitmap(800, 20)
        Using g As Drawing.Graphics = Drawing.Graphics.FromImage(t)
            g.Clear(Drawing.Color.White)
            g.DrawString(text, New Drawing.Font("Arial", 10), Drawing.Brushes.Black, 0, 0)
        End Using
        ' A pixel counts as ink when its red channel is under 128. Coordinates past the right or
        ' bottom edge count as blank, so a match running off the page fails instead of throwing.
        Dim ink = Function(b As Drawing.Bitmap, x As Integer, y As Integer) x < b.Width AndAlso y < b.Height AndAlso b.GetPixel(x, y).R < 128
        Dim cells = (From y In Enumerable.Range(0, t.Height) From x In Enumerable.Range(0, t.Width) Select New Drawing.Point(x, y)).ToList()
        ' The text must draw at least one ink pixel, because Max and Min on an empty list throw.
        Dim marks = cells.Where(Function(p) ink(t, p.X, p.Y)).ToList()
        Dim right As Integer = marks.Max(Function(p) p.X), top As Integer = marks.Min(Function(p) p.Y), bottom As Integer = marks.Max(Function(p) p.Y)
        ' Only the box from column 0 to the rightmost ink and from the top to the bottom ink row
        ' is compared. Blank cells inside the box must also match, so a longer string that begins
        ' with the text is not taken as a match.
        cells = cells.Where(Function(p) p.X <= right AndAlso p.Y >= top AndAlso p.Y <= bottom).ToList()
        For y As Integer = 0 To page.Height - 1
            For x As Integer = 0 To page.Width - 1
                ' marks(0) is the first ink pixel in row order, used as a quick filter before the
                ' full comparison. For example, if it lies at (1,3), page pixel (x+1,y+3) must be
                ' ink first. The returned point is where the template's origin lands.
                If ink(page, x + marks(0).X, y + marks(0).Y) AndAlso cells.All(Function(p) ink(page, x + p.X, y + p.Y) = ink(t, p.X, p.Y)) Then Return New Drawing.Point(x, y)
            Next
        Next
        Return Nothing
    End Function

    ''' <summary>Prints from the preview through its PrintDialog and gives the text of the PDF that the stand-in printer writes.</summary>
    Private Shared Function PrintToPdf() As String
        Dim folder As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        ' Files already in the folder are recorded so that only a PDF created by this print is
        ' picked up.
        Dim before As String() = If(Directory.Exists(folder), Directory.GetFiles(folder), {})
        ' The dialog's reply is set up before the button that opens it is pressed.
        Reply("OK")
        Press(Forms.PrintPreviewForm, "Εκτύπωση...")
        Dim pdf As String = Nothing, size As Long = -1
        ' The folder is polled every 200 ms, 300 times, about a minute in all. The loop ends once
        ' the PDF's size is positive and unchanged between two polls, taken as the file being
        ' complete.
        For i As Integer = 1 To 300
            Threading.Thread.Sleep(200)
            If pdf Is Nothing AndAlso Directory.Exists(folder) Then pdf = Directory.GetFiles(folder, "*.pdf").Except(before).FirstOrDefault()
            If pdf IsNot Nothing AndAlso size > 0 AndAlso size = New FileInfo(pdf).Length Then Exit For
            If pdf IsNot Nothing Then size = New FileInfo(pdf).Length
        Next
        Assert.NotNull(pdf)
        ' With -raw, pdftotext keeps the text in content-stream order, and "-" sends it to
        ' standard output. UTF-8 is set so that Greek text decodes correctly.
        Dim pdftotext As Process = Process.Start(New ProcessStartInfo("pdftotext", "-raw """ & pdf & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True, .StandardOutputEncoding = Text.Encoding.UTF8})
        Dim printed As String = pdftotext.StandardOutput.ReadToEnd()
        pdftotext.WaitForExit()
        ' The PDF is deleted so later runs start with the folder as it was.
        File.Delete(pdf)
        Return printed
    End Function

    <Fact>
    Public Sub DeclarationShowsTheClientAndTheWrappedTextKeepsTheTextAndPrints()
        UI.Run(Sub()
                   ' The sentence is long enough that it must wrap onto a second line on the page.
                   Const typed As String = "δηλώνω ότι τα στοιχεία που αναφέρω είναι αληθή και ότι δεν έχω υποβάλει άλλη αίτηση για την ίδια παροχή σε καμία άλλη υπηρεσία του Δημοσίου."
                   ChooseClient()
                   Answer(Sub() Forms.EntypoText.EntypoTextBox.Text = typed, "Εντάξει")
                   Forms.MainWindow.Documents_YDToolStripMenuItem.PerformClick()
                   Assert.False(Forms.MainWindow.Visible)
                   Assert.Same(Forms.MainWindow.PrintDocuments, Forms.PrintPreviewForm.PrintPreviewControl.Document)
                   Dim page As Drawing.Bitmap = PreviewPage()
                   For Each shown As String In {"ΓΙΑΝΝΗΣ", "ΔΗΜΟΥ", "ΠΕΤΡΟΣ", "ΕΛΕΝΗ", "ΦΕΒΡΟΥΑΡΙΟΥ ΔΥΟ ΧΙΛΙΑΔΕΣ", "ΒΟΛΟΣ", "ΑΒ123456", "2410123456", "ΛΑΡΙΣΑ", "ΚΥΠΡΟΥ", "19", "41222", "ΑΦΜ: 123456783", "gd@example.gr"}
                       Assert.True(Find(page, shown).HasValue, shown)
                   Next
                   ' The end of the text lies below its start only if PrintPage wrapped the text.
                   Assert.True(Find(page, "υπηρεσία του Δημοσίου.").Value.Y > Find(page, "δηλώνω ότι τα στοιχεία").Value.Y)
                   ' The text and clients are cleared before ImportAll, so YDText can only come
                   ' back if the declaration saved it to the data file.
                   YDText = "" : UsersInfo.Clear() : ImportAll()
                   Assert.Equal(typed, YDText)
                   Assert.Contains("δηλώνω ότι τα στοιχεία", PrintToPdf())
                   Forms.PrintPreviewForm.Close()
                   Assert.True(Forms.MainWindow.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub DeclarationLeavesAnUnknownBirthDateBlank()
        UI.Run(Sub()
                   ' 1 January 1900 is the date the program treats as unknown, and the check is
                   ' that this date is not drawn on the page.
                   ChooseClient(DateSerial(1900, 1, 1))
                   Answer(Sub() Forms.EntypoText.EntypoTextBox.Text = "δηλώνω ότι", "Εντάξει")
                   Forms.MainWindow.Documents_YDToolStripMenuItem.PerformClick()
                   Assert.Null(Find(PreviewPage(), DateSerial(1900, 1, 1).ToShortDateString()))
               End Sub)
    End Sub

    <Fact>
    Public Sub AuthorisationShowsBothPeopleAndTodayKeepsThemAndPrints()
        UI.Run(Sub()
                   ChooseClient()
                   Answer(Sub()
                              With Forms.EntypoText
                                  .PersonNameTextBox.Text = "ΚΩΣΤΑΣ ΝΙΚΟΥ" : .PersonFatherTextBox.Text = "ΑΝΤΩΝΙΟΣ" : .PersonATTextBox.Text = "ΑΕ654321" : .PersonAFMTextBox.Text = "098765430"
                                  .EntypoTextBox.Text = "παραλάβει το εκκαθαριστικό"
                              End With
                          End Sub, "Εντάξει")
                   Forms.MainWindow.Documents_ExousiodotisiToolStripMenuItem.PerformClick()
                   Dim page As Drawing.Bitmap = PreviewPage()
                   ' The place and today's date are matched as one string, so both must be drawn
                   ' together on one line.
                   For Each shown As String In {"Ο/Η υπογεγραμμένος/η ΓΙΑΝΝΗΣ", "ΔΗΜΟΥ", "ΠΕΤΡΟΣ", "ΑΒ123456", "123456783", "ΚΩΣΤΑΣ", "ΝΙΚΟΥ", "ΑΝΤΩΝΙΟΣ", "ΑΕ654321", "098765430", "παραλάβει", "Θεσσαλονίκη, " & Date.Today.ToShortDateString()}
                       Assert.True(Find(page, shown).HasValue, shown)
                   Next
                   ' All five fields are blanked before ImportAll, so matching values afterwards
                   ' prove they were stored.
                   EksousiodotisiPerson = "" : EksousiodotisiFatherName = "" : EksousiodotisiAT = "" : EksousiodotisiAFM = "" : EksousiodotisiText = ""
                   UsersInfo.Clear() : ImportAll()
                   Assert.Equal({"ΚΩΣΤΑΣ ΝΙΚΟΥ", "ΑΝΤΩΝΙΟΣ", "ΑΕ654321", "098765430", "παραλάβει το εκκαθαριστικό"}, {EksousiodotisiPerson, EksousiodotisiFatherName, EksousiodotisiAT, EksousiodotisiAFM, EksousiodotisiText})
                   Dim printed As String = PrintToPdf()
                   Assert.Contains("Ο/Η υπογεγραμμένος/η ΓΙΑΝΝΗΣ ΔΗΜΟΥ", printed)
                   Assert.Contains("ΑΦΜ 098765430", printed)
               End Sub)
    End Sub

    <Fact>
    Public Sub DocumentsNeedAChosenClientAndCancelPrintsNothing()
        UI.Run(Sub()
                   ChooseClient()
                   ' With no row selected, the documents button must be disabled.
                   Forms.MainWindow.MainUsersListView.SelectedItems.Clear()
                   Assert.False(Forms.MainWindow.Main_DocumentsToolStripDropDownButton.Enabled)
                   Forms.MainWindow.MainUsersListView.Items(0).Selected = True
                   Answer(Sub() Forms.EntypoText.EntypoTextBox.Text = "δηλώνω ότι", "Άκυρο")
                   Forms.MainWindow.Documents_YDToolStripMenuItem.PerformClick()
                   ' Only the text form's caption appears; after Άκυρο no further dialog opens.
                   Assert.Equal({"Υπεύθυνη Δήλωση"}, Captions)
                   Assert.True(Forms.MainWindow.Visible)
                   ' Cancel opens no preview form, stores no text and writes no data file.
                   Assert.False(Application.OpenForms.OfType(Of PrintPreviewForm).Any())
                   Assert.Equal("", YDText)
                   Assert.False(File.Exists(RealDirectoryPath() & "mtf4.dat"))
               End Sub)
    End Sub

    <Fact>
    Public Sub EveryPreviewShowsItsPageAfterAnotherWasClosed()
        UI.Run(Sub()
                   ChooseClient()
                   ' The declaration appears twice in a row and then the authorisation, so each
                   ' preview opens after another one was closed.
                   For Each document As ToolStripMenuItem In {Forms.MainWindow.Documents_YDToolStripMenuItem, Forms.MainWindow.Documents_YDToolStripMenuItem, Forms.MainWindow.Documents_ExousiodotisiToolStripMenuItem}
                       Answer(Sub() Forms.EntypoText.EntypoTextBox.Text = "δηλώνω ότι", "Εντάξει")
                       document.PerformClick()
                       Pump()
                       Dim control As PrintPreviewControl = Forms.PrintPreviewForm.PrintPreviewControl
                       Dim shown As New Drawing.Bitmap(control.Width, control.Height)
                       control.DrawToBitmap(shown, New Drawing.Rectangle(0, 0, control.Width, control.Height))
                       ' The corner pixel is taken as background. Only pixels that differ from it
                       ' and have red under 200 count as drawn, and more than 100 of them means a
                       ' page was actually shown.
                       Dim background As Drawing.Color = shown.GetPixel(0, 0)
                       Dim ink = From y In Enumerable.Range(0, shown.Height) From x In Enumerable.Range(0, shown.Width) Let pixel = shown.GetPixel(x, y) Where pixel.R < 200 AndAlso pixel <> background
                       Assert.True(ink.Count() > 100, document.Text)
                       Forms.PrintPreviewForm.Close()
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub SearchThatHidesTheChosenClientLeavesNoClientForDocuments()
        UI.Run(Sub()
                   UsersInfo.Add(New MyTaxFriendModule.DataUsers With {.AFM = "090000045", .Eponimo = "ΠΑΠΑΔΟΠΟΥΛΟΣ", .Onoma = "ΝΙΚΟΣ"})
                   ChooseClient()
                   ' The filter by surname leaves no client selected, so both the documents and
                   ' services buttons turn off.
                   Forms.MainWindow.UserActions_SearchToolStripTextBox.Text = "ΔΗΜΟΥ"
                   Assert.False(Forms.MainWindow.Main_DocumentsToolStripDropDownButton.Enabled)
                   Assert.False(Forms.MainWindow.Main_ServicesToolStripDropDownButton.Enabled)
                   Forms.MainWindow.MainUsersListView.Items(0).Selected = True
                   Answer(Sub() Forms.EntypoText.EntypoTextBox.Text = "δηλώνω ότι", "Εντάξει")
                   Forms.MainWindow.Documents_YDToolStripMenuItem.PerformClick()
                   Dim page As Drawing.Bitmap = PreviewPage()
                   ' After the first visible row is selected, the page shows ΔΗΜΟΥ and no data
                   ' from the other client.
                   Assert.True(Find(page, "ΔΗΜΟΥ").HasValue)
                   Assert.Null(Find(page, "ΠΑΠΑΔΟΠΟΥΛΟΣ"))
               End Sub)
    End Sub
End Class
