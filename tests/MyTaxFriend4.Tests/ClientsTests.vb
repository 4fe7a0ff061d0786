''' <summary>
''' The clients' jobs as a user runs them: the card (UserEdit) from MainWindow's Add and Edit buttons, delete, search and
''' show all, the CSV import (InsertClientsWizard) and the number check (CheckAFMCorrect), all from MainWindow.
''' </summary>
Public Class ClientsTests
    ''' <summary>
    ''' A Greek IBAN the program's checks accept. The tests make a wrong one by turning its last
    ''' digits 78 into 79, the only 78 in it. The number check gets it as Substring(2), without its
    ''' first two letters, and also cut to 24 characters.
    ''' </summary>
    Private Const IBAN As String = "GR1201101250000000012345678"
    ''' <summary>
    ''' The texts of the boxes Noted answered, in the order they came; the refusal tests compare the
    ''' whole list at their end, so one box too many or too few fails them.
    ''' </summary>
    Private ReadOnly Said As New List(Of String)

    ''' <summary>Answers a message box with OK and keeps the text it said.</summary>
    Private Function Noted() As Action(Of Form)
        ' A reply to hand to Reply: it runs on the box form once that box opens, not when Noted is
        ' called.
        Return Sub(f)
                   ' msgbox_text is a private instance field of the box form, read by reflection;
                   ' if it is renamed, GetField gives Nothing and this line throws.
                   Said.Add(CStr(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)))
                   Press(f, "OK")
               End Sub
    End Function

    ''' <summary>Every text field of the client read back, the credentials decrypted.</summary>
    Private Shared Function Texts(client As DataUsers) As IEnumerable(Of String)
        ' Credentials are stored encrypted, so Codes_ fields are decrypted before being compared
        ' with typed text; other String fields are read as they stand, and non-String fields
        ' (dates, numbers, flags) are left out and checked on their own.
        Return GetType(DataUsers).GetFields().Where(Function(f) f.FieldType Is GetType(String)).Select(Function(f) If(f.Name.StartsWith("Codes_"), DecryptMe(f.GetValue(client)), CStr(f.GetValue(client))))
    End Function

    Private Shared Function Listed() As String()
        ' Column 1 of each row holds the surname; only the rows shown are read, so clients the
        ' list hides do not count.
        Return Forms.MainWindow.MainUsersListView.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(1).Text).ToArray()
    End Function

    ''' <summary>
    ''' Runs the steps one a tick on a timer of the test's own, as a user's clicks come one after another: a box that a step
    ''' opens is answered by the replies queued (UI answers none while one of its replies runs), and a form shown again is
    ''' reached (UI answers a form once while it stays shown).
    ''' </summary>
    Private Shared Sub Later(ParamArray steps As Action())
        Dim queue As New Queue(Of Action)(steps)
        Dim ticker As New Timer With {.Interval = 100}
        AddHandler ticker.Tick, Sub()
                                    ' The timer stops before the step runs. A step that opens a
                                    ' modal box runs a nested message loop, and in that loop this
                                    ' Windows Forms timer would otherwise tick again and start the
                                    ' next step too early.
                                    ticker.Stop()
                                    queue.Dequeue()()
                                    ' It restarts only once the step has returned, so each step
                                    ' waits for the modal boxes of the one before to close; after
                                    ' the last step the timer is disposed.
                                    If queue.Count > 0 Then ticker.Start() Else ticker.Dispose()
                                End Sub
        ticker.Start()
    End Sub

    ''' <summary>Shows MainWindow with these clients (no first-run question), their data file written.</summary>
    Private Shared Sub Start(ParamArray clients As DataUsers())
        ' Set before ExportAll writes the file, which the later ImportAll reloads and the
        ' Simple3Des("pass1") checks decrypt with this passphrase.
        PassMePlease = "pass1"
        UsersInfo.AddRange(clients)
        ' The file is written before MainWindow shows, so a test that reloads with ImportAll gets
        ' back these clients plus its own changes.
        ExportAll()
        Forms.MainWindow.Show()
    End Sub

    <Fact>
    Public Sub AddedClientIsListedAndSavedFromEveryTabWithTheCredentialsEncrypted()
        UI.Run(Sub()
                   Dim typed As New List(Of String)
                   Reply("=pass1", "=pass1", "No")
                   Forms.LoginForm.Show()
                   Forms.LoginForm.PasswordTextBox.Text = "pass1"
                   Forms.LoginForm.OK.PerformClick()
                   ' The second "No" answers the automatic-fetch box; then this handler fills in
                   ' the card while it is shown.
                   Reply("No", Sub(card As UserEdit)
                                   Dim i As Integer = 0
                                   ' Each text box gets its own value ΤΙΜΗ1, ΤΙΜΗ2 and so on, so a
                                   ' box whose text is saved nowhere shows up in the Except below.
                                   For Each box In AllControls(card).OfType(Of TextBox)
                                       i += 1 : box.Text = "ΤΙΜΗ" & i
                                   Next
                                   ' These boxes then get values the card's checks accept (ΑΦΜ,
                                   ' spouse's ΑΦΜ, ΑΜΚΑ, IBAN, email); ΤΙΜΗ values there would be
                                   ' refused, as the refusal test shows.
                                   card.UserAFMTextBox.Text = "090000045" : card.UserAFMSizigouTextBox.Text = "123456783" : card.UserAMKATextBox.Text = "01018001238"
                                   card.UserIBANTextBox.Text = IBAN : card.UserEmailTextBox.Text = "gd@example.gr" : card.UserTaxisPasswordTextBox.Text = "μυστικό"
                                   ' ID type index 1 comes back as IDType = 1, and fund indexes 2
                                   ' and 5 come back as Ο.Α.Ε.Ε. and Τ.Σ.Α.Υ. after the reload.
                                   card.UserEidosTautotitasComboBox.SelectedIndex = 1 : card.UserKEAO1TameioComboBox.SelectedIndex = 2 : card.UserKEAO2TameioComboBox.SelectedIndex = 5
                                   ' VB date literals are month first: #3/5/1980# is 5 March 1980
                                   ' and #1/10/2005# is 10 January 2005.
                                   card.UserHmerominiaGennisisDateTimePicker.Value = #3/5/1980# : card.UserEpagelmaEnarxiDateTimePicker.Value = #1/10/2005#
                                   card.UserKatoikiaEksoterikoCheckBox.Checked = True : card.UserEponimoTextBox.Text = "ΠΑΠΑΣ"
                                   ' Read after the last change, so typed holds the final texts,
                                   ' ΠΑΠΑΣ and μυστικό included.
                                   typed.AddRange(AllControls(card).OfType(Of TextBox).Select(Function(b) b.Text))
                                   card.OK.PerformClick()
                               End Sub)
                   Forms.MainWindow.UsersActions_AddToolStripButton.PerformClick()
                   ' The two boxes answered "=pass1" come first and are skipped. Then come the
                   ' first-run box and the automatic-fetch box, both answered No, and then the
                   ' card, in that order.
                   Assert.Equal({"Πρώτη εκκίνηση", "Αυτόματη άντληση στοιχείων", "Καρτέλα χρήστη"}, Captions.Skip(2))
                   Assert.Equal({"ΠΑΠΑΣ"}, Listed())
                   Assert.Equal("1 φορολογούμενοι", Forms.MainWindow.TotalUsersToolStripStatusLabel.Text)
                   ' The attribute C1P of the saved client holds the Taxis password typed above,
                   ' and it must decrypt with a Simple3Des of the login passphrase.
                   Dim stored As String = XDocument.Load(DataDirectory & "mtf4.dat").Root.Element("UserInfo").Attribute("C1P").Value
                   Assert.Equal("μυστικό", New Simple3Des("pass1").DecryptData(stored))
                   ' Clearing and reloading makes the asserts below read the data file, not the
                   ' objects in memory.
                   UsersInfo.Clear() : ImportAll()
                   Dim client As DataUsers = UsersInfo.Single()
                   ' Except works as a set difference; an empty result means every typed text is
                   ' found in some String field of the reloaded client.
                   Assert.Empty(typed.Except(Texts(client)))
                   Assert.Equal({"Ο.Α.Ε.Ε.", "Τ.Σ.Α.Υ."}, {DecryptMe(client.Codes_KEAO_Tameio), DecryptMe(client.Codes_KEAO_Tameio2)})
                   ' No ID issue date was filled in, so it comes back as 1 January 1900.
                   Assert.Equal({#3/5/1980#, DateSerial(1900, 1, 1), #1/10/2005#}, {client.HmerominiaGennisis, client.IDIssueDate, client.WorkAddress_StartDate})
                   Assert.True(client.IDType = 1 And client.IsForeigner And Not client.ClientDisabled)
               End Sub)
    End Sub

    ''' <summary>Sets the card's fields (a text, or a fund's index), presses OK and keeps what the refusal said.</summary>
    Private Sub Refused(card As UserEdit, ParamArray changes As Object())
        For i As Integer = 0 To changes.Length - 1 Step 2
            ' Changes come in pairs of control and value. A ComboBox is also a Control, so it is
            ' tested first and gets an index; every other control gets Text.
            If TypeOf changes(i) Is ComboBox Then CType(changes(i), ComboBox).SelectedIndex = changes(i + 1) Else CType(changes(i), Control).Text = changes(i + 1)
        Next
        ' The reply is queued before OK, so the refusal box is answered and its text kept in Said.
        Reply(Noted())
        card.OK.PerformClick()
    End Sub

    <Fact>
    Public Sub CardRefusesEachWrongFieldAndEachKeaoRuleBeforeSaving()
        UI.Run(Sub()
                   Start(New DataUsers With {.AFM = "123456783", .Eponimo = "ΔΗΜΟΥ"})
                   Dim waiting As Integer
                   ' No answers the automatic-fetch box. The card is modal, so its steps run
                   ' through Later while it is open. Each step fixes the fault the one before left
                   ' and adds the next one, since a refused card keeps its values.
                   Reply("No", Sub(card As UserEdit) Later(
                       Sub() Refused(card, card.UserAFMTextBox, "123456789"),
                       Sub() Refused(card, card.UserAFMTextBox, "090000045"),
                       Sub() Refused(card, card.UserEponimoTextBox, "ΠΑΠΑΣ", card.UserEmailTextBox, "gd.example.gr"),
                       Sub() Refused(card, card.UserEmailTextBox, "gd@example.gr", card.UserAMKATextBox, "01018001230"),
                       Sub() Refused(card, card.UserAMKATextBox, "01018001238", card.UserAFMSizigouTextBox, "090000046"),
                       Sub() Refused(card, card.UserAFMSizigouTextBox, "", card.UserIBANTextBox, IBAN.Replace("78", "79")),
                       Sub() Refused(card, card.UserIBANTextBox, IBAN, card.UserKEAO1UsernameTextBox, "k1"),
                       Sub() Refused(card, card.UserKEAO1TameioComboBox, 1),
                       Sub() Refused(card, card.UserKEAO1PasswordTextBox, "p1", card.UserKEAO2KleidarithmosTextBox, "key2"),
                       Sub() Refused(card, card.UserKEAO2TameioComboBox, 2),
                       Sub() Refused(card, card.UserKEAO1TameioComboBox, 0, card.UserKEAO1UsernameTextBox, "", card.UserKEAO1PasswordTextBox, "", card.UserKEAO2UsernameTextBox, "k2", card.UserKEAO2PasswordTextBox, "p2"),
                       Sub()
                           ' Counted just before the only press that passes every rule: 1 means
                           ' none of the eleven refused presses added the client.
                           waiting = UsersInfo.Count
                           card.UserKEAO1TameioComboBox.SelectedIndex = 1 : card.UserKEAO1UsernameTextBox.Text = "k1" : card.UserKEAO1PasswordTextBox.Text = "p1"
                           card.OK.PerformClick()
                       End Sub))
                   Forms.MainWindow.UsersActions_AddToolStripButton.PerformClick()
                   ' Each KEAO rule is broken once for the first account and once for the second,
                   ' so each message is expected twice.
                   Const NoFund As String = "Έχετε γράψει στοιχεία πρόσβασης για το ΚΕΑΟ αλλά δεν έχετε επιλέξει ταμείο."
                   Const NoLogin As String = "Έχετε επιλέξει ταμείο για το ΚΕΑΟ αλλά δεν έχετε γράψει στοιχεία πρόσβασης."
                   ' From the top: 123456789 fails the ΑΦΜ check, and with 090000045 the empty
                   ' surname is next. Then come the email without @, the ΑΜΚΑ ending 0 where 8
                   ' passes, the spouse's 090000046 and the IBAN ending 79. Last come a KEAO
                   ' username with no fund, fund 1 with no password, a second key with no fund,
                   ' fund 2 with only the key, and account 2 filled while account 1 is empty.
                   Assert.Equal({"Ο ΑΦΜ δεν είναι σωστός.", "Δεν έχετε γράψει επώνυμο χρήστη", "Δεν έχετε γράψει σωστή διεύθυνση email", "Λανθασμένος ΑΜΚΑ.",
                                 "Ο ΑΦΜ συζύγου δεν είναι σωστός.", "Λανθασμένος λογαριασμός τράπεζας (IBAN).", NoFund, NoLogin, NoFund, NoLogin,
                                 "Έχετε αναγράψει στοιχεία για τον δεύτερο λογαριασμό Κ.Ε.Α.Ο. χωρίς να έχετε γράψει στοιχεία στον πρώτο λογαριασμό. Παρακαλώ μεταφέρετε τα στοιχεία στον πρώτο λογαριασμό."}, Said)
                   Assert.Equal(1, waiting)
                   ' ΔΗΜΟΥ came from Start, ΠΑΠΑΣ from the last press.
                   Assert.Equal({"ΔΗΜΟΥ", "ΠΑΠΑΣ"}, Listed())
               End Sub)
    End Sub

    <Fact>
    Public Sub EditBringsEveryFieldAndTheCredentialsBackAndSavesAChangeTwice()
        UI.Run(Sub()
                   PassMePlease = "pass1"
                   Dim client As New DataUsers
                   For Each field In GetType(DataUsers).GetFields().Where(Function(f) f.FieldType Is GetType(String))
                       ' Every String field gets a value of its own: credentials get their
                       ' lower-case field name, encrypted, and the others their upper-case name. A
                       ' field loaded into or saved from the wrong box then shows in the in-order
                       ' compare at the end.
                       field.SetValue(client, If(field.Name.StartsWith("Codes_"), EncryptMe(field.Name.ToLower()), field.Name.ToUpper()))
                   Next
                   With client
                       ' Fields the card checks get values it accepts, or its OK would refuse to
                       ' save.
                       .AFM = "090000045" : .AFMSoulmate = "123456783" : .AMKA = "01018001238" : .IBAN = IBAN : .Email = "gd@example.gr"
                       .Codes_KEAO_Tameio = EncryptMe("Ι.Κ.Α.") : .Codes_KEAO_Tameio2 = EncryptMe("Ο.Γ.Α.")
                       ' Dates, ID type and the foreigner flag are not strings, so they are
                       ' checked on their own after the reload.
                       .HmerominiaGennisis = #3/5/1980# : .IDIssueDate = #6/7/2010# : .WorkAddress_StartDate = #1/10/2005# : .IDType = 3 : .IsForeigner = True
                   End With
                   ' Taken before Start, credentials decrypted: what the file must hold
                   ' afterwards, apart from the first name.
                   Dim before As String() = Texts(client).ToArray()
                   Start(client)
                   ' Edit works on the selected row, so a row is selected before each press.
                   Forms.MainWindow.MainUsersListView.Items(0).Selected = True
                   Dim shown As String() = Nothing
                   Reply(Sub(card As UserEdit)
                             ' The card must show the password decrypted (codes_aade_password) and
                             ' the funds by their names.
                             shown = {card.UserTaxisPasswordTextBox.Text, card.UserKEAO1TameioComboBox.Text, card.UserKEAO2TameioComboBox.Text}
                             card.UserOnomaTextBox.Text = "ΝΙΚΟΣ"
                             card.OK.PerformClick()
                         End Sub)
                   Forms.MainWindow.UsersActions_EditToolStripButton.PerformClick()
                   Forms.MainWindow.MainUsersListView.Items(0).Selected = True
                   ' The second Edit shows the card again. The step reads it through
                   ' Forms.UserEdit, checks that the changed name came back, and presses OK
                   ' unchanged, which saves a second time.
                   Later(Sub()
                             shown = shown.Concat({Forms.UserEdit.UserOnomaTextBox.Text}).ToArray()
                             Forms.UserEdit.OK.PerformClick()
                         End Sub)
                   Forms.MainWindow.UsersActions_EditToolStripButton.PerformClick()
                   Assert.Equal({"codes_aade_password", "Ι.Κ.Α.", "Ο.Γ.Α.", "ΝΙΚΟΣ"}, shown)
                   ' Column 2 of the list holds the first name.
                   Assert.Equal("ΝΙΚΟΣ", Forms.MainWindow.MainUsersListView.Items(0).SubItems(2).Text)
                   UsersInfo.Clear() : ImportAll()
                   Dim saved As DataUsers = UsersInfo.Single()
                   ' Compared field by field, in order: only the field that held ONOMA has
                   ' changed, so both saves kept every other field, credentials included.
                   Assert.Equal(before.Select(Function(s) If(s = "ONOMA", "ΝΙΚΟΣ", s)), Texts(saved))
                   Assert.Equal({#3/5/1980#, #6/7/2010#, #1/10/2005#}, {saved.HmerominiaGennisis, saved.IDIssueDate, saved.WorkAddress_StartDate})
                   Assert.True(saved.IDType = 3 And saved.IsForeigner And Not saved.ClientDisabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub SearchShowAllInRedCountAndDeleteAfterConfirmation()
        UI.Run(Sub()
                   Start(New DataUsers With {.AFM = "090000045", .Eponimo = "ΠΑΠΑΣ", .Onoma = "ΓΙΩΡΓΟΣ", .AMKA = "01018001238"},
                         New DataUsers With {.AFM = "123456783", .Eponimo = "ΔΗΜΟΥ", .Onoma = "ΜΑΡΙΑ", .AMKA = "15027504560"},
                         New DataUsers With {.AFM = "100000090", .Eponimo = "ΚΩΣΤΑ", .ClientDisabled = True})
                   Dim main As MainWindow = Forms.MainWindow
                   Assert.Equal(150, main.UserActions_SearchToolStripTextBox.Width)
                   ' The disabled ΚΩΣΤΑ is not listed until Show all is pressed.
                   Assert.Equal({"ΠΑΠΑΣ", "ΔΗΜΟΥ"}, Listed())
                   ' Each item is "typed text|the one surname expected". A piece of a surname, a
                   ' piece of a first name, and the first digits of an ΑΦΜ or of an ΑΜΚΑ each
                   ' narrow the list to one client.
                   For Each search In {"ΔΗΜ|ΔΗΜΟΥ", "ΓΙΩΡ|ΠΑΠΑΣ", "12345|ΔΗΜΟΥ", "0101800|ΠΑΠΑΣ"}
                       main.UserActions_SearchToolStripTextBox.Text = search.Split("|"c)(0)
                       Assert.Equal({search.Split("|"c)(1)}, Listed())
                   Next
                   ' The count follows the filtered list, not all clients.
                   Assert.Equal("1 φορολογούμενοι", main.TotalUsersToolStripStatusLabel.Text)
                   ' The search is erased before Show all, so all three rows come back, the
                   ' disabled one in red.
                   main.UserActions_EraseSearchToolStripButton.PerformClick()
                   main.UserActions_ShowAllToolStripButton.PerformClick()
                   Assert.Equal({"ΠΑΠΑΣ", "ΔΗΜΟΥ", "ΚΩΣΤΑ"}, Listed())
                   Assert.Equal({False, False, True}, main.MainUsersListView.Items.Cast(Of ListViewItem).Select(Function(i) i.ForeColor = Drawing.Color.Red))
                   Assert.Equal("3 φορολογούμενοι", main.TotalUsersToolStripStatusLabel.Text)
                   ' Row 1 is ΔΗΜΟΥ; declining the confirmation with No leaves all three.
                   main.MainUsersListView.Items(1).Selected = True
                   Reply("No")
                   main.UsersActions_DeleteToolStripButton.PerformClick()
                   Assert.Equal(3, Listed().Length)
                   main.MainUsersListView.Items(1).Selected = True
                   ' Yes confirms the deletion and OK answers the success box; the captions below
                   ' show both confirmation boxes and then the success.
                   Reply("Yes", "OK")
                   main.UsersActions_DeleteToolStripButton.PerformClick()
                   Assert.Equal({"Επιβεβαίωση χρήστη", "Επιβεβαίωση χρήστη", "Επιτυχία"}, Captions)
                   Assert.Equal({"ΠΑΠΑΣ", "ΚΩΣΤΑ"}, Listed())
                   Assert.Equal("2 φορολογούμενοι", main.TotalUsersToolStripStatusLabel.Text)
                   ' The reload shows that the deletion reached the data file.
                   UsersInfo.Clear() : ImportAll()
                   Assert.Equal({"ΠΑΠΑΣ", "ΚΩΣΤΑ"}, UsersInfo.Select(Function(c) c.Eponimo))
               End Sub)
    End Sub

    ''' <summary>Maps the wizard's columns, in order, to these kinds of data.</summary>
    Private Shared Sub Map(wizard As InsertClientsWizard, ParamArray kinds As String())
        ' For column i of the CSV, the column is chosen, then the kind, and the order button binds
        ' them; kinds must follow the file's column order from the first.
        For i As Integer = 0 To kinds.Length - 1
            wizard.ClientsColumnsStringComboBox.SelectedIndex = i
            wizard.ClientsColumnsValueComboBox.SelectedItem = kinds(i)
            wizard.ClientsColumnsOrderButton.PerformClick()
        Next
    End Sub

    <Fact>
    Public Sub ImportFromCsvBacksUpAddsNewClientsAndMergesExistingOnes()
        UI.Run(Sub()
                   PassMePlease = "pass1"
                   Dim csv As String = Path.GetTempFileName()
                   ' A header row, a row for the client already there (same ΑΦΜ, no birth date, no
                   ' password), and a new client with a day-first birth date and a Taxis password.
                   File.WriteAllLines(csv, {"ΑΦΜ;ΕΠΩΝΥΜΟ;ΟΝΟΜΑ;ΓΕΝΝΗΣΗ;ΚΩΔΙΚΟΣ", "090000045;ΠΑΠΑΣ;ΝΙΚΟΣ", "123456783;ΔΗΜΟΥ;ΜΑΡΙΑ;15/03/1978;μυστικό"})
                   ' The existing client has a birth date and a Taxis username that the short row
                   ' does not carry.
                   Start(New DataUsers With {.AFM = "090000045", .Eponimo = "ΠΑΠΑΣ", .HmerominiaGennisis = #2/2/1970#, .Codes_AADE_Username = EncryptMe("papas")})
                   Dim result As String = ""
                   Reply(Sub(wizard As InsertClientsWizard) Later(
                       Sub()
                             wizard.CSVFileTextBox.Text = csv
                             wizard.NextButton.PerformClick()
                             ' The header row is row 0 of the wizard's table; it is deleted so it
                             ' is not imported as a client.
                             wizard.ClientsTableListView.Items(0).Selected = True
                             wizard.ClientsActions_DeleteToolStripMenuItem.PerformClick()
                             Map(wizard, "ΑΦΜ", "Επώνυμο", "Όνομα", "Ημερομηνία γέννησης", "Πρόσβαση: Taxisnet, κωδικός")
                             wizard.NextButton.PerformClick()
                             result = wizard.ResultsLabel.Text
                             ' The third Next finishes the import.
                             wizard.NextButton.PerformClick()
                             If wizard.DialogResult = DialogResult.None Then wizard.DialogResult = DialogResult.Cancel ' a refused row leaves the wizard open
                         End Sub))
                   Forms.MainWindow.Tools_InsertClientsToolStripMenuItem.PerformClick()
                   File.Delete(csv)
                   Assert.Equal({"Εισαγωγή φορολογουμένων"}, Captions)
                   ' Exactly one backup, mtf4_*.bak, of the data file must exist, and its name
                   ' appears in capitals in the wizard's result.
                   Dim backup As String = Path.GetFileName(Directory.GetFiles(DataDirectory, "mtf4_*.bak").Single())
                   Assert.Contains("Έγινε εισαγωγή 2 φορολογουμένων με 5 πεδία", result)
                   Assert.Contains(backup.ToUpper(), result)
                   ' The backup holds only the client from before the import, with the surname
                   ' encrypted under the passphrase.
                   Assert.Equal({"ΠΑΠΑΣ"}, XDocument.Load(DataDirectory & backup).Root.Elements("UserInfo").Select(Function(u) New Simple3Des("pass1").DecryptData(u.Attribute("LastName").Value)))
                   Assert.Equal({"ΠΑΠΑΣ", "ΔΗΜΟΥ"}, Listed())
                   UsersInfo.Clear() : ImportAll()
                   ' ΠΑΠΑΣ is merged, not duplicated. The name from the file is added and the
                   ' username kept, while the password, with no cell in the row, stays an
                   ' unencrypted empty string; ΔΗΜΟΥ's password is stored encrypted.
                   Assert.Equal({"ΝΙΚΟΣ", "papas", "", "ΜΑΡΙΑ", "μυστικό"}, {UsersInfo(0).Onoma, DecryptMe(UsersInfo(0).Codes_AADE_Username), UsersInfo(0).Codes_AADE_Password, UsersInfo(1).Onoma, DecryptMe(UsersInfo(1).Codes_AADE_Password)})
                   ' ΠΑΠΑΣ keeps 2 February 1970 because the row had no date; 15/03/1978 is read
                   ' day first.
                   Assert.Equal({#2/2/1970#, #3/15/1978#}, UsersInfo.Select(Function(c) c.HmerominiaGennisis))
               End Sub)
    End Sub

    <Fact>
    Public Sub ImportRefusesAWrongAfmAmkaIbanEmailOrDateAndChangesNothing()
        UI.Run(Sub()
                   Dim csv As String = Path.GetTempFileName()
                   ' One row without a header, every mapped cell wrong: an ΑΦΜ and an ΑΜΚΑ with
                   ' bad check digits, the IBAN ending 79, an email without @, and day 31 of month
                   ' 31.
                   File.WriteAllLines(csv, {"123456789;ΔΗΜΟΥ;01018001230;" & IBAN.Replace("78", "79") & ";gd.example.gr;31/31/1980"})
                   Start(New DataUsers With {.AFM = "090000045", .Eponimo = "ΠΑΠΑΣ"})
                   Dim steps As New List(Of Action), still As Boolean
                   ' Each item is "column|good value". The step expects Next to be refused for the
                   ' first wrong cell, then puts the good value into that cell, so the next Next
                   ' meets the following fault; the order of the messages gives the order of the
                   ' checks.
                   For Each cell In {"0|123456783", "2|01018001238", "3|" & IBAN, "4|gd@example.gr", "5|" & #3/5/1980#.ToShortDateString()}
                       steps.Add(Sub()
                                     Reply(Noted())
                                     Forms.InsertClientsWizard.NextButton.PerformClick()
                                     Forms.InsertClientsWizard.ClientsTableListView.Items(0).SubItems(CInt(cell.Split("|"c)(0))).Text = cell.Split("|"c)(1)
                                 End Sub)
                   Next
                   steps.Add(Sub()
                                 ' No Next follows the last fix. The wizard is still on its second
                                 ' page, the one client is all there is, and no backup was
                                 ' written, so refused rows changed nothing.
                                 still = Forms.InsertClientsWizard.WizardPanel2.Visible AndAlso UsersInfo.Count = 1 AndAlso Directory.GetFiles(DataDirectory, "mtf4_*.bak").Length = 0
                                 Forms.InsertClientsWizard.Close()
                             End Sub)
                   ' The wizard is modal, so the mapping and the steps run from its handler, the
                   ' steps through Later while it stays open.
                   Reply(Sub(wizard As InsertClientsWizard)
                             wizard.CSVFileTextBox.Text = csv
                             wizard.NextButton.PerformClick()
                             Map(wizard, "ΑΦΜ", "Επώνυμο", "ΑΜΚΑ", "IBAN τράπεζας", "email", "Ημερομηνία γέννησης")
                             Later(steps.ToArray())
                         End Sub)
                   Forms.MainWindow.Tools_InsertClientsToolStripMenuItem.PerformClick()
                   File.Delete(csv)
                   Assert.Equal({"Λανθασμένος ΑΦΜ στη γραμμή 1.", "Λανθασμένος ΑΜΚΑ στη γραμμή 1.", "Λανθασμένος IBAN στη γραμμή 1.", "Λανθασμένο email στη γραμμή 1.",
                                 "Λανθασμένη ή μη αναγνωρίσιμη ημερομηνία στη γραμμή 1."}, Said)
                   Assert.True(still)
               End Sub)
    End Sub

    <Fact>
    Public Sub NumberCheckTellsAValidFromAnInvalidAfmAmkaAndIban()
        UI.Run(Sub()
                   Dim shown As New List(Of String)
                   Start(New DataUsers With {.AFM = "090000045", .Eponimo = "ΠΑΠΑΣ"})
                   Reply(Sub(check As CheckAFMCorrect)
                             ' Each item is "kind|number": the radio whose text starts with the
                             ' kind is checked and the number typed. The result is recorded with +
                             ' when the label is green. The last three are a wrong ΑΦΜ, a wrong
                             ' ΑΜΚΑ check digit and an IBAN cut short.
                             For Each test In {"ΑΦΜ|090000045", "ΑΜΚΑ|01018001238", "IBAN|" & IBAN.Substring(2), "ΑΦΜ|090000046", "ΑΜΚΑ|01018001230", "IBAN|" & IBAN.Substring(2, 24)}
                                 AllControls(check).OfType(Of RadioButton).First(Function(r) r.Text.StartsWith(test.Split("|"c)(0))).Checked = True
                                 check.AFMTextBox.Text &= test.Split("|"c)(1)
                                 check.Button1.PerformClick()
                                 shown.Add(check.AFMResultLabel.Text & If(check.AFMResultLabel.ForeColor = Drawing.Color.Green, " +", " -"))
                             Next
                             check.Close()
                         End Sub)
                   Forms.MainWindow.Tools_CheckNumberToolStripMenuItem.PerformClick()
                   ' A wrong IBAN reads "δεν είναι σωστός", not "δεν είναι έγκυρος" like the
                   ' others.
                   Assert.Equal({"Ο ΑΦΜ είναι έγκυρος +", "Ο ΑΜΚΑ είναι έγκυρος +", "Ο IBAN είναι έγκυρος +", "Ο ΑΦΜ δεν είναι έγκυρος -", "Ο ΑΜΚΑ δεν είναι έγκυρος -", "Ο IBAN δεν είναι σωστός -"}, shown)
               End Sub)
    End Sub
End Class
