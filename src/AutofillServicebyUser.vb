''' <summary>
''' Walks the user through a fixed number of steps for the service named in ActiveService, typing
''' details from ActiveUserInfo into whichever window has focus by means of SendKeys. The shared
''' ActiveStep counter drives everything. RefreshForm reads it to set the buttons, caption,
''' instruction text and the picture from SetScreenshot, and ExecuteButton_Click reads it to choose
''' which fields to type. After typing, ExecuteButton_Click moves ActiveStep on by one, unless the
''' branch for a service's final step has set it to 0 to mark the run as done. The Next and Previous
''' buttons move the counter without typing anything.
''' </summary>
Public Class AutofillServicebyUser

    ''' <summary>
    ''' Runs on every way of closing, including the Escape handler below, so MainWindow is always
    ''' switched back on when this window goes away.
    ''' </summary>
    Private Sub AutofillServicebyUser_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        MainWindow.Enabled = True
    End Sub
    Private Sub AutofillServicebyUser_KeyUp(sender As Object, e As KeyEventArgs) Handles MyBase.KeyUp
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    Private Sub AutofillServicebyUser_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Puts the window in the bottom-right corner of the primary screen's working area, clear
        ' of the browser the keys are meant for; for a 1920x1040 working area and a 400x300 form
        ' the location is (1520, 740).
        Me.Location = New Point((Screen.PrimaryScreen.WorkingArea.Width - Me.Width), Screen.PrimaryScreen.WorkingArea.Height - Me.Height)
        CheckServiceHelp()
        RefreshForm()
    End Sub

    Private Sub ExecuteButton_Click(sender As Object, e As EventArgs) Handles ExecuteButton.Click

        ' Minimizing takes this form out of the way so the keystrokes go to the window that
        ' becomes active, which the instruction text asks the user to prepare by selecting the
        ' form's first field in the browser.
        Me.WindowState = FormWindowState.Minimized
        ' Disabled while typing; only RefreshForm at the end of this method turns it back on, and
        ' at step 0 it leaves it off.
        ExecuteButton.Enabled = False

        Select Case ActiveService
            Case "Taxisnet_VevaiwsiTK"
                Select Case ActiveStep
                    Case 1 ' Είσοδος
                        ' The username and password are passed through DecryptMe and then
                        ' FieldTextNoBlank so their characters are typed literally; TAB moves from
                        ' the first field to the second, and ENTER submits the sign-in.
                        SendKeys.SendWait(FieldTextNoBlank(DecryptMe(ActiveUserInfo.Codes_AADE_Username)))
                        SendKeys.SendWait("{TAB}")
                        SendKeys.SendWait(FieldTextNoBlank(DecryptMe(ActiveUserInfo.Codes_AADE_Password)))
                        SendKeys.SendWait("{ENTER}")
                        ' Setting 0 here marks the last step of this service, so the increment
                        ' after the Select is skipped and RefreshForm shows the completion view.
                        ActiveStep = 0
                End Select

            Case "Taxisnet_TeliKukloforiasMe"
                Select Case ActiveStep
                    Case 1 ' Είσοδος
                        SendKeys.SendWait(FieldTextNoBlank(DecryptMe(ActiveUserInfo.Codes_AADE_Username)))
                        SendKeys.SendWait("{TAB}")
                        SendKeys.SendWait(FieldTextNoBlank(DecryptMe(ActiveUserInfo.Codes_AADE_Password)))
                        SendKeys.SendWait("{ENTER}")
                        ActiveStep = 0
                End Select

            Case "Taxisnet_TeliKukloforiasXwris"
                Select Case ActiveStep
                    Case 1
                        ' Typed as it is, and no ENTER follows, so submitting that page is left to
                        ' the user.
                        SendKeys.SendWait(ActiveUserInfo.AFM)
                        ActiveStep = 0
                End Select

            Case "GovGR_Eksousiodotisi"
                Select Case ActiveStep
                    Case 1 ' Είσοδος
                        SendKeys.SendWait(FieldTextNoBlank(DecryptMe(ActiveUserInfo.Codes_AADE_Username)))
                        SendKeys.SendWait("{TAB}")
                        SendKeys.SendWait(FieldTextNoBlank(DecryptMe(ActiveUserInfo.Codes_AADE_Password)))
                        SendKeys.SendWait("{ENTER}")
                    ' No ENTER and no reset here, so after typing the phone number ActiveStep
                    ' simply advances to 3.
                    Case 2 ' Στοιχεία επικοινωνίας
                        SendKeys.SendWait(FieldTextNoBlank(ActiveUserInfo.MobilePhone))
                    Case 3 ' Καρτέλα στοιχείων εξουσιοδότη
                        ' Nine values are typed with a TAB between each, so their order must match
                        ' the tab order of the page. A joined name such as "" & " " & "" gives "
                        ' ", which is not empty, so a single space is typed into that field.
                        SendKeys.SendWait(FieldTextNoBlank(ActiveUserInfo.OnomaPatera & " " & ActiveUserInfo.EponimoPatera))
                        SendKeys.SendWait("{TAB}")
                        SendKeys.SendWait(FieldTextNoBlank(ActiveUserInfo.OnomaMiteras & " " & ActiveUserInfo.EponimoMiteras))
                        SendKeys.SendWait("{TAB}")
                        SendKeys.SendWait(FieldTextNoBlank(ActiveUserInfo.ToposGennisis))
                        SendKeys.SendWait("{TAB}")
                        SendKeys.SendWait(FieldTextNoBlank(ActiveUserInfo.IDNumber))
                        SendKeys.SendWait("{TAB}")
                        SendKeys.SendWait(FieldTextNoBlank(ActiveUserInfo.HomeAddress_City))
                        SendKeys.SendWait("{TAB}")
                        SendKeys.SendWait(FieldTextNoBlank(ActiveUserInfo.HomeAddress_Street))
                        SendKeys.SendWait("{TAB}")
                        SendKeys.SendWait(FieldTextNoBlank(ActiveUserInfo.HomeAddress_Number))
                        SendKeys.SendWait("{TAB}")
                        SendKeys.SendWait(FieldTextNoBlank(ActiveUserInfo.HomeAddress_TK))
                        SendKeys.SendWait("{TAB}")
                        SendKeys.SendWait(FieldTextNoBlank(ActiveUserInfo.Email))
                        ActiveStep = 0
                End Select

            ' Same three-step sequence as the branch above; a change to the order of fields for
            ' one page would need to be made in both branches.
            Case "GovGR_YD"
                Select Case ActiveStep
                    Case 1 ' Είσοδος
                        SendKeys.SendWait(FieldTextNoBlank(DecryptMe(ActiveUserInfo.Codes_AADE_Username)))
                        SendKeys.SendWait("{TAB}")
                        SendKeys.SendWait(FieldTextNoBlank(DecryptMe(ActiveUserInfo.Codes_AADE_Password)))
                        SendKeys.SendWait("{ENTER}")
                    Case 2 ' Στοιχεία επικοινωνίας
                        SendKeys.SendWait(FieldTextNoBlank(ActiveUserInfo.MobilePhone))
                    Case 3 ' Καρτέλα στοιχείων εξουσιοδότη
                        SendKeys.SendWait(FieldTextNoBlank(ActiveUserInfo.OnomaPatera & " " & ActiveUserInfo.EponimoPatera))
                        SendKeys.SendWait("{TAB}")
                        SendKeys.SendWait(FieldTextNoBlank(ActiveUserInfo.OnomaMiteras & " " & ActiveUserInfo.EponimoMiteras))
                        SendKeys.SendWait("{TAB}")
                        SendKeys.SendWait(FieldTextNoBlank(ActiveUserInfo.ToposGennisis))
                        SendKeys.SendWait("{TAB}")
                        SendKeys.SendWait(FieldTextNoBlank(ActiveUserInfo.IDNumber))
                        SendKeys.SendWait("{TAB}")
                        SendKeys.SendWait(FieldTextNoBlank(ActiveUserInfo.HomeAddress_City))
                        SendKeys.SendWait("{TAB}")
                        SendKeys.SendWait(FieldTextNoBlank(ActiveUserInfo.HomeAddress_Street))
                        SendKeys.SendWait("{TAB}")
                        SendKeys.SendWait(FieldTextNoBlank(ActiveUserInfo.HomeAddress_Number))
                        SendKeys.SendWait("{TAB}")
                        SendKeys.SendWait(FieldTextNoBlank(ActiveUserInfo.HomeAddress_TK))
                        SendKeys.SendWait("{TAB}")
                        SendKeys.SendWait(FieldTextNoBlank(ActiveUserInfo.Email))
                        ActiveStep = 0
                End Select

            Case "GovGR_OikogeneiakiKatastasi" ' Οικογενειακή Κατάσταση
                Select Case ActiveStep
                    Case 1 ' Είσοδος
                        SendKeys.SendWait(FieldTextNoBlank(DecryptMe(ActiveUserInfo.Codes_AADE_Username)))
                        SendKeys.SendWait("{TAB}")
                        SendKeys.SendWait(FieldTextNoBlank(DecryptMe(ActiveUserInfo.Codes_AADE_Password)))
                        SendKeys.SendWait("{ENTER}")
                        ActiveStep = 0
                End Select

            Case "GovGR_Eggyterwn" ' Εγγυητές
                Select Case ActiveStep
                    Case 1 ' Είσοδος
                        SendKeys.SendWait(FieldTextNoBlank(DecryptMe(ActiveUserInfo.Codes_AADE_Username)))
                        SendKeys.SendWait("{TAB}")
                        SendKeys.SendWait(FieldTextNoBlank(DecryptMe(ActiveUserInfo.Codes_AADE_Password)))
                        SendKeys.SendWait("{ENTER}")
                        ActiveStep = 0
                End Select

            Case "GovGR_ProswriniAdeiaOdigisis"
                Select Case ActiveStep
                    Case 1 ' Είσοδος
                        SendKeys.SendWait(FieldTextNoBlank(DecryptMe(ActiveUserInfo.Codes_AADE_Username)))
                        SendKeys.SendWait("{TAB}")
                        SendKeys.SendWait(FieldTextNoBlank(DecryptMe(ActiveUserInfo.Codes_AADE_Password)))
                        SendKeys.SendWait("{ENTER}")
                        ActiveStep = 0
                End Select

            Case "GovGR_Vault"
                Select Case ActiveStep
                    Case 1 ' Είσοδος
                        SendKeys.SendWait(FieldTextNoBlank(DecryptMe(ActiveUserInfo.Codes_AADE_Username)))
                        SendKeys.SendWait("{TAB}")
                        SendKeys.SendWait(FieldTextNoBlank(DecryptMe(ActiveUserInfo.Codes_AADE_Password)))
                        SendKeys.SendWait("{ENTER}")
                        ActiveStep = 0
                End Select

            Case "EFKA_EnimerotikoSyntaksis"
                Select Case ActiveStep
                    Case 1 ' Είσοδος
                        SendKeys.SendWait(FieldTextNoBlank(DecryptMe(ActiveUserInfo.Codes_AADE_Username)))
                        SendKeys.SendWait("{TAB}")
                        SendKeys.SendWait(FieldTextNoBlank(DecryptMe(ActiveUserInfo.Codes_AADE_Password)))
                        SendKeys.SendWait("{ENTER}")
                    ' The second step types the AMKA value and submits it with ENTER, then marks
                    ' the run complete.
                    Case 2
                        SendKeys.SendWait(ActiveUserInfo.AMKA)
                        SendKeys.SendWait("{ENTER}")
                        ActiveStep = 0
                End Select


            Case "EOPYY_PrwtovathmiaYgeia"
                Select Case ActiveStep
                    Case 1 ' Είσοδος
                        SendKeys.SendWait(FieldTextNoBlank(DecryptMe(ActiveUserInfo.Codes_AADE_Username)))
                        SendKeys.SendWait("{TAB}")
                        SendKeys.SendWait(FieldTextNoBlank(DecryptMe(ActiveUserInfo.Codes_AADE_Password)))
                        SendKeys.SendWait("{ENTER}")
                    Case 2
                        SendKeys.SendWait(ActiveUserInfo.AMKA)
                        SendKeys.SendWait("{ENTER}")
                        ActiveStep = 0
                End Select

        End Select

        ' Worked case for a three-step service: step 1 becomes 2, step 2 becomes 3, and step 3
        ' sets 0 inside its branch, so it stays 0 here and the completion screen follows.
        If ActiveStep <> 0 Then
            ActiveStep = ActiveStep + 1
        Else
            ' Do Nothing
        End If

        ' Refreshing before restoring means the window reappears already showing the buttons and
        ' picture for the new step.
        RefreshForm()
        Me.WindowState = FormWindowState.Normal
    End Sub

    ''' <summary>
    ''' Non-empty text is returned with each of + ^ % ~ ( ) { } [ ], which SendKeys reads as keys and
    ''' groups, in braces, so that it is typed as itself. Mono's SendKeys refuses ( ) { } [ ] in braces,
    ''' so there only + ^ % ~ are put in them. Empty text, and Nothing (which VB's &lt;&gt; treats as
    ''' equal to ""), both give "", so nothing is typed and the following TAB simply skips the
    ''' field.
    ''' </summary>
    Private Function FieldTextNoBlank(ByVal thefield As String) As String

        If thefield <> "" Then
            ' $0 is the whole match, so each listed character is wrapped on its own. For example,
            ' "a+b(c)" becomes "a{+}b{(}c{)}" on Windows and "a{+}b(c)" on Unix.
            FieldTextNoBlank = System.Text.RegularExpressions.Regex.Replace(thefield, If(Environment.OSVersion.Platform = PlatformID.Unix, "[+^%~]", "[+^%~(){}\[\]]"), "{$0}")
        Else
            FieldTextNoBlank = ""
        End If
    End Function

    Private Sub ServiceHelpToolStripButton_Click(sender As Object, e As EventArgs) Handles ServiceHelpToolStripButton.Click
        ' Tag holds the help address that CheckServiceHelp stored; the button is only enabled when
        ' that address is not empty.
        OpenExternalLink(ServiceHelpToolStripButton.Tag)
    End Sub
    Public Sub CheckServiceHelp()
        With ServiceHelpToolStripButton
            ' Called on Load before the first refresh; the address depends only on ActiveService,
            ' so it does not change as the steps move.
            .Tag = GetServiceHelpURL(ActiveService)
            If .Tag <> "" Then .Enabled = True Else .Enabled = False
        End With
    End Sub
    Public Sub RefreshForm()
        ' Gives a caption such as "Βήμα 2 / 3" for the second of three steps; the step 0 branch
        ' below replaces it with a completion caption.
        Me.Text = "Βήμα " & ActiveStep & " / " & TotalExternalSteps
        ' Every case below shows a new image, so the one shown so far is let go with its file.
        If ServiceScreenPictureBox.Image IsNot Nothing Then ServiceScreenPictureBox.Image.Dispose()

        ' Case 1 is tested before Case TotalExternalSteps, so when a service has a single step,
        ' step 1 takes the first branch. Its inner check then keeps Next disabled.
        Select Case ActiveStep
            Case 0
                ' At step 0 only Previous stays active; it sends the user back to the last step so
                ' that step can be run again.
                PreviousStepButton.Enabled = True
                ExecuteButton.Enabled = False
                NextStepButton.Enabled = False
                InfoLabel.Text = "Η διαδικασία ολοκληρώθηκε. Αν τα στοιχεία συμπληρώθηκαν σωστά, μπορείτε να κλείσετε αυτό το παράθυρο."
                ServiceScreenPictureBox.Image = My.Resources.ok256
                Me.Text = "Διαδικασία ολοκληρώθηκε"

            Case 1 ' First step
                PreviousStepButton.Enabled = False
                ExecuteButton.Enabled = True
                If TotalExternalSteps > 1 Then
                    NextStepButton.Enabled = True
                Else
                    NextStepButton.Enabled = False
                End If
                InfoLabel.Text = "Όταν εμφανιστεί η οθόνη της εικόνας, επιλέξτε το πρώτο πεδίο της φόρμας στον browser σας και πατήστε το πλήκτρο ''Συμπλήρωση πεδίων'' παρακάτω."
                ' Each step branch loads its picture through SetScreenshot, which falls back to a
                ' placeholder image instead of returning Nothing.
                ServiceScreenPictureBox.Image = SetScreenshot()

            Case TotalExternalSteps ' Last step
                PreviousStepButton.Enabled = True
                ExecuteButton.Enabled = True
                NextStepButton.Enabled = False
                InfoLabel.Text = "Όταν εμφανιστεί η οθόνη της εικόνας, επιλέξτε το πρώτο πεδίο της φόρμας στον browser σας και πατήστε το πλήκτρο ''Συμπλήρωση πεδίων'' παρακάτω."
                ServiceScreenPictureBox.Image = SetScreenshot()

            ' Covers the middle steps, such as step 2 of 3, where both directions and typing are
            ' allowed.
            Case Else ' Other steps
                PreviousStepButton.Enabled = True
                ExecuteButton.Enabled = True
                NextStepButton.Enabled = True
                InfoLabel.Text = "Όταν εμφανιστεί η οθόνη της εικόνας, επιλέξτε το πρώτο πεδίο της φόρμας στον browser σας και πατήστε το πλήκτρο ''Συμπλήρωση πεδίων'' παρακάτω."
                ServiceScreenPictureBox.Image = SetScreenshot()
        End Select
    End Sub

    ''' <summary>
    ''' Builds the path from RealDirectoryPath() and the "screens" folder for the current service
    ''' and step. Several services share one sign-in picture, for example aade_signin01.png for
    ''' every GovGR service at step 1. The file is checked for existence before loading, so a
    ''' missing file falls through to the placeholder at the end.
    ''' </summary>
    Public Function SetScreenshot() As Image
        Try
            Select Case ActiveService
                Case "Taxisnet_VevaiwsiTK"
                    Select Case ActiveStep
                        Case 1
                            If My.Computer.FileSystem.FileExists(RealDirectoryPath() & "screens\aade_signin03.png") = True Then
                                Return Image.FromFile(RealDirectoryPath() & "screens\aade_signin03.png")
                            End If
                    End Select

                Case "Taxisnet_TeliKukloforiasMe"
                    Select Case ActiveStep
                        Case 1
                            If My.Computer.FileSystem.FileExists(RealDirectoryPath() & "screens\aade_signin04.png") = True Then
                                Return Image.FromFile(RealDirectoryPath() & "screens\aade_signin04.png")
                            End If
                    End Select

                Case "Taxisnet_TeliKukloforiasXwris"
                    Select Case ActiveStep
                        Case 1
                            If My.Computer.FileSystem.FileExists(RealDirectoryPath() & "screens\aade_afmteli.png") = True Then
                                Return Image.FromFile(RealDirectoryPath() & "screens\aade_afmteli.png")
                            End If
                    End Select

                Case "GovGR_Eksousiodotisi"
                    Select Case ActiveStep
                        Case 1
                            If My.Computer.FileSystem.FileExists(RealDirectoryPath() & "screens\aade_signin01.png") = True Then
                                Return Image.FromFile(RealDirectoryPath() & "screens\aade_signin01.png")
                            End If
                        Case 2
                            If My.Computer.FileSystem.FileExists(RealDirectoryPath() & "screens\govgr_info02.png") = True Then
                                Return Image.FromFile(RealDirectoryPath() & "screens\govgr_info02.png")
                            End If
                        Case 3
                            If My.Computer.FileSystem.FileExists(RealDirectoryPath() & "screens\govgr_info01.png") = True Then
                                Return Image.FromFile(RealDirectoryPath() & "screens\govgr_info01.png")
                            End If
                    End Select

                Case "GovGR_YD"
                    Select Case ActiveStep
                        Case 1
                            If My.Computer.FileSystem.FileExists(RealDirectoryPath() & "screens\aade_signin01.png") = True Then
                                Return Image.FromFile(RealDirectoryPath() & "screens\aade_signin01.png")
                            End If
                        Case 2
                            If My.Computer.FileSystem.FileExists(RealDirectoryPath() & "screens\govgr_info02.png") = True Then
                                Return Image.FromFile(RealDirectoryPath() & "screens\govgr_info02.png")
                            End If
                        Case 3
                            If My.Computer.FileSystem.FileExists(RealDirectoryPath() & "screens\govgr_info01.png") = True Then
                                Return Image.FromFile(RealDirectoryPath() & "screens\govgr_info01.png")
                            End If
                    End Select


                Case "GovGR_OikogeneiakiKatastasi" ' Οικογενειακή Κατάσταση
                    Select Case ActiveStep
                        Case 1
                            If My.Computer.FileSystem.FileExists(RealDirectoryPath() & "screens\aade_signin01.png") = True Then
                                Return Image.FromFile(RealDirectoryPath() & "screens\aade_signin01.png")
                            End If
                    End Select

                Case "GovGR_Eggyterwn" ' Εγγυητές
                    Select Case ActiveStep
                        Case 1
                            If My.Computer.FileSystem.FileExists(RealDirectoryPath() & "screens\aade_signin01.png") = True Then
                                Return Image.FromFile(RealDirectoryPath() & "screens\aade_signin01.png")
                            End If
                    End Select

                Case "GovGR_ProswriniAdeiaOdigisis"
                    Select Case ActiveStep
                        Case 1
                            If My.Computer.FileSystem.FileExists(RealDirectoryPath() & "screens\aade_signin01.png") = True Then
                                Return Image.FromFile(RealDirectoryPath() & "screens\aade_signin01.png")
                            End If
                    End Select

                Case "GovGR_Vault"
                    Select Case ActiveStep
                        Case 1
                            If My.Computer.FileSystem.FileExists(RealDirectoryPath() & "screens\aade_signin01.png") = True Then
                                Return Image.FromFile(RealDirectoryPath() & "screens\aade_signin01.png")
                            End If
                    End Select

                Case "EFKA_EnimerotikoSyntaksis"
                    Select Case ActiveStep
                        Case 1
                            If My.Computer.FileSystem.FileExists(RealDirectoryPath() & "screens\aade_signin02.png") = True Then
                                Return Image.FromFile(RealDirectoryPath() & "screens\aade_signin02.png")
                            End If
                        Case 2
                            If My.Computer.FileSystem.FileExists(RealDirectoryPath() & "screens\efka_amka01.png") = True Then
                                Return Image.FromFile(RealDirectoryPath() & "screens\efka_amka01.png")
                            End If
                    End Select

                Case "EOPYY_PrwtovathmiaYgeia"
                    Select Case ActiveStep
                        Case 1
                            If My.Computer.FileSystem.FileExists(RealDirectoryPath() & "screens\aade_signin03.png") = True Then
                                Return Image.FromFile(RealDirectoryPath() & "screens\aade_signin03.png")
                            End If
                        Case 2
                            If My.Computer.FileSystem.FileExists(RealDirectoryPath() & "screens\efka_amka02.png") = True Then
                                Return Image.FromFile(RealDirectoryPath() & "screens\efka_amka02.png")
                            End If
                    End Select

            End Select

        Catch ex As Exception
            ' Any failure while loading, such as an unreadable image file, yields the placeholder
            ' so RefreshForm can still finish setting up the step.
            Return My.Resources.imagenotfound
        End Try

        ' Reached when the service or step has no case above or its file is absent, for instance
        ' step 2 of a service that only lists step 1.
        Return My.Resources.imagenotfound
    End Function

    Private Sub NextStepButton_Click(sender As Object, e As EventArgs) Handles NextStepButton.Click
        ' No upper bound is checked here; the button is reachable only while RefreshForm has it
        ' enabled, which it does not do on the last step.
        ActiveStep = ActiveStep + 1
        RefreshForm()
    End Sub

    Private Sub PreviousStepButton_Click(sender As Object, e As EventArgs) Handles PreviousStepButton.Click
        If ActiveStep = 0 Then
            ' From the completion view, going back lands on the final step; with
            ' TotalExternalSteps of 2, step 0 becomes 2, so the last page can be filled again.
            ActiveStep = TotalExternalSteps
        Else
            ' Step 1 keeps Previous disabled in RefreshForm, so through the buttons this never
            ' drops from 1 to 0.
            ActiveStep = ActiveStep - 1
        End If

        RefreshForm()
    End Sub
End Class
