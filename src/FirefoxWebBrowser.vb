Public Class FirefoxWebBrowser
    ' The ids of the look-up's answer fields, in the order of GetInfofromAMKAorAFM's list.
    ' The row of services.dat for ActiveService, found when the window loads.
    Private service As DataServices
    Private ReadOnly ResultIds As String() = {"amka", "amefka", "afm", "surname", "name", "father", "mother", "birthdate", "indication"}

    ''' <summary>
    ''' Opens the address of ActiveService from services.dat, signed out first so that it signs in
    ''' as the chosen client. The callers set ActiveStep to 1 right after Show, before the first
    ''' page arrives. Show on a window already open does not load it again.
    ''' </summary>
    Private Sub FirefoxWebBrowser_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        service = ServicesData.Find(Function(s) s.ServiceTag = ActiveService)
        If service IsNot Nothing Then Me.Text = service.ServiceText
        Gecko.CookieManager.RemoveAll()
        GeckoWebBrowser1.Navigate(GetServiceURL(ActiveService))
    End Sub

    ''' <summary>
    ''' Step 1 is the first page: a sign-in page gets the client's credentials once and moves to
    ''' step 2. At step 2 the look-up and the ΑΜΚΑ search type their values and submit; at step 3
    ''' the look-up copies its answer. Step 0 is done. A page without the expected fields is left to
    ''' the user.
    ''' </summary>
    Private Sub GeckoWebBrowser1_DocumentCompleted(sender As Object, e As Gecko.Events.GeckoDocumentCompletedEventArgs) Handles GeckoWebBrowser1.DocumentCompleted
        Dim page = GeckoWebBrowser1.Document
        Dim username As Gecko.DOM.GeckoInputElement = page.GetElementById("username")
        If username IsNot Nothing Then
            Dim codes = Credentials()
            If ActiveStep = 1 AndAlso codes IsNot Nothing Then
                username.Value = DecryptMe(codes(0))
                TypeInto("password", DecryptMe(codes(1)))
                ActiveStep = 2
                username.Form.submit()
            End If
            Exit Sub
        End If
        If ActiveStep = 1 Then ActiveStep = 2

        Select Case ActiveService
            Case "GetInfoFromAMKA"
                If ActiveStep = 2 AndAlso TypeInto("number", GetInfoAMKAorAFM) Then
                    ActiveStep = 3
                    CType(page.GetElementById("number"), Gecko.DOM.GeckoInputElement).Form.submit()
                ElseIf ActiveStep = 3 AndAlso page.GetElementById(ResultIds(0)) IsNot Nothing Then
                    With GetInfofromAMKAorAFM.ResultsListView
                        For i As Integer = 0 To ResultIds.Length - 1
                            If .Items(i).SubItems.Count < 2 Then .Items(i).SubItems.Add("")
                            .Items(i).SubItems(1).Text = page.GetElementById(ResultIds(i)).TextContent
                        Next
                        .Visible = True
                    End With
                    GetInfofromAMKAorAFM.ResultsInfoLabel.Visible = True
                    ActiveStep = 0
                    Me.Close()
                End If
            Case "Other_ExwAMKA"
                With ActiveUserInfo
                    If ActiveStep = 2 AndAlso TypeInto("surname", .Eponimo) Then
                        TypeInto("name", .Onoma)
                        TypeInto("father", .OnomaPatera)
                        TypeInto("mother", .OnomaMiteras)
                        TypeInto("birthdate", .HmerominiaGennisis.ToString("dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture))
                        TypeInto("afm", .AFM)
                        TypeInto("adt", .IDNumber)
                        ActiveStep = 0
                        CType(page.GetElementById("surname"), Gecko.DOM.GeckoInputElement).Form.submit()
                    End If
                End With
        End Select
    End Sub

    ''' <summary>Types the text into the page's field with that id; False when there is no such field.</summary>
    Private Function TypeInto(id As String, text As String) As Boolean
        Dim field As Gecko.DOM.GeckoInputElement = GeckoWebBrowser1.Document.GetElementById(id)
        If field Is Nothing Then Return False
        field.Value = text
        Return True
    End Function

    ''' <summary>
    ''' The client's encrypted username and password for the service's Required type in services.dat;
    ''' for keao the account that KEAOSelect chose. Nothing when the service needs none.
    ''' </summary>
    Private Function Credentials() As String()
        If service Is Nothing Then Return Nothing
        With ActiveUserInfo
            Select Case service.ServiceRequired
                Case "taxisnet" : Return {.Codes_AADE_Username, .Codes_AADE_Password}
                Case "ika" : Return {.Codes_IKA_Username, .Codes_IKA_Password}
                Case "oaee" : Return {.Codes_OAEE_Username, .Codes_OAEE_Password}
                Case "oaed" : Return {.Codes_OAED_Username, .Codes_OAED_Password}
                Case "ermis" : Return {.Codes_Ermis_Username, .Codes_Ermis_Password}
                Case "dimos" : Return {.Codes_Dimos_Username, .Codes_Dimos_Password}
                Case "epimelitirio" : Return {.Codes_Epimelitirio_Username, .Codes_Epimelitirio_Password}
                Case "gemi" : Return {.Codes_GEMI_Username, .Codes_GEMI_Password}
                Case "keao"
                    If ActiveKEAOAccount = 2 And .Codes_KEAO_Username2 <> "" Then Return {.Codes_KEAO_Username2, .Codes_KEAO_Password2}
                    Return {.Codes_KEAO_Username, .Codes_KEAO_Password}
            End Select
        End With
        Return Nothing
    End Function
End Class
