' Edits one client's record in the shared UsersInfo list through a tabbed form. ReadUserInfo
' either empties the form for a new client or copies an existing record into the controls,
' decrypting stored credentials with DecryptMe. OK_Click then runs CheckForErrors, WriteUserInfo
' and ExportAll in that order. OK.Tag carries the list index from ReadUserInfo to WriteUserInfo,
' with -1 meaning append. Date pickers use a CustomFormat of " " to mark a blank date, which is
' stored as 1900-01-01, and focus or value changes switch them to dd/MM/yyyy.
Partial Public Class UserEdit
    Inherits Form

    ''' <summary>
    ''' Prepares the form for the client at position userindex in UsersInfo, or for a new client
    ''' when userindex is -1. The index is kept in OK.Tag as text so that WriteUserInfo later knows
    ''' whether to append or overwrite. ClearAll runs first so that no value from the previous
    ''' client survives in a control this method does not set, such as a KEAO fund box when the
    ''' stored fund is empty.
    ''' </summary>
    Public Sub ReadUserInfo(userindex As Integer)
        ClearAll()
        OK.Tag = userindex.ToString
        If userindex = -1 Then
            Dim FillFromTaxisnet As Boolean
            Me.Focus()
            ' The answer only moves the form to tab index 3 and focuses the Taxis username box;
            ' nothing is fetched here, because fetching happens in
            ' AddFromGPPSToolStripButton_Click.
            FillFromTaxisnet = MsgBox("Θέλετε να συμπληρωθούν αυτόματα οι βασικές πληροφορίες χρήστη από το Taxisnet;" & vbCrLf & vbCrLf & "Αν επιλέξετε ΝΑΙ, συμπληρώστε τα στοιχεία πρόσβασης Taxisnet και πατήστε το πλήκτρο με το + για σύνδεση και άντληση των στοιχείων.", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Αυτόματη άντληση στοιχείων") = MsgBoxResult.Yes
            If FillFromTaxisnet = True Then
                UserEditTabControl.SelectedIndex = 3
                UserTaxisUsernameTextBox.Focus()
            End If
        Else
            ' userindex must be a valid position in UsersInfo; each field below is copied straight
            ' from this entry into its control.
            Dim ThisUser As DataUsers = UsersInfo.Item(userindex)
            UserAFMTextBox.Text = ThisUser.AFM
            UserDOYTextBox.Text = ThisUser.DOY
            UserEponimoTextBox.Text = ThisUser.Eponimo
            UserOnomaTextBox.Text = ThisUser.Onoma
            UserOnomaPateraTextBox.Text = ThisUser.OnomaPatera
            UserOnomaMiterasTextBox.Text = ThisUser.OnomaMiteras
            UserOnomaSizigouTextBox.Text = ThisUser.OnomaSoulmate
            UserAFMSizigouTextBox.Text = ThisUser.AFMSoulmate
            UserAMKASizigouTextBox.Text = ThisUser.AMKASoulmate
            ' A date saved as blank holds 1900-01-01, the same value the clear buttons pass to
            ' FillDateValueOrBlank to blank a picker, so it shows as blank again here.
            FillDateValueOrBlank(ThisUser.HmerominiaGennisis, UserHmerominiaGennisisDateTimePicker)
            UserToposGennisisTextBox.Text = ThisUser.ToposGennisis
            UserADTTextBox.Text = ThisUser.IDNumber
            ' The ID type is stored as the combo's index rather than its text, so reordering the
            ' combo's items changes the meaning of records that are already saved.
            UserEidosTautotitasComboBox.SelectedIndex = ThisUser.IDType
            FillDateValueOrBlank(ThisUser.IDIssueDate, UserHmerominiaEkdosisDateTimePicker)
            UserEkdousaArxiTextBox.Text = ThisUser.IDIssueService
            UserAMKATextBox.Text = ThisUser.AMKA
            UserAMIKATextBox.Text = ThisUser.AM_IKA
            UserAMOAEETextBox.Text = ThisUser.AM_OAEE
            UserAMOGATextBox.Text = ThisUser.AM_OGA
            UserAMDIASTextBox.Text = ThisUser.AM_DIAS
            UserKatoikiaStatheroTextBox.Text = ThisUser.HomeAddress_Telephone
            UserKatoikiaPoliTextBox.Text = ThisUser.HomeAddress_City
            UserKatoikiaOdosTextBox.Text = ThisUser.HomeAddress_Street
            UserKatoikiaArithmosTextBox.Text = ThisUser.HomeAddress_Number
            UserKatoikiaTKTextBox.Text = ThisUser.HomeAddress_TK
            UserEpagelmaPerigrafiTextBox.Text = ThisUser.WorkAddress_Profession
            UserEpagelmaOdosTextBox.Text = ThisUser.WorkAddress_Street
            UserEpagelmaArithmosTextBox.Text = ThisUser.WorkAddress_Number
            UserEpagelmaTKTextBox.Text = ThisUser.WorkAddress_TK
            FillDateValueOrBlank(ThisUser.WorkAddress_StartDate, UserEpagelmaEnarxiDateTimePicker)
            UserEmailTextBox.Text = ThisUser.Email
            UserEponimoPateraTextBox.Text = ThisUser.EponimoPatera
            UserEponimoMiterasTextBox.Text = ThisUser.EponimoMiteras
            UserEponimoSizigouTextBox.Text = ThisUser.EponimoSoulmate
            UserKinitoTextBox.Text = ThisUser.MobilePhone
            UserKatoikiaPerioxiTextBox.Text = ThisUser.HomeAddress_Area
            UserKatoikiaEksoterikoCheckBox.Checked = ThisUser.IsForeigner
            UserKatoikiaEksoterikoPoliTextBox.Text = ThisUser.Foreigner_City
            UserKatoikiaEksoterikoXoraTextBox.Text = ThisUser.Foreigner_Country
            UserEpagelmaPerioxiTextBox.Text = ThisUser.WorkAddress_Area
            UserEpagelmaPoliTextBox.Text = ThisUser.WorkAddress_City
            UserEpagelmaStatheroTextBox.Text = ThisUser.WorkAddress_Telephone

            UserIBANTextBox.Text = ThisUser.IBAN
            ' The check box has the opposite sense to the field: checked means the client is
            ' active, so ClientDisabled = False shows as checked. WriteUserInfo inverts it back.
            UserDisabledCheckBox.Checked = Not (ThisUser.ClientDisabled)

            ' Every credential is stored encrypted and decrypted on load. WriteUserInfo
            ' re-encrypts each one with EncryptMe, so a record survives an open-and-save unchanged
            ' only if the two functions undo each other.
            UserTaxisUsernameTextBox.Text = DecryptMe(ThisUser.Codes_AADE_Username)
            UserTaxisPasswordTextBox.Text = DecryptMe(ThisUser.Codes_AADE_Password)
            UserTaxisKleidarithmosTextBox.Text = DecryptMe(ThisUser.Codes_AADE_Key)
            UserIKAUsernameTextBox.Text = DecryptMe(ThisUser.Codes_IKA_Username)
            UserIKAPasswordTextBox.Text = DecryptMe(ThisUser.Codes_IKA_Password)
            UserIKAKleidarithmosTextBox.Text = DecryptMe(ThisUser.Codes_IKA_Key)
            UserEpimelitirioUsernameTextBox.Text = DecryptMe(ThisUser.Codes_Epimelitirio_Username)
            UserEpimelitirioPasswordTextBox.Text = DecryptMe(ThisUser.Codes_Epimelitirio_Password)
            UserEpimelitirioKleidarithmosTextBox.Text = DecryptMe(ThisUser.Codes_Epimelitirio_Key)
            UserGEMIKleidarithmosTextBox.Text = DecryptMe(ThisUser.Codes_GEMI_Key)
            UserGEMIPasswordTextBox.Text = DecryptMe(ThisUser.Codes_GEMI_Password)
            UserGEMIUsernameTextBox.Text = DecryptMe(ThisUser.Codes_GEMI_Username)
            UserDimosUsernameTextBox.Text = DecryptMe(ThisUser.Codes_Dimos_Username)
            UserDimosPasswordTextBox.Text = DecryptMe(ThisUser.Codes_Dimos_Password)
            UserDimosKleidarithmosTextBox.Text = DecryptMe(ThisUser.Codes_Dimos_Key)
            UserERMISUsernameTextBox.Text = DecryptMe(ThisUser.Codes_Ermis_Username)
            UserERMISPasswordTextBox.Text = DecryptMe(ThisUser.Codes_Ermis_Password)
            UserERMISKleidarithmosTextBox.Text = DecryptMe(ThisUser.Codes_Ermis_Key)
            UserOAEEUsernameTextBox.Text = DecryptMe(ThisUser.Codes_OAEE_Username)
            UserOAEEPasswordTextBox.Text = DecryptMe(ThisUser.Codes_OAEE_Password)
            UserOAEEKleidarithmosTextBox.Text = DecryptMe(ThisUser.Codes_OAEE_Key)
            UserOAEDUsernameTextBox.Text = DecryptMe(ThisUser.Codes_OAED_Username)
            UserOAEDPasswordTextBox.Text = DecryptMe(ThisUser.Codes_OAED_Password)
            UserOAEDKleidarithmosTextBox.Text = DecryptMe(ThisUser.Codes_OAED_Key)
            ' An empty stored fund means no fund was chosen, and it is saved unencrypted as "". It
            ' is skipped here, so the combo keeps index 0, which ClearAll set.
            If ThisUser.Codes_KEAO_Tameio <> "" Then UserKEAO1TameioComboBox.Text = DecryptMe(ThisUser.Codes_KEAO_Tameio)
            UserKEAO1UsernameTextBox.Text = DecryptMe(ThisUser.Codes_KEAO_Username)
            UserKEAO1PasswordTextBox.Text = DecryptMe(ThisUser.Codes_KEAO_Password)
            UserKEAO1KleidarithmosTextBox.Text = DecryptMe(ThisUser.Codes_KEAO_Key)
            If ThisUser.Codes_KEAO_Tameio2 <> "" Then UserKEAO2TameioComboBox.Text = DecryptMe(ThisUser.Codes_KEAO_Tameio2)
            UserKEAO2UsernameTextBox.Text = DecryptMe(ThisUser.Codes_KEAO_Username2)
            UserKEAO2PasswordTextBox.Text = DecryptMe(ThisUser.Codes_KEAO_Password2)
            UserKEAO2KleidarithmosTextBox.Text = DecryptMe(ThisUser.Codes_KEAO_Key2)
        End If
    End Sub
    ''' <summary>
    ''' Builds a fresh DataUsers from the current control values and stores it at the position in
    ''' OK.Tag. It is called only from OK_Click, after CheckForErrors has passed.
    ''' </summary>
    Private Sub WriteUserInfo()
        Dim ThisUser As New DataUsers
        With ThisUser
            .AFM = UserAFMTextBox.Text
            .DOY = UserDOYTextBox.Text
            .Eponimo = UserEponimoTextBox.Text
            .Onoma = UserOnomaTextBox.Text
            .OnomaPatera = UserOnomaPateraTextBox.Text
            .OnomaMiteras = UserOnomaMiterasTextBox.Text
            .OnomaSoulmate = UserOnomaSizigouTextBox.Text
            .AFMSoulmate = UserAFMSizigouTextBox.Text
            .AMKASoulmate = UserAMKASizigouTextBox.Text
            ' A CustomFormat of " " marks a blank picker. For example, a birth date cleared with
            ' ClearBirthDateButton is saved as 1900-01-01, and ReadUserInfo later shows it blank
            ' again.
            If UserHmerominiaGennisisDateTimePicker.CustomFormat <> " " Then
                .HmerominiaGennisis = UserHmerominiaGennisisDateTimePicker.Value
            Else
                .HmerominiaGennisis = DateSerial(1900, 1, 1)
            End If
            .ToposGennisis = UserToposGennisisTextBox.Text
            .IDNumber = UserADTTextBox.Text
            ' This is -1 when no ID type is chosen, and it is saved as is; ReadUserInfo assigns it
            ' back to SelectedIndex.
            .IDType = UserEidosTautotitasComboBox.SelectedIndex
            If UserHmerominiaEkdosisDateTimePicker.CustomFormat <> " " Then
                .IDIssueDate = UserHmerominiaEkdosisDateTimePicker.Value
            Else
                .IDIssueDate = DateSerial(1900, 1, 1)
            End If
            .IDIssueService = UserEkdousaArxiTextBox.Text
            .AMKA = UserAMKATextBox.Text
            .AM_IKA = UserAMIKATextBox.Text
            .AM_OAEE = UserAMOAEETextBox.Text
            .AM_OGA = UserAMOGATextBox.Text
            .AM_DIAS = UserAMDIASTextBox.Text
            .HomeAddress_Telephone = UserKatoikiaStatheroTextBox.Text
            .HomeAddress_City = UserKatoikiaPoliTextBox.Text
            .HomeAddress_Street = UserKatoikiaOdosTextBox.Text
            .HomeAddress_Number = UserKatoikiaArithmosTextBox.Text
            .HomeAddress_TK = UserKatoikiaTKTextBox.Text
            .WorkAddress_Profession = UserEpagelmaPerigrafiTextBox.Text
            .WorkAddress_Street = UserEpagelmaOdosTextBox.Text
            .WorkAddress_Number = UserEpagelmaArithmosTextBox.Text
            .WorkAddress_TK = UserEpagelmaTKTextBox.Text
            If UserEpagelmaEnarxiDateTimePicker.CustomFormat <> " " Then
                .WorkAddress_StartDate = UserEpagelmaEnarxiDateTimePicker.Value
            Else
                .WorkAddress_StartDate = DateSerial(1900, 1, 1)
            End If
            .Email = UserEmailTextBox.Text
            .EponimoPatera = UserEponimoPateraTextBox.Text
            .EponimoMiteras = UserEponimoMiterasTextBox.Text
            .EponimoSoulmate = UserEponimoSizigouTextBox.Text
            .MobilePhone = UserKinitoTextBox.Text
            .HomeAddress_Area = UserKatoikiaPerioxiTextBox.Text
            .IsForeigner = UserKatoikiaEksoterikoCheckBox.Checked
            .Foreigner_City = UserKatoikiaEksoterikoPoliTextBox.Text
            .Foreigner_Country = UserKatoikiaEksoterikoXoraTextBox.Text
            .WorkAddress_Area = UserEpagelmaPerioxiTextBox.Text
            .WorkAddress_City = UserEpagelmaPoliTextBox.Text
            .WorkAddress_Telephone = UserEpagelmaStatheroTextBox.Text
            .IBAN = UserIBANTextBox.Text
            ' Inverted because the check box means active; see ReadUserInfo.
            .ClientDisabled = Not UserDisabledCheckBox.Checked

            .Codes_AADE_Username = EncryptMe(UserTaxisUsernameTextBox.Text)
            .Codes_AADE_Password = EncryptMe(UserTaxisPasswordTextBox.Text)
            .Codes_AADE_Key = EncryptMe(UserTaxisKleidarithmosTextBox.Text)
            .Codes_IKA_Username = EncryptMe(UserIKAUsernameTextBox.Text)
            .Codes_IKA_Password = EncryptMe(UserIKAPasswordTextBox.Text)
            .Codes_IKA_Key = EncryptMe(UserIKAKleidarithmosTextBox.Text)
            .Codes_Epimelitirio_Username = EncryptMe(UserEpimelitirioUsernameTextBox.Text)
            .Codes_Epimelitirio_Password = EncryptMe(UserEpimelitirioPasswordTextBox.Text)
            .Codes_Epimelitirio_Key = EncryptMe(UserEpimelitirioKleidarithmosTextBox.Text)
            .Codes_GEMI_Username = EncryptMe(UserGEMIUsernameTextBox.Text)
            .Codes_GEMI_Password = EncryptMe(UserGEMIPasswordTextBox.Text)
            .Codes_GEMI_Key = EncryptMe(UserGEMIKleidarithmosTextBox.Text)
            .Codes_Dimos_Username = EncryptMe(UserDimosUsernameTextBox.Text)
            .Codes_Dimos_Password = EncryptMe(UserDimosPasswordTextBox.Text)
            .Codes_Dimos_Key = EncryptMe(UserDimosKleidarithmosTextBox.Text)
            .Codes_Ermis_Username = EncryptMe(UserERMISUsernameTextBox.Text)
            .Codes_Ermis_Password = EncryptMe(UserERMISPasswordTextBox.Text)
            .Codes_Ermis_Key = EncryptMe(UserERMISKleidarithmosTextBox.Text)
            .Codes_OAEE_Username = EncryptMe(UserOAEEUsernameTextBox.Text)
            .Codes_OAEE_Password = EncryptMe(UserOAEEPasswordTextBox.Text)
            .Codes_OAEE_Key = EncryptMe(UserOAEEKleidarithmosTextBox.Text)
            .Codes_OAED_Username = EncryptMe(UserOAEDUsernameTextBox.Text)
            .Codes_OAED_Password = EncryptMe(UserOAEDPasswordTextBox.Text)
            .Codes_OAED_Key = EncryptMe(UserOAEDKleidarithmosTextBox.Text)

            ' Index 0 is the no-fund entry. For example, index 2 saves the encrypted text of that
            ' item, while 0 (or -1) saves "", which ReadUserInfo tests before decrypting.
            If UserKEAO1TameioComboBox.SelectedIndex > 0 Then .Codes_KEAO_Tameio = EncryptMe(UserKEAO1TameioComboBox.Text) Else .Codes_KEAO_Tameio = ""
            .Codes_KEAO_Username = EncryptMe(UserKEAO1UsernameTextBox.Text)
            .Codes_KEAO_Password = EncryptMe(UserKEAO1PasswordTextBox.Text)
            .Codes_KEAO_Key = EncryptMe(UserKEAO1KleidarithmosTextBox.Text)

            If UserKEAO2TameioComboBox.SelectedIndex > 0 Then .Codes_KEAO_Tameio2 = EncryptMe(UserKEAO2TameioComboBox.Text) Else .Codes_KEAO_Tameio2 = ""
            .Codes_KEAO_Username2 = EncryptMe(UserKEAO2UsernameTextBox.Text)
            .Codes_KEAO_Password2 = EncryptMe(UserKEAO2PasswordTextBox.Text)
            .Codes_KEAO_Key2 = EncryptMe(UserKEAO2KleidarithmosTextBox.Text)
        End With

        ' OK.Tag was set by ReadUserInfo, and ClearAll does not change it. -1 appends a new
        ' client; any other value replaces the whole entry at that position.
        If CInt(OK.Tag) = -1 Then
            UsersInfo.Add(ThisUser)
        Else
            UsersInfo(CInt(OK.Tag)) = ThisUser
        End If
    End Sub

    ''' <summary>
    ''' Returns True as soon as one check fails, after a message box, and False when all checks
    ''' pass. Because checks stop at the first failure, only one problem is reported per click.
    ''' </summary>
    Private Function CheckForErrors() As Boolean
        ' The AFM is mandatory and must pass CheckAFM; the surname below is the only other
        ' mandatory field.
        If UserAFMTextBox.Text = "" Or Not CheckAFM(UserAFMTextBox.Text) Then
            MsgBox("Ο ΑΦΜ δεν είναι σωστός.", MsgBoxStyle.Critical, "Λάθος πεδίο")
            Return True
        End If
        If UserEponimoTextBox.Text = "" Then
            MsgBox("Δεν έχετε γράψει επώνυμο χρήστη", MsgBoxStyle.Critical, "Κενό πεδίο")
            Return True
        End If
        If UserEmailTextBox.Text <> "" And (Not UserEmailTextBox.Text.Contains("@") Or Not UserEmailTextBox.Text.Contains(".")) Then
            MsgBox("Δεν έχετε γράψει σωστή διεύθυνση email", MsgBoxStyle.Critical, "Λάθος πεδίο")
            Return True
        End If
        ' AMKA, spouse AFM and IBAN are optional and are validated only when not empty.
        If UserAMKATextBox.Text <> "" Then
            If Not CheckAMKA(UserAMKATextBox.Text) Then
                MsgBox("Λανθασμένος ΑΜΚΑ.", MsgBoxStyle.Critical, "Λάθος πεδίο")
                Return True
            End If
        End If
        If UserAFMSizigouTextBox.Text <> "" Then
            If Not CheckAFM(UserAFMSizigouTextBox.Text) Then
                MsgBox("Ο ΑΦΜ συζύγου δεν είναι σωστός.", MsgBoxStyle.Critical, "Λάθος πεδίο")
                Return True
            End If
        End If
        If UserIBANTextBox.Text <> "" Then
            If Not CheckIBAN(UserIBANTextBox.Text) Then
                MsgBox("Λανθασμένος λογαριασμός τράπεζας (IBAN).", MsgBoxStyle.Critical, "Λάθος πεδίο")
                Return True
            End If
        End If

        ' Index 0, or no choice at all (-1), means no fund. Any KEAO credential entered without a fund is rejected, because
        ' WriteUserInfo would save the fund as empty.
        If UserKEAO1TameioComboBox.SelectedIndex <= 0 And (UserKEAO1UsernameTextBox.Text <> "" Or UserKEAO1PasswordTextBox.Text <> "" Or UserKEAO1KleidarithmosTextBox.Text <> "") Then
            MsgBox("Έχετε γράψει στοιχεία πρόσβασης για το ΚΕΑΟ αλλά δεν έχετε επιλέξει ταμείο.", MsgBoxStyle.Critical, "Λάθος πεδίο")
            Return True
        End If
        If UserKEAO2TameioComboBox.SelectedIndex <= 0 And (UserKEAO2UsernameTextBox.Text <> "" Or UserKEAO2PasswordTextBox.Text <> "" Or UserKEAO2KleidarithmosTextBox.Text <> "") Then
            MsgBox("Έχετε γράψει στοιχεία πρόσβασης για το ΚΕΑΟ αλλά δεν έχετε επιλέξει ταμείο.", MsgBoxStyle.Critical, "Λάθος πεδίο")
            Return True
        End If
        ' A chosen fund needs both a username and a password, while the key may stay empty.
        If UserKEAO1TameioComboBox.SelectedIndex > 0 And (UserKEAO1UsernameTextBox.Text = "" Or UserKEAO1PasswordTextBox.Text = "") Then
            MsgBox("Έχετε επιλέξει ταμείο για το ΚΕΑΟ αλλά δεν έχετε γράψει στοιχεία πρόσβασης.", MsgBoxStyle.Critical, "Λάθος πεδίο")
            Return True
        End If
        If UserKEAO2TameioComboBox.SelectedIndex > 0 And (UserKEAO2UsernameTextBox.Text = "" Or UserKEAO2PasswordTextBox.Text = "") Then
            MsgBox("Έχετε επιλέξει ταμείο για το ΚΕΑΟ αλλά δεν έχετε γράψει στοιχεία πρόσβασης.", MsgBoxStyle.Critical, "Λάθος πεδίο")
            Return True
        End If
        ' Only the usernames are compared: a second KEAO account is refused while the first
        ' account's username is empty.
        If UserKEAO2UsernameTextBox.Text <> "" And UserKEAO1UsernameTextBox.Text = "" Then
            MsgBox("Έχετε αναγράψει στοιχεία για τον δεύτερο λογαριασμό Κ.Ε.Α.Ο. χωρίς να έχετε γράψει στοιχεία στον πρώτο λογαριασμό. Παρακαλώ μεταφέρετε τα στοιχεία στον πρώτο λογαριασμό.", MsgBoxStyle.Critical, "Λάθος πεδίο")
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Each clear button passes 1900-01-01, the blank value WriteUserInfo saves, so
    ''' FillDateValueOrBlank shows the picker as blank and it is saved as 1900-01-01 again.
    ''' </summary>
    Private Sub ClearBirthDateButton_Click(sender As Object, e As EventArgs) Handles ClearBirthDateButton.Click
        FillDateValueOrBlank(DateSerial(1900, 1, 1), UserHmerominiaGennisisDateTimePicker)
    End Sub

    Private Sub ClearIDDateButton_Click(sender As Object, e As EventArgs) Handles ClearIDDateButton.Click
        FillDateValueOrBlank(DateSerial(1900, 1, 1), UserHmerominiaEkdosisDateTimePicker)
    End Sub

    Private Sub ClearBusinessStartDateButton_Click(sender As Object, e As EventArgs) Handles ClearBusinessStartDateButton.Click
        FillDateValueOrBlank(DateSerial(1900, 1, 1), UserEpagelmaEnarxiDateTimePicker)
    End Sub

    ''' <summary>
    ''' Switching from the blank marker " " to dd/MM/yyyy makes WriteUserInfo treat the picker as
    ''' filled. Just focusing a blank picker is therefore enough to have its shown value saved.
    ''' </summary>
    Private Sub UserHmerominiaGennisisDateTimePicker_GotFocus(sender As Object, e As EventArgs) Handles UserHmerominiaGennisisDateTimePicker.GotFocus
        UserHmerominiaGennisisDateTimePicker.CustomFormat = "dd/MM/yyyy"
    End Sub

    ''' <summary>
    ''' This also fires when code sets Value, which is why ClearControls blanks each picker after
    ''' setting its value.
    ''' </summary>
    Private Sub UserHmerominiaGennisisDateTimePicker_ValueChanged(sender As Object, e As EventArgs) Handles UserHmerominiaGennisisDateTimePicker.ValueChanged
        UserHmerominiaGennisisDateTimePicker.CustomFormat = "dd/MM/yyyy"
    End Sub

    Private Sub UserHmerominiaEkdosisDateTimePicker_GotFocus(sender As Object, e As EventArgs) Handles UserHmerominiaEkdosisDateTimePicker.GotFocus
        UserHmerominiaEkdosisDateTimePicker.CustomFormat = "dd/MM/yyyy"
    End Sub

    Private Sub UserHmerominiaEkdosisDateTimePicker_ValueChanged(sender As Object, e As EventArgs) Handles UserHmerominiaEkdosisDateTimePicker.ValueChanged
        UserHmerominiaEkdosisDateTimePicker.CustomFormat = "dd/MM/yyyy"
    End Sub

    Private Sub UserEpagelmaEnarxiDateTimePicker_GotFocus(sender As Object, e As EventArgs) Handles UserEpagelmaEnarxiDateTimePicker.GotFocus
        UserEpagelmaEnarxiDateTimePicker.CustomFormat = "dd/MM/yyyy"
    End Sub

    Private Sub UserEpagelmaEnarxiDateTimePicker_ValueChanged(sender As Object, e As EventArgs) Handles UserEpagelmaEnarxiDateTimePicker.ValueChanged
        UserEpagelmaEnarxiDateTimePicker.CustomFormat = "dd/MM/yyyy"
    End Sub

    ''' <summary>
    ''' Each show-password button toggles only its own password box; the other boxes keep their
    ''' state.
    ''' </summary>
    Private Sub UserTaxisShowPassButton_Click(sender As Object, e As EventArgs) Handles UserTaxisShowPassButton.Click
        ShowPasswordStyleOrNot(UserTaxisPasswordTextBox)
    End Sub

    Private Sub UserIKAShowPassButton_Click(sender As Object, e As EventArgs) Handles UserIKAShowPassButton.Click
        ShowPasswordStyleOrNot(UserIKAPasswordTextBox)
    End Sub

    Private Sub UserOAEEShowPassButton_Click(sender As Object, e As EventArgs) Handles UserOAEEShowPassButton.Click
        ShowPasswordStyleOrNot(UserOAEEPasswordTextBox)
    End Sub

    Private Sub UserEpimelitirioShowPassButton_Click(sender As Object, e As EventArgs) Handles UserEpimelitirioShowPassButton.Click
        ShowPasswordStyleOrNot(UserEpimelitirioPasswordTextBox)
    End Sub

    Private Sub UserDimosShowPassButton_Click(sender As Object, e As EventArgs) Handles UserDimosShowPassButton.Click
        ShowPasswordStyleOrNot(UserDimosPasswordTextBox)
    End Sub

    Private Sub UserERMISShowPassButton_Click(sender As Object, e As EventArgs) Handles UserERMISShowPassButton.Click
        ShowPasswordStyleOrNot(UserERMISPasswordTextBox)
    End Sub

    Private Sub UserOAEDShowPassButton_Click(sender As Object, e As EventArgs) Handles UserOAEDShowPassButton.Click
        ShowPasswordStyleOrNot(UserOAEDPasswordTextBox)
    End Sub

    Private Sub UserKEAO1ShowPassButton_Click(sender As Object, e As EventArgs) Handles UserKEAO1ShowPassButton.Click
        ShowPasswordStyleOrNot(UserKEAO1PasswordTextBox)
    End Sub

    ''' <summary>
    ''' Validation comes first, so nothing is written when a field is wrong and the dialog stays
    ''' open. WriteUserInfo updates UsersInfo before ExportAll runs. Setting DialogResult to OK ends
    ''' a modal ShowDialog and reports success to the caller.
    ''' </summary>
    Private Sub OK_Click(sender As Object, e As EventArgs) Handles OK.Click
        If CheckForErrors() Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        WriteUserInfo()
        ExportAll()
        Me.Cursor = Cursors.Default
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub UserGEMIShowPassButton_Click(sender As Object, e As EventArgs) Handles UserGEMIShowPassButton.Click
        ShowPasswordStyleOrNot(UserGEMIPasswordTextBox)
    End Sub

    ''' <summary>
    ''' ClearAll leaves OK.Tag unchanged, so saving after clearing still overwrites the record being
    ''' edited, or appends when the card was opened for a new client.
    ''' </summary>
    Private Sub ClearToolStripButton_Click(sender As Object, e As EventArgs) Handles ClearToolStripButton.Click
        ClearAll()
    End Sub
    Private Sub UserKEAO2ShowPassButton_Click(sender As Object, e As EventArgs) Handles UserKEAO2ShowPassButton.Click
        ShowPasswordStyleOrNot(UserKEAO2PasswordTextBox)
    End Sub

    ''' <summary>
    ''' Shows the typed characters of a password box, or hides them again.
    ''' </summary>
    Private Sub ShowPasswordStyleOrNot(thetextbox As TextBox)
        thetextbox.UseSystemPasswordChar = Not thetextbox.UseSystemPasswordChar
    End Sub

    ''' <summary>
    ''' Empties every field of the card: dates go blank as FillDateValueOrBlank leaves them, the ID
    ''' type goes to none and each KEAO fund to its first entry (no fund), and the client is active.
    ''' A picker's value moves to now, so a record's date filled in next always raises ValueChanged.
    ''' </summary>
    Public Sub ClearAll()
        ' ClearControls leaves combo boxes alone and unchecks every check box, so the lines below
        ' must run after it to set the combos and put the active box back to checked.
        ClearControls(Me)
        UserEidosTautotitasComboBox.SelectedIndex = -1
        UserKEAO1TameioComboBox.SelectedIndex = 0
        UserKEAO2TameioComboBox.SelectedIndex = 0
        UserDisabledCheckBox.Checked = True
    End Sub

    ''' <summary>
    ''' Walks the control tree depth-first, so text boxes, check boxes and pickers inside tab pages
    ''' and group boxes are reached as well. Other control types are passed over but still searched
    ''' for children.
    ''' </summary>
    Private Sub ClearControls(parent As Control)
        For Each thecontrol As Control In parent.Controls
            If TypeOf thecontrol Is TextBox Then thecontrol.Text = ""
            If TypeOf thecontrol Is CheckBox Then CType(thecontrol, CheckBox).Checked = False
            ' The order matters. Setting Value can raise ValueChanged, whose handlers switch the
            ' format to dd/MM/yyyy, so blanking afterwards leaves the picker blank rather than
            ' showing the current date.
            If TypeOf thecontrol Is DateTimePicker Then CType(thecontrol, DateTimePicker).Value = Now : FillDateValueOrBlank(DateSerial(1900, 1, 1), thecontrol)
            ' Runs for every control; one with no children returns at once.
            ClearControls(thecontrol)
        Next
    End Sub

    ''' <summary>
    ''' Signs in to TAXISnet with the card's username and password (AddInfoFromGGPS goes to the
    ''' sign-in page first when needed) and copies the client's details back into the card.
    ''' </summary>
    Private Sub AddFromGPPSToolStripButton_Click(sender As Object, e As EventArgs) Handles AddFromGPPSToolStripButton.Click
        ' Navigation starts before ShowDialog, which blocks this form until AddInfoFromGGPS is
        ' closed.
        AddInfoFromGGPS.AddInfoWebBrowser.Navigate(New System.Uri("https://www1.gsis.gr/taxisnet/mytaxisnet/protected/modificationElementsVatForm.htm"))
        AddInfoFromGGPS.ShowDialog()
    End Sub
End Class
