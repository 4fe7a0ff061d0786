''' <summary>
''' Tests the entry password: setting it on first run, logging in, restarting, deleting the data
''' after a forgotten password, and upgrading a version 1 data file. In-process tests use UI.Run and
''' UI.Restart, with Reply preparing the answers to dialogs. Paths that end the program's process
''' start it with Desktop.Start and answer its windows through the module's Answer and ClickAt. The
''' last two tests check that every client field survives ExportAll and ImportAll, and that
''' Simple3Des gives back text only with its own passphrase.
''' </summary>
Public Class EntryPasswordTests
    Private Const Title As String = "Ορισμός κωδικού εισόδου"

    Private Shared Sub FirstRun(password As String)
        Reply("=" & password, "=" & password)
        Forms.LoginForm.Show()
    End Sub

    Private Shared Sub Login(password As String)
        Forms.LoginForm.Show()
        Forms.LoginForm.PasswordTextBox.Text = password
        Forms.LoginForm.OK.PerformClick()
    End Sub

    <Fact>
    Public Sub FirstRunSetsThePasswordTwiceAndWritesTheDataFile()
        UI.Run(Sub()
                   FirstRun("κλειδί")
                   Assert.True(File.Exists(DataDirectory & "mtf4.dat"))
                   Assert.True(Forms.LoginForm.Visible)
                   Assert.Equal({Title, Title}, Captions)
               End Sub)
    End Sub

    <Fact>
    Public Sub FirstRunEndsOnTwoDifferentPasswordsOrAnEmptyOne()
        UI.Run(Sub()
                   Using program As Process = Desktop.Start()
                       ' Two different passwords bring up the mismatch message, and after it is
                       ' answered the process must exit on its own.
                       Answer(Title, "one")
                       Answer(Title, "other")
                       Answer("Οι κωδικοί δεν ταιριάζουν", "")
                       Assert.True(program.WaitForExit(30000))
                   End Using
                   Using program As Process = Desktop.Start()
                       ' An empty password on the first prompt also ends the process, and neither
                       ' run leaves a data file.
                       Answer(Title, "")
                       Assert.True(program.WaitForExit(30000))
                   End Using
                   Assert.False(File.Exists(DataDirectory & "mtf4.dat"))
               End Sub)
    End Sub

    <Fact>
    Public Sub ClientSavedInASessionThatStartedWithoutClientsOpensAfterRestartWithTheRightPasswordOnly()
        UI.Run(Sub()
                   FirstRun("pass1")
                   ' This answers the dialog shown when a session starts without clients.
                   Reply("No")
                   Login("pass1")
                   UI.Restart()

                   ' Yes leads to the client card being filled and confirmed, so one client is
                   ' saved in this session.
                   Reply("Yes", "No", Sub(card As UserEdit)
                                          card.UserAFMTextBox.Text = "090000045"
                                          card.UserEponimoTextBox.Text = "Παπαδόπουλος"
                                          card.UserTaxisPasswordTextBox.Text = "μυστικό"
                                          card.OK.PerformClick()
                                      End Sub)
                   Login("pass1")
                   UI.Restart()

                   Reply("OK")
                   Login("wrong")
                   ' A wrong password shows an error and keeps the main window hidden; the right
                   ' one then opens it with the saved client.
                   Assert.Equal("Λανθασμένος κωδικός εισόδου", Captions.Last())
                   Assert.False(Forms.MainWindow.Visible)
                   Login("pass1")
                   Assert.True(Forms.MainWindow.Visible)
                   Assert.Equal("Παπαδόπουλος", Forms.MainWindow.MainUsersListView.Items(0).SubItems(1).Text)
                   ' The Taxis password is kept encrypted, so it is compared after DecryptMe.
                   Assert.Equal("μυστικό", DecryptMe(UsersInfo(0).Codes_AADE_Password))
               End Sub)
    End Sub

    <Fact>
    Public Sub ForgottenPasswordDeletesTheDataAndRestartsIntoTheFirstRun()
        UI.Run(Sub()
                   FirstRun("pass1")
                   UI.Restart()
                   Using program As Process = Desktop.Start()
                       ' This clicks a fixed point inside the login window, then answers the
                       ' confirmation and the success message.
                       ClickAt("My Tax Friend: Είσοδος", 390, 67)
                       Answer("Επιβεβαίωση", "")
                       Answer("Επιτυχία", "")
                       Assert.True(program.WaitForExit(30000))
                   End Using
                   Assert.False(File.Exists(DataDirectory & "mtf4.dat"))
                   ' After the data is deleted, the restarted program opens on the first-run
                   ' prompt, and an empty answer ends it.
                   Answer(Title, "")
               End Sub)
    End Sub

    <Fact>
    Public Sub Version1DataFileIsUpgradedWithTheUsersPassword()
        UI.Run(Sub()
                   IntroCodeCrypt = EncryptLog("pass1")
                   PassMePlease = PassMePleaseLog
                   DatabaseVersion = 1
                   UsersInfo.Add(New DataUsers With {.AFM = "090000045", .Eponimo = "Παπαδόπουλος", .Codes_AADE_Username = EncryptLog("taxisuser")})
                   ExportAll()
                   File.WriteAllText(DataDirectory & "up411.txt", "")
                   UI.Restart()

                   Login("pass1")
                   ' Logging in performs the upgrade. It leaves one backup, removes up411.txt,
                   ' sets Version to 2 and re-encrypts C1U with Simple3Des keyed by the user's
                   ' password.
                   Assert.Single(Directory.GetFiles(DataDirectory, "mtf4_*.bak"))
                   Assert.False(File.Exists(DataDirectory & "up411.txt"))
                   Dim settings = XDocument.Load(DataDirectory & "mtf4.dat").Root.Element("Settings")
                   Assert.Equal("2", settings.Attribute("Version").Value)
                   Dim stored As String = XDocument.Load(DataDirectory & "mtf4.dat").Root.Element("UserInfo").Attribute("C1U").Value
                   Assert.Equal("taxisuser", New Simple3Des("pass1").DecryptData(stored))
                   Assert.Equal("Παπαδόπουλος", Forms.MainWindow.MainUsersListView.Items(0).SubItems(1).Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub ExportAndImportKeepEveryClientField()
        UI.Run(Sub()
                   PassMePlease = "pass1"
                   Dim client As New DataUsers
                   ' Fields are filled by reflection according to their type. Strings get their
                   ' own name plus Greek text, and each date is shifted by the length of its
                   ' field's name, so fields that get swapped show up as unequal. Any other type
                   ' is set to 3.
                   For Each field In GetType(DataUsers).GetFields()
                       Select Case field.FieldType
                           Case GetType(String) : field.SetValue(client, field.Name & " Ωμέγα")
                           Case GetType(Date) : field.SetValue(client, New Date(1980, 3, 5).AddDays(field.Name.Length))
                           Case GetType(Boolean) : field.SetValue(client, True)
                           Case Else : field.SetValue(client, 3)
                       End Select
                   Next
                   UsersInfo.Add(client)
                   Assert.True(ExportAll())
                   ImportAll()
                   For Each field In GetType(DataUsers).GetFields()
                       Assert.Equal(field.GetValue(client), field.GetValue(UsersInfo.Single()))
                   Next
                   Dim older = XDocument.Load(DataDirectory & "mtf4.dat")
                   ' Removing the C9T2 attribute imitates an older file, which must load
                   ' Codes_KEAO_Tameio2 as an empty string.
                   older.Root.Element("UserInfo").Attribute("C9T2").Remove()
                   older.Save(DataDirectory & "mtf4.dat")
                   ImportAll()
                   Assert.Equal("", UsersInfo.Single().Codes_KEAO_Tameio2)
               End Sub)
    End Sub

    <Fact>
    Public Sub DecryptionGivesBackExactlyTheTextAndNeverWithAnotherPassphrase()
        Dim encrypted As String = New Simple3Des("pass1").EncryptData("Ελληνικό κείμενο ✓")
        Assert.Equal("Ελληνικό κείμενο ✓", New Simple3Des("pass1").DecryptData(encrypted))
        Dim other As String = Nothing
        ' A wrong passphrase may throw or may return other text. In both cases other differs from
        ' the original, so the test passes.
        Try
            other = New Simple3Des("pass2").DecryptData(encrypted)
        Catch ex As Security.Cryptography.CryptographicException
        End Try
        Assert.NotEqual("Ελληνικό κείμενο ✓", other)
    End Sub
End Class
