Public Class Wait

    Private Sub Wait_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The label covers the whole form.
        WaitMessageLabel.Dock = DockStyle.Fill
        WaitMessageLabel.BackColor = Color.Transparent

        Me.AllowTransparency = True
        ' At 0.9, the whole form, label included, is ten percent see-through.
        Me.Opacity = 0.9
    End Sub
End Class
