<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainWindow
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainWindow))
        Me.MainActionsToolStrip = New System.Windows.Forms.ToolStrip()
        Me.Main_ToolsToolStripDropDownButton = New System.Windows.Forms.ToolStripDropDownButton()
        Me.Tools_InsertClientsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Tools_CheckNumberToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Tools_DetaxToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetInfoFromAMKAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.Tools_AFMSearchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Tools_TKSearchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Tools_CheckIBANBanksToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Tools_CheckIBANBanks_EthnikiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Tools_CheckIBANBanks_PeiraiwsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Tools_CheckIBANBanks_AlphaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Tools_CheckIBANBanks_EurobankToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Tools_CheckIBANBanks_AtticaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Main_DocumentsToolStripDropDownButton = New System.Windows.Forms.ToolStripDropDownButton()
        Me.Documents_YDToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Documents_ExousiodotisiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Main_ServicesToolStripDropDownButton = New System.Windows.Forms.ToolStripDropDownButton()
        Me.Main_BlogToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.Main_WebpageToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.Main_FacebookToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.MainTotalsStatusStrip = New System.Windows.Forms.StatusStrip()
        Me.TotalUsersToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.MainTabControl = New System.Windows.Forms.TabControl()
        Me.UsersTabPage = New System.Windows.Forms.TabPage()
        Me.MainUsersListView = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.UsersActionsToolStrip = New System.Windows.Forms.ToolStrip()
        Me.UsersActions_AddToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.UsersActions_EditToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.UsersActions_DeleteToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.UserActions_SearrchToolStripLabel = New System.Windows.Forms.ToolStripLabel()
        Me.UserActions_SearchToolStripTextBox = New System.Windows.Forms.ToolStripTextBox()
        Me.UserActions_EraseSearchToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.UserActions_ShowAllToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.UserActions_TaxisnetMessagesToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ChangesTabPage = New System.Windows.Forms.TabPage()
        Me.ChangesRichTextBox = New System.Windows.Forms.RichTextBox()
        Me.MainImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.PrintDocuments = New System.Drawing.Printing.PrintDocument()
        Me.FormsPrintPreviewDialog = New System.Windows.Forms.PrintPreviewDialog()
        Me.FormsPrintDialog = New System.Windows.Forms.PrintDialog()
        Me.UpdateBackgroundWorker = New System.ComponentModel.BackgroundWorker()
        Me.UpdateTimer = New System.Windows.Forms.Timer(Me.components)
        Me.MainActionsToolStrip.SuspendLayout()
        Me.MainTotalsStatusStrip.SuspendLayout()
        Me.MainTabControl.SuspendLayout()
        Me.UsersTabPage.SuspendLayout()
        Me.UsersActionsToolStrip.SuspendLayout()
        Me.ChangesTabPage.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainActionsToolStrip
        '
        Me.MainActionsToolStrip.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.MainActionsToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Main_ToolsToolStripDropDownButton, Me.Main_DocumentsToolStripDropDownButton, Me.ToolStripSeparator1, Me.Main_ServicesToolStripDropDownButton, Me.Main_BlogToolStripButton, Me.Main_WebpageToolStripButton, Me.Main_FacebookToolStripButton})
        Me.MainActionsToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.MainActionsToolStrip.Name = "MainActionsToolStrip"
        Me.MainActionsToolStrip.Size = New System.Drawing.Size(806, 39)
        Me.MainActionsToolStrip.TabIndex = 0
        Me.MainActionsToolStrip.Text = "ToolStrip1"
        '
        'Main_ToolsToolStripDropDownButton
        '
        Me.Main_ToolsToolStripDropDownButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Main_ToolsToolStripDropDownButton.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Tools_InsertClientsToolStripMenuItem, Me.Tools_CheckNumberToolStripMenuItem, Me.Tools_DetaxToolStripMenuItem, Me.GetInfoFromAMKAToolStripMenuItem, Me.ToolStripSeparator3, Me.Tools_AFMSearchToolStripMenuItem, Me.Tools_TKSearchToolStripMenuItem, Me.Tools_CheckIBANBanksToolStripMenuItem})
        Me.Main_ToolsToolStripDropDownButton.Image = My.Resources.Resources.features32
        Me.Main_ToolsToolStripDropDownButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Main_ToolsToolStripDropDownButton.Name = "Main_ToolsToolStripDropDownButton"
        Me.Main_ToolsToolStripDropDownButton.Size = New System.Drawing.Size(46, 36)
        Me.Main_ToolsToolStripDropDownButton.Text = "ToolStripDropDownButton1"
        Me.Main_ToolsToolStripDropDownButton.ToolTipText = "Εργαλεία"
        '
        'Tools_InsertClientsToolStripMenuItem
        '
        Me.Tools_InsertClientsToolStripMenuItem.Image = My.Resources.Resources.features32
        Me.Tools_InsertClientsToolStripMenuItem.Name = "Tools_InsertClientsToolStripMenuItem"
        Me.Tools_InsertClientsToolStripMenuItem.Size = New System.Drawing.Size(375, 26)
        Me.Tools_InsertClientsToolStripMenuItem.Text = "Εισαγωγή πελατών από αρχείο"
        '
        'Tools_CheckNumberToolStripMenuItem
        '
        Me.Tools_CheckNumberToolStripMenuItem.Image = My.Resources.Resources.features32
        Me.Tools_CheckNumberToolStripMenuItem.Name = "Tools_CheckNumberToolStripMenuItem"
        Me.Tools_CheckNumberToolStripMenuItem.Size = New System.Drawing.Size(375, 26)
        Me.Tools_CheckNumberToolStripMenuItem.Text = "Έλεγχος ορθότητας ΑΦΜ/ΑΜΚΑ/IBAN"
        '
        'Tools_DetaxToolStripMenuItem
        '
        Me.Tools_DetaxToolStripMenuItem.Image = My.Resources.Resources.features32
        Me.Tools_DetaxToolStripMenuItem.Name = "Tools_DetaxToolStripMenuItem"
        Me.Tools_DetaxToolStripMenuItem.Size = New System.Drawing.Size(375, 26)
        Me.Tools_DetaxToolStripMenuItem.Text = "Αποφορολόγηση"
        '
        'GetInfoFromAMKAToolStripMenuItem
        '
        Me.GetInfoFromAMKAToolStripMenuItem.Image = My.Resources.Resources.features32
        Me.GetInfoFromAMKAToolStripMenuItem.Name = "GetInfoFromAMKAToolStripMenuItem"
        Me.GetInfoFromAMKAToolStripMenuItem.Size = New System.Drawing.Size(375, 26)
        Me.GetInfoFromAMKAToolStripMenuItem.Text = "Στοιχεία βάσει ΑΜΚΑ ή ΑΦΜ"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(372, 6)
        '
        'Tools_AFMSearchToolStripMenuItem
        '
        Me.Tools_AFMSearchToolStripMenuItem.Image = My.Resources.Resources.webtools32
        Me.Tools_AFMSearchToolStripMenuItem.Name = "Tools_AFMSearchToolStripMenuItem"
        Me.Tools_AFMSearchToolStripMenuItem.Size = New System.Drawing.Size(375, 26)
        Me.Tools_AFMSearchToolStripMenuItem.Text = "Στοιχεία ΑΦΜ επαγγελματιών (by vrisko.gr)"
        '
        'Tools_TKSearchToolStripMenuItem
        '
        Me.Tools_TKSearchToolStripMenuItem.Image = My.Resources.Resources.webtools32
        Me.Tools_TKSearchToolStripMenuItem.Name = "Tools_TKSearchToolStripMenuItem"
        Me.Tools_TKSearchToolStripMenuItem.Size = New System.Drawing.Size(375, 26)
        Me.Tools_TKSearchToolStripMenuItem.Text = "Εύρεση ΤΚ (by vrisko.gr)"
        '
        'Tools_CheckIBANBanksToolStripMenuItem
        '
        Me.Tools_CheckIBANBanksToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Tools_CheckIBANBanks_EthnikiToolStripMenuItem, Me.Tools_CheckIBANBanks_PeiraiwsToolStripMenuItem, Me.Tools_CheckIBANBanks_AlphaToolStripMenuItem, Me.Tools_CheckIBANBanks_EurobankToolStripMenuItem, Me.Tools_CheckIBANBanks_AtticaToolStripMenuItem})
        Me.Tools_CheckIBANBanksToolStripMenuItem.Image = My.Resources.Resources.webtools32
        Me.Tools_CheckIBANBanksToolStripMenuItem.Name = "Tools_CheckIBANBanksToolStripMenuItem"
        Me.Tools_CheckIBANBanksToolStripMenuItem.Size = New System.Drawing.Size(375, 26)
        Me.Tools_CheckIBANBanksToolStripMenuItem.Text = "Μετατροπή IBAN τραπεζών"
        Me.Tools_CheckIBANBanksToolStripMenuItem.ToolTipText = "Μετατρέψτε από αριθμό λογαριασμού σε IBAN και αντίστροφα"
        '
        'Tools_CheckIBANBanks_EthnikiToolStripMenuItem
        '
        Me.Tools_CheckIBANBanks_EthnikiToolStripMenuItem.Image = My.Resources.Resources.bankslogo_nbg
        Me.Tools_CheckIBANBanks_EthnikiToolStripMenuItem.Name = "Tools_CheckIBANBanks_EthnikiToolStripMenuItem"
        Me.Tools_CheckIBANBanks_EthnikiToolStripMenuItem.Size = New System.Drawing.Size(279, 26)
        Me.Tools_CheckIBANBanks_EthnikiToolStripMenuItem.Text = "Εθνική Τράπεζα της Ελλάδας"
        Me.Tools_CheckIBANBanks_EthnikiToolStripMenuItem.ToolTipText = "Σύνδεση με Εθνική Τράπεζα της Ελλάδας"
        '
        'Tools_CheckIBANBanks_PeiraiwsToolStripMenuItem
        '
        Me.Tools_CheckIBANBanks_PeiraiwsToolStripMenuItem.Image = My.Resources.Resources.bankslogo_piraeus
        Me.Tools_CheckIBANBanks_PeiraiwsToolStripMenuItem.Name = "Tools_CheckIBANBanks_PeiraiwsToolStripMenuItem"
        Me.Tools_CheckIBANBanks_PeiraiwsToolStripMenuItem.Size = New System.Drawing.Size(279, 26)
        Me.Tools_CheckIBANBanks_PeiraiwsToolStripMenuItem.Text = "Τράπεζα Πειραιώς"
        Me.Tools_CheckIBANBanks_PeiraiwsToolStripMenuItem.ToolTipText = "Σύνδεση με Τράπεζα Πειραιώς"
        '
        'Tools_CheckIBANBanks_AlphaToolStripMenuItem
        '
        Me.Tools_CheckIBANBanks_AlphaToolStripMenuItem.Image = My.Resources.Resources.bankslogo_alpha
        Me.Tools_CheckIBANBanks_AlphaToolStripMenuItem.Name = "Tools_CheckIBANBanks_AlphaToolStripMenuItem"
        Me.Tools_CheckIBANBanks_AlphaToolStripMenuItem.Size = New System.Drawing.Size(279, 26)
        Me.Tools_CheckIBANBanks_AlphaToolStripMenuItem.Text = "Alpha Bank"
        Me.Tools_CheckIBANBanks_AlphaToolStripMenuItem.ToolTipText = "Σύνδεση με Alpha Bank"
        '
        'Tools_CheckIBANBanks_EurobankToolStripMenuItem
        '
        Me.Tools_CheckIBANBanks_EurobankToolStripMenuItem.Image = My.Resources.Resources.bankslogo_eurobank
        Me.Tools_CheckIBANBanks_EurobankToolStripMenuItem.Name = "Tools_CheckIBANBanks_EurobankToolStripMenuItem"
        Me.Tools_CheckIBANBanks_EurobankToolStripMenuItem.Size = New System.Drawing.Size(279, 26)
        Me.Tools_CheckIBANBanks_EurobankToolStripMenuItem.Text = "Eurobank"
        Me.Tools_CheckIBANBanks_EurobankToolStripMenuItem.ToolTipText = "Σύνδεση με Eurobank"
        '
        'Tools_CheckIBANBanks_AtticaToolStripMenuItem
        '
        Me.Tools_CheckIBANBanks_AtticaToolStripMenuItem.Image = My.Resources.Resources.bankslogo_attica
        Me.Tools_CheckIBANBanks_AtticaToolStripMenuItem.Name = "Tools_CheckIBANBanks_AtticaToolStripMenuItem"
        Me.Tools_CheckIBANBanks_AtticaToolStripMenuItem.Size = New System.Drawing.Size(279, 26)
        Me.Tools_CheckIBANBanks_AtticaToolStripMenuItem.Text = "Attica Bank"
        Me.Tools_CheckIBANBanks_AtticaToolStripMenuItem.ToolTipText = "Σύνδεση με Attica Bank"
        '
        'Main_DocumentsToolStripDropDownButton
        '
        Me.Main_DocumentsToolStripDropDownButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Main_DocumentsToolStripDropDownButton.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Documents_YDToolStripMenuItem, Me.Documents_ExousiodotisiToolStripMenuItem})
        Me.Main_DocumentsToolStripDropDownButton.Image = My.Resources.Resources.documents32
        Me.Main_DocumentsToolStripDropDownButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Main_DocumentsToolStripDropDownButton.Name = "Main_DocumentsToolStripDropDownButton"
        Me.Main_DocumentsToolStripDropDownButton.Size = New System.Drawing.Size(46, 36)
        Me.Main_DocumentsToolStripDropDownButton.Text = "ToolStripDropDownButton1"
        Me.Main_DocumentsToolStripDropDownButton.ToolTipText = "Συμπλήρωση εγγράφων"
        '
        'Documents_YDToolStripMenuItem
        '
        Me.Documents_YDToolStripMenuItem.Image = My.Resources.Resources.documents32
        Me.Documents_YDToolStripMenuItem.Name = "Documents_YDToolStripMenuItem"
        Me.Documents_YDToolStripMenuItem.Size = New System.Drawing.Size(302, 26)
        Me.Documents_YDToolStripMenuItem.Text = "Υπεύθυνη Δήλωση Ν. 1599/1986"
        '
        'Documents_ExousiodotisiToolStripMenuItem
        '
        Me.Documents_ExousiodotisiToolStripMenuItem.Image = My.Resources.Resources.documents32
        Me.Documents_ExousiodotisiToolStripMenuItem.Name = "Documents_ExousiodotisiToolStripMenuItem"
        Me.Documents_ExousiodotisiToolStripMenuItem.Size = New System.Drawing.Size(302, 26)
        Me.Documents_ExousiodotisiToolStripMenuItem.Text = "Εξουσιοδότηση"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 39)
        '
        'Main_ServicesToolStripDropDownButton
        '
        Me.Main_ServicesToolStripDropDownButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Main_ServicesToolStripDropDownButton.Image = My.Resources.Resources.webservices32
        Me.Main_ServicesToolStripDropDownButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Main_ServicesToolStripDropDownButton.Name = "Main_ServicesToolStripDropDownButton"
        Me.Main_ServicesToolStripDropDownButton.Size = New System.Drawing.Size(46, 36)
        Me.Main_ServicesToolStripDropDownButton.Text = "ToolStripDropDownButton1"
        Me.Main_ServicesToolStripDropDownButton.ToolTipText = "Υπηρεσίες"
        '
        'Main_BlogToolStripButton
        '
        Me.Main_BlogToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Main_BlogToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Main_BlogToolStripButton.Image = My.Resources.Resources.blog
        Me.Main_BlogToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Main_BlogToolStripButton.Name = "Main_BlogToolStripButton"
        Me.Main_BlogToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.Main_BlogToolStripButton.Text = "ToolStripButton1"
        Me.Main_BlogToolStripButton.ToolTipText = "Επισκεφθείτε το Blog μας"
        '
        'Main_WebpageToolStripButton
        '
        Me.Main_WebpageToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Main_WebpageToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Main_WebpageToolStripButton.Image = My.Resources.Resources.logo32
        Me.Main_WebpageToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Main_WebpageToolStripButton.Name = "Main_WebpageToolStripButton"
        Me.Main_WebpageToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.Main_WebpageToolStripButton.Text = "ToolStripButton1"
        Me.Main_WebpageToolStripButton.ToolTipText = "Επισκεφθείτε την ιστοσελίδα μας"
        '
        'Main_FacebookToolStripButton
        '
        Me.Main_FacebookToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Main_FacebookToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Main_FacebookToolStripButton.Image = My.Resources.Resources.facebook32
        Me.Main_FacebookToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Main_FacebookToolStripButton.Name = "Main_FacebookToolStripButton"
        Me.Main_FacebookToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.Main_FacebookToolStripButton.Text = "ToolStripButton1"
        Me.Main_FacebookToolStripButton.ToolTipText = "Επισκεφθείτε τη σελίδα μας στο Facebook"
        '
        'MainTotalsStatusStrip
        '
        Me.MainTotalsStatusStrip.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MainTotalsStatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TotalUsersToolStripStatusLabel})
        Me.MainTotalsStatusStrip.Location = New System.Drawing.Point(0, 471)
        Me.MainTotalsStatusStrip.Name = "MainTotalsStatusStrip"
        Me.MainTotalsStatusStrip.Size = New System.Drawing.Size(806, 25)
        Me.MainTotalsStatusStrip.TabIndex = 1
        Me.MainTotalsStatusStrip.Text = "StatusStrip1"
        '
        'TotalUsersToolStripStatusLabel
        '
        Me.TotalUsersToolStripStatusLabel.Name = "TotalUsersToolStripStatusLabel"
        Me.TotalUsersToolStripStatusLabel.Size = New System.Drawing.Size(153, 20)
        Me.TotalUsersToolStripStatusLabel.Text = "ToolStripStatusLabel1"
        '
        'MainTabControl
        '
        Me.MainTabControl.Controls.Add(Me.UsersTabPage)
        Me.MainTabControl.Controls.Add(Me.ChangesTabPage)
        Me.MainTabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainTabControl.ImageList = Me.MainImageList
        Me.MainTabControl.Location = New System.Drawing.Point(0, 39)
        Me.MainTabControl.Name = "MainTabControl"
        Me.MainTabControl.SelectedIndex = 0
        Me.MainTabControl.Size = New System.Drawing.Size(806, 432)
        Me.MainTabControl.TabIndex = 3
        '
        'UsersTabPage
        '
        Me.UsersTabPage.Controls.Add(Me.MainUsersListView)
        Me.UsersTabPage.Controls.Add(Me.UsersActionsToolStrip)
        Me.UsersTabPage.ImageIndex = 0
        Me.UsersTabPage.Location = New System.Drawing.Point(4, 25)
        Me.UsersTabPage.Name = "UsersTabPage"
        Me.UsersTabPage.Padding = New System.Windows.Forms.Padding(3)
        Me.UsersTabPage.Size = New System.Drawing.Size(798, 403)
        Me.UsersTabPage.TabIndex = 0
        Me.UsersTabPage.Text = "Χρήστες"
        Me.UsersTabPage.UseVisualStyleBackColor = True
        '
        'MainUsersListView
        '
        Me.MainUsersListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6})
        Me.MainUsersListView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainUsersListView.FullRowSelect = True
        Me.MainUsersListView.GridLines = True
        Me.MainUsersListView.Location = New System.Drawing.Point(3, 30)
        Me.MainUsersListView.Name = "MainUsersListView"
        Me.MainUsersListView.Size = New System.Drawing.Size(792, 370)
        Me.MainUsersListView.TabIndex = 3
        Me.MainUsersListView.UseCompatibleStateImageBehavior = False
        Me.MainUsersListView.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Index"
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Επώνυμο"
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Όνομα"
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Όνομα πατέρα"
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "ΑΦΜ"
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "ΑΜΚΑ"
        '
        'UsersActionsToolStrip
        '
        Me.UsersActionsToolStrip.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.UsersActionsToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UsersActions_AddToolStripButton, Me.UsersActions_EditToolStripButton, Me.UsersActions_DeleteToolStripButton, Me.ToolStripSeparator2, Me.UserActions_SearrchToolStripLabel, Me.UserActions_SearchToolStripTextBox, Me.UserActions_EraseSearchToolStripButton, Me.ToolStripSeparator7, Me.UserActions_ShowAllToolStripButton, Me.ToolStripSeparator9, Me.UserActions_TaxisnetMessagesToolStripButton})
        Me.UsersActionsToolStrip.Location = New System.Drawing.Point(3, 3)
        Me.UsersActionsToolStrip.Name = "UsersActionsToolStrip"
        Me.UsersActionsToolStrip.Size = New System.Drawing.Size(792, 27)
        Me.UsersActionsToolStrip.TabIndex = 0
        Me.UsersActionsToolStrip.Text = "ToolStrip1"
        '
        'UsersActions_AddToolStripButton
        '
        Me.UsersActions_AddToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.UsersActions_AddToolStripButton.Image = My.Resources.Resources.add16
        Me.UsersActions_AddToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.UsersActions_AddToolStripButton.Name = "UsersActions_AddToolStripButton"
        Me.UsersActions_AddToolStripButton.Size = New System.Drawing.Size(24, 24)
        Me.UsersActions_AddToolStripButton.Text = "ToolStripButton1"
        Me.UsersActions_AddToolStripButton.ToolTipText = "Προσθήκη χρήστη"
        '
        'UsersActions_EditToolStripButton
        '
        Me.UsersActions_EditToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.UsersActions_EditToolStripButton.Image = My.Resources.Resources.edit16
        Me.UsersActions_EditToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.UsersActions_EditToolStripButton.Name = "UsersActions_EditToolStripButton"
        Me.UsersActions_EditToolStripButton.Size = New System.Drawing.Size(24, 24)
        Me.UsersActions_EditToolStripButton.Text = "ToolStripButton2"
        Me.UsersActions_EditToolStripButton.ToolTipText = "Επεξεργασία στοιχείων χρήστη"
        '
        'UsersActions_DeleteToolStripButton
        '
        Me.UsersActions_DeleteToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.UsersActions_DeleteToolStripButton.Image = My.Resources.Resources.delete16
        Me.UsersActions_DeleteToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.UsersActions_DeleteToolStripButton.Name = "UsersActions_DeleteToolStripButton"
        Me.UsersActions_DeleteToolStripButton.Size = New System.Drawing.Size(24, 24)
        Me.UsersActions_DeleteToolStripButton.Text = "ToolStripButton3"
        Me.UsersActions_DeleteToolStripButton.ToolTipText = "Διαγραφή χρήστη"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 27)
        '
        'UserActions_SearrchToolStripLabel
        '
        Me.UserActions_SearrchToolStripLabel.Name = "UserActions_SearrchToolStripLabel"
        Me.UserActions_SearrchToolStripLabel.Size = New System.Drawing.Size(89, 24)
        Me.UserActions_SearrchToolStripLabel.Text = "Αναζήτηση:"
        '
        'UserActions_SearchToolStripTextBox
        '
        Me.UserActions_SearchToolStripTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.UserActions_SearchToolStripTextBox.Name = "UserActions_SearchToolStripTextBox"
        Me.UserActions_SearchToolStripTextBox.Size = New System.Drawing.Size(150, 27)
        Me.UserActions_SearchToolStripTextBox.TextBox.MinimumSize = New System.Drawing.Size(150, 0)
        Me.UserActions_SearchToolStripTextBox.ToolTipText = "Γράψτε το όνομα ή μέρος αυτού για αναζήτηση"
        '
        'UserActions_EraseSearchToolStripButton
        '
        Me.UserActions_EraseSearchToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.UserActions_EraseSearchToolStripButton.Image = My.Resources.Resources.clear16
        Me.UserActions_EraseSearchToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.UserActions_EraseSearchToolStripButton.Name = "UserActions_EraseSearchToolStripButton"
        Me.UserActions_EraseSearchToolStripButton.Size = New System.Drawing.Size(24, 24)
        Me.UserActions_EraseSearchToolStripButton.Text = "ToolStripButton1"
        Me.UserActions_EraseSearchToolStripButton.ToolTipText = "Καθαρισμός αναζήτησης"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 27)
        '
        'UserActions_ShowAllToolStripButton
        '
        Me.UserActions_ShowAllToolStripButton.CheckOnClick = True
        Me.UserActions_ShowAllToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.UserActions_ShowAllToolStripButton.Image = My.Resources.Resources.showall16
        Me.UserActions_ShowAllToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.UserActions_ShowAllToolStripButton.Name = "UserActions_ShowAllToolStripButton"
        Me.UserActions_ShowAllToolStripButton.Size = New System.Drawing.Size(24, 24)
        Me.UserActions_ShowAllToolStripButton.Text = "ToolStripButton1"
        Me.UserActions_ShowAllToolStripButton.ToolTipText = "Εμφάνιση όλων (ενεργών και ανενεργών)"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 27)
        '
        'UserActions_TaxisnetMessagesToolStripButton
        '
        Me.UserActions_TaxisnetMessagesToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.UserActions_TaxisnetMessagesToolStripButton.Image = My.Resources.Resources.mail16
        Me.UserActions_TaxisnetMessagesToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.UserActions_TaxisnetMessagesToolStripButton.Name = "UserActions_TaxisnetMessagesToolStripButton"
        Me.UserActions_TaxisnetMessagesToolStripButton.Size = New System.Drawing.Size(24, 24)
        Me.UserActions_TaxisnetMessagesToolStripButton.Text = "ToolStripButton1"
        Me.UserActions_TaxisnetMessagesToolStripButton.ToolTipText = "Έλεγχος για νέα μηνύματα στο Taxisnet"
        '
        'ChangesTabPage
        '
        Me.ChangesTabPage.Controls.Add(Me.ChangesRichTextBox)
        Me.ChangesTabPage.ImageIndex = 1
        Me.ChangesTabPage.Location = New System.Drawing.Point(4, 25)
        Me.ChangesTabPage.Name = "ChangesTabPage"
        Me.ChangesTabPage.Padding = New System.Windows.Forms.Padding(3)
        Me.ChangesTabPage.Size = New System.Drawing.Size(798, 403)
        Me.ChangesTabPage.TabIndex = 1
        Me.ChangesTabPage.Text = "Αλλαγές"
        Me.ChangesTabPage.UseVisualStyleBackColor = True
        '
        'ChangesRichTextBox
        '
        Me.ChangesRichTextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ChangesRichTextBox.Font = New System.Drawing.Font("Arial Narrow", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ChangesRichTextBox.Location = New System.Drawing.Point(3, 3)
        Me.ChangesRichTextBox.Name = "ChangesRichTextBox"
        Me.ChangesRichTextBox.Size = New System.Drawing.Size(792, 397)
        Me.ChangesRichTextBox.TabIndex = 0
        Me.ChangesRichTextBox.Text = ""
        '
        'MainImageList
        '
        Me.MainImageList.ImageStream = CType(resources.GetObject("MainImageList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.MainImageList.TransparentColor = System.Drawing.Color.Transparent
        Me.MainImageList.Images.SetKeyName(0, "users16.png")
        Me.MainImageList.Images.SetKeyName(1, "changes16.png")
        '
        'FormsPrintPreviewDialog
        '
        Me.FormsPrintPreviewDialog.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.FormsPrintPreviewDialog.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.FormsPrintPreviewDialog.ClientSize = New System.Drawing.Size(400, 300)
        Me.FormsPrintPreviewDialog.Enabled = True
        Me.FormsPrintPreviewDialog.Icon = CType(resources.GetObject("FormsPrintPreviewDialog.Icon"), System.Drawing.Icon)
        Me.FormsPrintPreviewDialog.Name = "FormsPrintPreviewDialog"
        Me.FormsPrintPreviewDialog.Visible = False
        '
        'FormsPrintDialog
        '
        Me.FormsPrintDialog.UseEXDialog = True
        '
        'MainWindow
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(806, 496)
        Me.Controls.Add(Me.MainTabControl)
        Me.Controls.Add(Me.MainTotalsStatusStrip)
        Me.Controls.Add(Me.MainActionsToolStrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "MainWindow"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form1"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MainActionsToolStrip.ResumeLayout(False)
        Me.MainActionsToolStrip.PerformLayout()
        Me.MainTotalsStatusStrip.ResumeLayout(False)
        Me.MainTotalsStatusStrip.PerformLayout()
        Me.MainTabControl.ResumeLayout(False)
        Me.UsersTabPage.ResumeLayout(False)
        Me.UsersTabPage.PerformLayout()
        Me.UsersActionsToolStrip.ResumeLayout(False)
        Me.UsersActionsToolStrip.PerformLayout()
        Me.ChangesTabPage.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MainActionsToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents MainTotalsStatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents TotalUsersToolStripStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents MainTabControl As System.Windows.Forms.TabControl
    Friend WithEvents UsersTabPage As System.Windows.Forms.TabPage
    Friend WithEvents MainUsersListView As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents UsersActionsToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents UsersActions_AddToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents UsersActions_EditToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents UsersActions_DeleteToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents Main_ToolsToolStripDropDownButton As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents Tools_CheckNumberToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Tools_DetaxToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Main_DocumentsToolStripDropDownButton As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents Documents_YDToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Documents_ExousiodotisiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintDocuments As System.Drawing.Printing.PrintDocument
    Friend WithEvents FormsPrintPreviewDialog As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents FormsPrintDialog As System.Windows.Forms.PrintDialog
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Main_ServicesToolStripDropDownButton As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents MainImageList As System.Windows.Forms.ImageList
    Friend WithEvents UpdateBackgroundWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents UpdateTimer As System.Windows.Forms.Timer
    Friend WithEvents Main_FacebookToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents Main_WebpageToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents UserActions_SearrchToolStripLabel As System.Windows.Forms.ToolStripLabel
    Friend WithEvents UserActions_SearchToolStripTextBox As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents UserActions_EraseSearchToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Tools_AFMSearchToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Tools_TKSearchToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents UserActions_ShowAllToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents UserActions_TaxisnetMessagesToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ChangesTabPage As System.Windows.Forms.TabPage
    Friend WithEvents ChangesRichTextBox As System.Windows.Forms.RichTextBox
    Friend WithEvents Tools_CheckIBANBanksToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Tools_CheckIBANBanks_EthnikiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Tools_CheckIBANBanks_PeiraiwsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Tools_CheckIBANBanks_AlphaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Tools_CheckIBANBanks_EurobankToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Tools_CheckIBANBanks_AtticaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Tools_InsertClientsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Main_BlogToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents GetInfoFromAMKAToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
