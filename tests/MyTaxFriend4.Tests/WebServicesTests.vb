''' <summary>
''' The web services through MainWindow, with the portal stand-in on a free loopback port (the run's
''' services.dat pointed at it, as the start command does) and the xdg-open stand-in first on PATH.
''' </summary>
Public Class WebServicesTests
    Implements IDisposable
    ''' <summary>
    ''' xUnit builds a new instance for each test, so each test gets its own portal process on its
    ''' own port.
    ''' </summary>
    Private ReadOnly Portal As Diagnostics.Process
    Private ReadOnly Port As Integer
    Private ReadOnly Opened As String = Path.GetTempFileName()

    Public Sub New()
        Dim probe As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        ' Port 0 lets the system pick a free port; the listener is stopped so the portal can bind
        ' that port itself.
        probe.Start() : Port = CType(probe.LocalEndpoint, Net.IPEndPoint).Port : probe.Stop()
        Dim here = AppDomain.CurrentDomain.BaseDirectory
        Portal = Diagnostics.Process.Start(New Diagnostics.ProcessStartInfo("mono", """" & Path.Combine(here, "Portal.exe") & """ " & Port) With {.UseShellExecute = False})
        Environment.SetEnvironmentVariable("XDG_OPEN_LOG", Opened)
        ' The test output directory, with tests/MyTaxFriend4.Tests swapped for stubs/XdgOpen, goes
        ' first on PATH, ahead of any real xdg-open; ":" is the Unix separator.
        Environment.SetEnvironmentVariable("PATH", here.Replace(Path.Combine("tests", "MyTaxFriend4.Tests"), Path.Combine("stubs", "XdgOpen")) & ":" & Environment.GetEnvironmentVariable("PATH"))
        ' Nothing checks that the portal is listening; the pause gives it time to start.
        Threading.Thread.Sleep(1500)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Portal.Kill()
        File.Delete(Opened)
    End Sub

    ''' <summary>Shows MainWindow with the client selected, its services pointed at the portal stand-in.</summary>
    Private Function Start(client As DataUsers) As MainWindow
        ' Restart has emptied UsersInfo, so this client becomes item 0 of the list selected below.
        UsersInfo.Add(client)
        Forms.MainWindow.Show()
        Forms.MainWindow.MainUsersListView.Items(0).Selected = True
        ' Called directly so the selection takes effect at once.
        Forms.MainWindow.FormArrangebySelectedUser()
        For Each s In ServicesData
            s.ServiceURL = s.ServiceURL.Replace("https://", "http://127.0.0.1:" & Port & "/")
        Next
        Return Forms.MainWindow
    End Function

    Private Shared Function Client() As DataUsers
        ' Credentials are passed through EncryptMe, as the program stores them. Only the AADE, IKA
        ' and KEAO codes are set, with two KEAO accounts, and no birth date.
        Return New DataUsers With {.AFM = "045678129", .Eponimo = "ΠΑΠΑΔΟΠΟΥΛΟΣ", .Onoma = "ΓΕΩΡΓΙΟΣ", .OnomaPatera = "ΙΩΑΝΝΗΣ", .OnomaMiteras = "ΜΑΡΙΑ",
            .IDNumber = "ΑΚ123456", .AMKA = "15037801238", .Codes_AADE_Username = EncryptMe("gpapad"), .Codes_AADE_Password = EncryptMe("tx1"),
            .Codes_IKA_Username = EncryptMe("ikauser"), .Codes_IKA_Password = EncryptMe("ik1"), .Codes_KEAO_Username = EncryptMe("keao1"),
            .Codes_KEAO_Password = EncryptMe("k1"), .Codes_KEAO_Username2 = EncryptMe("keao2"), .Codes_KEAO_Password2 = EncryptMe("k2")}
    End Function

    ''' <summary>Clicks the Services menu's item for the tag, as a user would.</summary>
    Private Shared Sub ClickService(tag As String)
        For Each group As ToolStripMenuItem In Forms.MainWindow.Main_ServicesToolStripDropDownButton.DropDownItems
            ' The tag must be followed by "|", so a tag that merely starts with the same text is
            ' not clicked; every match is clicked.
            For Each item In group.DropDownItems.OfType(Of ToolStripMenuItem).Where(Function(i) CStr(i.Tag).StartsWith(tag & "|"))
                item.PerformClick()
            Next
        Next
    End Sub

    Private Shared Function WaitFor(condition As Func(Of Boolean)) As Boolean
        Dim until = Now.AddSeconds(20)
        ' Pumping keeps the program's events and the portal responses flowing while waiting, for
        ' at most 20 seconds.
        While Not condition() AndAlso Now < until
            Pump(50)
        End While
        ' The condition is evaluated once more, so a success at the deadline still counts.
        Return condition()
    End Function

    Private Shared Function Page() As String
        ' Before a page loads there is no document; "" keeps Contains usable.
        Return If(Forms.FirefoxWebBrowser.GeckoWebBrowser1.Document?.TextContent, "")
    End Function

    <Fact>
    Public Sub TaxisnetServiceSignsTheClientIn()
        UI.Run(Sub()
                   Start(Client())
                   ClickService("Taxisnet_MyTaxisnet")
                   Assert.True(WaitFor(Function() Page().Contains("Συνδεδεμένος ως: gpapad")), Page())
               End Sub)
    End Sub

    <Fact>
    Public Sub ServiceWithoutTheClientsCredentialsGivesTheMessage()
        UI.Run(Sub()
                   Start(Client())
                   ' Answers are queued before the click, because the message box is modal and is
                   ' answered by the UI helper's timer.
                   Reply("OK")
                   ClickService("GEMI_BusinessPortal")
                   Assert.Equal({"Απαιτούνται στοιχεία χρήστη"}, Captions)
                   ' The refusal must happen before any browser window opens.
                   Assert.False(Application.OpenForms.OfType(Of FirefoxWebBrowser).Any())
               End Sub)
    End Sub

    <Fact>
    Public Sub KeaoWithTwoAccountsAsksWhichAndSignsInWithIt()
        UI.Run(Sub()
                   Start(Client())
                   Reply(CType(Sub(f As Form)
                                   ' Index 1 selects the second KEAO account, whose username the
                                   ' page should then show.
                                   CType(f, KEAOSelect).KEAOSelectComboBox.SelectedIndex = 1
                                   CType(f, KEAOSelect).OK.PerformClick()
                               End Sub, Action(Of Form)))
                   ClickService("KEAO_Ofeiles")
                   Assert.True(WaitFor(Function() Page().Contains("Συνδεδεμένος ως: keao2")), Page())
               End Sub)
    End Sub

    <Fact>
    Public Sub TaxisnetMessagesButtonOpensTheMessagesSignedIn()
        UI.Run(Sub()
                   Start(Client()).UserActions_TaxisnetMessagesToolStripButton.PerformClick()
                   Assert.True(WaitFor(Function() Page().Contains("Συνδεδεμένος ως: gpapad")), Page())
                   Assert.Contains("/mymessages/", Forms.FirefoxWebBrowser.GeckoWebBrowser1.Url.ToString())
               End Sub)
    End Sub

    <Fact>
    Public Sub LookUpFillsTheNineResultsByAmkaAndByAfmAndRefusesAnInvalidNumber()
        UI.Run(Sub()
                   Start(Client()).GetInfoFromAMKAToolStripMenuItem.PerformClick()
                   Dim look = Forms.GetInfofromAMKAorAFM
                   ' Column 1 of each row holds the value; column 0 is not compared.
                   Dim results = Function() look.ResultsListView.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(1).Text).ToArray()
                   look.CheckAMKARadioButton.Checked = True
                   look.AFMTextBox.Text = "02118504568"
                   look.GetInfoButton.PerformClick()
                   Assert.True(WaitFor(Function() look.ResultsListView.Visible AndAlso look.ResultsInfoLabel.Visible))
                   Assert.Equal({"02118504568", "2345678", "135792468", "ΚΩΝΣΤΑΝΤΙΝΙΔΟΥ", "ΕΛΕΝΗ", "ΔΗΜΗΤΡΙΟΣ", "ΑΙΚΑΤΕΡΙΝΗ", "02/11/1985", "Εν ζωή"}, results())
                   look.CheckAFMRadioButton.Checked = True
                   look.AFMTextBox.Text = "112233441"
                   look.GetInfoButton.PerformClick()
                   Assert.True(WaitFor(Function() look.ResultsListView.Visible))
                   ' An AFM lookup returns the AMKA in the first result.
                   Assert.Equal("29076207892", results()(0))
                   Reply("OK")
                   ' This AFM differs from the accepted one only in its last digit, so it is
                   ' refused before any request.
                   look.AFMTextBox.Text = "112233442"
                   look.GetInfoButton.PerformClick()
                   Assert.Equal({"Λάθος νούμερο"}, Captions)
               End Sub)
    End Sub

    <Fact>
    Public Sub AmkaSearchAsksForMissingDetailsAndFindsTheClientsAmka()
        UI.Run(Sub()
                   Start(Client())
                   Reply("OK")
                   ClickService("Other_ExwAMKA")
                   Assert.Equal({"Ελλιπή στοιχεία"}, Captions)
                   ' With the birth date filled in, the same service no longer asks and proceeds
                   ' to the page.
                   ActiveUserInfo.HmerominiaGennisis = DateSerial(1978, 3, 15)
                   ClickService("Other_ExwAMKA")
                   Assert.True(WaitFor(Function() Page().Contains("ΑΜΚΑ: 15037801238")), Page())
               End Sub)
    End Sub

    <Fact>
    Public Sub ExternalServiceRecordsItsAddressAndOpensTheStepWindow()
        UI.Run(Sub()
                   Start(Client())
                   Reply("OK")
                   ClickService("GovGR_YD")
                   Assert.True(WaitFor(Function() File.ReadAllText(Opened).Contains("/dilosi.services.gov.gr/")))
                   ' External services open the step window beside the system browser while
                   ' MainWindow stays disabled.
                   Assert.True(Forms.AutofillServicebyUser.Visible)
                   Assert.False(Forms.MainWindow.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub StepWindowsHelpButtonRecordsTheServicesInformationPage()
        UI.Run(Sub()
                   Start(Client())
                   Reply("OK")
                   ClickService("GovGR_Vault")
                   Assert.True(Forms.AutofillServicebyUser.ServiceHelpToolStripButton.Enabled)
                   Forms.AutofillServicebyUser.ServiceHelpToolStripButton.PerformClick()
                   ' The information page is a full https address, so it is not one of the
                   ' rewritten service URLs.
                   Assert.True(WaitFor(Function() File.ReadAllText(Opened).Contains("https://www.gov.gr/ipiresies/polites-kai-kathemerinoteta/psephiaka-eggrapha-gov-gr/psephiake-thurida")))
                   ' The step window stays open after help.
                   Assert.True(Forms.AutofillServicebyUser.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub ToolsLinkRecordsItsAddress()
        UI.Run(Sub()
                   Start(Client()).Tools_TKSearchToolStripMenuItem.PerformClick()
                   ' The tool link goes to the system browser, not the built-in one.
                   Assert.True(WaitFor(Function() File.ReadAllText(Opened).Contains("https://www.vrisko.gr/tk-taxydromikoi-kodikes")))
               End Sub)
    End Sub
End Class
