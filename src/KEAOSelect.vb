Public Class KEAOSelect

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        ' Cancel returns without touching ActiveKEAOAccount, so the previous selection stays
        ' active.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        ' Converts the zero-based combo index to a one-based account number, so the first item
        ' stores 1, and having no selection (-1) stores 0.
        MyTaxFriendModule.ActiveKEAOAccount = KEAOSelectComboBox.SelectedIndex + 1
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
End Class
