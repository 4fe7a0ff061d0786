''' <summary>
''' Drives the Apoforologisi form through UI.Run. An income of 30.000 needs 30 %, which is 9.000,00.
''' Less the 4.500,50 spent, that leaves 4.499,50, and 22 % of that is 989,89. An income of 100000
''' hits the 20.000 cap. For "abc", the error box is answered by the queued OK, and the result stays
''' hidden because editing the text already hid it.
''' </summary>
Public Class ApoforologisiTests
    <Fact>
    Public Sub ShowsTheSpendingNeededUnderAndOverTheCapAndRefusesANonNumber()
        UI.Run(Sub()
                   Dim f As Form = Forms.Apoforologisi
                   f.Show()
                   Dim field = Function(name As String) AllControls(f).First(Function(c) c.Name = name)
                   field("IncomeTextBox").Text = "30.000"
                   field("SpentTextBox").Text = "4.500,50"
                   Press(f, "Υπολογισμός")
                   Assert.Equal("Απαιτούμενες δαπάνες: 9.000,00 €" & vbNewLine & "Υπολείπονται: 4.499,50 €" & vbNewLine & "Επιπλέον φόρος: 989,89 €", field("ResultLabel").Text)
                   field("IncomeTextBox").Text = "100000"
                   Press(f, "Υπολογισμός")
                   Assert.StartsWith("Απαιτούμενες δαπάνες: 20.000,00 €", field("ResultLabel").Text)
                   Reply("OK")
                   field("IncomeTextBox").Text = "abc"
                   Press(f, "Υπολογισμός")
                   Assert.Equal({"Λάθος ποσό"}, Captions)
                   Assert.False(field("ResultLabel").Visible)
               End Sub)
    End Sub
End Class
