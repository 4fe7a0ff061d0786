''' <summary>
''' Runs the application's login: on load it either upgrades and loads an existing mtf4.dat store
''' or, when none exists, asks for a new password twice and creates the store through ExportAll and
''' ImportAll. Typed passwords are then checked against DecryptLog(IntroCodeCrypt) before MainWindow
''' opens. The forgotten-password link deletes the store and restarts, so the next load takes the
''' first-run path again. Shared state such as IntroCodeCrypt, PassMePlease, UsersInfo and
''' DatabaseVersion is set here before ImportAll, ExportAll and the encrypt/decrypt helpers read it,
''' so the order of assignments and calls matters.
''' </summary>
Public Class LoginForm

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Me.Close()
    End Sub


    Private Sub PasswordTextBox_TextChanged(sender As Object, e As EventArgs) Handles PasswordTextBox.TextChanged
        ' The OK button is usable only while the password box holds at least one character, so an
        ' empty password can never be submitted.
        If PasswordTextBox.TextLength = 0 Then OK.Enabled = False Else OK.Enabled = True
    End Sub

    'Call up Wait Form and read the introduction password
    Private Sub LoginForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' The Wait form is shown and repainted before the blocking file and load work below,
        ' because that work runs on the UI thread and would otherwise delay the paint.
        Wait.Show()
        Wait.Refresh()


        PasswordTextBox.Clear()

        'Read disclaimer
        AboutRichTextBox.LoadFile(RealDirectoryPath() + "disclaimer.rtf", RichTextBoxStreamType.RichText)

        ' The existence of mtf4.dat is what separates a returning user from a first run; the
        ' ForgotPassLinkLabel handler relies on this by deleting that file.
        If My.Computer.FileSystem.FileExists(RealDirectoryPath() + "mtf4.dat") Then
            'Find if another version of the database exists (User Login captured)
            UpdateDatabaseProcedure()
            ImportAll()
            Wait.Close()
        Else
            'No Database (User Login NOT captured): Create one
            Wait.Close()

            Try
                ' A fresh store needs no upgrade, and UpdateDatabaseProcedure runs only while
                ' up411.txt exists, so the marker is removed here; any failure in the delete is
                ' ignored.
                If My.Computer.FileSystem.FileExists(RealDirectoryPath() + "up411.txt") = True Then
                    My.Computer.FileSystem.DeleteFile(RealDirectoryPath() + "up411.txt")
                End If

            Catch ex As Exception

            End Try

            Dim first As String = InputBox("Παρακαλώ ορίστε κωδικό εισόδου. ΠΡΟΣΟΧΗ! αν ξεχάσετε τον κωδικό θα πρέπει να γίνει αρχικοποίηση της εφαρμογής και διαγραφή όλων των αποθηκευμένων χρηστών.", "Ορισμός κωδικού εισόδου")
            ' InputBox returns an empty string when the user cancels or enters nothing, and either
            ' case ends the whole application, so no store is ever created without a password.
            If first = "" Then End

            Dim second As String = InputBox("Γράψτε ξανά τον κωδικό εισόδου.", "Ορισμός κωδικού εισόδου")
            ' The second entry must match the first exactly, otherwise the application quits
            ' without writing anything, and the prompt appears again on the next start.
            If first <> second Then
                MsgBox("Οι δύο κωδικοί δε συμφωνούν. Η εφαρμογή θα τερματιστεί.", vbCritical, "Οι κωδικοί δεν ταιριάζουν")
                End
            End If

            ' IntroCodeCrypt keeps the password in the form that OK_Click later passes to
            ' DecryptLog, while PassMePlease holds the plain value for the export and import that
            ' follow.
            IntroCodeCrypt = EncryptLog(first)
            PassMePlease = first


            ' Export runs first so that mtf4.dat exists on disk; the import then loads the store
            ' just written, leaving memory in the same state as a normal start.
            ExportAll()
            ImportAll()

        End If


    End Sub

    'Login Button
    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        ' Login succeeds only when the typed text equals the decrypted stored password; a mismatch
        ' leaves the form open for another try.
        If DecryptLog(IntroCodeCrypt) <> PasswordTextBox.Text Then
            MsgBox("Λανθασμένος κωδίκός. Παρακαλώ ξαναπροσπαθήστε", vbCritical, "Λανθασμένος κωδικός εισόδου")
        Else
            Cursor = Cursors.WaitCursor
            ' MainWindow is shown before this form closes, and the cursor is restored afterwards.
            MainWindow.Show()
            Me.Close()
            Cursor = Cursors.Default
        End If
    End Sub

    Private Sub ForgotPassLinkLabel_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles ForgotPassLinkLabel.LinkClicked
        'Password forgotten, reset database
        If MsgBox("Αν έχετε ξεχάσει τον κωδικό πρόσβασης θα γίνει αρχικοποίηση της εφαρμογής για λόγους ασφαλείας. ΟΛΑ τα στοιχεία χρηστών και οι κωδικοί πρόσβασης που έχετε αποθηκεύσει θα διαγραφούν και θα πρέπει να τα εισάγετε ξανά. Θέλετε να προχωρήσει η αρχικοποίηση της εφαρμογής;", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Επιβεβαίωση") = MsgBoxResult.No Then Exit Sub
        Try
            ' If the delete throws, the Catch shows the error and the restart is skipped, so the
            ' store stays as it was.
            My.Computer.FileSystem.DeleteFile(RealDirectoryPath() + "mtf4.dat")
            MsgBox("Η διαδικασία ολοκληρώθηκε επιτυχώς. Θα γίνει επανεκκίνηση της εφαρμογής.", vbInformation, "Επιτυχία")
            Cursor = Cursors.WaitCursor
            ' After the restart, LoginForm_Load no longer finds mtf4.dat and goes straight to the
            ' first-run password setup.
            Application.Restart()
            Cursor = Cursors.Default
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Αποτυχία")
        End Try
    End Sub

    ''' <summary>
    ''' Upgrades a version 1 store to version 2 when the up411.txt marker is present. It imports
    ''' with PassMePleaseLog in PassMePlease, backs up mtf4.dat, decodes every user credential field
    ''' with DecryptMe, switches PassMePlease to the login password, re-encodes every field with
    ''' EncryptMe, then saves. For example, a store loaded with DatabaseVersion 1 and three users
    ''' goes through both passes for all three and is saved as version 2; with zero users neither
    ''' pass runs, the version is not changed and nothing is exported. The marker is deleted in
    ''' every case, so the procedure runs at most once.
    ''' </summary>
    Private Sub UpdateDatabaseProcedure()
        'Find if another version of the database exists (User Login captured)
        If My.Computer.FileSystem.FileExists(RealDirectoryPath() + "up411.txt") Then
            'We need to update from version 1 to 2 so we must encrypt passwords
            PassMePlease = PassMePleaseLog
            ' The import has to run under PassMePleaseLog because PassMePlease is what the decode
            ' pass below runs under.
            ImportAll()
            If DatabaseVersion = 1 Then
                'We have 1 version of the database
                Dim bakName As String = "mtf4_" + CreateDateID() + ".bak"
                Try
                    My.Computer.FileSystem.CopyFile(RealDirectoryPath() + "mtf4.dat", RealDirectoryPath() + bakName)
                Catch ex As Exception

                End Try

                If UsersInfo.Count > 0 Then
                    For i = 0 To UsersInfo.Count - 1
                        With UsersInfo.Item(i)
                            .Codes_AADE_Username = DecryptMe(.Codes_AADE_Username)
                            .Codes_AADE_Key = DecryptMe(.Codes_AADE_Key)
                            .Codes_AADE_Password = DecryptMe(.Codes_AADE_Password)
                            .Codes_Dimos_Key = DecryptMe(.Codes_Dimos_Key)
                            .Codes_Dimos_Password = DecryptMe(.Codes_Dimos_Password)
                            .Codes_Dimos_Username = DecryptMe(.Codes_Dimos_Username)
                            .Codes_Epimelitirio_Key = DecryptMe(.Codes_Epimelitirio_Key)
                            .Codes_Epimelitirio_Password = DecryptMe(.Codes_Epimelitirio_Password)
                            .Codes_Epimelitirio_Username = DecryptMe(.Codes_Epimelitirio_Username)
                            .Codes_Ermis_Key = DecryptMe(.Codes_Ermis_Key)
                            .Codes_Ermis_Password = DecryptMe(.Codes_Ermis_Password)
                            .Codes_Ermis_Username = DecryptMe(.Codes_Ermis_Username)
                            .Codes_GEMI_Key = DecryptMe(.Codes_GEMI_Key)
                            .Codes_GEMI_Password = DecryptMe(.Codes_GEMI_Password)
                            .Codes_GEMI_Username = DecryptMe(.Codes_GEMI_Username)
                            .Codes_IKA_Key = DecryptMe(.Codes_IKA_Key)
                            .Codes_IKA_Password = DecryptMe(.Codes_IKA_Password)
                            .Codes_IKA_Username = DecryptMe(.Codes_IKA_Username)
                            .Codes_KEAO_Key = DecryptMe(.Codes_KEAO_Key)
                            .Codes_KEAO_Key2 = DecryptMe(.Codes_KEAO_Key2)
                            .Codes_KEAO_Password = DecryptMe(.Codes_KEAO_Password)
                            .Codes_KEAO_Password2 = DecryptMe(.Codes_KEAO_Password2)
                            .Codes_KEAO_Tameio = DecryptMe(.Codes_KEAO_Tameio)
                            .Codes_KEAO_Tameio2 = DecryptMe(.Codes_KEAO_Tameio2)
                            .Codes_KEAO_Username = DecryptMe(.Codes_KEAO_Username)
                            .Codes_KEAO_Username2 = DecryptMe(.Codes_KEAO_Username2)
                            .Codes_OAED_Key = DecryptMe(.Codes_OAED_Key)
                            .Codes_OAED_Password = DecryptMe(.Codes_OAED_Password)
                            .Codes_OAED_Username = DecryptMe(.Codes_OAED_Username)
                            .Codes_OAEE_Key = DecryptMe(.Codes_OAEE_Key)
                            .Codes_OAEE_Password = DecryptMe(.Codes_OAEE_Password)
                            .Codes_OAEE_Username = DecryptMe(.Codes_OAEE_Username)


                        End With
                    Next
                    ' The value of PassMePlease at the time of each pass decides which password
                    ' the fields are re-encoded under, so this switch must stay between the decode
                    ' loop and the encode loop.
                    PassMePlease = DecryptLog(IntroCodeCrypt)
                    For i = 0 To UsersInfo.Count - 1
                        With UsersInfo.Item(i)
                            .Codes_AADE_Username = EncryptMe(.Codes_AADE_Username)
                            .Codes_AADE_Key = EncryptMe(.Codes_AADE_Key)
                            .Codes_AADE_Password = EncryptMe(.Codes_AADE_Password)
                            .Codes_Dimos_Key = EncryptMe(.Codes_Dimos_Key)
                            .Codes_Dimos_Password = EncryptMe(.Codes_Dimos_Password)
                            .Codes_Dimos_Username = EncryptMe(.Codes_Dimos_Username)
                            .Codes_Epimelitirio_Key = EncryptMe(.Codes_Epimelitirio_Key)
                            .Codes_Epimelitirio_Password = EncryptMe(.Codes_Epimelitirio_Password)
                            .Codes_Epimelitirio_Username = EncryptMe(.Codes_Epimelitirio_Username)
                            .Codes_Ermis_Key = EncryptMe(.Codes_Ermis_Key)
                            .Codes_Ermis_Password = EncryptMe(.Codes_Ermis_Password)
                            .Codes_Ermis_Username = EncryptMe(.Codes_Ermis_Username)
                            .Codes_GEMI_Key = EncryptMe(.Codes_GEMI_Key)
                            .Codes_GEMI_Password = EncryptMe(.Codes_GEMI_Password)
                            .Codes_GEMI_Username = EncryptMe(.Codes_GEMI_Username)
                            .Codes_IKA_Key = EncryptMe(.Codes_IKA_Key)
                            .Codes_IKA_Password = EncryptMe(.Codes_IKA_Password)
                            .Codes_IKA_Username = EncryptMe(.Codes_IKA_Username)
                            .Codes_KEAO_Key = EncryptMe(.Codes_KEAO_Key)
                            .Codes_KEAO_Key2 = EncryptMe(.Codes_KEAO_Key2)
                            .Codes_KEAO_Password = EncryptMe(.Codes_KEAO_Password)
                            .Codes_KEAO_Password2 = EncryptMe(.Codes_KEAO_Password2)
                            .Codes_KEAO_Tameio = EncryptMe(.Codes_KEAO_Tameio)
                            .Codes_KEAO_Tameio2 = EncryptMe(.Codes_KEAO_Tameio2)
                            .Codes_KEAO_Username = EncryptMe(.Codes_KEAO_Username)
                            .Codes_KEAO_Username2 = EncryptMe(.Codes_KEAO_Username2)
                            .Codes_OAED_Key = EncryptMe(.Codes_OAED_Key)
                            .Codes_OAED_Password = EncryptMe(.Codes_OAED_Password)
                            .Codes_OAED_Username = EncryptMe(.Codes_OAED_Username)
                            .Codes_OAEE_Key = EncryptMe(.Codes_OAEE_Key)
                            .Codes_OAEE_Password = EncryptMe(.Codes_OAEE_Password)
                            .Codes_OAEE_Username = EncryptMe(.Codes_OAEE_Username)
                        End With
                    Next


                    ' The version is raised before ExportAll so that the saved store records
                    ' version 2.
                    DatabaseVersion = 2
                    ExportAll()
                End If
            End If

            'Remove this "file" so the program does not go into update procedure again.
            PassMePlease = ""
            ' PassMePlease is cleared first so the upgrade password is not left in shared state,
            ' and deleting the marker stops later starts from entering this procedure.
            My.Computer.FileSystem.DeleteFile(RealDirectoryPath() + "up411.txt")

        End If
    End Sub

End Class
