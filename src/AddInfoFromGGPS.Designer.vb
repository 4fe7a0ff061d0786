<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AddInfoFromGGPS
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AddInfoFromGGPS))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.AddInfoToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.AddEmailToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.AddInfoWebBrowser = New System.Windows.Forms.WebBrowser()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddInfoToolStripButton, Me.AddEmailToolStripButton})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(772, 71)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        Me.ToolStrip1.Visible = False
        '
        'AddInfoToolStripButton
        '
        Me.AddInfoToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.AddInfoToolStripButton.Image = CType(resources.GetObject("AddInfoToolStripButton.Image"), System.Drawing.Image)
        Me.AddInfoToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.AddInfoToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.AddInfoToolStripButton.Name = "AddInfoToolStripButton"
        Me.AddInfoToolStripButton.Size = New System.Drawing.Size(68, 68)
        Me.AddInfoToolStripButton.Text = "ToolStripButton1"
        Me.AddInfoToolStripButton.ToolTipText = "Αντιγραφή στοιχείων στη φόρμα"
        '
        'AddEmailToolStripButton
        '
        Me.AddEmailToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.AddEmailToolStripButton.Image = CType(resources.GetObject("AddEmailToolStripButton.Image"), System.Drawing.Image)
        Me.AddEmailToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.AddEmailToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.AddEmailToolStripButton.Name = "AddEmailToolStripButton"
        Me.AddEmailToolStripButton.Size = New System.Drawing.Size(68, 68)
        Me.AddEmailToolStripButton.Text = "ToolStripButton1"
        Me.AddEmailToolStripButton.ToolTipText = "Αλλαγή email"
        '
        'AddInfoWebBrowser
        '
        Me.AddInfoWebBrowser.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AddInfoWebBrowser.Location = New System.Drawing.Point(0, 0)
        Me.AddInfoWebBrowser.MinimumSize = New System.Drawing.Size(20, 20)
        Me.AddInfoWebBrowser.Name = "AddInfoWebBrowser"
        Me.AddInfoWebBrowser.Size = New System.Drawing.Size(772, 460)
        Me.AddInfoWebBrowser.TabIndex = 1
        '
        'AddInfoFromGGPS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(772, 460)
        Me.Controls.Add(Me.AddInfoWebBrowser)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "AddInfoFromGGPS"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Εισαγωγή πληροφοριών χρήστη από ΓΓΠΣ"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents AddInfoToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents AddInfoWebBrowser As System.Windows.Forms.WebBrowser
    Friend WithEvents AddEmailToolStripButton As System.Windows.Forms.ToolStripButton
End Class
