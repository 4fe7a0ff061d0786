''' <summary>
''' ClearAll empties the five text boxes of this form and resets nothing else.
''' </summary>
Public Class EntypoText

    Public Sub ClearAll()
        For Each thebox As TextBox In {EntypoTextBox, PersonNameTextBox, PersonFatherTextBox, PersonATTextBox, PersonAFMTextBox}
            thebox.Text = ""
        Next
    End Sub
End Class
