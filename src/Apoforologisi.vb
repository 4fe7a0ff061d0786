Public Class Apoforologisi

    ' Numbers are read and written the way a Greek user types them (1.234,56), whatever culture Mono runs in.
    Private ReadOnly GreekCulture As New Globalization.CultureInfo("el-GR")

    Private Sub CalculateButton_Click(sender As Object, e As EventArgs) Handles CalculateButton.Click
        Dim income, spent As Decimal
        Dim style = Globalization.NumberStyles.AllowThousands Or Globalization.NumberStyles.AllowDecimalPoint
        If Not Decimal.TryParse(IncomeTextBox.Text.Trim, style, GreekCulture, income) OrElse
           Not Decimal.TryParse(SpentTextBox.Text.Trim, style, GreekCulture, spent) Then
            MsgBox("Γράψτε ποσά σε ευρώ, π.χ. 12.500,50", MsgBoxStyle.Critical, "Λάθος ποσό")
            Exit Sub
        End If
        ' 30 % of the income must be spent electronically, but never more than 20.000 €;
        ' whatever is missing from that is taxed at 22 %.
        Dim needed As Decimal = Math.Min(income * 0.3D, 20000D)
        Dim missing As Decimal = Math.Max(needed - spent, 0D)
        ResultLabel.Text = "Απαιτούμενες δαπάνες: " & needed.ToString("N2", GreekCulture) & " €" & vbNewLine &
            "Υπολείπονται: " & missing.ToString("N2", GreekCulture) & " €" & vbNewLine &
            "Επιπλέον φόρος: " & (missing * 0.22D).ToString("N2", GreekCulture) & " €"
        ResultLabel.Visible = True
    End Sub

    Private Sub TextBoxes_TextChanged(sender As Object, e As EventArgs) Handles IncomeTextBox.TextChanged, SpentTextBox.TextChanged
        ' A result never shows against changed amounts.
        ResultLabel.Visible = False
    End Sub

    Private Sub Apoforologisi_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp
        ' KeyPreview is on, so Escape closes the form even while a text box has focus.
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    Private Sub Apoforologisi_Load(sender As Object, e As EventArgs) Handles Me.Load
        IncomeTextBox.Text = ""
        SpentTextBox.Text = ""
        IncomeTextBox.Select()
    End Sub
End Class
