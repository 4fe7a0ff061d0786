Imports System.Drawing.Printing
Imports Gecko

Public Class MainWindow
    ''' <summary>
    ''' Holds the update-check outcome shared between the background worker and the timer. An empty
    ''' string means the download has not finished yet. "ok" means the version file was fetched. Any
    ''' other text is the exception message from the failed attempt.
    ''' </summary>
    Private CheckNewResult As String = ""

    ''' <summary>
    ''' Only a close started by the user asks for confirmation. Yes calls Application.Exit, which
    ''' closes every form; its own FormClosing pass has reason ApplicationExitCall, so it does not
    ''' prompt a second time. No sets Cancel so the window stays open. Any other close reason, such
    ''' as a system shutdown, passes through without a prompt.
    ''' </summary>
    Private Sub MainWindow_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If e.CloseReason = CloseReason.UserClosing Then
            Dim aafirm As MsgBoxResult = MsgBox("Θέλετε να κλείσετε την εφαρμογή;", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Επιβεβαίωση εξόδου")
            If aafirm = vbYes Then
                Application.Exit()
            Else
                e.Cancel = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' The order matters. The user list is filled before the menus and column widths are set, and
    ''' FormArrangebySelectedUser runs last. Nothing is selected yet, so it clears ActiveUserInfo
    ''' and disables the documents and services buttons.
    ''' </summary>
    Private Sub MainWindow_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        ' Shows the full assembly version in the title. The update check later compares only its
        ' first three parts.
        Me.Text = "My Tax Friend for Windows (έκδοση " & My.Application.Info.Version.ToString & ")"


        Call FillUsersList()
        Call CreateServicesMenu()
        Call ResizeMainColumns()

        Call FormArrangebySelectedUser()

        'Read changes and fill the changestextbox
        ChangesRichTextBox.LoadFile(RealDirectoryPath() & "changes.rtf")

        'Check if is first run end ask for add data
        If UsersInfo.Count = 0 Then
            ' Brings the main window forward so the first-run question appears over it and not
            ' behind other windows.
            Me.Focus()
            Dim bfirmed As Boolean = (MsgBox("Καλωσορίσατε στην εφαρμογή My Tax Friend 4 for Windows. Για να χρησιμοποιήσετε την εφαρμογή θα πρέπει να προσθέσετε τα στοιχεία τουλάχιστον ενός χρήστη. Θέλετε να προσθέσετε τα στοιχεία τώρα;", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Πρώτη εκκίνηση") = vbYes)
            If bfirmed Then
                ' PerformClick goes through the normal add handler. That handler opens the user
                ' editor as a dialog and refreshes the list only when it returns OK.
                UsersActions_AddToolStripButton.PerformClick()
            End If
        End If
        ' The version download runs on a worker thread, because DoWork must not touch controls.
        ' The timer then polls CheckNewResult on the UI thread and reacts once the worker has
        ' written a result.
        UpdateBackgroundWorker.RunWorkerAsync()
        UpdateTimer.Start()
    End Sub

    ''' <summary>
    ''' Rebuilds the user list from UsersInfo. Each item's own Text is the record's index in
    ''' UsersInfo, and other handlers read SelectedItems(0).Text back as that index. Disabled
    ''' records are skipped unless showall is True. clientname is matched as a case-sensitive
    ''' substring of surname, first name, AFM or AMKA, and an empty clientname matches every record.
    ''' Example: clientname "12" keeps a record whose AFM is "012345678".
    ''' </summary>
    Public Sub FillUsersList(Optional ByVal clientname As String = "", Optional ByVal showall As Boolean = False)
        Me.Cursor = Cursors.WaitCursor
        With MainUsersListView
            ' With sorting off, the rows appear in UsersInfo order. Each row still carries its own
            ' index, so lookups work either way.
            .Sorting = Windows.Forms.SortOrder.None
            ' BeginUpdate and EndUpdate suppress repainting while the whole list is cleared and
            ' refilled.
            .BeginUpdate()
            .Items.Clear()
            If UsersInfo.Count > 0 Then
                For i As Integer = 0 To UsersInfo.Count - 1
                    If UsersInfo(i).ClientDisabled = False Or showall = True Then
                        If UsersInfo(i).Eponimo.Contains(clientname) Or UsersInfo(i).Onoma.Contains(clientname) Or UsersInfo(i).AFM.Contains(clientname) Or UsersInfo(i).AMKA.Contains(clientname) Then
                            ' The integer index becomes the item's text. That column has width 0
                            ' in ResizeMainColumns, so the index is never visible.
                            .Items.Add(i)
                            .Items(.Items.Count - 1).SubItems.Add(UsersInfo(i).Eponimo)
                            .Items(.Items.Count - 1).SubItems.Add(UsersInfo(i).Onoma)
                            .Items(.Items.Count - 1).SubItems.Add(UsersInfo(i).OnomaPatera)
                            .Items(.Items.Count - 1).SubItems.Add(UsersInfo(i).AFM)
                            .Items(.Items.Count - 1).SubItems.Add(UsersInfo(i).AMKA)
                            ' Red marks a disabled record. It can only appear when showall lets
                            ' disabled records through.
                            If UsersInfo(i).ClientDisabled = True Then .Items(.Items.Count - 1).ForeColor = Color.Red
                        End If
                    End If
                Next
            End If
            .EndUpdate()
            ' Clearing the items drops any selection, so this call always sets ActiveUserInfo to
            ' Nothing and disables the documents and services buttons after a refill.
            FormArrangebySelectedUser()
            ' Counts only the rows shown after filtering, not every record in UsersInfo.
            TotalUsersToolStripStatusLabel.Text = .Items.Count & " φορολογούμενοι"
        End With
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Column 0 holds the hidden index and gets width 0. The five visible columns take
    ''' 25+25+25+10+10 = 95 percent of the list width. For a width of 800 that gives 200, 200, 200,
    ''' 80 and 80, leaving 40 units of slack. Each Double product is converted to Integer on
    ''' assignment.
    ''' </summary>
    Private Sub ResizeMainColumns()
        With MainUsersListView
            .Columns(0).Width = 0
            .Columns(1).Width = .Width * 0.25
            .Columns(2).Width = .Width * 0.25
            .Columns(3).Width = .Width * 0.25
            .Columns(4).Width = .Width * 0.1
            .Columns(5).Width = .Width * 0.1
        End With
    End Sub

    ''' <summary>
    ''' Builds the two-level services menu. One submenu is made per category name in servicesarray,
    ''' in that fixed order. Each submenu is filled with the ServicesData entries whose ServiceGroup
    ''' equals that name exactly. When ServicesData is empty after ImportServices, the existing menu
    ''' is left untouched. An entry whose group matches no name in the array is never added. A
    ''' category with no entries still appears as an empty submenu.
    ''' </summary>
    Private Sub CreateServicesMenu()
        Call ImportServices()
        If ServicesData.Count = 0 Then
            Exit Sub
        End If
        ' The order of these names is the order of the menu. ServiceGroup values must match them
        ' character for character to be placed.
        Dim servicesarray As String() = {"TAXISnet", "GovGR", "Ο.Π.Ε.Κ.Α.", "Ε.Φ.Κ.Α.", "Ε.Ο.Π.Υ.Υ.", "K.E.A.O.", "Ο.Α.Ε.Δ.", "Ermis (e-ΚΕΠ)", "Δήμοι", "Επιμελητήρια", "Γ.Ε.ΜΗ", "Κτηματολόγιο", "Λοιπά"}

        With Main_ServicesToolStripDropDownButton
            .DropDownItems.Clear()
            For i As Integer = 0 To servicesarray.Count - 1
                Dim categorybasemenu As New ToolStripMenuItem(servicesarray(i))
                categorybasemenu.Image = ServicesMenuImage(servicesarray(i))
                ' A click on a service item inside a category is raised on that category's own
                ' DropDownItemClicked, not on the top button. So each category submenu is routed
                ' to the same handler the top button uses.
                AddHandler categorybasemenu.DropDownItemClicked, AddressOf Main_ServicesToolStripDropDownButton_DropDownItemClicked

                For j As Integer = 0 To ServicesData.Count - 1
                    If ServicesData(j).ServiceGroup = servicesarray(i) Then
                        If ServicesData(j).ServiceText = "-" Then
                            ' An entry whose text is "-" is added as plain text "-", which the
                            ' tool strip turns into a separator with no tag.
                            categorybasemenu.DropDownItems.Add("-")
                        Else
                            Dim categorysubservice As New ToolStripMenuItem(ServicesData(j).ServiceText)
                            categorysubservice.Name = ServicesData(j).ServiceName
                            ' The tag packs the service key and the required credential type as
                            ' "key|required", for example "Taxisnet_Messages|taxisnet". The click
                            ' handler splits it on "|". A key that itself contains "|" yields more
                            ' than two parts, and the credential check is then skipped.
                            categorysubservice.Tag = ServicesData(j).ServiceTag & "|" & ServicesData(j).ServiceRequired
                            categorysubservice.ToolTipText = ServicesData(j).ServiceTooltip
                            categorybasemenu.DropDownItems.Add(categorysubservice)
                        End If
                    End If
                Next
                .DropDownItems.Add(categorybasemenu)
            Next
        End With
    End Sub

    ''' <summary>
    ''' Deleting the old file first makes the later FileExists check reflect only this download. Any
    ''' failure, such as no network, is stored as its message. The timer then stops without showing
    ''' anything.
    ''' </summary>
    Private Sub UpdateBackgroundWorker_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles UpdateBackgroundWorker.DoWork
        Try
            If My.Computer.FileSystem.FileExists(RealDirectoryPath() & "mtf4version.ini") Then My.Computer.FileSystem.DeleteFile(RealDirectoryPath() & "mtf4version.ini")
            My.Computer.Network.DownloadFile("https://www.vendor.example/app/mtf4version.ini", RealDirectoryPath() & "mtf4version.ini")
            CheckNewResult = "ok"
        Catch ex As Exception
            CheckNewResult = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' The tick does nothing while the worker has not reported. Once it has, the timer is stopped
    ''' at once, so the check and any prompt happen only once per start. Only the last line of the
    ''' version file is used; its spaces become dots. Example: a last line "4 2 1" gives "4.2.1".
    ''' The application's first three version parts, say "4.2.0", compare lower, so the user is
    ''' offered the download. The last line must form a valid Version string, or the constructor
    ''' throws.
    ''' </summary>
    Private Sub UpdateTimer_Tick(sender As Object, e As System.EventArgs) Handles UpdateTimer.Tick
        If CheckNewResult <> "" Then
            UpdateTimer.Stop()
            If CheckNewResult = "ok" Then
                Dim clverstr As String
                If My.Computer.FileSystem.FileExists(RealDirectoryPath() & "mtf4version.ini") Then
                    Dim iverstr As String = ""
                    ' Uses fixed file number 1 with the classic VB file functions. Number 1 must
                    ' not be open anywhere else while this runs.
                    FileOpen(1, RealDirectoryPath() & "mtf4version.ini", OpenMode.Input)
                    While Not (EOF(1))
                        iverstr = LineInput(1)
                    End While
                    FileClose(1)
                    clverstr = Replace(iverstr, " ", ".")

                    If New Version(My.Application.Info.Version.ToString(3)) < New Version(clverstr) Then
                        Dim anfirm As Boolean = (MsgBox("Η έκδοση " & clverstr & " είναι διαθέσιμη. Θέλετε να την κατεβάσετε και να την εγκαταστήσετε;", MsgBoxStyle.YesNo + MsgBoxStyle.Information + MsgBoxStyle.DefaultButton1, "Εντοπίστηκε νέα έκδοση") = vbYes)
                        If anfirm = True Then
                            Me.Cursor = Cursors.WaitCursor
                            Dim GeckoUpdate As New GeckoWebBrowser()
                            Try
                                ' Requests a page on the update server, passing the new version
                                ' with its spaces removed, for example "421". Any error here is
                                ' ignored so that it cannot block the download below.
                                GeckoUpdate.Navigate("https://www.vendor.example/app/count/counter.php?page=" & iverstr.Replace(" ", ""))
                            Catch ex As Exception
                            End Try
                            Try
                                ' This overload uses empty credentials, shows the progress dialog,
                                ' waits up to 5000 ms for the connection and overwrites an
                                ' existing setup.exe.
                                My.Computer.Network.DownloadFile("https://www.vendor.example/app/mtf4setup.exe", RealDirectoryPath() & "setup.exe", "", "", True, 5000, True)
                                MsgBox("Η νέα έκδοση είναι έτοιμη για εγκατάσταση. Η εφαρμογή θα κλείσει.", MsgBoxStyle.Information, "Κατέβασμα νέας έκδοσης επιτυχές")
                                ' Shell starts the installer without waiting for it. End then
                                ' stops the process immediately, so FormClosing and its exit
                                ' prompt are not raised.
                                Call Shell(RealDirectoryPath() & "setup.exe", AppWinStyle.NormalFocus, False)
                                End
                            Catch ex As Exception
                                ' The message shows the failure, and the cursor is reset below.
                                ' The timer stays stopped, so no retry happens in this session.
                                MsgBox(ex.Message, MsgBoxStyle.Critical, "Λάθος")
                            End Try
                            Me.Cursor = Cursors.Default
                        End If

                    End If

                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sets the shared ActiveService before showing the browser form, in the same order the
    ''' StartWebService methods use.
    ''' </summary>
    Private Sub InitFirefoxPDF()
        ActiveService = "InitPDF"
        FirefoxWebBrowser.Show()
    End Sub

    ''' <summary>
    ''' This is where the shared ActiveUserInfo is set. PrintPage, both control-center checks and
    ''' the services click handler read it. The selected item's Text holds the UsersInfo index and
    ''' is converted to an integer for the lookup. When several rows are selected, only the first
    ''' counts.
    ''' </summary>
    Public Sub FormArrangebySelectedUser()
        If Me.MainUsersListView.SelectedItems.Count = 0 Then
            ActiveUserInfo = Nothing
            Main_DocumentsToolStripDropDownButton.Enabled = False
            Main_ServicesToolStripDropDownButton.Enabled = False
        Else
            ActiveUserInfo = UsersInfo(Me.MainUsersListView.SelectedItems.Item(0).Text)
            Main_DocumentsToolStripDropDownButton.Enabled = True
            Main_ServicesToolStripDropDownButton.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Uses the menu item's whole Tag as the service key. StartWebServicebyTag receives only the
    ''' part before "|".
    ''' </summary>
    Public Sub StartWebServiceOld(thetoolstripmenu As ToolStripMenuItem)
        Me.Cursor = Cursors.WaitCursor

        ActiveService = thetoolstripmenu.Tag
        FirefoxWebBrowser.Show()
        ActiveStep = 1

        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Stores the service key and shows the browser form before setting ActiveStep to 1. Show is
    ''' modeless, so the wait cursor is only visible briefly.
    ''' </summary>
    Public Sub StartWebServicebyTag(thetoolstripmenutag As String)
        Me.Cursor = Cursors.WaitCursor

        ActiveService = thetoolstripmenutag
        FirefoxWebBrowser.Show()
        ActiveStep = 1

        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Opens the address that GetServiceURL returns for the key in the system browser instead of
    ''' the in-app form. ActiveService and ActiveStep are still set, as for the in-app path.
    ''' </summary>
    Public Sub StartWebServicebyTagExternal(thetoolstripmenutag As String)
        Me.Cursor = Cursors.WaitCursor

        ActiveService = thetoolstripmenutag
        OpenExternalLink(GetServiceURL(ActiveService))
        ActiveStep = 1

        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' A user with a second KEAO username has two funds. The dialog lists both funds, using each
    ''' stored fund name after DecryptMe or a numbered default label, and preselects the first.
    ''' Cancel returns False, which aborts the service. Any other dialog result, or having no second
    ''' username, returns True. The chosen fund is not returned here; it stays in KEAOSelect's combo
    ''' box.
    ''' </summary>
    Public Function KEAOControlCenterPass() As Boolean
        With ActiveUserInfo
            If .Codes_KEAO_Username2 <> "" Then
                KEAOSelect.KEAOSelectComboBox.Items.Clear()
                If .Codes_KEAO_Tameio <> "" Then
                    KEAOSelect.KEAOSelectComboBox.Items.Add(DecryptMe(.Codes_KEAO_Tameio))
                Else
                    KEAOSelect.KEAOSelectComboBox.Items.Add("Ταμείο #1")
                End If
                If .Codes_KEAO_Tameio2 <> "" Then
                    KEAOSelect.KEAOSelectComboBox.Items.Add(DecryptMe(.Codes_KEAO_Tameio2))
                Else
                    KEAOSelect.KEAOSelectComboBox.Items.Add("Ταμείο #2")
                End If
                KEAOSelect.KEAOSelectComboBox.SelectedIndex = 0
                Dim KEAOResult As DialogResult = KEAOSelect.ShowDialog()
                If KEAOResult = Windows.Forms.DialogResult.Cancel Then
                    Return False
                End If
            Else
                Return True
            End If
        End With
        Return True
    End Function

    ''' <summary>
    ''' Maps the required-credential part of a service tag to one username field of ActiveUserInfo.
    ''' If that username is empty, it shows why and returns False. Only the username is checked. A
    ''' key not listed here, or any other value, passes with True. ActiveUserInfo must already be
    ''' set, so callers first make sure a row is selected.
    ''' </summary>
    Public Function ServicesControlCenterPass(ByVal servicetype As String) As Boolean
        Select Case servicetype
            Case "taxisnet"
                If ActiveUserInfo.Codes_AADE_Username = "" Then
                    MsgBox("Η υπηρεσία αυτή απαιτεί στοιχεία πρόσβασης Taxisnet. Παρακαλώ συμπληρώστε τα στοιχεία αυτά στην καρτέλα χρήστη και ξαναπροσπαθήστε.", MsgBoxStyle.Critical, "Απαιτούνται στοιχεία χρήστη")
                    Return False
                End If
            Case "dimos"
                If ActiveUserInfo.Codes_Dimos_Username = "" Then
                    MsgBox("Η υπηρεσία αυτή απαιτεί στοιχεία πρόσβασης Δήμου. Παρακαλώ συμπληρώστε τα στοιχεία αυτά στην καρτέλα χρήστη και ξαναπροσπαθήστε.", MsgBoxStyle.Critical, "Απαιτούνται στοιχεία χρήστη")
                    Return False
                End If
            Case "epimelitirio"
                If ActiveUserInfo.Codes_Epimelitirio_Username = "" Then
                    MsgBox("Η υπηρεσία αυτή απαιτεί στοιχεία πρόσβασης Επιμελητηρίου. Παρακαλώ συμπληρώστε τα στοιχεία αυτά στην καρτέλα χρήστη και ξαναπροσπαθήστε.", MsgBoxStyle.Critical, "Απαιτούνται στοιχεία χρήστη")
                    Return False
                End If
            Case "ermis"
                If ActiveUserInfo.Codes_Ermis_Username = "" Then
                    MsgBox("Η υπηρεσία αυτή απαιτεί στοιχεία πρόσβασης Ermis (e-ΚΕΠ). Παρακαλώ συμπληρώστε τα στοιχεία αυτά στην καρτέλα χρήστη και ξαναπροσπαθήστε.", MsgBoxStyle.Critical, "Απαιτούνται στοιχεία χρήστη")
                    Return False
                End If
            Case "gemi"
                If ActiveUserInfo.Codes_GEMI_Username = "" Then
                    MsgBox("Η υπηρεσία αυτή απαιτεί στοιχεία πρόσβασης Γ.Ε.ΜΗ. Παρακαλώ συμπληρώστε τα στοιχεία αυτά στην καρτέλα χρήστη και ξαναπροσπαθήστε.", MsgBoxStyle.Critical, "Απαιτούνται στοιχεία χρήστη")
                    Return False
                End If
            Case "ika"
                If ActiveUserInfo.Codes_IKA_Username = "" Then
                    MsgBox("Η υπηρεσία αυτή απαιτεί στοιχεία πρόσβασης Ι.Κ.Α. Παρακαλώ συμπληρώστε τα στοιχεία αυτά στην καρτέλα χρήστη και ξαναπροσπαθήστε.", MsgBoxStyle.Critical, "Απαιτούνται στοιχεία χρήστη")
                    Return False
                End If
            Case "keao"
                If ActiveUserInfo.Codes_KEAO_Username = "" Then
                    MsgBox("Η υπηρεσία αυτή απαιτεί στοιχεία πρόσβασης Κ.Ε.Α.Ο. Παρακαλώ συμπληρώστε τα στοιχεία αυτά στην καρτέλα χρήστη και ξαναπροσπαθήστε.", MsgBoxStyle.Critical, "Απαιτούνται στοιχεία χρήστη")
                    Return False
                End If
            Case "oaed"
                If ActiveUserInfo.Codes_OAED_Username = "" Then
                    MsgBox("Η υπηρεσία αυτή απαιτεί στοιχεία πρόσβασης Ο.Α.Ε.Δ. Παρακαλώ συμπληρώστε τα στοιχεία αυτά στην καρτέλα χρήστη και ξαναπροσπαθήστε.", MsgBoxStyle.Critical, "Απαιτούνται στοιχεία χρήστη")
                    Return False
                End If
            Case "oaee"
                If ActiveUserInfo.Codes_OAEE_Username = "" Then
                    MsgBox("Η υπηρεσία αυτή απαιτεί στοιχεία πρόσβασης Ο.Α.Ε.Ε. Παρακαλώ συμπληρώστε τα στοιχεία αυτά στην καρτέλα χρήστη και ξαναπροσπαθήστε.", MsgBoxStyle.Critical, "Απαιτούνται στοιχεία χρήστη")
                    Return False
                End If
        End Select

        Return True
    End Function

    Private Sub UsersActions_AddToolStripButton_Click(sender As System.Object, e As System.EventArgs) Handles UsersActions_AddToolStripButton.Click
        ' -1 asks the editor for a new, empty record instead of an existing index.
        UserEdit.ReadUserInfo(-1)
        Dim UserEditResult As DialogResult = UserEdit.ShowDialog()
        If UserEditResult = Windows.Forms.DialogResult.OK Then
            ' Refilling with the current search text and show-all state keeps the user's filter in
            ' place after the edit.
            FillUsersList(UserActions_SearchToolStripTextBox.Text, UserActions_ShowAllToolStripButton.Checked)
        End If
    End Sub

    Private Sub UsersActions_EditToolStripButton_Click(sender As System.Object, e As System.EventArgs) Handles UsersActions_EditToolStripButton.Click
        If MainUsersListView.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        ' Passes the selected row's hidden index text, which identifies the record in UsersInfo.
        UserEdit.ReadUserInfo(MainUsersListView.SelectedItems.Item(0).Text)
        Dim UserEditResult As DialogResult = UserEdit.ShowDialog()
        If UserEditResult = Windows.Forms.DialogResult.OK Then
            FillUsersList(UserActions_SearchToolStripTextBox.Text, UserActions_ShowAllToolStripButton.Checked)
        End If
    End Sub

    Private Sub Tools_DetaxToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles Tools_DetaxToolStripMenuItem.Click
        Apoforologisi.ShowDialog()
    End Sub

    Private Sub Tools_CheckNumberToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles Tools_CheckNumberToolStripMenuItem.Click
        CheckAFMCorrect.ShowDialog()
    End Sub

    ''' <summary>
    ''' Draws one page of the document chosen by WhatEntipo: a calibration grid, the declaration or
    ''' the authorization. All personal fields come from ActiveUserInfo, so a user must be selected
    ''' first. Long body text is measured and cut back to a word boundary so that only whole words
    ''' are drawn. HasMorePages is never set here, so each job produces one page.
    ''' </summary>
    Private Sub PrintDocuments_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocuments.PrintPage
        ' Mono's printer Graphics places one 1/100 inch unit at one point, and clips a text's box scaled twice over:
        ' printing there, not the preview, is scaled to match and its text boxes are left unclipped.
        Dim printingOnMono As Boolean = Environment.OSVersion.Platform = PlatformID.Unix AndAlso Not PrintDocuments.PrintController.IsPreview
        ' A hundredth of an inch equals 0.72 of a point, because 100 units and 72 points each make
        ' one inch. Scaling by 0.72 makes every coordinate below land where it does on other
        ' platforms.
        If printingOnMono Then e.Graphics.ScaleTransform(0.72F, 0.72F)
        Dim printFont As New Font("Arial", 16)
        Dim printFontbody As New Font("Arial", 10)
        Dim printFontbodygr As New Font("Arial", 8)
        ' Static keeps this offset into the body text between PrintPage calls on this form. It
        ' starts at 0, and the measuring code treats it as the first character still to draw.
        Static TextCharsCurrent As Integer

        Dim textheight As Integer
        Dim printwidth As Integer
        Dim printheight As Integer
        Dim leftside As Integer
        Dim topside As Integer
        Dim realwidth As Integer
        Dim realheight As Integer
        Dim bitmapwidth As Integer
        Dim bitmapheight As Integer
        Dim linesFilled As Integer

        Dim YDDOY, YDOnomaSoulmate, YDEponimoSoulmate, YDAFMSoulmate, YDIDIssueDate, YDIDIssueService, YDOnoma, YDEponimo, YDOnomaPatera, YDEponimoPatera, YDOnomaMitera, YDEponimoMitera, YDHmerominiaGennisis, YDHmerominiaGennisisEpi, YDTopoGennisis, YDAT, YDTelephone, YDCity, YDStreet, YDNumber, YDTK, YDEpaggelma, YDStreet2, YDNumber2, YDTK2, YDEmail, YDCountry As String
        Dim YDForeigner As Boolean
        Dim YDAFM() As String

        YDDOY = ActiveUserInfo.DOY
        YDOnomaSoulmate = ActiveUserInfo.OnomaSoulmate
        YDEponimoSoulmate = ActiveUserInfo.EponimoSoulmate
        YDAFMSoulmate = ActiveUserInfo.AFMSoulmate
        YDIDIssueDate = ActiveUserInfo.IDIssueDate.ToShortDateString
        YDIDIssueService = ActiveUserInfo.IDIssueService

        YDOnoma = ActiveUserInfo.Onoma
        YDEponimo = ActiveUserInfo.Eponimo
        YDOnomaPatera = ActiveUserInfo.OnomaPatera
        YDEponimoPatera = ActiveUserInfo.EponimoPatera
        YDOnomaMitera = ActiveUserInfo.OnomaMiteras
        YDEponimoMitera = ActiveUserInfo.EponimoMiteras
        YDHmerominiaGennisis = ActiveUserInfo.HmerominiaGennisis.ToShortDateString
        YDHmerominiaGennisisEpi = YDHmerominiaGennisis
        ' 1 January 1900 marks a birth date that was never entered, and such a date prints as
        ' blank. Any other date is passed as its short-date string to SayDate.
        If ActiveUserInfo.HmerominiaGennisis = DateSerial(1900, 1, 1) Then
            YDHmerominiaGennisisEpi = ""
        Else
            YDHmerominiaGennisisEpi = SayDate(YDHmerominiaGennisis)
        End If
        YDTopoGennisis = ActiveUserInfo.ToposGennisis
        YDAT = ActiveUserInfo.IDNumber
        YDTelephone = ActiveUserInfo.HomeAddress_Telephone
        YDCity = ActiveUserInfo.HomeAddress_City
        YDStreet = ActiveUserInfo.HomeAddress_Street
        YDNumber = ActiveUserInfo.HomeAddress_Number
        YDTK = ActiveUserInfo.HomeAddress_TK
        YDEpaggelma = ActiveUserInfo.WorkAddress_Profession
        YDStreet2 = ActiveUserInfo.WorkAddress_Street
        YDNumber2 = ActiveUserInfo.WorkAddress_Number
        YDTK2 = ActiveUserInfo.WorkAddress_TK
        YDEmail = ActiveUserInfo.Email
        YDForeigner = ActiveUserInfo.IsForeigner
        YDCountry = ActiveUserInfo.Foreigner_Country

        ' Splits the AFM into nine one-character slots, 0 to 8. Mid returns "" past the end of the
        ' string, so a seven-digit AFM leaves slots 7 and 8 empty instead of failing.
        ReDim YDAFM(8)
        Dim thisAFM As String = ActiveUserInfo.AFM
        For i As Byte = 0 To 8
            YDAFM(i) = Mid(thisAFM, i + 1, 1)
        Next

        printwidth = 0
        printheight = 0
        leftside = 0
        topside = 0

        ' Switches the page to the printer's first A4 size, if it offers one; otherwise the
        ' current size stays. Sizes are in hundredths of an inch. With A4 at 827 by 1169 and
        ' default 100-unit margins, printheight is 1169 - 200 = 969 and printwidth is 827 - 100 =
        ' 727.
        With PrintDocuments.DefaultPageSettings
            For i As Integer = 0 To PrintDocuments.PrinterSettings.PaperSizes.Count - 1
                If PrintDocuments.PrinterSettings.PaperSizes.Item(i).Kind = PaperKind.A4 Then
                    .PaperSize = PrintDocuments.PrinterSettings.PaperSizes(i)
                    Exit For
                End If
            Next
            printheight = .PaperSize.Height - .Margins.Top - .Margins.Bottom
            printwidth = .PaperSize.Width - 100
        End With

        leftside = PrintDocuments.DefaultPageSettings.Margins.Left
        topside = PrintDocuments.DefaultPageSettings.Margins.Top

        bitmapwidth = PrintDocuments.DefaultPageSettings.PaperSize.Width
        bitmapheight = PrintDocuments.DefaultPageSettings.PaperSize.Height

        textheight = printheight / printFontbody.Height

        ' The form image is drawn over the full paper size, 100 units left of the left margin.
        ' With a default margin of 100 it starts at x = 0, y = 10.
        Dim rectorgin As New Rectangle(PrintDocuments.DefaultPageSettings.Margins.Left - 100, 10, bitmapwidth, bitmapheight)

        ' WhatEntipo is set by the Documents menu handlers just before they call PrintActions.
        Select Case WhatEntipo
            Case "Cords"
                ' Calibration mode: an image from the forms folder is drawn with a labelled grid
                ' over it, so fixed coordinates like those in the declaration case can be read
                ' off. An empty name, including a cancelled prompt, draws nothing.
                Dim filename As String = InputBox("Γράψτε το όνομα του αρχείου εικόνας του εντύπου μαζί με την κατάληξη του αρχείου (χωρίς τη διαδρομή, πρέπει να είναι στον κατάλογο ''forms''", "Όνομα αρχείου εικόνας")
                If filename <> "" Then
                    Dim bmpView1 As New Bitmap(My.Application.Info.DirectoryPath & "\forms\" & filename)
                    e.Graphics.DrawImage(bmpView1, rectorgin)

                    ' Draws 24 horizontal lines, at y = 80, 120 and so on up to 1000. Each label
                    ' sits at x = 20, 10 units above its line.
                    For i As Integer = 80 To 1000 Step 40
                        e.Graphics.DrawString(i, printFontbody, System.Drawing.Brushes.Black, 20, i - 10)
                        e.Graphics.DrawLine(Pens.IndianRed, New Point(50, i), New Point(770, i))
                    Next
                    ' Draws 17 vertical lines, at x = 80 to 720, with labels along the top edge at
                    ' y = 20.
                    For i As Integer = 80 To 720 Step 40
                        e.Graphics.DrawString(i, printFontbody, System.Drawing.Brushes.Black, i - 10, 20)
                        e.Graphics.DrawLine(Pens.IndianRed, New Point(i, 50), New Point(i, 1050))
                    Next
                End If
            Case "YD"
                ' The background form image is drawn first and disposed right after, so the field
                ' text lands on top of it.
                Dim bmpView1 As New Bitmap(IO.Path.Combine(My.Application.Info.DirectoryPath, "forms", "yd.png"))
                e.Graphics.DrawImage(bmpView1, rectorgin)
                bmpView1.Dispose()

                ' Fixed positions that match yd.png, with rows 32 units apart: 315 names, 347
                ' father, 379 mother, 411 birth date, 443 birthplace, 475 ID and phone, 507
                ' address, 539 AFM and email. The body text then starts 90 lower, at 629.
                Dim ydposition As Integer = 315
                e.Graphics.DrawString(YDOnoma, printFontbody, System.Drawing.Brushes.Black, 160, ydposition)
                e.Graphics.DrawString(YDEponimo, printFontbody, System.Drawing.Brushes.Black, 500, ydposition)
                ydposition += 32
                e.Graphics.DrawString(YDOnomaPatera, printFontbody, System.Drawing.Brushes.Black, 240, ydposition)
                ydposition += 32
                e.Graphics.DrawString(YDOnomaMitera, printFontbody, System.Drawing.Brushes.Black, 240, ydposition)
                ydposition += 32
                e.Graphics.DrawString(YDHmerominiaGennisisEpi, printFontbody, System.Drawing.Brushes.Black, 240, ydposition)
                ydposition += 32
                e.Graphics.DrawString(YDTopoGennisis, printFontbody, System.Drawing.Brushes.Black, 240, ydposition)
                ydposition += 32
                e.Graphics.DrawString(YDAT, printFontbody, System.Drawing.Brushes.Black, 240, ydposition)
                e.Graphics.DrawString(YDTelephone, printFontbody, System.Drawing.Brushes.Black, 500, ydposition)
                ydposition += 32
                e.Graphics.DrawString(YDCity, printFontbody, System.Drawing.Brushes.Black, 180, ydposition)
                e.Graphics.DrawString(YDStreet, printFontbody, System.Drawing.Brushes.Black, 408, ydposition)
                e.Graphics.DrawString(YDNumber, printFontbody, System.Drawing.Brushes.Black, 610, ydposition)
                e.Graphics.DrawString(YDTK, printFontbody, System.Drawing.Brushes.Black, 690, ydposition)

                ydposition += 32
                e.Graphics.DrawString("ΑΦΜ: " & thisAFM, printFontbody, System.Drawing.Brushes.Black, 240, ydposition)
                e.Graphics.DrawString(YDEmail, printFontbody, System.Drawing.Brushes.Black, 550, ydposition)
                ydposition += 90
                Dim charactersOnFirstPage As Integer = 0
                Dim sf As StringFormat
                Dim area As RectangleF
                ' LineLimit lays out only complete lines, so the character count from
                ' MeasureString excludes any partly visible last line.
                sf = New StringFormat(StringFormatFlags.LineLimit)
                If printingOnMono Then sf.FormatFlags = sf.FormatFlags Or StringFormatFlags.NoClip
                area = New RectangleF(50, ydposition, printwidth, printheight)
                ' Mid is 1-based, so TextCharsCurrent + 1 selects the text still to be drawn.
                ' MeasureString returns how many of those characters fit the box, and how many
                ' lines they fill.
                e.Graphics.MeasureString(Mid(YDText, TextCharsCurrent + 1), printFontbody, New SizeF(printwidth, printheight), sf, charactersOnFirstPage, linesFilled)
                ' When text remains after the part that fits and the cut falls inside a word, the
                ' count steps back to the previous space or line feed, then adds one to keep that
                ' separator. Example: the remaining text is "abc def" and 5 characters fit. The
                ' walk moves from "e" back to the space at index 3, and "abc " is drawn. If no
                ' separator is found, the count ends at 1.
                If TextCharsCurrent + charactersOnFirstPage < YDText.Length() Then
                    If Not YDText.Substring(TextCharsCurrent + charactersOnFirstPage, 1) = " " Then
                        If YDText.Substring(TextCharsCurrent + charactersOnFirstPage, 1) = vbLf Then
                        Else
                            While (charactersOnFirstPage > 0) AndAlso (Not YDText.Substring(TextCharsCurrent + charactersOnFirstPage, 1) = " ") AndAlso (Not YDText.Substring(TextCharsCurrent + charactersOnFirstPage, 1) = vbNullString) AndAlso (Not YDText.Substring(TextCharsCurrent + charactersOnFirstPage, 1) = vbLf)
                                charactersOnFirstPage -= 1
                            End While
                            charactersOnFirstPage += 1
                        End If
                    End If
                End If
                ' Uses the same StringFormat and box as the measurement, so the drawn text wraps
                ' exactly as it was counted.
                e.Graphics.DrawString(YDText.Substring(TextCharsCurrent, charactersOnFirstPage), printFontbody, System.Drawing.Brushes.Black, area, sf)

            Case "Exousiodotisi"
                ' Builds the sentence from the selected user's fields and the authorized person's
                ' details, which the authorization menu handler stores in the shared
                ' Eksousiodotisi variables.
                Dim exousiodotisiBody As String = "Ο/Η υπογεγραμμένος/η " & YDOnoma & " " & YDEponimo & " (όνομα πατρός: " & YDOnomaPatera & ") με Α.Δ.Τ. " & YDAT & " και ΑΦΜ " & thisAFM & " εξουσιοδοτώ τον " & EksousiodotisiPerson & " του " & EksousiodotisiFatherName & ", με Α.Δ.Τ. " & EksousiodotisiAT & " και ΑΦΜ " & EksousiodotisiAFM & " όπως " & EksousiodotisiText & "."

                ' Replaces the 16-point title font with an underlined copy of itself for the
                ' heading.
                printFont = New Font(printFont, FontStyle.Underline)
                Dim ydposition As Integer = 40
                e.Graphics.DrawString("Εξουσιοδότηση", printFont, System.Drawing.Brushes.Black, 350, ydposition)
                ydposition += 50
                Dim charactersOnFirstPage As Integer = 0
                Dim sf As StringFormat
                Dim area As RectangleF
                sf = New StringFormat(StringFormatFlags.LineLimit)
                If printingOnMono Then sf.FormatFlags = sf.FormatFlags Or StringFormatFlags.NoClip
                area = New RectangleF(50, ydposition, printwidth, printheight)
                e.Graphics.MeasureString(Mid(exousiodotisiBody, TextCharsCurrent + 1), printFontbody, New SizeF(printwidth, printheight), sf, charactersOnFirstPage, linesFilled)
                If TextCharsCurrent + charactersOnFirstPage < exousiodotisiBody.Length() Then
                    If Not exousiodotisiBody.Substring(TextCharsCurrent + charactersOnFirstPage, 1) = " " Then
                        If exousiodotisiBody.Substring(TextCharsCurrent + charactersOnFirstPage, 1) = vbLf Then
                        Else
                            While (charactersOnFirstPage > 0) AndAlso (Not exousiodotisiBody.Substring(TextCharsCurrent + charactersOnFirstPage, 1) = " ") AndAlso (Not exousiodotisiBody.Substring(TextCharsCurrent + charactersOnFirstPage, 1) = vbNullString) AndAlso (Not exousiodotisiBody.Substring(TextCharsCurrent + charactersOnFirstPage, 1) = vbLf)
                                charactersOnFirstPage -= 1
                            End While
                            charactersOnFirstPage += 1
                        End If
                    End If
                End If
                e.Graphics.DrawString(exousiodotisiBody.Substring(TextCharsCurrent, charactersOnFirstPage), printFontbody, System.Drawing.Brushes.Black, area, sf)
                ' Moves down 40 units per line the body filled. Three lines take the position from
                ' 90 to 210, so the place and date line goes there and the signature caption 20
                ' units lower, at 230.
                ydposition += linesFilled * 40
                ' The place name is fixed text. The date is today's date in the current culture's
                ' short format.
                e.Graphics.DrawString("Θεσσαλονίκη, " & FormatDateTime(Date.Now, DateFormat.ShortDate), printFontbody, System.Drawing.Brushes.Black, 550, ydposition)
                ydposition += 20
                e.Graphics.DrawString("Ο εξουσιοδοτών", printFontbody, System.Drawing.Brushes.Black, 570, ydposition)
        End Select


    End Sub

    ''' <summary>
    ''' Hands the print document to the preview form, shows it modelessly and hides the main window.
    ''' </summary>
    Public Sub PrintActions()
        ' Mono's PrintPreviewControl reuses a preview controller left on the document by an earlier preview, and shows nothing.
        PrintDocuments.PrintController = New StandardPrintController
        PrintPreviewForm.PrintPreviewControl.Document = PrintDocuments
        PrintPreviewForm.Show()
        Me.Visible = False
    End Sub

    Private Sub Documents_YDToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles Documents_YDToolStripMenuItem.Click
        WhatEntipo = "YD"
        ' EntypoText is one dialog shared by both documents, so it is cleared and reconfigured
        ' before each use.
        EntypoText.ClearAll()
        EntypoText.Text = "Υπεύθυνη Δήλωση"
        ' Disables the authorized-person fields, which apply only to the authorization document.
        EntypoText.EksousiodotisiDetailsGroupBox.Enabled = False
        EntypoText.EntypoLabel.Text = "Γράψτε το κείμενο της υπεύθυνης δήλωσης με μορφή ''(δηλώνω ότι...)''"
        ' Prefills the text from the last accepted declaration. On Cancel, YDText keeps its
        ' previous value.
        EntypoText.EntypoTextBox.Text = YDText
        EntypoText.EntypoTextBox.SelectAll()
        Dim entyporesult As DialogResult = EntypoText.ShowDialog()
        If entyporesult = Windows.Forms.DialogResult.OK Then
            YDText = EntypoText.EntypoTextBox.Text
            ' The accepted text is kept in YDText, ExportAll is called, and the preview opens with
            ' WhatEntipo already set to "YD".
            ExportAll()
            PrintActions()
        End If
    End Sub

    Private Sub MainUsersListView_DoubleClick(sender As System.Object, e As System.EventArgs) Handles MainUsersListView.DoubleClick
        If Me.MainUsersListView.SelectedItems.Count > 0 Then
            ' PerformClick runs the edit handler, so a double-click behaves exactly like the edit
            ' button.
            UsersActions_EditToolStripButton.PerformClick()
        End If
    End Sub

    Private Sub MainUsersListView_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles MainUsersListView.KeyUp
        ' Routes the Delete key to the delete button, so its confirmation prompt still applies.
        If e.KeyCode = Keys.Delete Then UsersActions_DeleteToolStripButton.PerformClick()
    End Sub

    Private Sub MainUsersListView_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles MainUsersListView.SelectedIndexChanged
        ' Keeps ActiveUserInfo and the enabled state of the menus in step with every selection
        ' change.
        Call FormArrangebySelectedUser()
    End Sub

    Private Sub Documents_ExousiodotisiToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles Documents_ExousiodotisiToolStripMenuItem.Click
        WhatEntipo = "Exousiodotisi"
        EntypoText.ClearAll()
        EntypoText.Text = "Εξουσιοδότηση"
        ' Enables the authorized-person fields and prefills them from the values accepted last
        ' time.
        EntypoText.EksousiodotisiDetailsGroupBox.Enabled = True
        EntypoText.EntypoLabel.Text = "Γράψτε το σκοπό της εξουσιοδότησης με μορφή '(όπως) υποβάλλει τα απαραίτητα δικαιολογητικά για...''"
        EntypoText.PersonNameTextBox.Text = EksousiodotisiPerson
        EntypoText.PersonFatherTextBox.Text = EksousiodotisiFatherName
        EntypoText.PersonATTextBox.Text = EksousiodotisiAT
        EntypoText.PersonAFMTextBox.Text = EksousiodotisiAFM
        EntypoText.EntypoTextBox.Text = EksousiodotisiText
        EntypoText.EntypoTextBox.SelectAll()
        Dim entyporesult As DialogResult = EntypoText.ShowDialog()
        If entyporesult = Windows.Forms.DialogResult.OK Then
            ' Stores the accepted values in the shared variables, which PrintPage reads when it
            ' builds the authorization sentence.
            EksousiodotisiPerson = EntypoText.PersonNameTextBox.Text
            EksousiodotisiFatherName = EntypoText.PersonFatherTextBox.Text
            EksousiodotisiAT = EntypoText.PersonATTextBox.Text
            EksousiodotisiAFM = EntypoText.PersonAFMTextBox.Text
            EksousiodotisiText = EntypoText.EntypoTextBox.Text
            ExportAll()
            PrintActions()
        End If
    End Sub

    ''' <summary>
    ''' Recomputes the column widths once a user drag-resize ends.
    ''' </summary>
    Private Sub MainWindow_ResizeEnd(sender As Object, e As System.EventArgs) Handles Me.ResizeEnd
        Call ResizeMainColumns()
    End Sub

    ''' <summary>
    ''' Also recomputes on SizeChanged. Maximizing and restoring change the size without raising
    ''' ResizeEnd.
    ''' </summary>
    Private Sub MainWindow_SizeChanged(sender As Object, e As System.EventArgs) Handles Me.SizeChanged
        Call ResizeMainColumns()
    End Sub

    Private Sub Main_FacebookToolStripButton_Click(sender As System.Object, e As System.EventArgs) Handles Main_FacebookToolStripButton.Click
        OpenExternalLink("https://www.facebook.com/vendorpage")
    End Sub

    Private Sub Main_WebpageToolStripButton_Click(sender As System.Object, e As System.EventArgs) Handles Main_WebpageToolStripButton.Click
        OpenExternalLink("https://www.vendor.example/")
    End Sub

    Private Sub UserActions_SearchToolStripTextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles UserActions_SearchToolStripTextBox.TextChanged
        ' Each keystroke rebuilds the list with the new filter and the current show-all state.
        FillUsersList(UserActions_SearchToolStripTextBox.Text, UserActions_ShowAllToolStripButton.Checked)
    End Sub

    Private Sub UserActions_EraseSearchToolStripButton_Click(sender As System.Object, e As System.EventArgs) Handles UserActions_EraseSearchToolStripButton.Click
        ' Setting the text raises TextChanged, which refills the list unfiltered.
        UserActions_SearchToolStripTextBox.Text = ""
    End Sub

    Private Sub Tools_AFMSearchToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles Tools_AFMSearchToolStripMenuItem.Click
        OpenExternalLink("https://www.vrisko.gr/afm-etairies")
    End Sub

    Private Sub Tools_TKSearchToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles Tools_TKSearchToolStripMenuItem.Click
        OpenExternalLink("https://www.vrisko.gr/tk-taxydromikoi-kodikes")
    End Sub

    Private Sub UsersActions_DeleteToolStripButton_Click(sender As System.Object, e As System.EventArgs) Handles UsersActions_DeleteToolStripButton.Click
        ' Deleting acts only on the first selected row and asks for confirmation first. A No
        ' answer leaves everything unchanged.
        If MainUsersListView.SelectedItems.Count = 0 Then
            Exit Sub
        Else
            If MsgBox("Με αυτή τη διαδικασία θα διαγράψετε όλα τα αποθηκευμένα δεδομένα για τον επιλεγμένο χρήστη. Η διαδικασία δεν μπορεί να αναιρεθεί. Θέλετε να συνεχίσετε;", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Επιβεβαίωση χρήστη") = MsgBoxResult.No Then
                Exit Sub
            End If
            Try
                ' Removes by the hidden index. Every later record shifts down one place, so the
                ' index stored in each row is stale until the list is refilled. For example, old
                ' index 3 becomes 2.
                UsersInfo.RemoveAt(MainUsersListView.SelectedItems(0).Text)
                ExportAll()
                MsgBox("Η διαγραφή ολοκληρώθηκε επιτυχώς.", MsgBoxStyle.Information, "Επιτυχία")
            Catch ex As Exception
                ' An error from RemoveAt or ExportAll is shown here. If removal succeeded and
                ' ExportAll then failed, the record is already gone from UsersInfo in memory.
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Αποτυχία")
            End Try


            ' Refills in every case, so the stored row indexes match UsersInfo again.
            FillUsersList(UserActions_SearchToolStripTextBox.Text, UserActions_ShowAllToolStripButton.Checked)
        End If
    End Sub

    Private Sub UserActions_ShowAllToolStripButton_CheckStateChanged(sender As System.Object, e As System.EventArgs) Handles UserActions_ShowAllToolStripButton.CheckStateChanged
        ' Toggling the button refills the list so disabled records appear or disappear.
        FillUsersList(UserActions_SearchToolStripTextBox.Text, UserActions_ShowAllToolStripButton.Checked)
    End Sub

    Private Sub UserActions_TaxisnetMessagesToolStripButton_Click(sender As System.Object, e As System.EventArgs) Handles UserActions_TaxisnetMessagesToolStripButton.Click
        ' Requires exactly one selected row and Taxisnet credentials before the messages service
        ' opens in the in-app browser.
        If MainUsersListView.SelectedItems.Count <> 1 Then Exit Sub
        If ServicesControlCenterPass("taxisnet") = False Then Exit Sub

        StartWebServicebyTag("Taxisnet_Messages")
    End Sub

    Private Sub Tools_CheckIBANBanks_EthnikiToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles Tools_CheckIBANBanks_EthnikiToolStripMenuItem.Click
        OpenExternalLink("https://www.nbg.gr/greek/Pages/IBAN.aspx")
    End Sub

    Private Sub Tools_CheckIBANBanks_PeiraiwsToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles Tools_CheckIBANBanks_PeiraiwsToolStripMenuItem.Click
        OpenExternalLink("https://www.winbank.gr/sites/idiwtes/el/Pages/Structure/WinbankIBANCalculator.aspx")
    End Sub

    Private Sub Tools_CheckIBANBanks_AlphaToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles Tools_CheckIBANBanks_AlphaToolStripMenuItem.Click
        OpenExternalLink("https://www.alpha.gr/el/idiotes/katatheseis/iban")
    End Sub

    Private Sub Tools_CheckIBANBanks_EurobankToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles Tools_CheckIBANBanks_EurobankToolStripMenuItem.Click
        OpenExternalLink("https://www.eurobank.gr/el/retail/iban%20calculator")
    End Sub

    Private Sub Tools_CheckIBANBanks_AtticaToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles Tools_CheckIBANBanks_AtticaToolStripMenuItem.Click
        OpenExternalLink("https://www.atticabank.gr/el/iban")
    End Sub

    Private Sub Tools_InsertClientsToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles Tools_InsertClientsToolStripMenuItem.Click
        Dim ICWResult As DialogResult = InsertClientsWizard.ShowDialog()
        If ICWResult = Windows.Forms.DialogResult.OK Then
            ' Refreshes the list only when the wizard reports OK, keeping the current filter.
            FillUsersList(UserActions_SearchToolStripTextBox.Text, UserActions_ShowAllToolStripButton.Checked)
        End If
    End Sub

    ''' <summary>
    ''' Runs both for the top button and for each category submenu, because CreateServicesMenu
    ''' attached it to both. A category item has no tag; VB compares Nothing as equal to "", so that
    ''' click is ignored. A service tag splits into the key (part 0) and the required credential
    ''' (part 1). Example: "X|keao" first checks the KEAO username and then runs the fund choice. An
    ''' empty part 1 skips the checks.
    ''' </summary>
    Private Sub Main_ServicesToolStripDropDownButton_DropDownItemClicked(sender As Object, e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles Main_ServicesToolStripDropDownButton.DropDownItemClicked
        If e.ClickedItem.Tag <> "" Then
            Dim categoryservicetag As String() = Split(e.ClickedItem.Tag, "|")
            If categoryservicetag.Count = 2 Then
                If categoryservicetag(1) <> "" Then
                    If ServicesControlCenterPass(categoryservicetag(1)) = False Then
                        Exit Sub
                    End If
                    If categoryservicetag(1) = "keao" Then
                        If KEAOControlCenterPass() = False Then Exit Sub
                    End If
                End If
            End If

            ' External services open in the system browser, and the autofill helper window is
            ' shown. The main window is disabled so no other service can start; it is not
            ' re-enabled in this method.
            If IsAutofillExternal(categoryservicetag(0)) Then
                MsgBox("Η υπηρεσία αυτή θα εκτελεστεί χρησιμοποιώντας τον browser του υπολογιστή σας. Στο κάτω δεξί μέρος της οθόνης σας θα εμφανιστεί παράθυρο με οδηγίες και θα ανοίξει η σελίδα της υπηρεσίας. Περιηγηθείτε στη σελίδα και όταν εμφανιστεί η οθόνη της εικόνας, επιλέξτε το πρώτο πεδίο της σελίδας και πατήστε ''Συμπλήρωση πεδίων'' για να συμπληρωθούν αυτόματα τα στοιχεία. Αν η υπηρεσία έχει κι άλλα στάδια, η διαδικασία επαναλαμβάνεται στην επόμενη οθόνη.", MsgBoxStyle.Information, "Υπηρεσία με εξωτερικό browser")
                StartWebServicebyTagExternal(categoryservicetag(0))
                AutofillServicebyUser.Show()
                Me.Enabled = False
                Exit Sub
            Else
                ' The AMKA lookup needs names, a birth date other than the 1900 no-date marker, an
                ' AFM and an ID number. These are checked in that order, and the first missing
                ' item stops the handler with its own message.
                If categoryservicetag(0) = "Other_ExwAMKA" Then
                    If ActiveUserInfo.Eponimo = "" Or ActiveUserInfo.Onoma = "" Or ActiveUserInfo.OnomaPatera = "" Or ActiveUserInfo.OnomaMiteras = "" Then
                        MsgBox("Για την αναζήτηση ΑΜΚΑ είναι απαραίτητα το ονοματεπώνυμο και το όνομα πατέρα και μητέρας. Ελέγξτε τα στοιχεία στην καρτέλα του επιλεγμένου χρήστη.", MsgBoxStyle.Critical, "Ελλιπή στοιχεία")
                        Exit Sub
                    End If
                    If ActiveUserInfo.HmerominiaGennisis = DateSerial(1900, 1, 1) Then
                        MsgBox("Για την αναζήτηση ΑΜΚΑ είναι απαραίτητη η ημερομηνία γέννησης. Ελέγξτε τα στοιχεία στην καρτέλα του επιλεγμένου χρήστη.", MsgBoxStyle.Critical, "Ελλιπή στοιχεία")
                        Exit Sub
                    End If
                    If ActiveUserInfo.AFM = "" Then
                        MsgBox("Για την αναζήτηση ΑΜΚΑ είναι απαραίτητος ο ΑΦΜ. Ελέγξτε τα στοιχεία στην καρτέλα του επιλεγμένου χρήστη.", MsgBoxStyle.Critical, "Ελλιπή στοιχεία")
                        Exit Sub
                    End If
                    If ActiveUserInfo.IDNumber = "" Then
                        MsgBox("Για την αναζήτηση ΑΜΚΑ είναι απαραίτητος ο αριθμός ταυτότητας. Ελέγξτε τα στοιχεία στην καρτέλα του επιλεγμένου χρήστη.", MsgBoxStyle.Critical, "Ελλιπή στοιχεία")
                        Exit Sub
                    End If
                End If
                ' Every other service opens in the in-app browser under its key.
                StartWebServicebyTag(categoryservicetag(0))
            End If
        End If

    End Sub

    Private Sub Main_BlogToolStripButton_Click(sender As System.Object, e As System.EventArgs) Handles Main_BlogToolStripButton.Click
        OpenExternalLink("https://www.vendor.example/blog/")
    End Sub

    Private Sub GetInfoFromAMKAToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles GetInfoFromAMKAToolStripMenuItem.Click
        ' Needs a selected user and a stored IKA username. The form is reused, so it is cleared
        ' before being shown modelessly.
        If MainUsersListView.SelectedItems.Count = 0 Then Exit Sub
        If ServicesControlCenterPass("ika") = False Then Exit Sub
        GetInfofromAMKAorAFM.ClearAll()
        GetInfofromAMKAorAFM.Show()
    End Sub

    Private Sub Main_ServicesToolStripDropDownButton_Click(sender As System.Object, e As System.EventArgs) Handles Main_ServicesToolStripDropDownButton.Click
    End Sub

End Class
