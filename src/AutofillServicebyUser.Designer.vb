<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AutofillServicebyUser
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AutofillServicebyUser))
        Me.FirefoxMTFToolStrip = New System.Windows.Forms.ToolStrip()
        Me.ServiceHelpToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.InfoLabel = New System.Windows.Forms.Label()
        Me.ServiceScreenPictureBox = New System.Windows.Forms.PictureBox()
        Me.NextStepButton = New System.Windows.Forms.Button()
        Me.ExecuteButton = New System.Windows.Forms.Button()
        Me.PreviousStepButton = New System.Windows.Forms.Button()
        Me.FirefoxMTFToolStrip.SuspendLayout()
        CType(Me.ServiceScreenPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FirefoxMTFToolStrip
        '
        Me.FirefoxMTFToolStrip.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.FirefoxMTFToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ServiceHelpToolStripButton})
        Me.FirefoxMTFToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.FirefoxMTFToolStrip.Name = "FirefoxMTFToolStrip"
        Me.FirefoxMTFToolStrip.Size = New System.Drawing.Size(420, 39)
        Me.FirefoxMTFToolStrip.TabIndex = 2
        Me.FirefoxMTFToolStrip.Text = "ToolStrip1"
        '
        'ServiceHelpToolStripButton
        '
        Me.ServiceHelpToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ServiceHelpToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ServiceHelpToolStripButton.Image = My.Resources.Resources.help32
        Me.ServiceHelpToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ServiceHelpToolStripButton.Name = "ServiceHelpToolStripButton"
        Me.ServiceHelpToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.ServiceHelpToolStripButton.Text = "ToolStripButton1"
        Me.ServiceHelpToolStripButton.ToolTipText = "Πληροφορίες για την υπηρεσία."
        '
        'InfoLabel
        '
        Me.InfoLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.InfoLabel.ForeColor = System.Drawing.Color.Red
        Me.InfoLabel.Location = New System.Drawing.Point(0, 261)
        Me.InfoLabel.Name = "InfoLabel"
        Me.InfoLabel.Size = New System.Drawing.Size(420, 55)
        Me.InfoLabel.TabIndex = 5
        Me.InfoLabel.Text = "Όταν εμφανιστεί η οθόνη της εικόνας, επιλέξτε το πρώτο πεδίο της φόρμας στον brow" & _
    "ser σας και πατήστε το πλήκτρο ''Συμπλήρωση πεδίων'' παρακάτω."
        Me.InfoLabel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ServiceScreenPictureBox
        '
        Me.ServiceScreenPictureBox.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ServiceScreenPictureBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.ServiceScreenPictureBox.Location = New System.Drawing.Point(0, 39)
        Me.ServiceScreenPictureBox.Name = "ServiceScreenPictureBox"
        Me.ServiceScreenPictureBox.Size = New System.Drawing.Size(420, 219)
        Me.ServiceScreenPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.ServiceScreenPictureBox.TabIndex = 4
        Me.ServiceScreenPictureBox.TabStop = False
        '
        'NextStepButton
        '
        Me.NextStepButton.Image = My.Resources.Resources.nextscreen32
        Me.NextStepButton.Location = New System.Drawing.Point(345, 319)
        Me.NextStepButton.Name = "NextStepButton"
        Me.NextStepButton.Size = New System.Drawing.Size(63, 50)
        Me.NextStepButton.TabIndex = 3
        Me.NextStepButton.UseVisualStyleBackColor = True
        '
        'ExecuteButton
        '
        Me.ExecuteButton.Image = My.Resources.Resources.fill32
        Me.ExecuteButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ExecuteButton.Location = New System.Drawing.Point(107, 319)
        Me.ExecuteButton.Name = "ExecuteButton"
        Me.ExecuteButton.Size = New System.Drawing.Size(198, 50)
        Me.ExecuteButton.TabIndex = 0
        Me.ExecuteButton.Text = "Συμπλήρωση πεδίων"
        Me.ExecuteButton.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ExecuteButton.UseVisualStyleBackColor = True
        '
        'PreviousStepButton
        '
        Me.PreviousStepButton.Image = CType(resources.GetObject("PreviousStepButton.Image"), System.Drawing.Image)
        Me.PreviousStepButton.Location = New System.Drawing.Point(12, 319)
        Me.PreviousStepButton.Name = "PreviousStepButton"
        Me.PreviousStepButton.Size = New System.Drawing.Size(63, 50)
        Me.PreviousStepButton.TabIndex = 6
        Me.PreviousStepButton.UseVisualStyleBackColor = True
        '
        'AutofillServicebyUser
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(420, 381)
        Me.Controls.Add(Me.PreviousStepButton)
        Me.Controls.Add(Me.InfoLabel)
        Me.Controls.Add(Me.ServiceScreenPictureBox)
        Me.Controls.Add(Me.NextStepButton)
        Me.Controls.Add(Me.ExecuteButton)
        Me.Controls.Add(Me.FirefoxMTFToolStrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "AutofillServicebyUser"
        Me.Text = "Εξωτερική υπηρεσία"
        Me.TopMost = True
        Me.FirefoxMTFToolStrip.ResumeLayout(False)
        Me.FirefoxMTFToolStrip.PerformLayout()
        CType(Me.ServiceScreenPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ExecuteButton As System.Windows.Forms.Button
    Friend WithEvents FirefoxMTFToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents ServiceHelpToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents NextStepButton As System.Windows.Forms.Button
    Friend WithEvents ServiceScreenPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents InfoLabel As System.Windows.Forms.Label
    Friend WithEvents PreviousStepButton As System.Windows.Forms.Button
End Class
