Imports System.IO
Imports System.Xml

''' <summary>
''' Holds the program's shared state and the file routines around it. The state covers client
''' records, loaded services, the two keys, and the settings written to mtf4.dat. All files are
''' resolved against RealDirectoryPath, so they sit beside the executable.
''' </summary>
Module MyTaxFriendModule

    ''' <summary>
    ''' ImportAll clears and refills this list in file order, and ExportAll writes it back in index
    ''' order. Indices returned by GetUserIndexsbyAFM and GetUserIndexsbyAMKA point into it, so they
    ''' hold only until the list is changed.
    ''' </summary>
    Public UsersInfo As New List(Of DataUsers) 'Keeps Client personal information
    ''' <summary>
    ''' Nothing in this module reads or assigns it.
    ''' </summary>
    Public ActiveUserInfo As DataUsers
    ''' <summary>
    ''' Filled by ImportServices, one entry per accepted line of services.dat. GetServiceURL and
    ''' GetServiceHelpURL scan it by ServiceTag, and the first match wins.
    ''' </summary>
    Public ServicesData As New List(Of DataServices)

    ''' <summary>
    ''' ExportAll writes it unchanged as the Access attribute of Settings. ImportAll reads it back
    ''' and passes it through DecryptLog into PassMePlease, but only while PassMePlease is still
    ''' empty.
    ''' </summary>
    Public IntroCodeCrypt As String = "" 'Encrypted with PassMePleaseLog. If it equals PassMePleaseLog, then PassMePlease = Passworcode. Else PassMePlease should be derived from sw via Body
    ''' <summary>
    ''' Key handed to Simple3Des by DecryptLog and EncryptLog. ImportAll also compares PassMePlease
    ''' against it to decide whether to stop before reading any user.
    ''' </summary>
    Public PassMePleaseLog As String = "REPLACE_WITH_LOG_PASSPHRASE"
    ''' <summary>
    ''' Key used by EncryptMe and DecryptMe. Both build a new Simple3Des from it on every call, so
    ''' the value at call time is the one used. Fields written with one key must be read back with
    ''' the same key.
    ''' </summary>
    Public PassMePlease As String = "" 'Used for encyption decyption of actual data


    '==================== Services info
    Public GetInfoAMKAorAFM As String

    '==================== Autofill External
    Public ActiveKEAOAccount As Byte = 1 'Stores the KEAO account (1 or 2) chosen in KEAOSelect
    ''' <summary>
    ''' This and the Eksousiodotisi fields below are saved as plain attributes of the Settings
    ''' element. ImportAll reloads them, and an attribute missing from an older file becomes an
    ''' empty string.
    ''' </summary>
    Public YDText As String
    Public EksousiodotisiText As String
    Public EksousiodotisiPerson As String
    Public EksousiodotisiFatherName As String
    Public EksousiodotisiAFM As String
    Public EksousiodotisiAT As String
    Public WhatEntipo As String

    Public ActiveService As String = "" 'Stores current service in autofill
    Public ActiveStep As Integer = 0 'Stores current step in autofill

    ''' <summary>
    ''' Set only as a side effect of IsAutofillExternal returning True. A False result leaves the
    ''' value from the previous matching call in place.
    ''' </summary>
    Public TotalExternalSteps As Byte = 0 'Stores total number of step for the autofill to external sites: used for opening correct page and buttons and progress

    ''' <summary>
    ''' ImportAll overwrites it with the file's Version attribute through an implicit conversion to
    ''' Byte, so that attribute must hold a number from 0 to 255. The default of 2 survives only
    ''' when no Settings element is read.
    ''' </summary>
    Public DatabaseVersion As Byte = 2


    '================= Settings
    Public Class DataUsers

        ''' <summary>
        ''' In memory every field holds plain text. ExportAll passes each personal field through
        ''' EncryptMe and writes the Codes_ fields as they are held. Since EncryptMe and DecryptMe
        ''' return "" for "", empty fields stay empty in the file and after reloading.
        ''' </summary>
        Public AFM As String = ""
        Public Eponimo As String = ""
        Public Onoma As String = ""
        Public EponimoPatera As String = ""
        Public OnomaPatera As String = ""
        Public EponimoMiteras As String = ""
        Public OnomaMiteras As String = ""
        ''' <summary>
        ''' The value DateSerial(1900, 1, 1) stands for "no date" in all three date fields.
        ''' FillDateValueOrBlank shows a blank picker for exactly this value.
        ''' </summary>
        Public HmerominiaGennisis As Date = DateSerial(1900, 1, 1)
        Public ToposGennisis As String = ""
        ''' <summary>
        ''' -1 means not chosen. It is saved as the text "-1" (encrypted) and converted back to
        ''' Int32 by ImportAll.
        ''' </summary>
        Public IDType As Int32 = -1 '1 = Identity, 2 = Passport
        Public IDNumber As String = ""
        Public IDIssueDate As Date = DateSerial(1900, 1, 1)
        Public IDIssueService As String = ""
        Public DOY As String = "" 'Tax office
        Public AFMSoulmate As String = ""
        Public AMKASoulmate As String = ""
        Public EponimoSoulmate As String = ""
        Public OnomaSoulmate As String = ""
        Public AMKA As String = ""
        Public AM_OAEE As String = ""
        Public AM_IKA As String = ""
        Public AM_DIAS As String = ""
        Public AM_OGA As String = ""
        Public HomeAddress_Street As String = ""
        Public HomeAddress_Number As String = ""
        Public HomeAddress_Area As String = ""
        Public HomeAddress_TK As String = ""
        Public HomeAddress_City As String = ""
        Public HomeAddress_Telephone As String = ""
        ''' <summary>
        ''' Like ClientDisabled, it is saved as the text "True" or "False" through ToString.
        ''' ImportAll converts the decrypted text back to Boolean implicitly.
        ''' </summary>
        Public IsForeigner As Boolean = False
        Public Foreigner_City As String = ""
        Public Foreigner_Country As String = ""
        Public WorkAddress_Street As String = ""
        Public WorkAddress_Number As String = ""
        Public WorkAddress_Area As String = ""
        Public WorkAddress_TK As String = ""
        Public WorkAddress_City As String = ""
        Public WorkAddress_Telephone As String = ""
        Public WorkAddress_Profession As String = ""
        Public WorkAddress_StartDate As Date = DateSerial(1900, 1, 1)
        Public Email As String = ""
        Public MobilePhone As String = ""
        Public IBAN As String = ""
        Public ClientDisabled As Boolean = False
        ''' <summary>
        ''' All Codes_ fields are written to the short attributes C1U through C9K2 without
        ''' EncryptMe, and are read back without DecryptMe. Whatever form they hold in memory is
        ''' exactly what lands in mtf4.dat.
        ''' </summary>
        Public Codes_AADE_Username As String = ""
        Public Codes_AADE_Password As String = ""
        Public Codes_AADE_Key As String = ""
        Public Codes_IKA_Username As String = ""
        Public Codes_IKA_Password As String = ""
        Public Codes_IKA_Key As String = ""
        Public Codes_OAEE_Username As String = ""
        Public Codes_OAEE_Password As String = ""
        Public Codes_OAEE_Key As String = ""
        Public Codes_Epimelitirio_Username As String = ""
        Public Codes_Epimelitirio_Password As String = ""
        Public Codes_Epimelitirio_Key As String = ""
        Public Codes_GEMI_Username As String = ""
        Public Codes_GEMI_Password As String = ""
        Public Codes_GEMI_Key As String = ""
        Public Codes_Dimos_Username As String = ""
        Public Codes_Dimos_Password As String = ""
        Public Codes_Dimos_Key As String = ""
        Public Codes_Ermis_Username As String = ""
        Public Codes_Ermis_Password As String = ""
        Public Codes_Ermis_Key As String = ""
        Public Codes_OAED_Username As String = ""
        Public Codes_OAED_Password As String = ""
        Public Codes_OAED_Key As String = ""
        ''' <summary>
        ''' KEAO alone has an extra Tameio field and a second full set with suffix 2, saved as C9T2,
        ''' C9U2, C9P2 and C9K2. The two sets match the accounts 1 and 2 that ActiveKEAOAccount
        ''' selects between.
        ''' </summary>
        Public Codes_KEAO_Tameio As String = ""
        Public Codes_KEAO_Username As String = ""
        Public Codes_KEAO_Password As String = ""
        Public Codes_KEAO_Key As String = ""
        Public Codes_KEAO_Tameio2 As String = ""
        Public Codes_KEAO_Username2 As String = ""
        Public Codes_KEAO_Password2 As String = ""
        Public Codes_KEAO_Key2 As String = ""

    End Class

    ''' <summary>
    ''' The A alias binds the ANSI entry point, so the strings are marshalled as ANSI text.
    ''' lpReturnedString needs a capacity of at least nSize characters, because nSize is what the
    ''' API is told it may fill.
    ''' </summary>
    Private Declare Function GetPrivateProfileString Lib "kernel32.dll" Alias _
        "GetPrivateProfileStringA" _
                      (ByVal lpApplicationName As String, _
                       ByVal lpKeyName As String, _
                       ByVal lpDefault As String, _
                       ByVal lpReturnedString As System.Text.StringBuilder, _
                       ByVal nSize As Integer, _
                       ByVal lpFileName As String) As Integer
    Private Declare Function WritePrivateProfileString Lib "kernel32.dll" Alias "WritePrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Integer
    ''' <summary>
    ''' ANSI entry point of the Windows shell call. nShowCmd is the standard window show code passed
    ''' through to the launched program.
    ''' </summary>
    Public Declare Function ShellExecute Lib "shell32.dll" Alias "ShellExecuteA" (ByVal hwnd As Integer, ByVal lpOperation As String, ByVal lpFile As String, ByVal lpParameters As String, ByVal lpDirectory As String, ByVal nShowCmd As Integer) As Integer
    Private Declare Function GetPrivateProfileInt Lib "kernel32.dll" Alias "GetPrivateProfileIntA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal nDefault As Integer, ByVal lpFileName As String) As Integer
    ''' <summary>
    ''' Declared with Integer arguments so that 0 can be passed for section, key and value. The
    ''' Windows API reads those null pointers as a request to flush its cached copy of lpFileName to
    ''' disk.
    ''' </summary>
    Private Declare Function FlushPrivateProfileString Lib "kernel32.dll" Alias "WritePrivateProfileStringA" (ByVal lpApplicationName As Integer, ByVal lpKeyName As Integer, ByVal lpString As Integer, ByVal lpFileName As String) As Integer

    ''' <summary>
    ''' Builds the whole XML document in mtf4.tmp, closes it, then copies it over mtf4.dat and
    ''' deletes the temp file. The result is True only when the copy and the delete both succeed. A
    ''' failure while writing deletes the temp file, shows a message and returns False. A failure
    ''' while copying or deleting returns False with no message.
    ''' </summary>
    Public Function ExportAll() As Boolean

        Try

            ' UTF-16 with byte order mark. The XML declaration says utf-16, and ImportAll's
            ' XmlTextReader detects that from the file itself.
            Dim encoding As New System.Text.UnicodeEncoding()
            ' Writing to a temp name leaves the existing mtf4.dat untouched until a complete
            ' document has been produced and closed.
            Dim textWriter As New XmlTextWriter(RealDirectoryPath() & "mtf4.tmp", encoding)

            textWriter.Formatting = Formatting.Indented
            textWriter.Indentation = 3

            textWriter.WriteStartDocument()

            ' ImportAll does not check the root name. It reacts to Settings and UserInfo elements
            ' wherever they appear.
            textWriter.WriteStartElement("MyTaxFriend4Datafile")

            ' Settings must come before any UserInfo. ImportAll sets DatabaseVersion and
            ' PassMePlease from it before it reaches the users. If the order were reversed, users
            ' would be decrypted with whatever key PassMePlease held beforehand, and the version
            ' check would use the old version.
            textWriter.WriteStartElement("Settings")
            textWriter.WriteAttributeString("Version", DatabaseVersion.ToString)
            textWriter.WriteAttributeString("Access", IntroCodeCrypt)
            textWriter.WriteAttributeString("YDText", YDText)
            textWriter.WriteAttributeString("ExousiodotisiText", EksousiodotisiText)
            textWriter.WriteAttributeString("ExousiodotisiPerson", EksousiodotisiPerson)
            textWriter.WriteAttributeString("ExousiodotisiFather", EksousiodotisiFatherName)
            textWriter.WriteAttributeString("ExousiodotisiAFM", EksousiodotisiAFM)
            textWriter.WriteAttributeString("ExousiodotisiADT", EksousiodotisiAT)
            textWriter.WriteEndElement() 'settings

            ' With no users, only Settings is written, and ImportAll then ends with an empty
            ' UsersInfo.
            If UsersInfo.Count > 0 Then
                With UsersInfo
                    For i = 0 To .Count - 1
                        textWriter.WriteStartElement("UserInfo")

                        ' Each personal value is encrypted with the current PassMePlease. An empty
                        ' value goes through EncryptMe as "" and is written as an empty attribute.
                        textWriter.WriteAttributeString("AFM", EncryptMe(.Item(i).AFM))
                        textWriter.WriteAttributeString("LastName", EncryptMe(.Item(i).Eponimo))
                        textWriter.WriteAttributeString("FirstName", EncryptMe(.Item(i).Onoma))
                        textWriter.WriteAttributeString("FatherLastName", EncryptMe(.Item(i).EponimoPatera))
                        textWriter.WriteAttributeString("FatherFirstName", EncryptMe(.Item(i).OnomaPatera))
                        textWriter.WriteAttributeString("MotherLastName", EncryptMe(.Item(i).EponimoMiteras))
                        textWriter.WriteAttributeString("MotherFirstName", EncryptMe(.Item(i).OnomaMiteras))
                        ' ToShortDateString uses the current culture's short pattern, and
                        ' ImportAll parses it back with the culture current at load time. A date
                        ' therefore round-trips only when both ends use the same pattern. For
                        ' example, the 1900 sentinel becomes 1/1/1900 under a US culture.
                        textWriter.WriteAttributeString("Birthdate", EncryptMe(.Item(i).HmerominiaGennisis.ToShortDateString))
                        textWriter.WriteAttributeString("Birthplace", EncryptMe(.Item(i).ToposGennisis))
                        textWriter.WriteAttributeString("IDType", EncryptMe(.Item(i).IDType.ToString))
                        textWriter.WriteAttributeString("IDNumber", EncryptMe(.Item(i).IDNumber.ToString))
                        textWriter.WriteAttributeString("IDIssueDate", EncryptMe(.Item(i).IDIssueDate.ToShortDateString))
                        textWriter.WriteAttributeString("IDIssueService", EncryptMe(.Item(i).IDIssueService))
                        textWriter.WriteAttributeString("TaxOffice", EncryptMe(.Item(i).DOY))
                        textWriter.WriteAttributeString("AFMSoulmate", EncryptMe(.Item(i).AFMSoulmate))
                        textWriter.WriteAttributeString("AMKASoulmate", EncryptMe(.Item(i).AMKASoulmate))
                        textWriter.WriteAttributeString("SoulmateLastName", EncryptMe(.Item(i).EponimoSoulmate))
                        textWriter.WriteAttributeString("SoulmateFirstName", EncryptMe(.Item(i).OnomaSoulmate))
                        textWriter.WriteAttributeString("AMKA", EncryptMe(.Item(i).AMKA))
                        textWriter.WriteAttributeString("AMOAEE", EncryptMe(.Item(i).AM_OAEE))
                        textWriter.WriteAttributeString("AMIKA", EncryptMe(.Item(i).AM_IKA))
                        textWriter.WriteAttributeString("AMDIAS", EncryptMe(.Item(i).AM_DIAS))
                        textWriter.WriteAttributeString("AMOGA", EncryptMe(.Item(i).AM_OGA))
                        textWriter.WriteAttributeString("HomeAddressStreet", EncryptMe(.Item(i).HomeAddress_Street))
                        textWriter.WriteAttributeString("HomeAddressNumber", EncryptMe(.Item(i).HomeAddress_Number.ToString))
                        textWriter.WriteAttributeString("HomeAddressArea", EncryptMe(.Item(i).HomeAddress_Area))
                        textWriter.WriteAttributeString("HomeAddressTK", EncryptMe(.Item(i).HomeAddress_TK))
                        textWriter.WriteAttributeString("HomeAddressCity", EncryptMe(.Item(i).HomeAddress_City))
                        textWriter.WriteAttributeString("HomeAddressTel", EncryptMe(.Item(i).HomeAddress_Telephone))
                        ' The attribute name is spelled "IsForeginer" here and in ImportAll; the
                        ' two spellings must change together. The same holds for
                        ' "WorkAdressNumber" below.
                        textWriter.WriteAttributeString("IsForeginer", EncryptMe(.Item(i).IsForeigner.ToString))
                        textWriter.WriteAttributeString("ForeignerCity", EncryptMe(.Item(i).Foreigner_City))
                        textWriter.WriteAttributeString("ForeignerCountry", EncryptMe(.Item(i).Foreigner_Country))
                        textWriter.WriteAttributeString("WorkAddressStreet", EncryptMe(.Item(i).WorkAddress_Street))
                        textWriter.WriteAttributeString("WorkAdressNumber", EncryptMe(.Item(i).WorkAddress_Number.ToString))
                        textWriter.WriteAttributeString("WorkAddressArea", EncryptMe(.Item(i).WorkAddress_Area))
                        textWriter.WriteAttributeString("WorkAddressTK", EncryptMe(.Item(i).WorkAddress_TK))
                        textWriter.WriteAttributeString("WorkAddressCity", EncryptMe(.Item(i).WorkAddress_City))
                        textWriter.WriteAttributeString("WorkAddressTel", EncryptMe(.Item(i).WorkAddress_Telephone))
                        textWriter.WriteAttributeString("WorkAddressProfession", EncryptMe(.Item(i).WorkAddress_Profession))
                        textWriter.WriteAttributeString("WorkAddressDate", EncryptMe(.Item(i).WorkAddress_StartDate.ToShortDateString))
                        textWriter.WriteAttributeString("Email", EncryptMe(.Item(i).Email))
                        textWriter.WriteAttributeString("MobilePhone", EncryptMe(.Item(i).MobilePhone))
                        textWriter.WriteAttributeString("IBAN", EncryptMe(.Item(i).IBAN))
                        textWriter.WriteAttributeString("IsDisabled", EncryptMe(.Item(i).ClientDisabled.ToString))

                        ' C1 to C8 are the AADE, IKA, OAEE, Epimelitirio, GEMI, Dimos, Ermis and
                        ' OAED groups, each with U, P and K for username, password and key. These
                        ' attributes skip EncryptMe.
                        textWriter.WriteAttributeString("C1U", .Item(i).Codes_AADE_Username)
                        textWriter.WriteAttributeString("C1P", .Item(i).Codes_AADE_Password)
                        textWriter.WriteAttributeString("C1K", .Item(i).Codes_AADE_Key)
                        textWriter.WriteAttributeString("C2U", .Item(i).Codes_IKA_Username)
                        textWriter.WriteAttributeString("C2P", .Item(i).Codes_IKA_Password)
                        textWriter.WriteAttributeString("C2K", .Item(i).Codes_IKA_Key)
                        textWriter.WriteAttributeString("C3U", .Item(i).Codes_OAEE_Username)
                        textWriter.WriteAttributeString("C3P", .Item(i).Codes_OAEE_Password)
                        textWriter.WriteAttributeString("C3K", .Item(i).Codes_OAEE_Key)
                        textWriter.WriteAttributeString("C4U", .Item(i).Codes_Epimelitirio_Username)
                        textWriter.WriteAttributeString("C4P", .Item(i).Codes_Epimelitirio_Password)
                        textWriter.WriteAttributeString("C4K", .Item(i).Codes_Epimelitirio_Key)
                        textWriter.WriteAttributeString("C5U", .Item(i).Codes_GEMI_Username)
                        textWriter.WriteAttributeString("C5P", .Item(i).Codes_GEMI_Password)
                        textWriter.WriteAttributeString("C5K", .Item(i).Codes_GEMI_Key)
                        textWriter.WriteAttributeString("C6U", .Item(i).Codes_Dimos_Username)
                        textWriter.WriteAttributeString("C6P", .Item(i).Codes_Dimos_Password)
                        textWriter.WriteAttributeString("C6K", .Item(i).Codes_Dimos_Key)
                        textWriter.WriteAttributeString("C7U", .Item(i).Codes_Ermis_Username)
                        textWriter.WriteAttributeString("C7P", .Item(i).Codes_Ermis_Password)
                        textWriter.WriteAttributeString("C7K", .Item(i).Codes_Ermis_Key)
                        textWriter.WriteAttributeString("C8U", .Item(i).Codes_OAED_Username)
                        textWriter.WriteAttributeString("C8P", .Item(i).Codes_OAED_Password)
                        textWriter.WriteAttributeString("C8K", .Item(i).Codes_OAED_Key)

                        ' The KEAO group adds T for Tameio. The second account repeats the group
                        ' with suffix 2.
                        textWriter.WriteAttributeString("C9T", .Item(i).Codes_KEAO_Tameio)
                        textWriter.WriteAttributeString("C9U", .Item(i).Codes_KEAO_Username)
                        textWriter.WriteAttributeString("C9P", .Item(i).Codes_KEAO_Password)
                        textWriter.WriteAttributeString("C9K", .Item(i).Codes_KEAO_Key)

                        textWriter.WriteAttributeString("C9T2", .Item(i).Codes_KEAO_Tameio2)
                        textWriter.WriteAttributeString("C9U2", .Item(i).Codes_KEAO_Username2)
                        textWriter.WriteAttributeString("C9P2", .Item(i).Codes_KEAO_Password2)
                        textWriter.WriteAttributeString("C9K2", .Item(i).Codes_KEAO_Key2)

                        textWriter.WriteEndElement() 'userinfo

                    Next
                End With

            End If


            ' Closing writes the end tags and releases the file. CopyFile needs this done first,
            ' or it would copy an unfinished or locked file.
            textWriter.Close()

            Try
                ' Overwrite is True, so an existing mtf4.dat is replaced. If this throws, the
                ' delete below is skipped and mtf4.tmp stays on disk.
                My.Computer.FileSystem.CopyFile(RealDirectoryPath() & "mtf4.tmp", RealDirectoryPath() & "mtf4.dat", True)
                My.Computer.FileSystem.DeleteFile(RealDirectoryPath() & "mtf4.tmp")
                Return True
            Catch ex As Exception
                Return False
            End Try

        Catch ex As Exception
            ' Cleanup errors are swallowed so that the message below is always shown. The message
            ' text is the exception's own.
            Try : My.Computer.FileSystem.DeleteFile(RealDirectoryPath() & "mtf4.tmp") : Catch : End Try
            MsgBox("Το αρχείο δεν αποθηκεύτηκε." & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.Critical, "Αρχείο δεν αποθηκεύτηκε")
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Empties UsersInfo first, so a missing file leaves an empty list while keeping the current
    ''' settings and keys. Nodes are then streamed in order: Settings fills the globals and derives
    ''' PassMePlease, and each UserInfo adds one decrypted DataUsers. There is no exception handling
    ''' here. Malformed XML, a failed decryption or a failed conversion goes to the caller, and
    ''' UsersInfo keeps the users added so far.
    ''' </summary>
    Public Sub ImportAll()

        UsersInfo.Clear()

        If My.Computer.FileSystem.FileExists(RealDirectoryPath() & "mtf4.dat") Then

            ' With DtdProcessing.Prohibit, a document that contains a DTD throws an XmlException
            ' instead of being processed.
            Dim reader As XmlReader = New XmlTextReader(RealDirectoryPath() & "mtf4.dat") With {.DtdProcessing = DtdProcessing.Prohibit}
            Dim UserToAdd As DataUsers

            While reader.Read()

                ' Only start tags are handled; end tags, text and whitespace nodes fall through to
                ' the next Read.
                If reader.NodeType = XmlNodeType.Element Then

                    If reader.Name = "Settings" Then
                        If reader.AttributeCount > 0 Then
                            ' An attribute that a file lacks (one saved before that field was added) reads as empty:
                            ' the reader goes back to the element, whose Value is empty, instead of keeping the attribute before it.
                            If Not reader.MoveToAttribute("Version") Then reader.MoveToElement()
                            ' The string is converted implicitly to Byte. An empty value from a
                            ' missing attribute cannot be converted.
                            DatabaseVersion = reader.Value
                            If Not reader.MoveToAttribute("Access") Then reader.MoveToElement()
                            IntroCodeCrypt = reader.Value
                            ' If PassMePlease was already set before this call, the Access
                            ' attribute is ignored and the existing key is kept.
                            If PassMePlease = "" Then PassMePlease = DecryptLog(IntroCodeCrypt)
                            If Not reader.MoveToAttribute("YDText") Then reader.MoveToElement()
                            YDText = reader.Value
                            If Not reader.MoveToAttribute("ExousiodotisiText") Then reader.MoveToElement()
                            EksousiodotisiText = reader.Value
                            If Not reader.MoveToAttribute("ExousiodotisiPerson") Then reader.MoveToElement()
                            EksousiodotisiPerson = reader.Value
                            If Not reader.MoveToAttribute("ExousiodotisiFather") Then reader.MoveToElement()
                            EksousiodotisiFatherName = reader.Value
                            If Not reader.MoveToAttribute("ExousiodotisiAFM") Then reader.MoveToElement()
                            EksousiodotisiAFM = reader.Value
                            If Not reader.MoveToAttribute("ExousiodotisiADT") Then reader.MoveToElement()
                            EksousiodotisiAT = reader.Value
                        End If
                    End If

                    ' After a Settings element the reader sits on an attribute, whose Name is not
                    ' "UserInfo", so one element never matches both blocks.
                    If reader.Name = "UserInfo" Then

                        ' For a file with Version above 1, the load stops at the first UserInfo
                        ' when the derived key equals PassMePleaseLog, leaving UsersInfo empty. A
                        ' version 1 file goes on loading under the same condition. Both operands
                        ' of And are always evaluated.
                        If PassMePlease = PassMePleaseLog And DatabaseVersion > 1 Then
                            'Password is wrong, exit function
                            reader.Close()
                            Exit Sub
                        End If

                        ' A UserInfo element with no attributes adds no user at all.
                        If reader.AttributeCount > 0 Then

                            UserToAdd = New DataUsers
                            With UserToAdd

                                ' Each personal attribute goes through DecryptMe with the key
                                ' derived above. A missing attribute reads as "", and DecryptMe
                                ' returns "" for it.
                                If Not reader.MoveToAttribute("AFM") Then reader.MoveToElement()
                                .AFM = DecryptMe(reader.Value)
                                If Not reader.MoveToAttribute("LastName") Then reader.MoveToElement()
                                .Eponimo = DecryptMe(reader.Value)
                                If Not reader.MoveToAttribute("FirstName") Then reader.MoveToElement()
                                .Onoma = DecryptMe(reader.Value)
                                If Not reader.MoveToAttribute("FatherLastName") Then reader.MoveToElement()
                                .EponimoPatera = DecryptMe(reader.Value)
                                If Not reader.MoveToAttribute("FatherFirstName") Then reader.MoveToElement()
                                .OnomaPatera = DecryptMe(reader.Value)
                                If Not reader.MoveToAttribute("MotherLastName") Then reader.MoveToElement()
                                .EponimoMiteras = DecryptMe(reader.Value)
                                If Not reader.MoveToAttribute("MotherFirstName") Then reader.MoveToElement()
                                .OnomaMiteras = DecryptMe(reader.Value)
                                If Not reader.MoveToAttribute("Birthdate") Then reader.MoveToElement()
                                ' The decrypted text is converted implicitly to Date. It must be
                                ' parseable in the current culture, as written by
                                ' ToShortDateString during ExportAll; an empty string is not.
                                .HmerominiaGennisis = DecryptMe(reader.Value)
                                If Not reader.MoveToAttribute("Birthplace") Then reader.MoveToElement()
                                .ToposGennisis = DecryptMe(reader.Value)
                                If Not reader.MoveToAttribute("IDType") Then reader.MoveToElement()
                                ' The decrypted text, such as "-1" for an unset type, is converted
                                ' implicitly to Int32.
                                .IDType = DecryptMe(reader.Value)
                                If Not reader.MoveToAttribute("IDNumber") Then reader.MoveToElement()
                                .IDNumber = DecryptMe(reader.Value)
                                If Not reader.MoveToAttribute("IDIssueDate") Then reader.MoveToElement()
                                .IDIssueDate = DecryptMe(reader.Value)
                                If Not reader.MoveToAttribute("IDIssueService") Then reader.MoveToElement()
                                .IDIssueService = DecryptMe(reader.Value)
                                If Not reader.MoveToAttribute("TaxOffice") Then reader.MoveToElement()
                                .DOY = DecryptMe(reader.Value)
                                If Not reader.MoveToAttribute("AFMSoulmate") Then reader.MoveToElement()
                                .AFMSoulmate = DecryptMe(reader.Value)
                                If Not reader.MoveToAttribute("AMKASoulmate") Then reader.MoveToElement()
                                .AMKASoulmate = DecryptMe(reader.Value)
                                If Not reader.MoveToAttribute("SoulmateLastName") Then reader.MoveToElement()
                                .EponimoSoulmate = DecryptMe(reader.Value)
                                If Not reader.MoveToAttribute("SoulmateFirstName") Then reader.MoveToElement()
                                .OnomaSoulmate = DecryptMe(reader.Value)
                                If Not reader.MoveToAttribute("AMKA") Then reader.MoveToElement()
                                .AMKA = DecryptMe(reader.Value)
                                If Not reader.MoveToAttribute("AMOAEE") Then reader.MoveToElement()
                                .AM_OAEE = DecryptMe(reader.Value)
                                If Not reader.MoveToAttribute("AMIKA") Then reader.MoveToElement()
                                .AM_IKA = DecryptMe(reader.Value)
                                If Not reader.MoveToAttribute("AMDIAS") Then reader.MoveToElement()
                                .AM_DIAS = DecryptMe(reader.Value)
                                If Not reader.MoveToAttribute("AMOGA") Then reader.MoveToElement()
                                .AM_OGA = DecryptMe(reader.Value)
                                If Not reader.MoveToAttribute("HomeAddressStreet") Then reader.MoveToElement()
                                .HomeAddress_Street = DecryptMe(reader.Value)
                                If Not reader.MoveToAttribute("HomeAddressNumber") Then reader.MoveToElement()
                                .HomeAddress_Number = DecryptMe(reader.Value)
                                If Not reader.MoveToAttribute("HomeAddressArea") Then reader.MoveToElement()
                                .HomeAddress_Area = DecryptMe(reader.Value)
                                If Not reader.MoveToAttribute("HomeAddressTK") Then reader.MoveToElement()
                                .HomeAddress_TK = DecryptMe(reader.Value)
                                If Not reader.MoveToAttribute("HomeAddressCity") Then reader.MoveToElement()
                                .HomeAddress_City = DecryptMe(reader.Value)
                                If Not reader.MoveToAttribute("HomeAddressTel") Then reader.MoveToElement()
                                .HomeAddress_Telephone = DecryptMe(reader.Value)
                                If Not reader.MoveToAttribute("IsForeginer") Then reader.MoveToElement()
                                ' "True" or "False" from ExportAll converts implicitly back to
                                ' Boolean. The same holds for IsDisabled below.
                                .IsForeigner = DecryptMe(reader.Value)
                                If Not reader.MoveToAttribute("ForeignerCity") Then reader.MoveToElement()
                                .Foreigner_City = DecryptMe(reader.Value)
                                If Not reader.MoveToAttribute("ForeignerCountry") Then reader.MoveToElement()
                                .Foreigner_Country = DecryptMe(reader.Value)
                                If Not reader.MoveToAttribute("WorkAddressStreet") Then reader.MoveToElement()
                                .WorkAddress_Street = DecryptMe(reader.Value)
                                If Not reader.MoveToAttribute("WorkAdressNumber") Then reader.MoveToElement()
                                .WorkAddress_Number = DecryptMe(reader.Value)
                                If Not reader.MoveToAttribute("WorkAddressArea") Then reader.MoveToElement()
                                .WorkAddress_Area = DecryptMe(reader.Value)
                                If Not reader.MoveToAttribute("WorkAddressTK") Then reader.MoveToElement()
                                .WorkAddress_TK = DecryptMe(reader.Value)
                                If Not reader.MoveToAttribute("WorkAddressCity") Then reader.MoveToElement()
                                .WorkAddress_City = DecryptMe(reader.Value)
                                If Not reader.MoveToAttribute("WorkAddressTel") Then reader.MoveToElement()
                                .WorkAddress_Telephone = DecryptMe(reader.Value)
                                If Not reader.MoveToAttribute("WorkAddressProfession") Then reader.MoveToElement()
                                .WorkAddress_Profession = DecryptMe(reader.Value)
                                If Not reader.MoveToAttribute("WorkAddressDate") Then reader.MoveToElement()
                                .WorkAddress_StartDate = DecryptMe(reader.Value)
                                If Not reader.MoveToAttribute("Email") Then reader.MoveToElement()
                                .Email = DecryptMe(reader.Value)
                                If Not reader.MoveToAttribute("MobilePhone") Then reader.MoveToElement()
                                .MobilePhone = DecryptMe(reader.Value)
                                If Not reader.MoveToAttribute("IBAN") Then reader.MoveToElement()
                                .IBAN = DecryptMe(reader.Value)
                                If Not reader.MoveToAttribute("IsDisabled") Then reader.MoveToElement()
                                .ClientDisabled = DecryptMe(reader.Value)

                                ' Codes attributes are taken as stored, mirroring ExportAll, which
                                ' writes them without EncryptMe.
                                If Not reader.MoveToAttribute("C1U") Then reader.MoveToElement()
                                .Codes_AADE_Username = reader.Value
                                If Not reader.MoveToAttribute("C1P") Then reader.MoveToElement()
                                .Codes_AADE_Password = reader.Value
                                If Not reader.MoveToAttribute("C1K") Then reader.MoveToElement()
                                .Codes_AADE_Key = reader.Value
                                If Not reader.MoveToAttribute("C2U") Then reader.MoveToElement()
                                .Codes_IKA_Username = reader.Value
                                If Not reader.MoveToAttribute("C2P") Then reader.MoveToElement()
                                .Codes_IKA_Password = reader.Value
                                If Not reader.MoveToAttribute("C2K") Then reader.MoveToElement()
                                .Codes_IKA_Key = reader.Value
                                If Not reader.MoveToAttribute("C3U") Then reader.MoveToElement()
                                .Codes_OAEE_Username = reader.Value
                                If Not reader.MoveToAttribute("C3P") Then reader.MoveToElement()
                                .Codes_OAEE_Password = reader.Value
                                If Not reader.MoveToAttribute("C3K") Then reader.MoveToElement()
                                .Codes_OAEE_Key = reader.Value
                                If Not reader.MoveToAttribute("C4U") Then reader.MoveToElement()
                                .Codes_Epimelitirio_Username = reader.Value
                                If Not reader.MoveToAttribute("C4P") Then reader.MoveToElement()
                                .Codes_Epimelitirio_Password = reader.Value
                                If Not reader.MoveToAttribute("C4K") Then reader.MoveToElement()
                                .Codes_Epimelitirio_Key = reader.Value
                                If Not reader.MoveToAttribute("C5U") Then reader.MoveToElement()
                                .Codes_GEMI_Username = reader.Value
                                If Not reader.MoveToAttribute("C5P") Then reader.MoveToElement()
                                .Codes_GEMI_Password = reader.Value
                                If Not reader.MoveToAttribute("C5K") Then reader.MoveToElement()
                                .Codes_GEMI_Key = reader.Value
                                If Not reader.MoveToAttribute("C6U") Then reader.MoveToElement()
                                .Codes_Dimos_Username = reader.Value
                                If Not reader.MoveToAttribute("C6P") Then reader.MoveToElement()
                                .Codes_Dimos_Password = reader.Value
                                If Not reader.MoveToAttribute("C6K") Then reader.MoveToElement()
                                .Codes_Dimos_Key = reader.Value
                                If Not reader.MoveToAttribute("C7U") Then reader.MoveToElement()
                                .Codes_Ermis_Username = reader.Value
                                If Not reader.MoveToAttribute("C7P") Then reader.MoveToElement()
                                .Codes_Ermis_Password = reader.Value
                                If Not reader.MoveToAttribute("C7K") Then reader.MoveToElement()
                                .Codes_Ermis_Key = reader.Value
                                If Not reader.MoveToAttribute("C8U") Then reader.MoveToElement()
                                .Codes_OAED_Username = reader.Value
                                If Not reader.MoveToAttribute("C8P") Then reader.MoveToElement()
                                .Codes_OAED_Password = reader.Value
                                If Not reader.MoveToAttribute("C8K") Then reader.MoveToElement()
                                .Codes_OAED_Key = reader.Value

                                If Not reader.MoveToAttribute("C9T") Then reader.MoveToElement()
                                .Codes_KEAO_Tameio = reader.Value
                                If Not reader.MoveToAttribute("C9U") Then reader.MoveToElement()
                                .Codes_KEAO_Username = reader.Value
                                If Not reader.MoveToAttribute("C9P") Then reader.MoveToElement()
                                .Codes_KEAO_Password = reader.Value
                                If Not reader.MoveToAttribute("C9K") Then reader.MoveToElement()
                                .Codes_KEAO_Key = reader.Value

                                If Not reader.MoveToAttribute("C9T2") Then reader.MoveToElement()
                                .Codes_KEAO_Tameio2 = reader.Value
                                If Not reader.MoveToAttribute("C9U2") Then reader.MoveToElement()
                                .Codes_KEAO_Username2 = reader.Value
                                If Not reader.MoveToAttribute("C9P2") Then reader.MoveToElement()
                                .Codes_KEAO_Password2 = reader.Value
                                If Not reader.MoveToAttribute("C9K2") Then reader.MoveToElement()
                                .Codes_KEAO_Key2 = reader.Value

                            End With

                            ' Users are appended in document order, so their indices match the
                            ' order ExportAll wrote them in.
                            UsersInfo.Add(UserToAdd)


                        End If

                    End If

                End If
            End While

            ' Reached when the whole file has been read. The early exit at the password check
            ' closes the reader itself.
            reader.Close()
        End If

    End Sub

    '==================================== SERVICES
    Public Class DataServices
        ''' <summary>
        ''' One instance per accepted line of services.dat. ServiceTag is the key that GetServiceURL
        ''' and GetServiceHelpURL match on, and ServiceGroup is the label ServicesMenuImage maps to
        ''' an icon.
        ''' </summary>
        Public ServiceGroup As String = ""
        Public ServiceText As String = ""
        Public ServiceTooltip As String = ""
        Public ServiceName As String = ""
        Public ServiceTag As String = ""
        Public ServiceRequired As String = ""
        Public ServiceURL As String = ""
        Public ServiceHelpURL As String = ""
    End Class
    ''' <summary>
    ''' When services.dat is absent, the method returns before Clear, so ServicesData keeps whatever
    ''' it held before. Otherwise the list is rebuilt from scratch, keeping line order.
    ''' </summary>
    Public Sub ImportServices()
        If Not My.Computer.FileSystem.FileExists(RealDirectoryPath() & "services.dat") Then
            Exit Sub
        End If

        Dim TempServicesArray() As String
        ServicesData.Clear()

        ' Encoding.Default is the system's ANSI code page on .NET Framework, so the file must be
        ' saved in that code page for Greek text to read correctly.
        TempServicesArray = File.ReadAllLines(RealDirectoryPath() & "services.dat", System.Text.Encoding.Default)

        Dim SD As DataServices
        Dim aData() As String

        For Each line As String In TempServicesArray
            ' Each line must split into exactly 8 fields. For example, "g|n|t|r|x|tip|u|h" yields
            ' 8 parts and is kept. A blank line yields 1 part, and a "|" inside a field yields 9;
            ' both are skipped.
            aData = Split(line, "|")


            ' Lines starting with "=" are skipped even when they have 8 fields.
            If aData.Count = 8 And Not line.StartsWith("=") Then
                SD = New DataServices

                With SD
                    ' The file's column order is group, name, tag, required, text, tooltip, URL,
                    ' help URL. This differs from the field order in DataServices.
                    .ServiceGroup = aData(0)
                    .ServiceName = aData(1)
                    .ServiceTag = aData(2)
                    .ServiceRequired = aData(3)
                    .ServiceText = aData(4)
                    .ServiceTooltip = aData(5)
                    .ServiceURL = aData(6)
                    .ServiceHelpURL = aData(7)
                End With

                ServicesData.Add(SD)
            End If
        Next

    End Sub
    ''' <summary>
    ''' Compares the group label by exact, case-sensitive string match against the literals below,
    ''' dots and letters included. Any other label falls to the generic webservices32 icon.
    ''' </summary>
    Public Function ServicesMenuImage(thetext As String) As Image
        Select Case thetext
            Case "TAXISnet"
                Return My.Resources.logos_aade
            Case "Ο.Π.Ε.Κ.Α."
                Return My.Resources.logos_opeka
            Case "Ε.Φ.Κ.Α."
                Return My.Resources.logos_efka
            Case "Ε.Ο.Π.Υ.Υ."
                Return My.Resources.logos_eopyy
            Case "K.E.A.O."
                Return My.Resources.logos_keao
            Case "Ο.Α.Ε.Δ."
                Return My.Resources.logos_oaed
            Case "Ermis (e-ΚΕΠ)"
                Return My.Resources.logos_kep
            Case "Δήμοι"
                Return My.Resources.logos_municipality
            Case "Επιμελητήρια"
                Return My.Resources.logos_kede
            Case "Γ.Ε.ΜΗ"
                Return My.Resources.logos_gemi
            Case "Κτηματολόγιο"
                Return My.Resources.logos_ktimatologio
            Case "GovGR"
                Return My.Resources.logos_govgr
            Case Else
                Return My.Resources.webservices32
        End Select
    End Function
    ''' <summary>
    ''' Linear scan of ServicesData that returns the URL of the first entry whose tag matches
    ''' exactly. It returns "" when there is no match or the list is empty. Duplicate tags resolve
    ''' to the earliest line of services.dat.
    ''' </summary>
    Public Function GetServiceURL(servicetag As String) As String
        If ServicesData.Count > 0 Then
            For i = 0 To ServicesData.Count - 1
                If ServicesData(i).ServiceTag = servicetag Then Return ServicesData(i).ServiceURL
            Next
        End If

        Return ""

    End Function
    ''' <summary>
    ''' Same scan as GetServiceURL, returning ServiceHelpURL. "" means no match.
    ''' </summary>
    Public Function GetServiceHelpURL(servicetag As String) As String
        If ServicesData.Count > 0 Then
            For i = 0 To ServicesData.Count - 1
                If ServicesData(i).ServiceTag = servicetag Then Return ServicesData(i).ServiceHelpURL
            Next
        End If

        Return ""

    End Function

    ''' <summary>
    ''' Reports whether a service tag uses external autofill and records its page count in
    ''' TotalExternalSteps. For example, "GovGR_YD" sets 3 and returns True, and
    ''' "EFKA_EnimerotikoSyntaksis" sets 2. An unlisted tag returns False and leaves
    ''' TotalExternalSteps unchanged. Matching is exact and case-sensitive.
    ''' </summary>
    Public Function IsAutofillExternal(servicetag As String) As Boolean
        Select Case servicetag

            Case "GovGR_Eksousiodotisi"
                TotalExternalSteps = 3
                Return True
            Case "GovGR_YD"
                TotalExternalSteps = 3
                Return True
            Case "GovGR_OikogeneiakiKatastasi"
                TotalExternalSteps = 1
                Return True
            Case "GovGR_Eggyterwn"
                TotalExternalSteps = 1
                Return True
            Case "GovGR_ProswriniAdeiaOdigisis"
                TotalExternalSteps = 1
                Return True
            Case "GovGR_Vault"
                TotalExternalSteps = 1
                Return True
            Case "EFKA_EnimerotikoSyntaksis"
                TotalExternalSteps = 2
                Return True
            Case "Taxisnet_VevaiwsiTK"
                TotalExternalSteps = 1
                Return True
            Case "EOPYY_PrwtovathmiaYgeia"
                TotalExternalSteps = 2
                Return True
            Case "Taxisnet_TeliKukloforiasMe"
                TotalExternalSteps = 1
                Return True
            Case "Taxisnet_TeliKukloforiasXwris"
                TotalExternalSteps = 1
                Return True

            Case Else
                Return False
        End Select

    End Function

    ''' <summary>
    ''' Local time as 14 digits in the pattern yyyyMMddHHmmss. Two calls in the same second return
    ''' the same string, so it is not unique on its own.
    ''' </summary>
    Public Function CreateDateID() As String

        Return Date.Now.ToString("yyyyMMddHHmmss")

    End Function
    ''' <summary>
    ''' Prefixes the line with the local time in the "s" pattern (yyyy-MM-ddTHH:mm:ss), then creates
    ''' log.mtf or appends to it. The file is opened and closed on every call. Both branches write
    ''' UTF-8 text and end the entry with a newline.
    ''' </summary>
    Public Sub AddtoLogFile(linetoadd As String)

        linetoadd = Date.Now.ToString("s") & " " & linetoadd

        Dim LogFileName As String = RealDirectoryPath() & "log.mtf"
        If Not File.Exists(LogFileName) Then
            Dim sw As StreamWriter = File.CreateText(LogFileName)
            sw.WriteLine(linetoadd)
            sw.Flush()
            sw.Close()
        Else
            Dim sw As StreamWriter = File.AppendText(LogFileName)
            sw.WriteLine(linetoadd)
            sw.Flush()
            sw.Close()
        End If

    End Sub

    '========================= VALIDATIONS ==========================================
    Public Function CheckAFM(ByVal VatNo As String) As Boolean

        ' Declared as Object, so the arithmetic below is late-bound and works on Double values
        ' produced by the ^ operator.
        Dim Rest As Object
        Dim i As Integer

        CheckAFM = False

        Try

            ' The value must be exactly 9 characters with a nonzero Val, so "000000000" and empty
            ' input fail. Val stops at the first non-digit, so only the leading digits must be
            ' nonzero.
            If Len(VatNo) = 9 And Val(VatNo) <> 0 Then

                Rest = 0

                ' Digits 1 to 8 are weighted by 2^(9-i): digit 8 by 2 and digit 1 by 256. For
                ' "123456783" the weighted sum is 256+256+192+128+80+48+28+16 = 1004.
                For i = 8 To 1 Step -1
                    Rest = Rest + (Val(Mid(VatNo, i, 1)) * (2 ^ (9 - i)))
                Next i

                ' Valid when (sum Mod 11) Mod 10 equals the 9th digit. Continuing the example,
                ' 1004 Mod 11 = 3 and 3 Mod 10 = 3, which matches the final 3. Any exception
                ' leaves the result False.
                CheckAFM = ((Rest Mod 11) Mod 10 = Val(Right(VatNo, 1)))

            End If

        Catch ex As Exception

        End Try

    End Function
    ''' <summary>
    ''' Keeps only the digit characters, so "123456-78903" and "12345678903" are checked the same
    ''' way. The 11 digits are then tested with a Luhn-style sum.
    ''' </summary>
    Public Function CheckAMKA(ByVal AMKANo As String) As Boolean

        Dim i As Integer
        Dim j As Integer
        Dim sDigit As String
        Dim dSecond As Boolean
        Dim iMod As Integer
        Dim sNumber As String

        For i = 1 To Len(AMKANo)
            sDigit = Mid(AMKANo, i, 1)
            If IsNumeric(sDigit) Then
                sNumber = sNumber & sDigit
            End If
        Next i


        'οριζω το αμκα οστε να εχει 11 αλφαψηφια
        If (Len(sNumber) <> 11) Then
            Return False
        End If

        ' dSecond starts False, so digits 2, 4, 6, 8 and 10 from the left are doubled and digit 11
        ' is not. Any doubled result above 9 has 9 subtracted. For "12345678903" the doubled
        ' digits give 4+8+3+7+0 = 22 and the rest give 1+3+5+7+9+3 = 28, for a total of 50.
        For i = 1 To Len(sNumber)

            j = CInt(Mid(sNumber, i, 1))
            If dSecond Then         ' κάθε εψιλον στοιχει πολαπλασιαζουμε με 2.
                j *= 2
                If (j > 9) Then j -= 9
            End If
            iMod += j              'προσθετουμε ολο τον αριθμό
            dSecond = Not dSecond
        Next

        ' With 50 from the example, 50 Mod 10 = 0, so the number is accepted.
        Return (iMod Mod 10) = 0       'ολικ αποτελεσμα πρεπει να διαριτε με το 10, αλλιώς απορριπτεται

    End Function
    ''' <summary>
    ''' Removes spaces, uppercases, and looks up the expected length from the first two characters;
    ''' an unknown prefix returns False at once. It keeps only digits and A to Z, and the count must
    ''' equal that length. It then moves the first four characters to the end, turns letters into
    ''' numbers, and requires the whole number Mod 97 to equal 1.
    ''' </summary>
    Public Function CheckIBAN(ByVal IBAN As String) As Boolean

        Dim i As Integer
        Dim j As Integer
        Dim lLen As Integer
        Dim lCheck As Long
        Dim sTmp As String
        Dim sOut As String
        sOut = ""
        IBAN = UCase(Replace(IBAN, " ", ""))
        lLen = GetIbanLen(Left(IBAN, 2))


        If lLen = 0 Then Return False

        For i = 1 To Len(IBAN)
            sTmp = Mid(IBAN, i, 1)
            ' Characters with codes 65 to 90 are the letters A to Z. Anything else besides digits
            ' is dropped before the length test.
            If IsNumeric(sTmp) Or (Asc(sTmp) > 64 And Asc(sTmp) < 91) Then
                sOut = sOut & sTmp
            End If
        Next i

        If Len(sOut) <> lLen Then
            Return False
        End If


        ' Rotating the first four characters (country code and check digits) to the end is the
        ' order the Mod 97 test needs.
        IBAN = Mid(sOut, 5) & Left(sOut, 4)
        sOut = vbNullString

        For j = 1 To Len(IBAN)
            If IsNumeric(Mid(IBAN, j, 1)) Then
                sOut = sOut & Mid(IBAN, j, 1)
            Else
                ' Asc minus 55 maps A to 10 and Z to 35. For example, "GR" becomes "1627", so the
                ' digit string grows by one digit for each letter.
                sOut = sOut & CStr(Asc(Mid(IBAN, j, 1)) - 55)
            End If
        Next j


        ' Processes the digits in chunks of 7, each prefixed by the previous remainder. A
        ' remainder of at most 2 digits plus 7 digits stays within Long. The first pass prefixes
        ' "0" from lCheck's initial value, which does not change the number. The last chunk may be
        ' shorter.
        Do While Len(sOut) <> 0
            lCheck = CLng(CStr(lCheck) & Mid(sOut, 1, 7)) Mod 97
            sOut = Mid(sOut, 8)
        Loop

        Return lCheck = 1

    End Function
    ''' <summary>
    ''' Looks up a two-letter prefix in a table of 43 pairs and returns the total IBAN length, such
    ''' as 27 for "GR" and 22 for "DE". Any prefix not in the table returns 0, which CheckIBAN
    ''' treats as invalid. The table is rebuilt on each call and scanned linearly, and the match is
    ''' case-sensitive.
    ''' </summary>
    Public Function GetIbanLen(LandCode As String) As Integer

        Dim xRet As Integer, i As Integer
        Dim aLenTable(42, 1)
        aLenTable(0, 0) = "AD"
        aLenTable(0, 1) = 24
        aLenTable(1, 0) = "AT"
        aLenTable(1, 1) = 20
        aLenTable(2, 0) = "BA"
        aLenTable(2, 1) = 20
        aLenTable(3, 0) = "BE"
        aLenTable(3, 1) = 16
        aLenTable(4, 0) = "BG"
        aLenTable(4, 1) = 22
        aLenTable(5, 0) = "CH"
        aLenTable(5, 1) = 21
        aLenTable(6, 0) = "CS"
        aLenTable(6, 1) = 22
        aLenTable(7, 0) = "DE"
        aLenTable(7, 1) = 22
        aLenTable(8, 0) = "CZ"
        aLenTable(8, 1) = 24
        aLenTable(9, 0) = "DK"
        aLenTable(9, 1) = 18
        aLenTable(10, 0) = "EE"
        aLenTable(10, 1) = 20
        aLenTable(11, 0) = "ES"
        aLenTable(11, 1) = 24
        aLenTable(12, 0) = "FI"
        aLenTable(12, 1) = 18
        aLenTable(13, 0) = "FO"
        aLenTable(13, 1) = 18
        aLenTable(14, 0) = "FR"
        aLenTable(14, 1) = 27
        aLenTable(15, 0) = "GB"
        aLenTable(15, 1) = 22
        aLenTable(16, 0) = "GI"
        aLenTable(16, 1) = 23
        aLenTable(17, 0) = "GL"
        aLenTable(17, 1) = 18
        aLenTable(18, 0) = "GR"
        aLenTable(18, 1) = 27
        aLenTable(19, 0) = "HR"
        aLenTable(19, 1) = 21
        aLenTable(20, 0) = "HU"
        aLenTable(20, 1) = 28
        aLenTable(21, 0) = "IE"
        aLenTable(21, 1) = 22
        aLenTable(22, 0) = "IS"
        aLenTable(22, 1) = 26
        aLenTable(23, 0) = "IT"
        aLenTable(23, 1) = 27
        aLenTable(24, 0) = "LI"
        aLenTable(24, 1) = 21
        aLenTable(25, 0) = "LT"
        aLenTable(25, 1) = 20
        aLenTable(26, 0) = "LU"
        aLenTable(26, 1) = 20
        aLenTable(27, 0) = "LV"
        aLenTable(27, 1) = 21
        aLenTable(28, 0) = "MC"
        aLenTable(28, 1) = 27
        aLenTable(29, 0) = "MK"
        aLenTable(29, 1) = 19
        aLenTable(30, 0) = "MT"
        aLenTable(30, 1) = 31
        aLenTable(31, 0) = "NL"
        aLenTable(31, 1) = 18
        aLenTable(32, 0) = "NO"
        aLenTable(32, 1) = 15
        aLenTable(33, 0) = "PL"
        aLenTable(33, 1) = 28
        aLenTable(34, 0) = "PT"
        aLenTable(34, 1) = 25
        aLenTable(35, 0) = "RO"
        aLenTable(35, 1) = 24
        aLenTable(36, 0) = "SE"
        aLenTable(36, 1) = 24
        aLenTable(37, 0) = "SI"
        aLenTable(37, 1) = 19
        aLenTable(38, 0) = "SK"
        aLenTable(38, 1) = 24
        aLenTable(39, 0) = "SM"
        aLenTable(39, 1) = 27
        aLenTable(40, 0) = "TN"
        aLenTable(40, 1) = 24
        aLenTable(41, 0) = "TR"
        aLenTable(41, 1) = 26
        aLenTable(42, 0) = "CY"
        aLenTable(42, 1) = 28

        For i = 0 To 42
            If aLenTable(i, 0) = LandCode Then
                xRet = aLenTable(i, 1)
                Exit For
            End If
        Next i

        Return xRet

    End Function

    '=================================================================================  Users Information
    Public Function GetUserIndexsbyAFM(afm As String) As Integer
        ' An empty AFM always returns -1, even if some user has an empty AFM. Otherwise the first
        ' exact match wins, so a duplicate AFM resolves to the lowest index.
        If afm = "" Then Return -1
        If UsersInfo.Count = 0 Then Return -1

        For i = 0 To UsersInfo.Count - 1
            If UsersInfo(i).AFM = afm Then Return i
        Next

        Return -1
    End Function
    Public Function GetUserIndexsbyAMKA(amka As String) As Integer
        ' The same rules as the AFM lookup, applied to the AMKA field: an empty key returns -1,
        ' and the first exact match wins.
        If amka = "" Then Return -1
        If UsersInfo.Count = 0 Then Return -1

        For i = 0 To UsersInfo.Count - 1
            If UsersInfo(i).AMKA = amka Then Return i
        Next

        Return -1
    End Function

    '======== Helpers
    Public Sub FillDateValueOrBlank(thedate As Date, thedatepicker As DateTimePicker)
        ' The 1900-01-01 sentinel blanks the picker by setting a single-space custom format. Its
        ' Value is left as it was, so reading Value afterwards does not give the sentinel back.
        ' Any other date switches to the short format and is assigned, which requires it to lie
        ' within the picker's MinDate and MaxDate.
        If thedate <> DateSerial(1900, 1, 1) Then
            thedatepicker.Format = DateTimePickerFormat.Short
            thedatepicker.Value = thedate
        Else
            thedatepicker.CustomFormat = " "
            thedatepicker.Format = DateTimePickerFormat.Custom
        End If
    End Sub
    ''' <summary>
    ''' Spells out the day in feminine forms, then the month in its genitive form, then the year,
    ''' separated by spaces. Since SayNumber leaves a trailing space, the result can end with one.
    ''' </summary>
    Public Function SayDate(thedate As Date) As String
        Dim scurrentdate As String = ""
        ' bFemale is shared module state read by SayNumber. Setting it here makes the day use the
        ' feminine word lists.
        bFemale = True
        scurrentdate = scurrentdate & SayNumber(thedate.Day) & " "
        ' SayNumber already clears the flag on return. Clearing it again keeps the year in the
        ' default forms regardless.
        bFemale = False
        scurrentdate = scurrentdate & SayMonth(thedate.Month) & " "
        scurrentdate = scurrentdate & SayNumber(thedate.Year)

        Return scurrentdate
    End Function
    ''' <summary>
    ''' Expects a month from 1 to 12 and maps it to array index themonth - 1.
    ''' </summary>
    Private Function SayMonth(themonth As Integer) As String
        Dim sDigit(11) As String
        sDigit(0) = "ΙΑΝΟΥΑΡΙΟΥ"
        sDigit(1) = "ΦΕΒΡΟΥΑΡΙΟΥ"
        sDigit(2) = "ΜΑΡΤΙΟΥ"
        sDigit(3) = "ΑΠΡΙΛΙΟΥ"
        sDigit(4) = "ΜΑΪΟΥ"
        sDigit(5) = "ΙΟΥΝΙΟΥ"
        sDigit(6) = "ΙΟΥΛΙΟΥ"
        sDigit(7) = "ΑΥΓΟΥΣΤΟΥ"
        sDigit(8) = "ΣΕΠΤΕΜΒΡΙΟΥ"
        sDigit(9) = "ΟΚΤΩΒΡΙΟΥ"
        sDigit(10) = "ΝΟΕΜΒΡΙΟΥ"
        sDigit(11) = "ΔΕΚΕΜΒΡΙΟΥ"

        Return sDigit(themonth - 1)

    End Function
    ''' <summary>
    ''' Builds the words from the right: the last two digits, then the hundreds digit, then a
    ''' recursive call for the thousands. For example, 1234 gives temp_val 34, which is the tens
    ''' word for 30 plus the word for 4. The remainder 1200 then gives hundreds 200 from SayHundreds
    ''' index 1, and the 1000 left over goes to SayThousands, which returns the fixed thousand word.
    ''' Zero returns "". Each word is followed by a space.
    ''' </summary>
    Private Function SayNumber(ByVal curAmount As Long) As String
        Dim oneNumber As Double
        oneNumber = Math.Round(curAmount, 0)
        Dim writtennumber As Object
        writtennumber = ""
        Dim temp_val As Integer
        ' Str puts a leading space before positive numbers, so for 7 Right gives " 7", and Val
        ' still reads 7.
        temp_val = Val(Microsoft.VisualBasic.Right(Str(oneNumber), 2))

        If oneNumber = 0 Then

        ElseIf temp_val < 20 Then
            ' IIf evaluates both branches, so both word lists are indexed, and temp_val must lie
            ' between 1 and 19 here.
            If temp_val > 0 Then writtennumber = writtennumber & IIf(writtennumber = "", "", " ") & IIf(bFemale, SayUniqueFemale(temp_val), SayUnique(temp_val)) & " "
        Else
            writtennumber = writtennumber & SayTens(temp_val) & " "
            If (temp_val - 10 * (temp_val \ 10)) > 0 Then
                writtennumber = writtennumber & IIf(bFemale, SayUniqueFemale(temp_val - 10 * (temp_val \ 10)), SayUnique(temp_val - 10 * (temp_val \ 10))) & " "
            End If
        End If


        ' Subtracting the last two digits leaves a multiple of 100, whose last three characters
        ' give the hundreds value. For example, 1234 - 34 = 1200, and "200" becomes 200.
        oneNumber = oneNumber - temp_val
        temp_val = Val(Microsoft.VisualBasic.Right(Str(oneNumber), 3))
        ' 100 followed by a tail, such as 105, takes SayHundreds index 0 in front of the unit
        ' word. An exact 100 takes the fixed word on the next branch instead.
        If temp_val > 100 Or (temp_val = 100 And writtennumber <> "") Then
            writtennumber = IIf(bFemale, SayHundredsFemale(temp_val), SayHundreds(temp_val)) & " " & writtennumber
        End If
        If temp_val = 100 And writtennumber = "" Then
            writtennumber = "ΕΚΑΤΟ"
        End If

        ' What is left after removing the hundreds is a multiple of 1000. It is spelled only when
        ' it is at least 1000.
        oneNumber = oneNumber - temp_val
        If oneNumber >= 1000 Then
            writtennumber = SayThousands(oneNumber) + " " & writtennumber
        End If

        ' The flag is cleared on every return, so feminine forms apply to one call at a time.
        bFemale = False

        Return writtennumber

    End Function

    ''' <summary>
    ''' Words for 1 to 19; iNumber - 1 is the array index.
    ''' </summary>
    Private Function SayUnique(ByVal iNumber As Integer) As String
        Dim NumberLoc As Integer
        Dim sDigit(18) As String
        sDigit(0) = "ΕΝΑ"
        sDigit(1) = "ΔΥΟ"
        sDigit(2) = "ΤΡΙΑ"
        sDigit(3) = "ΤΕΣΣΕΡΑ"
        sDigit(4) = "ΠΕΝΤΕ"
        sDigit(5) = "ΕΞΙ"
        sDigit(6) = "ΕΠΤΑ"
        sDigit(7) = "ΟΚΤΩ"
        sDigit(8) = "ΕΝΝΙΑ"
        sDigit(9) = "ΔΕΚΑ"
        sDigit(10) = "ΕΝΤΕΚΑ"
        sDigit(11) = "ΔΩΔΕΚΑ"
        sDigit(12) = "ΔΕΚΑΤΡΙΑ"
        sDigit(13) = "ΔΕΚΑΤΕΣΣΕΡΑ"
        sDigit(14) = "ΔΕΚΑΠΕΝΤΕ"
        sDigit(15) = "ΔΕΚΑΕΞΙ"
        sDigit(16) = "ΔΕΚΑΕΠΤΑ"
        sDigit(17) = "ΔΕΚΑΟΚΤΩ"
        sDigit(18) = "ΔΕΚΑΕΝΝΙΑ"

        NumberLoc = iNumber - 1
        SayUnique = sDigit(NumberLoc)

    End Function

    ''' <summary>
    ''' Index is iNumber \ 10 - 1. SayNumber calls this only for values 20 to 99, so indices 1 to 8
    ''' are used and entry 0 is never selected.
    ''' </summary>
    Private Function SayTens(ByVal iNumber As Integer) As String
        Dim NumberLoc As Integer
        Dim sDigit(8) As String
        sDigit(0) = "ΔΕΚΑ-Dummy"
        sDigit(1) = "ΕΙΚΟΣΙ"
        sDigit(2) = "ΤΡΙΑΝΤΑ"
        sDigit(3) = "ΣΑΡΑΝΤΑ"
        sDigit(4) = "ΠΕΝΗΝΤΑ"
        sDigit(5) = "ΕΞΗΝΤΑ"
        sDigit(6) = "ΕΒΔΟΜΗΝΤΑ"
        sDigit(7) = "ΟΓΔΟΝΤΑ"
        sDigit(8) = "ΕΝΕΝΗΝΤΑ"
        NumberLoc = iNumber \ 10 - 1
        SayTens = sDigit(NumberLoc)
    End Function

    ''' <summary>
    ''' Index is iNumber \ 100 - 1 for values 100 to 999. For example, 345 gives index 2.
    ''' </summary>
    Private Function SayHundreds(ByVal iNumber As Integer) As String
        Dim NumberLoc As Integer
        Dim sDigit(8) As String
        sDigit(0) = "ΕΚΑΤΟΝ"
        sDigit(1) = "ΔΙΑΚΟΣΙΑ"
        sDigit(2) = "ΤΡΙΑΚΟΣΙΑ"
        sDigit(3) = "ΤΕΤΡΑΚΟΣΙΑ"
        sDigit(4) = "ΠΕΝΤΑΚΟΣΙΑ"
        sDigit(5) = "ΕΞΑΚΟΣΙΑ"
        sDigit(6) = "ΕΠΤΑΚΟΣΙΑ"
        sDigit(7) = "ΟΚΤΑΚΟΣΙΑ"
        sDigit(8) = "ΕΝΝΙΑΚΟΣΙΑ"
        NumberLoc = iNumber \ 100 - 1
        SayHundreds = sDigit(NumberLoc)
    End Function
    ''' <summary>
    ''' Exactly 1000 gives the fixed word. Any larger value spells the thousands count in feminine
    ''' forms followed by the plural word, for example 25000 spells 25. IIf evaluates the recursive
    ''' SayNumber call even for 1000, and that call clears bFemale again.
    ''' </summary>
    Private Function SayThousands(ByVal iNumber As Long) As String
        bFemale = True
        SayThousands = IIf(iNumber = 1000, "ΧΙΛΙΑ", SayNumber(iNumber \ 1000) + "ΧΙΛΙΑΔΕΣ")
    End Function

    '========================= ΦΕΜΙΝΙΝΟ GENDER =====================================================

    Private bFemale As Boolean
    ''' <summary>
    ''' Feminine counterparts of SayUnique for 1 to 19, indexed the same way.
    ''' </summary>
    Private Function SayUniqueFemale(ByVal iNumber As Integer) As String
        Dim NumberLoc As Integer
        Dim sDigit(18) As String
        sDigit(0) = "ΜΙΑ"
        sDigit(1) = "ΔΥΟ"
        sDigit(2) = "ΤΡΕΙΣ"
        sDigit(3) = "ΤΕΣΣΕΡΙΣ"
        sDigit(4) = "ΠΕΝΤΕ"
        sDigit(5) = "ΕΞΙ"
        sDigit(6) = "ΕΠΤΑ"
        sDigit(7) = "ΟΚΤΩ"
        sDigit(8) = "ΕΝΝΙΑ"
        sDigit(9) = "ΔΕΚΑ"
        sDigit(10) = "ΕΝΤΕΚΑ"
        sDigit(11) = "ΔΩΔΕΚΑ"
        sDigit(12) = "ΔΕΚΑΤΡΕΙΣ"
        sDigit(13) = "ΔΕΚΑΤΕΣΣΕΡΕΙΣ"
        sDigit(14) = "ΔΕΚΑΠΕΝΤΕ"
        sDigit(15) = "ΔΕΚΑΕΞΙ"
        sDigit(16) = "ΔΕΚΑΕΠΤΑ"
        sDigit(17) = "ΔΕΚΑΟΚΤΩ"
        sDigit(18) = "ΔΕΚΑΕΝΝΙΑ"

        NumberLoc = iNumber - 1
        SayUniqueFemale = sDigit(NumberLoc)

    End Function
    ''' <summary>
    ''' Feminine counterparts of SayHundreds for 100 to 999, indexed iNumber \ 100 - 1.
    ''' </summary>
    Private Function SayHundredsFemale(ByVal iNumber As Integer) As String
        Dim NumberLoc As Integer
        Dim sDigit(8) As String
        sDigit(0) = "ΕΚΑΤΟΝv"
        sDigit(1) = "ΔΙΑΚΟΣΙΕΣ"
        sDigit(2) = "ΤΡΙΑΚΟΣΙΕΣ"
        sDigit(3) = "ΤΕΤΡΑΚΟΣΙΕΣ"
        sDigit(4) = "ΠΕΝΤΑΚΟΣΙΕΣ"
        sDigit(5) = "ΕΞΑΚΟΣΙΕΣ"
        sDigit(6) = "ΕΠΤΑΚΟΣΙΕΣ"
        sDigit(7) = "ΟΚΤΑΚΟΣΙΕΣ"
        sDigit(8) = "ΕΝΝΙΑΚΟΣΙΕΣ"
        NumberLoc = iNumber \ 100 - 1
        SayHundredsFemale = sDigit(NumberLoc)
    End Function

    '=============================================================== Directory Path
    <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Globalization", "CA1303")>
    Public Function RealDirectoryPath() As String

        ' Makes sure the path ends in a backslash, because callers append bare file names such as
        ' "mtf4.dat" directly.
        If Right(My.Application.Info.DirectoryPath, 1) = "\" Then
            Return My.Application.Info.DirectoryPath
        Else
            Return My.Application.Info.DirectoryPath & "\"
        End If

    End Function

    '====================================================================== Encryption and Decryption
    Private TripleDes As New System.Security.Cryptography.TripleDESCryptoServiceProvider
    ''' <summary>
    ''' A new Simple3Des is built from PassMePlease on each call, so the key current at call time is
    ''' used. Empty input returns "" without touching the cipher, which is why empty attributes
    ''' round-trip as empty fields.
    ''' </summary>
    Public Function DecryptMe(thestring As String) As String
        Dim Des3 As New Simple3Des(PassMePlease)
        If thestring = "" Then Return ""
        Return Des3.DecryptData(thestring)
    End Function
    ''' <summary>
    ''' The counterpart of DecryptMe with the same key. ExportAll uses it on every personal field.
    ''' </summary>
    Public Function EncryptMe(thestring As String) As String
        Dim Des3 As New Simple3Des(PassMePlease)
        If thestring = "" Then Return ""
        Return Des3.EncryptData(thestring)
    End Function

    ''' <summary>
    ''' Uses PassMePleaseLog as the key. ImportAll uses it to turn the Access attribute into
    ''' PassMePlease.
    ''' </summary>
    Public Function DecryptLog(thestring As String) As String
        Dim Des3 As New Simple3Des(PassMePleaseLog)
        If thestring = "" Then Return ""
        Return Des3.DecryptData(thestring)
    End Function
    ''' <summary>
    ''' Counterpart of DecryptLog with the same key. Empty input returns "".
    ''' </summary>
    Public Function EncryptLog(thestring As String) As String
        Dim Des3 As New Simple3Des(PassMePleaseLog)
        If thestring = "" Then Return ""
        Return Des3.EncryptData(thestring)
    End Function

    '====================================================================== Date conversions
    Public Function ConvertUnixToDate(ByVal timestamp As Double) As Date
        ' The origin has an unspecified Kind, and no time zone shift is applied. For example, 90
        ' gives the origin plus 1 minute 30 seconds.
        Dim origin As New DateTime(1970, 1, 1, 0, 0, 0)
        Return origin.AddSeconds(timestamp)
    End Function
    Public Function ConvertDateToUnix(thedatetime As Date) As Double
        ' Counts whole seconds from the origin without any time zone shift. It reverses
        ' ConvertUnixToDate for values with no fractional seconds.
        Return DateDiff(DateInterval.Second, DateSerial(1970, 1, 1), thedatetime)
    End Function

    '===================================================================== Open Link
    Public Sub OpenExternalLink(thelink As String)
        ' On Unix the link is wrapped in double quotes so that an address containing spaces or &
        ' reaches xdg-open as one argument. Elsewhere Process.Start hands the link to the shell's
        ' default handler. Any failure is shown in a message box rather than thrown.
        Try
            ' Mono 6.8 finds xdg-open for an address but never runs it, so on Unix it is run by name.
            If Environment.OSVersion.Platform = PlatformID.Unix Then System.Diagnostics.Process.Start("xdg-open", """" & thelink & """") Else System.Diagnostics.Process.Start(thelink)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Αποτυχία")
        End Try

    End Sub

End Module
