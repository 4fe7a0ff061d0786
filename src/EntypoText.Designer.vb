<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EntypoText
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.EntypoLabel = New System.Windows.Forms.Label()
        Me.EntypoTextBox = New System.Windows.Forms.TextBox()
        Me.EksousiodotisiDetailsGroupBox = New System.Windows.Forms.GroupBox()
        Me.PersonNameLabel = New System.Windows.Forms.Label()
        Me.PersonNameTextBox = New System.Windows.Forms.TextBox()
        Me.PersonFatherLabel = New System.Windows.Forms.Label()
        Me.PersonFatherTextBox = New System.Windows.Forms.TextBox()
        Me.PersonATLabel = New System.Windows.Forms.Label()
        Me.PersonATTextBox = New System.Windows.Forms.TextBox()
        Me.PersonAFMLabel = New System.Windows.Forms.Label()
        Me.PersonAFMTextBox = New System.Windows.Forms.TextBox()
        Me.OK = New System.Windows.Forms.Button()
        Me.Cancel = New System.Windows.Forms.Button()
        Me.EksousiodotisiDetailsGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'EntypoLabel
        '
        Me.EntypoLabel.Location = New System.Drawing.Point(9, 9)
        Me.EntypoLabel.Name = "EntypoLabel"
        Me.EntypoLabel.Size = New System.Drawing.Size(560, 36)
        Me.EntypoLabel.TabIndex = 0
        '
        'EntypoTextBox
        '
        Me.EntypoTextBox.AcceptsReturn = True
        Me.EntypoTextBox.Location = New System.Drawing.Point(12, 48)
        Me.EntypoTextBox.Multiline = True
        Me.EntypoTextBox.Name = "EntypoTextBox"
        Me.EntypoTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.EntypoTextBox.Size = New System.Drawing.Size(557, 150)
        Me.EntypoTextBox.TabIndex = 1
        '
        'EksousiodotisiDetailsGroupBox
        '
        Me.EksousiodotisiDetailsGroupBox.Controls.Add(Me.PersonNameLabel)
        Me.EksousiodotisiDetailsGroupBox.Controls.Add(Me.PersonNameTextBox)
        Me.EksousiodotisiDetailsGroupBox.Controls.Add(Me.PersonFatherLabel)
        Me.EksousiodotisiDetailsGroupBox.Controls.Add(Me.PersonFatherTextBox)
        Me.EksousiodotisiDetailsGroupBox.Controls.Add(Me.PersonATLabel)
        Me.EksousiodotisiDetailsGroupBox.Controls.Add(Me.PersonATTextBox)
        Me.EksousiodotisiDetailsGroupBox.Controls.Add(Me.PersonAFMLabel)
        Me.EksousiodotisiDetailsGroupBox.Controls.Add(Me.PersonAFMTextBox)
        Me.EksousiodotisiDetailsGroupBox.Location = New System.Drawing.Point(12, 206)
        Me.EksousiodotisiDetailsGroupBox.Name = "EksousiodotisiDetailsGroupBox"
        Me.EksousiodotisiDetailsGroupBox.Size = New System.Drawing.Size(557, 90)
        Me.EksousiodotisiDetailsGroupBox.TabIndex = 2
        Me.EksousiodotisiDetailsGroupBox.TabStop = False
        Me.EksousiodotisiDetailsGroupBox.Text = "Στοιχεία εξουσιοδοτούμενου"
        '
        'PersonNameLabel
        '
        Me.PersonNameLabel.AutoSize = True
        Me.PersonNameLabel.Location = New System.Drawing.Point(6, 25)
        Me.PersonNameLabel.Name = "PersonNameLabel"
        Me.PersonNameLabel.Size = New System.Drawing.Size(118, 17)
        Me.PersonNameLabel.TabIndex = 0
        Me.PersonNameLabel.Text = "Ονοματεπώνυμο:"
        '
        'PersonNameTextBox
        '
        Me.PersonNameTextBox.Location = New System.Drawing.Point(130, 22)
        Me.PersonNameTextBox.Name = "PersonNameTextBox"
        Me.PersonNameTextBox.Size = New System.Drawing.Size(170, 22)
        Me.PersonNameTextBox.TabIndex = 1
        '
        'PersonFatherLabel
        '
        Me.PersonFatherLabel.AutoSize = True
        Me.PersonFatherLabel.Location = New System.Drawing.Point(310, 25)
        Me.PersonFatherLabel.Name = "PersonFatherLabel"
        Me.PersonFatherLabel.Size = New System.Drawing.Size(100, 17)
        Me.PersonFatherLabel.TabIndex = 2
        Me.PersonFatherLabel.Text = "Όνομα πατρός:"
        '
        'PersonFatherTextBox
        '
        Me.PersonFatherTextBox.Location = New System.Drawing.Point(420, 22)
        Me.PersonFatherTextBox.Name = "PersonFatherTextBox"
        Me.PersonFatherTextBox.Size = New System.Drawing.Size(130, 22)
        Me.PersonFatherTextBox.TabIndex = 3
        '
        'PersonATLabel
        '
        Me.PersonATLabel.AutoSize = True
        Me.PersonATLabel.Location = New System.Drawing.Point(6, 57)
        Me.PersonATLabel.Name = "PersonATLabel"
        Me.PersonATLabel.Size = New System.Drawing.Size(56, 17)
        Me.PersonATLabel.TabIndex = 4
        Me.PersonATLabel.Text = "Α.Δ.Τ.:"
        '
        'PersonATTextBox
        '
        Me.PersonATTextBox.Location = New System.Drawing.Point(130, 54)
        Me.PersonATTextBox.Name = "PersonATTextBox"
        Me.PersonATTextBox.Size = New System.Drawing.Size(170, 22)
        Me.PersonATTextBox.TabIndex = 5
        '
        'PersonAFMLabel
        '
        Me.PersonAFMLabel.AutoSize = True
        Me.PersonAFMLabel.Location = New System.Drawing.Point(310, 57)
        Me.PersonAFMLabel.Name = "PersonAFMLabel"
        Me.PersonAFMLabel.Size = New System.Drawing.Size(40, 17)
        Me.PersonAFMLabel.TabIndex = 6
        Me.PersonAFMLabel.Text = "ΑΦΜ:"
        '
        'PersonAFMTextBox
        '
        Me.PersonAFMTextBox.Location = New System.Drawing.Point(420, 54)
        Me.PersonAFMTextBox.MaxLength = 9
        Me.PersonAFMTextBox.Name = "PersonAFMTextBox"
        Me.PersonAFMTextBox.Size = New System.Drawing.Size(130, 22)
        Me.PersonAFMTextBox.TabIndex = 7
        '
        'OK
        '
        Me.OK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OK.Location = New System.Drawing.Point(388, 306)
        Me.OK.Name = "OK"
        Me.OK.Size = New System.Drawing.Size(86, 32)
        Me.OK.TabIndex = 3
        Me.OK.Text = "Εντάξει"
        '
        'Cancel
        '
        Me.Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel.Location = New System.Drawing.Point(483, 306)
        Me.Cancel.Name = "Cancel"
        Me.Cancel.Size = New System.Drawing.Size(86, 32)
        Me.Cancel.TabIndex = 4
        Me.Cancel.Text = "Άκυρο"
        '
        'EntypoText
        '
        Me.AcceptButton = Me.OK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel
        Me.ClientSize = New System.Drawing.Size(581, 350)
        Me.Controls.Add(Me.EntypoLabel)
        Me.Controls.Add(Me.EntypoTextBox)
        Me.Controls.Add(Me.EksousiodotisiDetailsGroupBox)
        Me.Controls.Add(Me.OK)
        Me.Controls.Add(Me.Cancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "EntypoText"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.EksousiodotisiDetailsGroupBox.ResumeLayout(False)
        Me.EksousiodotisiDetailsGroupBox.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents EntypoLabel As System.Windows.Forms.Label
    Friend WithEvents EntypoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents EksousiodotisiDetailsGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents PersonNameLabel As System.Windows.Forms.Label
    Friend WithEvents PersonNameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PersonFatherLabel As System.Windows.Forms.Label
    Friend WithEvents PersonFatherTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PersonATLabel As System.Windows.Forms.Label
    Friend WithEvents PersonATTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PersonAFMLabel As System.Windows.Forms.Label
    Friend WithEvents PersonAFMTextBox As System.Windows.Forms.TextBox
    Friend WithEvents OK As System.Windows.Forms.Button
    Friend WithEvents Cancel As System.Windows.Forms.Button
End Class
