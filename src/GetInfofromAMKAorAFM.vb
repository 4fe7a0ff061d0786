''' <summary>
''' A Windows form that takes a Greek tax number (ΑΦΜ) or social security number (ΑΜΚΑ), checks it
''' with CheckAFM or CheckAMKA, and then opens the FirefoxWebBrowser form for the lookup. It passes
''' the number, a service name and a step counter to that form through shared values. The two radio
''' buttons pick the mode, and each change runs CheckNumberReform, which resets the form through
''' ClearAll. Enter in the text box starts the lookup, Escape closes the form, and double-clicking a
''' result row copies its value.
''' </summary>
Public Class GetInfofromAMKAorAFM

    Private Sub AFMTextBox_KeyUp(sender As Object, e As KeyEventArgs) Handles AFMTextBox.KeyUp
        If e.KeyCode = Keys.Return Then
            ' PerformClick goes through GetInfoButton_Click, so pressing Enter gets the same
            ' validation as clicking the button.
            GetInfoButton.PerformClick()
        End If
    End Sub

    Private Sub GetInfofromAMKAorAFM_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Sub ClearAll()
        Me.AFMTextBox.Text = ""
        With Me.ResultsListView
            .BeginUpdate()
            .Items.Clear()
            .Items.Add("Α.Μ.Κ.Α.:")
            .Items.Add("Α.Μ. ΕΦΚΑ:")
            .Items.Add("Α.Φ.Μ.:")
            .Items.Add("Επώνυμο:")
            .Items.Add("Όνομα:")
            .Items.Add("Όνομα πατέρα:")
            .Items.Add("Όνομα μητέρας:")
            .Items.Add("Ημερομηνία γέννησης:")
            .Items.Add("Ένδειξη:")

            ' The two columns take 95% of the list width, so a 400 px list gives 140 px for labels
            ' and 240 px for values.
            .Columns(0).Width = .Width * 0.35
            .Columns(1).Width = .Width * 0.6
            .Columns(0).TextAlign = HorizontalAlignment.Right
            .Visible = False
            .EndUpdate()
        End With
        Me.ResultsInfoLabel.Visible = False
    End Sub

    Private Sub GetInfofromAMKAorAFM_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ClearAll()
        Me.CheckAFMRadioButton.Select()
    End Sub

    ''' <summary>
    ''' Both radio buttons raise CheckedChanged on a switch, one unchecking and one checking, so
    ''' this runs twice and clears the typed number each time.
    ''' </summary>
    Sub CheckNumberReform()
        ClearAll()
        If CheckAFMRadioButton.Checked = True Then
            Me.Text = "Έλεγχος στοιχείων βάσει ΑΦΜ"
            Me.Label1.Text = "Γράψτε τον ΑΦΜ που θέλετε να ελέγξετε"
            ' An ΑΦΜ is limited to 9 characters and an ΑΜΚΑ to 11.
            Me.AFMTextBox.MaxLength = 9
        End If
        If CheckAMKARadioButton.Checked = True Then
            Me.Text = "Έλεγχος στοιχείων βάσει ΑΜΚΑ"
            Me.Label1.Text = "Γράψτε τον ΑΜΚΑ που θέλετε να ελέγξετε"
            Me.AFMTextBox.MaxLength = 11
        End If

    End Sub


    Private Sub CheckAFMRadioButton_CheckedChanged(sender As Object, e As EventArgs) Handles CheckAFMRadioButton.CheckedChanged
        CheckNumberReform()
    End Sub

    Private Sub CheckAMKARadioButton_CheckedChanged(sender As Object, e As EventArgs) Handles CheckAMKARadioButton.CheckedChanged
        CheckNumberReform()
    End Sub


    Private Sub CheckIBANRadioButton_CheckedChanged(sender As Object, e As EventArgs)
        CheckNumberReform()
    End Sub

    Private Sub GetInfoButton_Click(sender As Object, e As EventArgs) Handles GetInfoButton.Click
        If CheckAFMRadioButton.Checked = True Then
            If Not CheckAFM(AFMTextBox.Text) Then

                MsgBox("Λανθασμένος ΑΦΜ", MsgBoxStyle.Critical, "Λάθος νούμερο")
                Exit Sub
            End If
        End If
        If CheckAMKARadioButton.Checked = True Then
            If Not CheckAMKA(AFMTextBox.Text) Then

                MsgBox("Λανθασμένος ΑΜΚΑ", MsgBoxStyle.Critical, "Λάθος νούμερο")
                Exit Sub
            End If
        End If


        Me.Cursor = Cursors.WaitCursor

        ' The shared number and service name are set before the browser form is shown.
        GetInfoAMKAorAFM = AFMTextBox.Text
        ActiveService = "GetInfoFromAMKA"


        My.Forms.FirefoxWebBrowser.Show()
        ActiveStep = 1

        Me.Cursor = Cursors.Default
    End Sub

    Private Sub ResultsListView_DoubleClick(sender As Object, e As EventArgs) Handles ResultsListView.DoubleClick
        If ResultsListView.SelectedItems.Count > 0 Then
            ' This copies the value column (sub-item 1) of the first selected row, not its label.
            My.Computer.Clipboard.SetText(ResultsListView.SelectedItems(0).SubItems(1).Text)
        End If

    End Sub


End Class
