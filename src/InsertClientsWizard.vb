''' <summary>
''' A three-step form that loads a semicolon-separated text file into ClientsTableListView, lets the
''' user tag each column with a data type, and merges the rows into the shared UsersInfo list. On
''' step 1 the user picks a file. NextButton_Click then reads it through ReadCSVFileOK. On step 2
''' the user renames columns through two combo boxes and may delete rows. On step 3
''' AddClientsProcedureOK validates, backs up mtf4.dat and writes each row into UsersInfo. TheStep
''' is the shared state: Next and Previous move it by one and roll it back when a step fails. The
''' import fills totalclients, totalcolumns and thebackupfilename, and the step 3 result text reads
''' them back.
''' </summary>
Public Class InsertClientsWizard

    ''' <summary>
    ''' Current wizard page: 1 to 3 are visible pages, and 4 means Finish was pressed. It is 0 until
    ''' Load sets it to 1, and every page change first moves this value and then redraws for it.
    ''' </summary>
    Private TheStep As Byte = 0
    ''' <summary>
    ''' Backup file name relative to the application directory, set by AddClientsProcedureOK. It is
    ''' emptied when the copy fails and the user chooses to go on, and that empty value drops the
    ''' backup sentence from the results text.
    ''' </summary>
    Private thebackupfilename As String
    ''' <summary>
    ''' Rows actually written to UsersInfo by the last import, both new and merged. Rows the user
    ''' answered No to are not counted.
    ''' </summary>
    Private totalclients As Integer = 0
    ''' <summary>
    ''' Number of columns the user tagged with a data type, that is, columns whose header no longer
    ''' equals its 1-based position number.
    ''' </summary>
    Private totalcolumns As Integer = 0

    ''' <summary>
    ''' Only puts the chosen path in CSVFileTextBox; the file is not read until Next is pressed, so
    ''' typing a path by hand works the same way.
    ''' </summary>
    Private Sub BrowseFileButton_Click(sender As System.Object, e As System.EventArgs) Handles BrowseFileButton.Click

        Dim fd As OpenFileDialog = New OpenFileDialog()

        With fd
            .Filter = "Comma delimeted files (*.csv)|*.csv|Όλα τα αρχεία (*.*)|*.*"
            .FilterIndex = 1
            .RestoreDirectory = True
            .CheckFileExists = True
            .Multiselect = False

            ' Cancelling the dialog leaves any earlier path in the text box unchanged.
            If .ShowDialog() = DialogResult.OK Then
                CSVFileTextBox.Text = .FileName
            End If

        End With


    End Sub

    ''' <summary>
    ''' Resets the file path and empties the grid's rows and columns, so the form opens with no
    ''' leftover data from an earlier import.
    ''' </summary>
    Private Sub ClearAll()
        CSVFileTextBox.Text = ""
        ClientsTableListView.Items.Clear()
        ClientsTableListView.Columns.Clear()
    End Sub
    ''' <summary>
    ''' Puts the form on page 1; this layout block is repeated in PreviousButton_Click case 1 and
    ''' must be kept in step with it.
    ''' </summary>
    Private Sub InsertClientsWizard_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ClearAll()

        ' Set before any Next click, because NextButton_Click increments first and expects to land
        ' on 2.
        TheStep = 1
        ' Align controls
        Header1Label.Text = "1/3 Καλωσήρθατε στη λειτουργία εισαγωγής πολλαπλών φορολογουμένων"
        Header2Label.Text = "Επιλογή αρχείου με δεδομένα φορολογουμένων."

        ' Exactly one panel is docked Fill and visible at a time; the others are undocked as well
        ' as hidden so they take no part in the layout.
        WizardPanel1.Dock = DockStyle.Fill
        WizardPanel1.Visible = True

        WizardPanel2.Dock = DockStyle.None
        WizardPanel2.Visible = False

        WizardPanel3.Dock = DockStyle.None
        WizardPanel3.Visible = False

        'Decide on it
        PreviousButton.Enabled = False
        NextButton.Enabled = True
        NextButton.Text = "Επόμενο"
    End Sub


    ''' <summary>
    ''' Only asks for confirmation; when the form is shown modally, setting DialogResult closes it,
    ''' while answering No leaves the wizard where it was.
    ''' </summary>
    Private Sub CancelButton_Click(sender As System.Object, e As System.EventArgs) Handles CancelButton.Click


        If MsgBox("Θέλετε να διακόψετε τη διαδικασία χωρίς να εισάγετε δεδομένα;", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Τερματισμός διαδικασίας") = MsgBoxResult.Yes Then
            DialogResult = Windows.Forms.DialogResult.Cancel
        End If

    End Sub

    ''' <summary>
    ''' Decrement first, then redraw for the new page. Previous is disabled on page 1, so the result
    ''' is 1 or 2 and those are the only cases. Going back from 3 to 2 does not re-read the file, so
    ''' the grid keeps its renamed columns.
    ''' </summary>
    Private Sub PreviousButton_Click(sender As System.Object, e As System.EventArgs) Handles PreviousButton.Click
        TheStep -= 1

        Select Case TheStep
            Case 1 ' Call controls for step1
                ' Align controls
                Header1Label.Text = "1/3 Καλωσήρθατε στη λειτουργία εισαγωγής πολλαπλών φορολογουμένων"
                Header2Label.Text = "Επιλογή αρχείου με δεδομένα φορολογουμένων."

                WizardPanel1.Dock = DockStyle.Fill
                WizardPanel1.Visible = True

                WizardPanel2.Dock = DockStyle.None
                WizardPanel2.Visible = False

                WizardPanel3.Dock = DockStyle.None
                WizardPanel3.Visible = False

                'Decide on it
                PreviousButton.Enabled = False
                NextButton.Enabled = True
                NextButton.Text = "Επόμενο"

            Case 2 ' Call controls for step2
                ' Align controls
                Header1Label.Text = "2/3 Ανάγνωση αρχείου"
                Header2Label.Text = "Ανάγνωση αρχείου δεδομένων και ορισμός περιεχομένου στήλης ώστε να εισαχθεί στη βάση δεδομένων."

                WizardPanel1.Dock = DockStyle.None
                WizardPanel1.Visible = False


                WizardPanel2.Dock = DockStyle.Fill
                WizardPanel2.Visible = True


                WizardPanel3.Dock = DockStyle.None
                WizardPanel3.Visible = False

                'Decide on it
                PreviousButton.Enabled = True
                NextButton.Enabled = True
                NextButton.Text = "Επόμενο"
        End Select

    End Sub

    ''' <summary>
    ''' Increments first and then handles the page being entered. Every failing branch undoes the
    ''' increment and restores the cursor before leaving, so the user stays on the current page.
    ''' </summary>
    Private Sub NextButton_Click(sender As System.Object, e As System.EventArgs) Handles NextButton.Click
        TheStep += 1
        ' The wait cursor covers file reading and the import; each early Exit Sub resets it itself
        ' because it skips the reset at the end.
        Cursor = Cursors.WaitCursor

        Select Case TheStep
            ' Entering page 2 always rebuilds the grid from the file, so going back to page 1 and
            ' forward again discards any column renames and row deletions.
            Case 2 ' Call controls for step2
                'Check if file okay
                If ReadCSVFileOK(CSVFileTextBox.Text) = False Then
                    'Error reading files
                    TheStep -= 1
                    Cursor = Cursors.Default
                    Exit Sub
                Else
                    'No error, but no data?
                    If ClientsTableListView.Items.Count = 0 Then
                        ' ReadCSVFileOK returns True for an empty file because its loop never
                        ' runs; this check turns that case into an error and keeps page 1.
                        MsgBox("Το αρχείο δεν περιέχει δεδομένα φορολογούμενων.", MsgBoxStyle.Critical, "Χωρίς δεδομένα")
                        TheStep -= 1
                        Cursor = Cursors.Default
                        Exit Sub
                    End If
                End If

                ' Align controls
                Header1Label.Text = "2/3 Ανάγνωση αρχείου"
                Header2Label.Text = "Ανάγνωση αρχείου δεδομένων και ορισμός περιεχομένου στήλης ώστε να εισαχθεί στη βάση δεδομένων."

                WizardPanel1.Dock = DockStyle.None
                WizardPanel1.Visible = False


                WizardPanel2.Dock = DockStyle.Fill
                WizardPanel2.Visible = True


                WizardPanel3.Dock = DockStyle.None
                WizardPanel3.Visible = False

                'Decide on it
                PreviousButton.Enabled = True
                NextButton.Enabled = True
                NextButton.Text = "Επόμενο"

            Case 3 ' Call controls for step3
                ' Validation, backup and merge all happen here; ExportAll and the result page are
                ' reached only when it returns True, otherwise the user stays on page 2 to fix
                ' columns.
                If AddClientsProcedureOK() = False Then
                    TheStep -= 1
                    Cursor = Cursors.Default
                    Exit Sub
                End If

                ' Export 
                ExportAll()

                ' Align controls
                Header1Label.Text = "3/3 Αποτέλεσμα διαδικασίας"
                Header2Label.Text = "Η εισαγωγή φορολογουμένων ολοκληρώθηκε επιτυχώς."

                WizardPanel1.Dock = DockStyle.None
                WizardPanel1.Visible = False


                WizardPanel2.Dock = DockStyle.None
                WizardPanel2.Visible = False


                WizardPanel3.Dock = DockStyle.Fill
                WizardPanel3.Visible = True

                'Decide on it
                PreviousButton.Enabled = True
                NextButton.Enabled = True

                ' The next click raises TheStep to 4, which closes the form through Case 4.
                NextButton.Text = "Τέλος"

                'Results
                Dim thetext As String = vbNewLine & "Η εισαγωγή φορολογουμένων από αρχείο ολοκληρώθηκε. Έγινε εισαγωγή " & totalclients & " φορολογουμένων με " & totalcolumns & " πεδία δεδομένων. Δεν έγινε αντικατάσταση στοιχείων σε " & ClientsTableListView.Items.Count - totalclients & " φορολογούμενους που ήδη υπήρχαν στη βάση δεδομένων."
                ' Empty only when the backup copy failed and the user chose to continue.
                If thebackupfilename <> "" Then
                    thetext &= vbNewLine & vbNewLine
                    thetext &= "Έγινε backup της βάσης δεδομένων πριν την εισαγωγή στο αρχείο " & thebackupfilename.ToUpper & " στον κατάλογο της εφαρμογής."
                End If
                thetext &= vbNewLine & vbNewLine
                thetext &= "Πάτησε ''Τέλος'' για να φορτώσετε τις νέες εγγραφές."
                ResultsLabel.Text = thetext

            ' Reached only from page 3 via the Finish button; OK tells the caller the import ran.
            Case 4
                Cursor = Cursors.Default
                Me.DialogResult = Windows.Forms.DialogResult.OK

        End Select

        ' Normal exit path for pages 2 and 3 after their layout has been set.
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Combo items mirror the column headers in the same order, so the combo's SelectedIndex is
    ''' also a column index. Clearing and refilling also resets the selection to -1.
    ''' </summary>
    Private Sub FillColumnsStringCombobox()
        With ClientsColumnsStringComboBox
            .Items.Clear()
            ' With zero columns the combo stays empty, and ClientsColumnsOrderButton_Click then
            ' refuses with its empty-selection message.
            If ClientsTableListView.Columns.Count > 0 Then
                For counter As Integer = 0 To ClientsTableListView.Columns.Count - 1
                    .Items.Add(ClientsTableListView.Columns(counter).Text)
                Next
            End If

        End With
    End Sub
    ''' <summary>
    ''' Returns False after showing its own message, so the caller only has to roll back its step.
    ''' The grid is cleared first, so a failed read leaves it empty rather than half filled.
    ''' </summary>
    Private Function ReadCSVFileOK(thefile As String) As Boolean

        'Clean up the rest
        ClientsTableListView.Items.Clear()
        ClientsTableListView.Columns.Clear()

        'Check if file exists
        If (My.Computer.FileSystem.FileExists(thefile) = False) Then
            MsgBox("Το αρχείο δεν υπάρχει.", MsgBoxStyle.Critical, "Ανύπαρκτο αρχείο")
            Return False
        End If

        ' 1-based number of the line being processed; the catch block shows it to point at the
        ' failing line.
        Dim counter As Integer = 0
        Try

            ' The whole file is read at once using the platform's default encoding; every line,
            ' including the first, is treated as data and none as a header row.
            Dim linestring() As String = System.IO.File.ReadAllLines(thefile, System.Text.Encoding.Default)
            For Each theline As String In linestring
                counter += 1

                'Ok read the line
                Dim words() As String = Split(theline, ";")
                'Check if there at least two words
                If words.Count < 2 Then
                    MsgBox("Λανθασμένη μορφή αρχείου.", MsgBoxStyle.Critical, "Λάθος αρχείο")
                    Return False
                End If

                'Check if columns not defined
                With ClientsTableListView
                    ' The first line fixes the column count and names the columns "1", "2", ...
                    ' AddClientsProcedureOK relies on these numeric names to tell untagged columns
                    ' apart.
                    If counter = 1 Then
                        'Then define columns
                        For theitem As Integer = 0 To words.Count - 1
                            .Columns.Add((theitem + 1).ToString)
                        Next
                    End If
                    ' The first field becomes the item text (SubItems(0)) and the rest follow in
                    ' order, so SubItems(i) lines up with Columns(i).
                    .Items.Add(words(0))
                    For theword As Integer = 1 To words.Count - 1
                        .Items(.Items.Count - 1).SubItems.Add(words(theword))
                    Next
                    ' A row shorter than the first line gets its missing fields as empty ones.
                    For theword As Integer = words.Count To .Columns.Count - 1
                        ' Padding is needed because the import reads SubItems(column) for every
                        ' column and would fail on a short row. Example: the first line has 4
                        ' fields and a later line has 2, so that row gets 2 empty subitems. A
                        ' longer row keeps its extra fields, but they are never read.
                        .Items(.Items.Count - 1).SubItems.Add("")
                    Next
                End With


            Next
            'Call combobox filler for columns
            FillColumnsStringCombobox()

            'Update statusstrip with total lines
            TotalLinesToolStripStatusLabel.Text = "Γραμμή 0 / " & ClientsTableListView.Items.Count

            'All ok
            Return True

        Catch ex As Exception
            ' counter still holds the line that was being processed when the exception was raised.
            MsgBox("Πρόβλημα στη γραμμή " & counter & vbNewLine & vbNewLine & ex.Message, MsgBoxStyle.Critical, "Σφάλμα")
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Renames the chosen column header to the chosen data type text. All later validation and
    ''' field mapping match on these exact header strings.
    ''' </summary>
    Private Sub ClientsColumnsOrderButton_Click(sender As System.Object, e As System.EventArgs) Handles ClientsColumnsOrderButton.Click
        If ClientsColumnsStringComboBox.SelectedIndex = -1 Then
            MsgBox("Δεν έχετε επιλέξει στήλη.", MsgBoxStyle.Critical, "Κενό πεδίο")
            Exit Sub
        End If

        If ClientsColumnsValueComboBox.SelectedIndex = -1 Then
            MsgBox("Δεν έχετε επιλέξει είδος δεδομένων.", MsgBoxStyle.Critical, "Κενό πεδίο")
            Exit Sub
        End If

        'Apply changes
        ClientsTableListView.Columns(ClientsColumnsStringComboBox.SelectedIndex).Text = ClientsColumnsValueComboBox.Text
        FillColumnsStringCombobox()

    End Sub

    ''' <summary>
    ''' Runs all checks before touching any data, then makes the backup, then merges rows one by
    ''' one. Returns False after showing its own message, and the caller stays on page 2.
    ''' </summary>
    Private Function AddClientsProcedureOK() As Boolean
        With ClientsTableListView
            'Runs some checks before the import procedure

            'Check if 2 columns are same -> Error
            For counter1 As Integer = 0 To .Columns.Count - 1
                For counter2 As Integer = 0 To .Columns.Count - 1
                    If counter1 <> counter2 Then
                        If .Columns(counter1).Text = .Columns(counter2).Text Then
                            MsgBox("Στον πίνακα υπάρχουν δύο στήλες με ίδιο είδος δεδομένων. Κάθε είδος δεδομένων μπορεί να αναφέρεται σε μια μόνο στήλη.", MsgBoxStyle.Critical, "Λάθος")
                            Return False
                        End If
                    End If
                Next
            Next

            'Check if contains afm column
            Dim containsAFMcolumn As Integer = -1
            For counter As Integer = 0 To .Columns.Count - 1
                If .Columns(counter).Text = "ΑΦΜ" Then
                    containsAFMcolumn = counter
                    Exit For
                End If
            Next
            If containsAFMcolumn = -1 Then
                MsgBox("Δεν βρέθηκε στήλη ''ΑΦΜ''. Η στήλη αυτή απαιτείται.", MsgBoxStyle.Critical, "Λάθος")
                Return False
            End If

            'Check if contains surname column
            Dim containsEponimocolumn As Boolean = False
            For counter As Integer = 0 To .Columns.Count - 1
                If .Columns(counter).Text = "Επώνυμο" Then
                    containsEponimocolumn = True
                    Exit For
                End If
            Next
            If containsEponimocolumn = False Then
                MsgBox("Δεν βρέθηκε στήλη ''Επώνυμο''. Η στήλη αυτή απαιτείται.", MsgBoxStyle.Critical, "Λάθος")
                Return False
            End If

            'Contains all? Let's see if everything is ok concerning the various fields

            'Date must be date
            'AFM must be AFM
            'AFM of soulmate must be AFM
            'AMKA must be AMKA
            'AMKA of soulmate must be AMKA
            'IBAN must be IBAN
            'email must be email

            For columncounter As Integer = 0 To .Columns.Count - 1

                ' Columns are the outer loop, so the first error reported is in the leftmost
                ' failing column, not the earliest row. counter + 1 matches the file line only
                ' when no rows were deleted on page 2.
                For counter As Integer = 0 To .Items.Count - 1
                    ' Read value
                    Dim itemvalue As String = .Items(counter).SubItems(columncounter).Text

                    'Check date
                    If .Columns(columncounter).Text = "Ημερομηνία γέννησης" Or .Columns(columncounter).Text = "Ημερομηνία έκδοσης ταυτότητας" Or .Columns(columncounter).Text = "Εργασία: Ημερομηνία έναρξης" Then
                        ' Empty dates are allowed; a non-empty value must pass IsDate, which
                        ' parses using the current culture.
                        If itemvalue <> "" Then
                            If IsDate(itemvalue) = False Then
                                MsgBox("Λανθασμένη ή μη αναγνωρίσιμη ημερομηνία στη γραμμή " & counter + 1 & ".", MsgBoxStyle.Critical, "Λάθος")
                                Return False
                            End If
                        End If
                    End If

                    'Check AFM
                    If .Columns(columncounter).Text = "ΑΦΜ" Then
                        ' Unlike the other checked fields, every row must have a value here
                        ' because it is the lookup key during the merge.
                        If itemvalue = "" Then
                            MsgBox("Δεν αναφέρεται ΑΦΜ στη γραμμή " & counter + 1 & ". Ο ΑΦΜ απαιτείται.", MsgBoxStyle.Critical, "Λάθος")
                            Return False
                        End If
                        If CheckAFM(itemvalue) = False Then
                            MsgBox("Λανθασμένος ΑΦΜ στη γραμμή " & counter + 1 & ".", MsgBoxStyle.Critical, "Λάθος")
                            Return False
                        End If
                    End If

                    'Check AFM soulmate
                    If .Columns(columncounter).Text = "ΑΦΜ συζύγου" Then
                        'ignore empty
                        If itemvalue <> "" Then
                            If CheckAFM(itemvalue) = False Then
                                MsgBox("Λανθασμένος ΑΦΜ συζύγου στη γραμμή " & counter + 1 & ".", MsgBoxStyle.Critical, "Λάθος")
                                Return False
                            End If
                        End If
                    End If

                    'Check AMKA
                    If .Columns(columncounter).Text = "ΑΜΚΑ" Or .Columns(columncounter).Text = "ΑΜΚΑ συζύγου" Then
                        'ignore empty
                        If itemvalue <> "" Then
                            If CheckAMKA(itemvalue) = False Then
                                MsgBox("Λανθασμένος ΑΜΚΑ στη γραμμή " & counter + 1 & ".", MsgBoxStyle.Critical, "Λάθος")
                                Return False
                            End If
                        End If
                    End If

                    'Check IBAN
                    If .Columns(columncounter).Text = "IBAN τράπεζας" Then
                        'ignore empty
                        If itemvalue <> "" Then
                            If CheckIBAN(itemvalue) = False Then
                                MsgBox("Λανθασμένος IBAN στη γραμμή " & counter + 1 & ".", MsgBoxStyle.Critical, "Λάθος")
                                Return False
                            End If
                        End If
                    End If
                    'Check email
                    If .Columns(columncounter).Text = "email" Then
                        'ignore empty
                        If itemvalue <> "" Then
                            ' The only rule applied is that the value contains "@".
                            If itemvalue.Contains("@") = False Then
                                MsgBox("Λανθασμένο email στη γραμμή " & counter + 1 & ".", MsgBoxStyle.Critical, "Λάθος")
                                Return False
                            End If
                        End If
                    End If

                Next
            Next

            'Count the columns that have a data type
            totalcolumns = 0
            totalclients = 0
            For counter As Integer = 0 To .Columns.Count - 1
                ' Example: with headers "ΑΦΜ", "2", "Επώνυμο", "4" and "email", columns 2 and 4
                ' still carry their position number, so totalcolumns is 3.
                If .Columns(counter).Text <> (counter + 1).ToString Then totalcolumns += 1
            Next

            'Ok now let's start adding
            thebackupfilename = "mtf4_" & CreateDateID() & ".bak"
            'Create first backup
            Try
                ' The paths are joined by plain string concatenation, so RealDirectoryPath() must
                ' end with a separator. CopyFile without overwrite throws if the target already
                ' exists, and that lands in the catch below.
                My.Computer.FileSystem.CopyFile(RealDirectoryPath() & "mtf4.dat", RealDirectoryPath() & thebackupfilename)
            Catch ex As Exception
                ' Answering No aborts before any record has been changed; Yes continues and the
                ' empty name tells the result page there is no backup.
                If MsgBox(ex.Message & vbNewLine & vbNewLine & "Αποτυχία κατά τη δημιουργία αρχείου backup. Αν συνεχίσετε, η διαδικασία θα είναι μη αναστρέψιμη. Θέλετε να συνεχίσετε;", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Αποτυχία backup") = MsgBoxResult.No Then Return False
                ' Continue with no backup
                thebackupfilename = ""
            End Try

            ' Each row either starts a new record or loads the existing one with the same AFM; the
            ' code treats -1 from the lookup as no match.
            For theline As Integer = 0 To .Items.Count - 1
                ' A fresh record is the default, and it is replaced below when the AFM already
                ' exists and the user agrees to merge.
                Dim datarecord As New DataUsers

                'If afm exists, ask or take the existing record
                If GetUserIndexsbyAFM(.Items(theline).SubItems(containsAFMcolumn).Text) <> -1 Then
                    ' When the check box is set, existing records are merged with no prompt.
                    ' Mapped columns overwrite their fields, and fields without a column keep
                    ' their stored values.
                    If AutomaticExistingClientCheckBox.Checked = False Then
                        ' Yes merges into the stored record, No skips the row without counting it,
                        ' and Cancel stops the whole import.
                        Dim response As MsgBoxResult = MsgBox("O φορολογούμενος " & UsersInfo(GetUserIndexsbyAFM(.Items(theline).SubItems(containsAFMcolumn).Text)).Eponimo & " " & UsersInfo(GetUserIndexsbyAFM(.Items(theline).SubItems(containsAFMcolumn).Text)).Onoma & " υπάρχει ήδη. Θέλετε να προσθέσετε επιπλέον στοιχεία; Αν τα στοιχεία υπάρχουν ήδη στη βάση δεδομένων, θα αντικατασταθούν.", MsgBoxStyle.Question + MsgBoxStyle.YesNoCancel, "Φορολογούμενος υπάρχει")
                        If response = MsgBoxResult.Yes Then
                            datarecord = UsersInfo(GetUserIndexsbyAFM(.Items(theline).SubItems(containsAFMcolumn).Text))
                        End If
                        If response = MsgBoxResult.No Then
                            'Ignore this line and move to the next
                            Continue For
                        End If
                        If response = MsgBoxResult.Cancel Then
                            Return False
                        End If
                    Else
                        'No prompt, simply replace the data
                        datarecord = UsersInfo(GetUserIndexsbyAFM(.Items(theline).SubItems(containsAFMcolumn).Text))
                    End If
                End If
                'Else insert

                'Add the data
                With datarecord
                    ' Every column is compared with each known header. Untagged numeric headers
                    ' match nothing and are ignored. The three date fields are assigned only when
                    ' IsDate passes, so an empty date cell keeps a merged record's existing date,
                    ' while empty text cells overwrite with "".
                    For Counters As Integer = 0 To ClientsTableListView.Columns.Count - 1
                        Try
                            Dim thecolumn As String = ClientsTableListView.Columns(Counters).Text
                            ' In a merge this equals the stored AFM, since the record was found by
                            ' this same cell value.
                            If thecolumn = "ΑΦΜ" Then .AFM = ClientsTableListView.Items(theline).SubItems(Counters).Text
                            If thecolumn = "Επώνυμο" Then .Eponimo = ClientsTableListView.Items(theline).SubItems(Counters).Text
                            If thecolumn = "Όνομα" Then .Onoma = ClientsTableListView.Items(theline).SubItems(Counters).Text
                            If thecolumn = "Επώνυμο πατέρα" Then .EponimoPatera = ClientsTableListView.Items(theline).SubItems(Counters).Text
                            If thecolumn = "Όνομα πατέρα" Then .OnomaPatera = ClientsTableListView.Items(theline).SubItems(Counters).Text
                            If thecolumn = "Επώνυμο μητέρας" Then .EponimoMiteras = ClientsTableListView.Items(theline).SubItems(Counters).Text
                            If thecolumn = "Όνομα μητέρας" Then .OnomaMiteras = ClientsTableListView.Items(theline).SubItems(Counters).Text
                            If thecolumn = "Ημερομηνία γέννησης" Then
                                If IsDate(ClientsTableListView.Items(theline).SubItems(Counters).Text) Then
                                    .HmerominiaGennisis = ClientsTableListView.Items(theline).SubItems(Counters).Text
                                End If
                            End If
                            If thecolumn = "Τόπος γέννησης" Then .ToposGennisis = ClientsTableListView.Items(theline).SubItems(Counters).Text
                            If thecolumn = "Αριθμός Δελτίου Ταυτότητας" Then .IDNumber = ClientsTableListView.Items(theline).SubItems(Counters).Text
                            If thecolumn = "Ημερομηνία έκδοσης ταυτότητας" Then
                                If IsDate(ClientsTableListView.Items(theline).SubItems(Counters).Text) Then
                                    .IDIssueDate = ClientsTableListView.Items(theline).SubItems(Counters).Text
                                End If
                            End If
                            If thecolumn = "Εκδούσα αρχή ταυτότητας" Then .IDIssueService = ClientsTableListView.Items(theline).SubItems(Counters).Text
                            If thecolumn = "Αρμόδια Δ.Ο.Υ." Then .DOY = ClientsTableListView.Items(theline).SubItems(Counters).Text
                            If thecolumn = "ΑΜΚΑ" Then .AMKA = ClientsTableListView.Items(theline).SubItems(Counters).Text
                            If thecolumn = "ΑΦΜ συζύγου" Then .AFMSoulmate = ClientsTableListView.Items(theline).SubItems(Counters).Text
                            If thecolumn = "ΑΜΚΑ συζύγου" Then .AMKASoulmate = ClientsTableListView.Items(theline).SubItems(Counters).Text
                            If thecolumn = "Επώνυμο συζύγου" Then .EponimoSoulmate = ClientsTableListView.Items(theline).SubItems(Counters).Text
                            If thecolumn = "Όνομα συζύγου" Then .OnomaSoulmate = ClientsTableListView.Items(theline).SubItems(Counters).Text
                            If thecolumn = "ΑΜ ΟΑΕΕ" Then .AM_OAEE = ClientsTableListView.Items(theline).SubItems(Counters).Text
                            If thecolumn = "ΑΜ ΙΚΑ" Then .AM_IKA = ClientsTableListView.Items(theline).SubItems(Counters).Text
                            If thecolumn = "ΑΜ ΔΙΑΣ" Then .AM_DIAS = ClientsTableListView.Items(theline).SubItems(Counters).Text
                            If thecolumn = "ΑΜ ΟΓΑ" Then .AM_OGA = ClientsTableListView.Items(theline).SubItems(Counters).Text
                            If thecolumn = "IBAN τράπεζας" Then .IBAN = ClientsTableListView.Items(theline).SubItems(Counters).Text
                            If thecolumn = "Κινητό τηλέφωνο" Then .MobilePhone = ClientsTableListView.Items(theline).SubItems(Counters).Text
                            If thecolumn = "email" Then .Email = ClientsTableListView.Items(theline).SubItems(Counters).Text
                            If thecolumn = "Κατοικία: Οδός" Then .HomeAddress_Street = ClientsTableListView.Items(theline).SubItems(Counters).Text
                            If thecolumn = "Κατοικία: Αριθμός" Then .HomeAddress_Number = ClientsTableListView.Items(theline).SubItems(Counters).Text
                            If thecolumn = "Κατοικία: Περιοχή" Then .HomeAddress_Area = ClientsTableListView.Items(theline).SubItems(Counters).Text
                            If thecolumn = "Κατοικία: ΤΚ" Then .HomeAddress_TK = ClientsTableListView.Items(theline).SubItems(Counters).Text
                            If thecolumn = "Κατοικία: Πόλη" Then .HomeAddress_City = ClientsTableListView.Items(theline).SubItems(Counters).Text
                            If thecolumn = "Κατοικία: Σταθερό τηλέφωνο" Then .HomeAddress_Telephone = ClientsTableListView.Items(theline).SubItems(Counters).Text
                            If thecolumn = "Πόλη εξωτερικού" Then .Foreigner_City = ClientsTableListView.Items(theline).SubItems(Counters).Text
                            If thecolumn = "Χώρα εξωτερικού" Then .Foreigner_Country = ClientsTableListView.Items(theline).SubItems(Counters).Text
                            If thecolumn = "Εργασία: Οδός" Then .WorkAddress_Street = ClientsTableListView.Items(theline).SubItems(Counters).Text
                            If thecolumn = "Εργασία: Αριθμός" Then .WorkAddress_Number = ClientsTableListView.Items(theline).SubItems(Counters).Text
                            If thecolumn = "Εργασία: ΤΚ" Then .WorkAddress_TK = ClientsTableListView.Items(theline).SubItems(Counters).Text
                            If thecolumn = "Εργασία: Πόλη" Then .WorkAddress_City = ClientsTableListView.Items(theline).SubItems(Counters).Text
                            If thecolumn = "Εργασία: Σταθερό τηλέφωνο" Then .WorkAddress_Telephone = ClientsTableListView.Items(theline).SubItems(Counters).Text
                            If thecolumn = "Εργασία: Επάγγελμα" Then .WorkAddress_Profession = ClientsTableListView.Items(theline).SubItems(Counters).Text
                            If thecolumn = "Εργασία: Ημερομηνία έναρξης" Then
                                If IsDate(ClientsTableListView.Items(theline).SubItems(Counters).Text) Then
                                    .WorkAddress_StartDate = ClientsTableListView.Items(theline).SubItems(Counters).Text
                                End If
                            End If
                            ' Access credential columns are passed through EncryptMe before being
                            ' stored, while all other fields are stored as the cell text.
                            If thecolumn = "Πρόσβαση: Taxisnet, όνομα χρήστη" Then .Codes_AADE_Username = EncryptMe(ClientsTableListView.Items(theline).SubItems(Counters).Text)
                            If thecolumn = "Πρόσβαση: Taxisnet, κωδικός" Then .Codes_AADE_Password = EncryptMe(ClientsTableListView.Items(theline).SubItems(Counters).Text)
                            If thecolumn = "Πρόσβαση: Taxisnet, κλειδάριθμος" Then .Codes_AADE_Key = EncryptMe(ClientsTableListView.Items(theline).SubItems(Counters).Text)
                            If thecolumn = "Πρόσβαση: ΙΚΑ, όνομα χρήστη" Then .Codes_IKA_Username = EncryptMe(ClientsTableListView.Items(theline).SubItems(Counters).Text)
                            If thecolumn = "Πρόσβαση: ΙΚΑ, κωδικός" Then .Codes_IKA_Password = EncryptMe(ClientsTableListView.Items(theline).SubItems(Counters).Text)
                            If thecolumn = "Πρόσβαση: ΙΚΑ, κλειδάριθμος" Then .Codes_IKA_Key = EncryptMe(ClientsTableListView.Items(theline).SubItems(Counters).Text)
                            If thecolumn = "Πρόσβαση: ΚΕΑΟ, όνομα χρήστη" Then .Codes_KEAO_Username = EncryptMe(ClientsTableListView.Items(theline).SubItems(Counters).Text)
                            If thecolumn = "Πρόσβαση: ΚΕΑΟ, κωδικός" Then .Codes_KEAO_Password = EncryptMe(ClientsTableListView.Items(theline).SubItems(Counters).Text)
                            If thecolumn = "Πρόσβαση: ΚΕΑΟ, κλειδάριθμος" Then .Codes_KEAO_Key = EncryptMe(ClientsTableListView.Items(theline).SubItems(Counters).Text)
                            If thecolumn = "Πρόσβαση: ΟΑΕΔ, όνομα χρήστη" Then .Codes_OAED_Username = EncryptMe(ClientsTableListView.Items(theline).SubItems(Counters).Text)
                            If thecolumn = "Πρόσβαση: ΟΑΕΔ, κωδικός" Then .Codes_OAED_Password = EncryptMe(ClientsTableListView.Items(theline).SubItems(Counters).Text)
                            If thecolumn = "Πρόσβαση: ΟΑΕΔ, κλειδάριθμος" Then .Codes_OAED_Key = EncryptMe(ClientsTableListView.Items(theline).SubItems(Counters).Text)
                            If thecolumn = "Πρόσβαση: ΓΕΜΗ, όνομα χρήστη" Then .Codes_GEMI_Username = EncryptMe(ClientsTableListView.Items(theline).SubItems(Counters).Text)
                            If thecolumn = "Πρόσβαση: ΓΕΜΗ, κωδικός" Then .Codes_GEMI_Password = EncryptMe(ClientsTableListView.Items(theline).SubItems(Counters).Text)
                            If thecolumn = "Πρόσβαση: ΓΕΜΗ, κλειδάριθμος" Then .Codes_GEMI_Key = EncryptMe(ClientsTableListView.Items(theline).SubItems(Counters).Text)
                            If thecolumn = "Πρόσβαση: Επιμελητήριο, όνομα χρήστη" Then .Codes_Epimelitirio_Username = EncryptMe(ClientsTableListView.Items(theline).SubItems(Counters).Text)
                            If thecolumn = "Πρόσβαση: Επιμελητήριο, κωδικός" Then .Codes_Epimelitirio_Password = EncryptMe(ClientsTableListView.Items(theline).SubItems(Counters).Text)
                            If thecolumn = "Πρόσβαση: Επιμελητήριο, κλειδάριθμος" Then .Codes_Epimelitirio_Key = EncryptMe(ClientsTableListView.Items(theline).SubItems(Counters).Text)
                            If thecolumn = "Πρόσβαση: Δήμος, όνομα χρήστη" Then .Codes_Dimos_Username = EncryptMe(ClientsTableListView.Items(theline).SubItems(Counters).Text)
                            If thecolumn = "Πρόσβαση: Δήμος, κωδικός" Then .Codes_Dimos_Password = EncryptMe(ClientsTableListView.Items(theline).SubItems(Counters).Text)
                            If thecolumn = "Πρόσβαση: Δήμος, κλειδάριθμος" Then .Codes_Dimos_Key = EncryptMe(ClientsTableListView.Items(theline).SubItems(Counters).Text)
                            If thecolumn = "Πρόσβαση: ERMIS, όνομα χρήστη" Then .Codes_Ermis_Username = EncryptMe(ClientsTableListView.Items(theline).SubItems(Counters).Text)
                            If thecolumn = "Πρόσβαση: ERMIS, κωδικός" Then .Codes_Ermis_Password = EncryptMe(ClientsTableListView.Items(theline).SubItems(Counters).Text)
                            If thecolumn = "Πρόσβαση: ERMIS, κλειδάριθμος" Then .Codes_Ermis_Key = EncryptMe(ClientsTableListView.Items(theline).SubItems(Counters).Text)
                            If thecolumn = "Πρόσβαση: ΟΑΕΕ, όνομα χρήστη" Then .Codes_OAEE_Username = EncryptMe(ClientsTableListView.Items(theline).SubItems(Counters).Text)
                            If thecolumn = "Πρόσβαση: ΟΑΕΕ, κωδικός" Then .Codes_OAEE_Password = EncryptMe(ClientsTableListView.Items(theline).SubItems(Counters).Text)
                            If thecolumn = "Πρόσβαση: ΟΑΕΕ, κλειδάριθμος" Then .Codes_OAEE_Key = EncryptMe(ClientsTableListView.Items(theline).SubItems(Counters).Text)
                        Catch ex As Exception
                            ' Any exception while assigning a field stops the import, and the
                            ' message reports the zero-based row index held in theline.
                            MsgBox(ex.Message & vbNewLine & vbNewLine & "Πρόβλημα εισαγωγής δεδομένων στη γραμμή " & theline & ". Η διαδικασία θα διακοπεί.", MsgBoxStyle.Critical, "Λάθος")
                            Return False
                        End Try

                    Next
                End With

                ' The lookup is repeated with the row's AFM cell: no match appends the record as
                ' new, and a match writes it back at the index found.
                If GetUserIndexsbyAFM(.Items(theline).SubItems(containsAFMcolumn).Text) = -1 Then
                    UsersInfo.Add(datarecord)
                Else ' Copy back the local record to the global index
                    UsersInfo(GetUserIndexsbyAFM(.Items(theline).SubItems(containsAFMcolumn).Text)) = datarecord
                End If
                ' Counts new and merged rows alike; skipped rows have already left the loop
                ' through Continue For.
                totalclients += 1

            Next

        End With

        ' Reached only after every row was added, merged or skipped.
        Return True
    End Function


    ''' <summary>
    ''' Cancelling the Opening event keeps the menu from showing when no row is selected, so Delete
    ''' is never offered on nothing.
    ''' </summary>
    Private Sub ClientsActionsContextMenuStrip_Opening(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles ClientsActionsContextMenuStrip.Opening
        If ClientsTableListView.SelectedItems.Count = 0 Then
            'Disable item
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Removes every selected row from the grid only; the file and UsersInfo are untouched, and
    ''' removed rows are simply not imported.
    ''' </summary>
    Private Sub ClientsActions_DeleteToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ClientsActions_DeleteToolStripMenuItem.Click
        With ClientsTableListView
            If .SelectedItems.Count > 0 Then
                ' Walks backwards so RemoveAt does not shift rows not yet visited. Going forward
                ' with rows 1 and 2 selected, removing row 1 would move row 2 into index 1, and
                ' the loop would then skip it.
                For counter As Integer = .Items.Count - 1 To 0 Step -1
                    If .Items(counter).Selected = True Then
                        .Items.RemoveAt(counter)
                    End If
                Next
            End If
        End With
    End Sub

    ''' <summary>
    ''' The Delete key reuses the menu item's handler, so both paths share one deletion routine.
    ''' </summary>
    Private Sub ClientsTableListView_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles ClientsTableListView.KeyUp
        If e.KeyCode = Keys.Delete Then
            'Delete items
            ClientsActions_DeleteToolStripMenuItem.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Shows the 1-based position of the last selected row against the row count, replacing the
    ''' "Γραμμή 0 / n" text set by ReadCSVFileOK.
    ''' </summary>
    Private Sub ClientsTableListView_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ClientsTableListView.SelectedIndexChanged
        With ClientsTableListView
            'Determine which item is selected
            If .SelectedItems.Count > 0 Then
                ' SelectedItems is in index order, so the last entry is the selected row lowest in
                ' the list; with rows 3 and 7 of 10 selected the label shows "7 / 10".
                TotalLinesToolStripStatusLabel.Text = "Γραμμή " & .SelectedItems(.SelectedItems.Count - 1).Index + 1 & " / " & ClientsTableListView.Items.Count
            End If
        End With
    End Sub
End Class
