<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InsertClientsWizard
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InsertClientsWizard))
        Me.HeaderPanel = New System.Windows.Forms.Panel()
        Me.Header2Label = New System.Windows.Forms.Label()
        Me.Header1Label = New System.Windows.Forms.Label()
        Me.FooterPanel = New System.Windows.Forms.Panel()
        Me.NextButton = New System.Windows.Forms.Button()
        Me.PreviousButton = New System.Windows.Forms.Button()
        Me.CancelButton = New System.Windows.Forms.Button()
        Me.WizardPanel1 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.BrowseFileButton = New System.Windows.Forms.Button()
        Me.CSVFileTextBox = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.WizardPanel2 = New System.Windows.Forms.Panel()
        Me.ClientsInfoStatusStrip = New System.Windows.Forms.StatusStrip()
        Me.TotalLinesToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ClientsOrderGroupBox = New System.Windows.Forms.GroupBox()
        Me.ClientsColumnsOrderButton = New System.Windows.Forms.Button()
        Me.ClientsColumnsValueComboBox = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ClientsColumnsStringComboBox = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ClientsTableGroupBox = New System.Windows.Forms.GroupBox()
        Me.ClientsTableListView = New System.Windows.Forms.ListView()
        Me.ClientsActionsContextMenuStrip = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ClientsActions_DeleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WizardPanel3 = New System.Windows.Forms.Panel()
        Me.ResultsLabel = New System.Windows.Forms.Label()
        Me.AutomaticExistingClientCheckBox = New System.Windows.Forms.CheckBox()
        Me.HeaderPanel.SuspendLayout()
        Me.FooterPanel.SuspendLayout()
        Me.WizardPanel1.SuspendLayout()
        Me.WizardPanel2.SuspendLayout()
        Me.ClientsInfoStatusStrip.SuspendLayout()
        Me.ClientsOrderGroupBox.SuspendLayout()
        Me.ClientsTableGroupBox.SuspendLayout()
        Me.ClientsActionsContextMenuStrip.SuspendLayout()
        Me.WizardPanel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'HeaderPanel
        '
        Me.HeaderPanel.BackColor = System.Drawing.Color.White
        Me.HeaderPanel.Controls.Add(Me.Header2Label)
        Me.HeaderPanel.Controls.Add(Me.Header1Label)
        Me.HeaderPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.HeaderPanel.Location = New System.Drawing.Point(0, 0)
        Me.HeaderPanel.Name = "HeaderPanel"
        Me.HeaderPanel.Size = New System.Drawing.Size(745, 84)
        Me.HeaderPanel.TabIndex = 0
        '
        'Header2Label
        '
        Me.Header2Label.Location = New System.Drawing.Point(30, 35)
        Me.Header2Label.Name = "Header2Label"
        Me.Header2Label.Size = New System.Drawing.Size(703, 37)
        Me.Header2Label.TabIndex = 1
        Me.Header2Label.Text = "Label1"
        '
        'Header1Label
        '
        Me.Header1Label.AutoSize = True
        Me.Header1Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Header1Label.Location = New System.Drawing.Point(12, 9)
        Me.Header1Label.Name = "Header1Label"
        Me.Header1Label.Size = New System.Drawing.Size(57, 17)
        Me.Header1Label.TabIndex = 0
        Me.Header1Label.Text = "Label1"
        '
        'FooterPanel
        '
        Me.FooterPanel.Controls.Add(Me.NextButton)
        Me.FooterPanel.Controls.Add(Me.PreviousButton)
        Me.FooterPanel.Controls.Add(Me.CancelButton)
        Me.FooterPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.FooterPanel.Location = New System.Drawing.Point(0, 426)
        Me.FooterPanel.Name = "FooterPanel"
        Me.FooterPanel.Size = New System.Drawing.Size(745, 47)
        Me.FooterPanel.TabIndex = 1
        '
        'NextButton
        '
        Me.NextButton.Location = New System.Drawing.Point(605, 3)
        Me.NextButton.Name = "NextButton"
        Me.NextButton.Size = New System.Drawing.Size(128, 31)
        Me.NextButton.TabIndex = 2
        Me.NextButton.Text = "Επόμενο"
        Me.NextButton.UseVisualStyleBackColor = True
        '
        'PreviousButton
        '
        Me.PreviousButton.Location = New System.Drawing.Point(474, 3)
        Me.PreviousButton.Name = "PreviousButton"
        Me.PreviousButton.Size = New System.Drawing.Size(125, 31)
        Me.PreviousButton.TabIndex = 1
        Me.PreviousButton.Text = "Προηγούμενο"
        Me.PreviousButton.UseVisualStyleBackColor = True
        '
        'CancelButton
        '
        Me.CancelButton.Location = New System.Drawing.Point(15, 3)
        Me.CancelButton.Name = "CancelButton"
        Me.CancelButton.Size = New System.Drawing.Size(128, 31)
        Me.CancelButton.TabIndex = 0
        Me.CancelButton.Text = "Ακύρωση"
        Me.CancelButton.UseVisualStyleBackColor = True
        '
        'WizardPanel1
        '
        Me.WizardPanel1.Controls.Add(Me.Label2)
        Me.WizardPanel1.Controls.Add(Me.BrowseFileButton)
        Me.WizardPanel1.Controls.Add(Me.CSVFileTextBox)
        Me.WizardPanel1.Controls.Add(Me.Label1)
        Me.WizardPanel1.Location = New System.Drawing.Point(15, 99)
        Me.WizardPanel1.Name = "WizardPanel1"
        Me.WizardPanel1.Size = New System.Drawing.Size(195, 285)
        Me.WizardPanel1.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 66)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(721, 168)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = resources.GetString("Label2.Text")
        '
        'BrowseFileButton
        '
        Me.BrowseFileButton.Image = My.Resources.Resources.browse16
        Me.BrowseFileButton.Location = New System.Drawing.Point(697, 28)
        Me.BrowseFileButton.Name = "BrowseFileButton"
        Me.BrowseFileButton.Size = New System.Drawing.Size(36, 23)
        Me.BrowseFileButton.TabIndex = 2
        Me.BrowseFileButton.UseVisualStyleBackColor = True
        '
        'CSVFileTextBox
        '
        Me.CSVFileTextBox.Location = New System.Drawing.Point(15, 29)
        Me.CSVFileTextBox.Name = "CSVFileTextBox"
        Me.CSVFileTextBox.Size = New System.Drawing.Size(676, 22)
        Me.CSVFileTextBox.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(167, 17)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Αρχείο προς επεξεργασία"
        '
        'WizardPanel2
        '
        Me.WizardPanel2.Controls.Add(Me.AutomaticExistingClientCheckBox)
        Me.WizardPanel2.Controls.Add(Me.ClientsInfoStatusStrip)
        Me.WizardPanel2.Controls.Add(Me.ClientsOrderGroupBox)
        Me.WizardPanel2.Controls.Add(Me.ClientsTableGroupBox)
        Me.WizardPanel2.Location = New System.Drawing.Point(226, 99)
        Me.WizardPanel2.Name = "WizardPanel2"
        Me.WizardPanel2.Size = New System.Drawing.Size(245, 324)
        Me.WizardPanel2.TabIndex = 3
        '
        'ClientsInfoStatusStrip
        '
        Me.ClientsInfoStatusStrip.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ClientsInfoStatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TotalLinesToolStripStatusLabel})
        Me.ClientsInfoStatusStrip.Location = New System.Drawing.Point(0, 299)
        Me.ClientsInfoStatusStrip.Name = "ClientsInfoStatusStrip"
        Me.ClientsInfoStatusStrip.Size = New System.Drawing.Size(245, 25)
        Me.ClientsInfoStatusStrip.TabIndex = 2
        Me.ClientsInfoStatusStrip.Text = "StatusStrip1"
        '
        'TotalLinesToolStripStatusLabel
        '
        Me.TotalLinesToolStripStatusLabel.Name = "TotalLinesToolStripStatusLabel"
        Me.TotalLinesToolStripStatusLabel.Size = New System.Drawing.Size(153, 20)
        Me.TotalLinesToolStripStatusLabel.Text = "ToolStripStatusLabel1"
        '
        'ClientsOrderGroupBox
        '
        Me.ClientsOrderGroupBox.Controls.Add(Me.ClientsColumnsOrderButton)
        Me.ClientsOrderGroupBox.Controls.Add(Me.ClientsColumnsValueComboBox)
        Me.ClientsOrderGroupBox.Controls.Add(Me.Label4)
        Me.ClientsOrderGroupBox.Controls.Add(Me.ClientsColumnsStringComboBox)
        Me.ClientsOrderGroupBox.Controls.Add(Me.Label3)
        Me.ClientsOrderGroupBox.Location = New System.Drawing.Point(6, 174)
        Me.ClientsOrderGroupBox.Name = "ClientsOrderGroupBox"
        Me.ClientsOrderGroupBox.Size = New System.Drawing.Size(723, 83)
        Me.ClientsOrderGroupBox.TabIndex = 1
        Me.ClientsOrderGroupBox.TabStop = False
        Me.ClientsOrderGroupBox.Text = "Αντιστοίχιση στηλών"
        '
        'ClientsColumnsOrderButton
        '
        Me.ClientsColumnsOrderButton.Image = My.Resources.Resources.ok16
        Me.ClientsColumnsOrderButton.Location = New System.Drawing.Point(683, 34)
        Me.ClientsColumnsOrderButton.Name = "ClientsColumnsOrderButton"
        Me.ClientsColumnsOrderButton.Size = New System.Drawing.Size(34, 24)
        Me.ClientsColumnsOrderButton.TabIndex = 4
        Me.ClientsColumnsOrderButton.UseVisualStyleBackColor = True
        '
        'ClientsColumnsValueComboBox
        '
        Me.ClientsColumnsValueComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ClientsColumnsValueComboBox.FormattingEnabled = True
        Me.ClientsColumnsValueComboBox.Items.AddRange(New Object() {"email", "IBAN τράπεζας", "ΑΜ ΔΙΑΣ", "ΑΜ ΙΚΑ", "ΑΜ ΟΑΕΕ", "ΑΜ ΟΓΑ", "ΑΜΚΑ", "ΑΜΚΑ συζύγου", "Αριθμός Δελτίου Ταυτότητας", "Αρμόδια Δ.Ο.Υ.", "ΑΦΜ", "ΑΦΜ συζύγου", "Εκδούσα αρχή ταυτότητας", "Επώνυμο", "Επώνυμο μητέρας", "Επώνυμο πατέρα", "Επώνυμο συζύγου", "Εργασία: Αριθμός", "Εργασία: Επάγγελμα", "Εργασία: Ημερομηνία έναρξης", "Εργασία: Οδός", "Εργασία: Πόλη", "Εργασία: Σταθερό τηλέφωνο", "Εργασία: ΤΚ", "Ημερομηνία γέννησης", "Ημερομηνία έκδοσης ταυτότητας", "Κατοικία: Αριθμός", "Κατοικία: Οδός", "Κατοικία: Περιοχή", "Κατοικία: Πόλη", "Κατοικία: Σταθερό τηλέφωνο", "Κατοικία: ΤΚ", "Κινητό τηλέφωνο", "Όνομα", "Όνομα μητέρας", "Όνομα πατέρα", "Όνομα συζύγου", "Πόλη εξωτερικού", "Πρόσβαση: ERMIS, κλειδάριθμος", "Πρόσβαση: ERMIS, κωδικός", "Πρόσβαση: ERMIS, όνομα χρήστη", "Πρόσβαση: Taxisnet, κλειδάριθμος", "Πρόσβαση: Taxisnet, κωδικός", "Πρόσβαση: Taxisnet, όνομα χρήστη", "Πρόσβαση: ΓΕΜΗ, κλειδάριθμος", "Πρόσβαση: ΓΕΜΗ, κωδικός", "Πρόσβαση: ΓΕΜΗ, όνομα χρήστη", "Πρόσβαση: Δήμος, κλειδάριθμος", "Πρόσβαση: Δήμος, κωδικός", "Πρόσβαση: Δήμος, όνομα χρήστη", "Πρόσβαση: Επιμελητήριο, κλειδάριθμος", "Πρόσβαση: Επιμελητήριο, κωδικός", "Πρόσβαση: Επιμελητήριο, όνομα χρήστη", "Πρόσβαση: ΙΚΑ, κλειδάριθμος", "Πρόσβαση: ΙΚΑ, κωδικός", "Πρόσβαση: ΙΚΑ, όνομα χρήστη", "Πρόσβαση: ΚΕΑΟ, κλειδάριθμος", "Πρόσβαση: ΚΕΑΟ, κωδικός", "Πρόσβαση: ΚΕΑΟ, όνομα χρήστη", "Πρόσβαση: ΟΑΕΔ, κλειδάριθμος", "Πρόσβαση: ΟΑΕΔ, κωδικός", "Πρόσβαση: ΟΑΕΔ, όνομα χρήστη", "Πρόσβαση: ΟΑΕΕ, κλειδάριθμος", "Πρόσβαση: ΟΑΕΕ, κωδικός", "Πρόσβαση: ΟΑΕΕ, όνομα χρήστη", "Τόπος γέννησης", "Χώρα εξωτερικού"})
        Me.ClientsColumnsValueComboBox.Location = New System.Drawing.Point(397, 34)
        Me.ClientsColumnsValueComboBox.Name = "ClientsColumnsValueComboBox"
        Me.ClientsColumnsValueComboBox.Size = New System.Drawing.Size(272, 24)
        Me.ClientsColumnsValueComboBox.Sorted = True
        Me.ClientsColumnsValueComboBox.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(258, 37)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(122, 17)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "περιέχει δεδομένα"
        '
        'ClientsColumnsStringComboBox
        '
        Me.ClientsColumnsStringComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ClientsColumnsStringComboBox.FormattingEnabled = True
        Me.ClientsColumnsStringComboBox.Location = New System.Drawing.Point(77, 35)
        Me.ClientsColumnsStringComboBox.Name = "ClientsColumnsStringComboBox"
        Me.ClientsColumnsStringComboBox.Size = New System.Drawing.Size(175, 24)
        Me.ClientsColumnsStringComboBox.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(11, 38)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 17)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Η στήλη"
        '
        'ClientsTableGroupBox
        '
        Me.ClientsTableGroupBox.Controls.Add(Me.ClientsTableListView)
        Me.ClientsTableGroupBox.Location = New System.Drawing.Point(3, 6)
        Me.ClientsTableGroupBox.Name = "ClientsTableGroupBox"
        Me.ClientsTableGroupBox.Size = New System.Drawing.Size(730, 162)
        Me.ClientsTableGroupBox.TabIndex = 0
        Me.ClientsTableGroupBox.TabStop = False
        Me.ClientsTableGroupBox.Text = "Δεδομένα πελατών"
        '
        'ClientsTableListView
        '
        Me.ClientsTableListView.ContextMenuStrip = Me.ClientsActionsContextMenuStrip
        Me.ClientsTableListView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ClientsTableListView.FullRowSelect = True
        Me.ClientsTableListView.GridLines = True
        Me.ClientsTableListView.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ClientsTableListView.Location = New System.Drawing.Point(3, 18)
        Me.ClientsTableListView.Name = "ClientsTableListView"
        Me.ClientsTableListView.Size = New System.Drawing.Size(724, 141)
        Me.ClientsTableListView.TabIndex = 0
        Me.ClientsTableListView.UseCompatibleStateImageBehavior = False
        Me.ClientsTableListView.View = System.Windows.Forms.View.Details
        '
        'ClientsActionsContextMenuStrip
        '
        Me.ClientsActionsContextMenuStrip.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ClientsActionsContextMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ClientsActions_DeleteToolStripMenuItem})
        Me.ClientsActionsContextMenuStrip.Name = "ClientsActionsContextMenuStrip"
        Me.ClientsActionsContextMenuStrip.Size = New System.Drawing.Size(151, 30)
        '
        'ClientsActions_DeleteToolStripMenuItem
        '
        Me.ClientsActions_DeleteToolStripMenuItem.Image = My.Resources.Resources.delete16
        Me.ClientsActions_DeleteToolStripMenuItem.Name = "ClientsActions_DeleteToolStripMenuItem"
        Me.ClientsActions_DeleteToolStripMenuItem.Size = New System.Drawing.Size(150, 26)
        Me.ClientsActions_DeleteToolStripMenuItem.Text = "Διαγραφή"
        '
        'WizardPanel3
        '
        Me.WizardPanel3.Controls.Add(Me.ResultsLabel)
        Me.WizardPanel3.Location = New System.Drawing.Point(493, 99)
        Me.WizardPanel3.Name = "WizardPanel3"
        Me.WizardPanel3.Size = New System.Drawing.Size(227, 321)
        Me.WizardPanel3.TabIndex = 4
        '
        'ResultsLabel
        '
        Me.ResultsLabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.ResultsLabel.Location = New System.Drawing.Point(0, 0)
        Me.ResultsLabel.Name = "ResultsLabel"
        Me.ResultsLabel.Size = New System.Drawing.Size(227, 294)
        Me.ResultsLabel.TabIndex = 0
        Me.ResultsLabel.Text = "Label5"
        '
        'AutomaticExistingClientCheckBox
        '
        Me.AutomaticExistingClientCheckBox.AutoSize = True
        Me.AutomaticExistingClientCheckBox.Checked = True
        Me.AutomaticExistingClientCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.AutomaticExistingClientCheckBox.Location = New System.Drawing.Point(6, 264)
        Me.AutomaticExistingClientCheckBox.Name = "AutomaticExistingClientCheckBox"
        Me.AutomaticExistingClientCheckBox.Size = New System.Drawing.Size(353, 21)
        Me.AutomaticExistingClientCheckBox.TabIndex = 3
        Me.AutomaticExistingClientCheckBox.Text = "Αυτόματη εισαγωγή στοιχείων υπαρχόντων πελατών"
        Me.AutomaticExistingClientCheckBox.UseVisualStyleBackColor = True
        '
        'InsertClientsWizard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(745, 473)
        Me.Controls.Add(Me.WizardPanel3)
        Me.Controls.Add(Me.WizardPanel2)
        Me.Controls.Add(Me.WizardPanel1)
        Me.Controls.Add(Me.FooterPanel)
        Me.Controls.Add(Me.HeaderPanel)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "InsertClientsWizard"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Εισαγωγή φορολογουμένων"
        Me.HeaderPanel.ResumeLayout(False)
        Me.HeaderPanel.PerformLayout()
        Me.FooterPanel.ResumeLayout(False)
        Me.WizardPanel1.ResumeLayout(False)
        Me.WizardPanel1.PerformLayout()
        Me.WizardPanel2.ResumeLayout(False)
        Me.WizardPanel2.PerformLayout()
        Me.ClientsInfoStatusStrip.ResumeLayout(False)
        Me.ClientsInfoStatusStrip.PerformLayout()
        Me.ClientsOrderGroupBox.ResumeLayout(False)
        Me.ClientsOrderGroupBox.PerformLayout()
        Me.ClientsTableGroupBox.ResumeLayout(False)
        Me.ClientsActionsContextMenuStrip.ResumeLayout(False)
        Me.WizardPanel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents HeaderPanel As System.Windows.Forms.Panel
    Friend WithEvents Header2Label As System.Windows.Forms.Label
    Friend WithEvents Header1Label As System.Windows.Forms.Label
    Friend WithEvents FooterPanel As System.Windows.Forms.Panel
    Friend WithEvents NextButton As System.Windows.Forms.Button
    Friend WithEvents PreviousButton As System.Windows.Forms.Button
    Friend WithEvents CancelButton As System.Windows.Forms.Button
    Friend WithEvents WizardPanel1 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents BrowseFileButton As System.Windows.Forms.Button
    Friend WithEvents CSVFileTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents WizardPanel2 As System.Windows.Forms.Panel
    Friend WithEvents ClientsTableGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents ClientsTableListView As System.Windows.Forms.ListView
    Friend WithEvents ClientsOrderGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents ClientsColumnsValueComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ClientsColumnsStringComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ClientsColumnsOrderButton As System.Windows.Forms.Button
    Friend WithEvents WizardPanel3 As System.Windows.Forms.Panel
    Friend WithEvents ResultsLabel As System.Windows.Forms.Label
    Friend WithEvents ClientsActionsContextMenuStrip As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ClientsActions_DeleteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClientsInfoStatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents TotalLinesToolStripStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents AutomaticExistingClientCheckBox As System.Windows.Forms.CheckBox
End Class
