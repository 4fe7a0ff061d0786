''' <summary>
''' Drives an embedded web browser through a sign-in page and a form page, then copies the form's
''' values into the fields of UserEdit. A step counter, reset when the form loads, decides what each
''' DocumentCompleted event does: fill in and submit the credentials held in UserEdit, navigate to
''' the form page, or start the copy. The copy runs through AddInfoToolStripButton's click handler,
''' which ends the dialog with OK. A form page without the expected field ends it with Abort.
''' </summary>
Public Class AddInfoFromGGPS
    ''' <summary>
    ''' Step counter for the browser sequence: 1 is the sign-in page, 2 the page after submitting, 3
    ''' the form page; any higher value makes DocumentCompleted only advance it.
    ''' </summary>
    Dim TheSteps As Byte

    Private Sub AddInfoWebBrowser_DocumentCompleted(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles AddInfoWebBrowser.DocumentCompleted
        Select Case TheSteps
            Case 1
                ' A page with no username field is treated as already signed in, so the form page
                ' is requested directly.
                Dim TheField As HtmlElement = AddInfoWebBrowser.Document.GetElementById("username")

                If (TheField Is Nothing) Then
                    AddInfoWebBrowser.Navigate(New System.Uri("https://www1.gsis.gr/taxisnet/mytaxisnet/protected/modificationElementsVatForm.htm"))
                    ' Adding 2 here and skipping the final increment moves the step from 1 to 3,
                    ' so the next completed page is handled as the form page.
                    TheSteps += 2
                    Exit Sub
                End If

                ' The credentials come from UserEdit's text boxes and are written into the page
                ' fields looked up by name.
                AddInfoWebBrowser.Document.All("username").InnerText = UserEdit.UserTaxisUsernameTextBox.Text
                AddInfoWebBrowser.Document.All("password").InnerText = UserEdit.UserTaxisPasswordTextBox.Text

                ' Enter goes to whichever control has keyboard focus, so submitting depends on
                ' focus being in the page. The final increment then sets the step to 2.
                SendKeys.Send("{Enter}")
            Case 2
                ' The page loaded after sign-in only triggers navigation to the form, and the step
                ' becomes 3.
                AddInfoWebBrowser.Navigate(New System.Uri("https://www1.gsis.gr/taxisnet/mytaxisnet/protected/modificationElementsVatForm.htm"))
            Case 3
                Dim TheField As HtmlElement = AddInfoWebBrowser.Document.GetElementById("document.f010")

                ' Without the f010 field the page is not the expected form, so the dialog ends
                ' with Abort and the step is not advanced.
                If (TheField Is Nothing) Then
                    Me.DialogResult = Windows.Forms.DialogResult.Abort
                    Exit Sub
                End If

                ' Runs the copy through the button's handler, which sets DialogResult to OK and
                ' closes the form.
                AddInfoToolStripButton.PerformClick()
        End Select

        ' Reached by cases 1 to 3 and by any other step value.
        TheSteps += 1
    End Sub

    Private Sub AddInfoFromGGPS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Each load restarts the sequence, so the first completed page is handled as the sign-in
        ' page.
        TheSteps = 1
    End Sub

    Private Sub AddInfoToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddInfoToolStripButton.Click
        With UserEdit

            ' Each value is read from the element's value attribute and trimmed.
            .UserDOYTextBox.Text = Trim(AddInfoWebBrowser.Document.All("document.f010").GetAttribute("value"))
            .UserAFMTextBox.Text = Trim(AddInfoWebBrowser.Document.All("document.blockA.f012A").GetAttribute("value"))
            .UserEponimoTextBox.Text = Trim(AddInfoWebBrowser.Document.All("document.blockA.f014").GetAttribute("value"))
            .UserOnomaTextBox.Text = Trim(AddInfoWebBrowser.Document.All("document.blockA.f015").GetAttribute("value"))
            .UserEponimoPateraTextBox.Text = Trim(AddInfoWebBrowser.Document.All("document.blockA.f017").GetAttribute("value"))
            .UserOnomaPateraTextBox.Text = Trim(AddInfoWebBrowser.Document.All("document.blockA.f024").GetAttribute("value"))
            .UserEponimoMiterasTextBox.Text = Trim(AddInfoWebBrowser.Document.All("document.blockA.f019").GetAttribute("value"))
            .UserOnomaMiterasTextBox.Text = Trim(AddInfoWebBrowser.Document.All("document.blockA.f018").GetAttribute("value"))

            Try
                ' ParseExact needs exactly day/month/four-digit year, so "05/03/1980" gives 5
                ' March 1980. An empty or differently shaped value throws, and the catch clears
                ' the picker through UserEdit's button. The custom format is set only when parsing
                ' succeeds.
                .UserHmerominiaGennisisDateTimePicker.Value = DateTime.ParseExact(AddInfoWebBrowser.Document.All("document.blockA.f020").GetAttribute("value"), "dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture)
                .UserHmerominiaGennisisDateTimePicker.CustomFormat = "dd/MM/yyyy"
            Catch ex As Exception
                .ClearBirthDateButton.PerformClick()
            End Try

            ' When the birthplace is empty, the birth country field is used instead. Neither value
            ' is trimmed.
            If AddInfoWebBrowser.Document.All("document.blockA.birthplace").GetAttribute("value") <> "" Then
                .UserToposGennisisTextBox.Text = AddInfoWebBrowser.Document.All("document.blockA.birthplace").GetAttribute("value")
            Else
                .UserToposGennisisTextBox.Text = AddInfoWebBrowser.Document.All("document.blockA.birthCountryExt").GetAttribute("value")
            End If

            ' Matches on the first two characters, ignoring case, so a value "Ab123" selects the
            ' first item whose text starts with "ab". Exit For keeps the first match.
            For I As Integer = 0 To .UserEidosTautotitasComboBox.Items.Count - 1
                If LCase(Strings.Left(.UserEidosTautotitasComboBox.GetItemText(.UserEidosTautotitasComboBox.Items(I)), 2)) = LCase(Strings.Left(AddInfoWebBrowser.Document.All("document.blockB.f027").GetAttribute("value"), 2)) Then
                    .UserEidosTautotitasComboBox.Text = .UserEidosTautotitasComboBox.GetItemText(.UserEidosTautotitasComboBox.Items(I))
                    Exit For
                End If
            Next I
            ' If nothing matched and the box is still empty, the raw trimmed value is used as free
            ' text.
            If .UserEidosTautotitasComboBox.Text = "" Then .UserEidosTautotitasComboBox.Text = Trim(AddInfoWebBrowser.Document.All("document.blockB.f027").GetAttribute("value"))

            .UserADTTextBox.Text = Trim(AddInfoWebBrowser.Document.All("document.blockB.f028").GetAttribute("value"))
            Try
                ' Uses the same parsing and fallback as the birth date, here for the ID issue
                ' date.
                .UserHmerominiaEkdosisDateTimePicker.Value = DateTime.ParseExact(AddInfoWebBrowser.Document.All("document.blockB.f029").GetAttribute("value"), "dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture)
                .UserHmerominiaEkdosisDateTimePicker.CustomFormat = "dd/MM/yyyy"
            Catch ex As Exception
                .ClearIDDateButton.PerformClick()
            End Try
            .UserEkdousaArxiTextBox.Text = Trim(AddInfoWebBrowser.Document.All("document.blockB.f030").GetAttribute("value"))

            .UserAFMSizigouTextBox.Text = Trim(AddInfoWebBrowser.Document.All("document.blockD.f036A").GetAttribute("value"))
            .UserEponimoSizigouTextBox.Text = Trim(AddInfoWebBrowser.Document.All("document.blockD.f037").GetAttribute("value"))
            .UserKatoikiaTKTextBox.Text = Trim(AddInfoWebBrowser.Document.All("document.blockE.f042A").GetAttribute("value"))
            .UserKatoikiaOdosTextBox.Text = Trim(AddInfoWebBrowser.Document.All("document.blockE.f040").GetAttribute("value"))
            .UserKatoikiaArithmosTextBox.Text = Trim(AddInfoWebBrowser.Document.All("document.blockE.f040A").GetAttribute("value"))

            ' Sets the result the caller sees before the form closes.
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End With
    End Sub

    Private Sub AddEmailToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddEmailToolStripButton.Click
    End Sub

End Class
