''' <summary>
''' Windows Forms dialog that checks one typed number as whichever of three kinds (AFM, AMKA or
''' IBAN) is chosen by radio buttons. The actual validation is delegated to MyTaxFriendModule, and
''' the result appears in a label with an icon and a green or red colour. Changing the chosen kind
''' resets the input and sets the caption, prompt and length limit. Editing the text hides the stale
''' result, Enter runs the check, and Escape closes the form.
''' </summary>
Public Class CheckAFMCorrect

    ''' <summary>
    ''' The three blocks are tested separately, so the label's image, text and colour come from the
    ''' block whose button is checked. The label is made visible afterwards in every case.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If CheckAFMRadioButton.Checked Then
            If MyTaxFriendModule.CheckAFM(AFMTextBox.Text) Then
                AFMResultLabel.Image = My.Resources.checkafmok
                AFMResultLabel.Text = "Ο ΑΦΜ είναι έγκυρος"
                AFMResultLabel.ForeColor = Color.Green
            Else
                AFMResultLabel.Image = My.Resources.checkafmerror
                AFMResultLabel.Text = "Ο ΑΦΜ δεν είναι έγκυρος"
                AFMResultLabel.ForeColor = Color.Red
            End If
        End If
        If CheckAMKARadioButton.Checked Then
            ' The AMKA and IBAN checks read the same AFMTextBox that the AFM check uses.
            If MyTaxFriendModule.CheckAMKA(AFMTextBox.Text) Then
                AFMResultLabel.Image = My.Resources.checkafmok
                AFMResultLabel.Text = "Ο ΑΜΚΑ είναι έγκυρος"
                AFMResultLabel.ForeColor = Color.Green
            Else
                AFMResultLabel.Image = My.Resources.checkafmerror
                AFMResultLabel.Text = "Ο ΑΜΚΑ δεν είναι έγκυρος"
                AFMResultLabel.ForeColor = Color.Red
            End If
        End If
        If CheckIBANRadioButton.Checked Then
            If MyTaxFriendModule.CheckIBAN(AFMTextBox.Text) Then
                AFMResultLabel.Image = My.Resources.checkafmok
                AFMResultLabel.Text = "Ο IBAN είναι έγκυρος"
                AFMResultLabel.ForeColor = Color.Green
            Else
                AFMResultLabel.Image = My.Resources.checkafmerror
                AFMResultLabel.Text = "Ο IBAN δεν είναι σωστός"
                AFMResultLabel.ForeColor = Color.Red
            End If
        End If

        ' It is revealed only here; AFMTextBox_TextChanged hides it again as soon as the input
        ' changes.
        AFMResultLabel.Visible = True
    End Sub

    Private Sub AFMTextBox_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles AFMTextBox.KeyUp
        ' Enter is forwarded through PerformClick, so the keyboard and the mouse run the same
        ' check.
        If e.KeyCode = Keys.Enter Then
            Button1.PerformClick()
        End If
    End Sub

    Private Sub AFMTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AFMTextBox.TextChanged
        AFMResultLabel.Visible = False
    End Sub

    Private Sub CheckAFMCorrect_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Public Sub ClearAll()
        ' Emptying the text raises TextChanged, which also hides the result label.
        AFMTextBox.Text = ""
        AFMResultLabel.Visible = False
    End Sub

    Private Sub CheckAFMCorrect_Load(sender As Object, e As EventArgs) Handles Me.Load
        ClearAll()
        CheckAFMRadioButton.Select()
    End Sub

    ''' <summary>
    ''' Runs from every CheckedChanged handler and configures the form for whichever option is
    ''' checked at that moment.
    ''' </summary>
    Sub CheckNumberReform()
        ClearAll()
        If CheckAFMRadioButton.Checked Then
            Me.Text = "Έλεγχος εγκυρότητας ΑΦΜ"
            Label1.Text = "Γράψτε τον ΑΦΜ που θέλετε να ελέγξετε"
            ' The limits are 9 characters for AFM, 11 for AMKA and 27 for IBAN.
            AFMTextBox.MaxLength = 9
        End If

        If CheckAMKARadioButton.Checked Then
            Me.Text = "Έλεγχος εγκυρότητας ΑΜΚΑ"
            Label1.Text = "Γράψτε τον ΑΜΚΑ που θέλετε να ελέγξετε"
            AFMTextBox.MaxLength = 11
        End If

        If CheckIBANRadioButton.Checked Then
            Me.Text = "Έλεγχος εγκυρότητας IBAN τράπεζας"
            Label1.Text = "Γράψτε τον ΙΒΑΝ χωρίς κενά (για Ελλάδα ξεκινάει με GR)"
            ' ClearAll has just emptied the box, so "GR" is prefilled. Putting the caret at
            ' position 2 lets typing continue after the prefix, which leaves 25 more characters
            ' within MaxLength 27.
            AFMTextBox.Text = "GR"
            AFMTextBox.SelectionStart = 2
            AFMTextBox.MaxLength = 27
        End If
    End Sub

    Private Sub CheckAFMRadioButton_CheckedChanged(sender As Object, e As EventArgs) Handles CheckAFMRadioButton.CheckedChanged
        CheckNumberReform()
    End Sub

    Private Sub CheckAMKARadioButton_CheckedChanged(sender As Object, e As EventArgs) Handles CheckAMKARadioButton.CheckedChanged
        CheckNumberReform()
    End Sub

    Private Sub CheckIBANRadioButton_CheckedChanged(sender As Object, e As EventArgs) Handles CheckIBANRadioButton.CheckedChanged
        CheckNumberReform()
    End Sub
End Class
