<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserEdit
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UserEdit))
        Me.UserEditTabControl = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.UserDisabledCheckBox = New System.Windows.Forms.CheckBox()
        Me.UserAMKASizigouTextBox = New System.Windows.Forms.TextBox()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.UserIBANTextBox = New System.Windows.Forms.TextBox()
        Me.UserAMDIASTextBox = New System.Windows.Forms.TextBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.UserAMOGATextBox = New System.Windows.Forms.TextBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.ClearIDDateButton = New System.Windows.Forms.Button()
        Me.ClearBirthDateButton = New System.Windows.Forms.Button()
        Me.UserAMOAEETextBox = New System.Windows.Forms.TextBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.UserAMIKATextBox = New System.Windows.Forms.TextBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.UserAMKATextBox = New System.Windows.Forms.TextBox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.UserOnomaSizigouTextBox = New System.Windows.Forms.TextBox()
        Me.UserEponimoSizigouTextBox = New System.Windows.Forms.TextBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.UserAFMSizigouTextBox = New System.Windows.Forms.TextBox()
        Me.UserDOYTextBox = New System.Windows.Forms.TextBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.UserEmailTextBox = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.UserKinitoTextBox = New System.Windows.Forms.TextBox()
        Me.UserEidosTautotitasComboBox = New System.Windows.Forms.ComboBox()
        Me.UserHmerominiaEkdosisDateTimePicker = New System.Windows.Forms.DateTimePicker()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.UserEkdousaArxiTextBox = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.UserADTTextBox = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.UserHmerominiaGennisisDateTimePicker = New System.Windows.Forms.DateTimePicker()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.UserToposGennisisTextBox = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.UserOnomaMiterasTextBox = New System.Windows.Forms.TextBox()
        Me.UserEponimoMiterasTextBox = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.UserOnomaPateraTextBox = New System.Windows.Forms.TextBox()
        Me.UserEponimoPateraTextBox = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.UserOnomaTextBox = New System.Windows.Forms.TextBox()
        Me.UserEponimoTextBox = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.UserAFMTextBox = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.UserKatoikiaEksoterikoXoraTextBox = New System.Windows.Forms.TextBox()
        Me.UserKatoikiaEksoterikoPoliTextBox = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.UserKatoikiaEksoterikoCheckBox = New System.Windows.Forms.CheckBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.UserKatoikiaStatheroTextBox = New System.Windows.Forms.TextBox()
        Me.UserKatoikiaPoliTextBox = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.UserKatoikiaTKTextBox = New System.Windows.Forms.TextBox()
        Me.UserKatoikiaPerioxiTextBox = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.UserKatoikiaArithmosTextBox = New System.Windows.Forms.TextBox()
        Me.UserKatoikiaOdosTextBox = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.ClearBusinessStartDateButton = New System.Windows.Forms.Button()
        Me.UserEpagelmaEnarxiDateTimePicker = New System.Windows.Forms.DateTimePicker()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.UserEpagelmaPerigrafiTextBox = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.UserEpagelmaStatheroTextBox = New System.Windows.Forms.TextBox()
        Me.UserEpagelmaPoliTextBox = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.UserEpagelmaTKTextBox = New System.Windows.Forms.TextBox()
        Me.UserEpagelmaPerioxiTextBox = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.UserEpagelmaArithmosTextBox = New System.Windows.Forms.TextBox()
        Me.UserEpagelmaOdosTextBox = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.UserOAEDKleidarithmosTextBox = New System.Windows.Forms.TextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.UserOAEDShowPassButton = New System.Windows.Forms.Button()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.UserOAEDPasswordTextBox = New System.Windows.Forms.TextBox()
        Me.UserOAEDUsernameTextBox = New System.Windows.Forms.TextBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.UserKEAO2TameioComboBox = New System.Windows.Forms.ComboBox()
        Me.UserKEAO2KleidarithmosTextBox = New System.Windows.Forms.TextBox()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.UserKEAO2ShowPassButton = New System.Windows.Forms.Button()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.UserKEAO2PasswordTextBox = New System.Windows.Forms.TextBox()
        Me.UserKEAO2UsernameTextBox = New System.Windows.Forms.TextBox()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.UserKEAO1TameioComboBox = New System.Windows.Forms.ComboBox()
        Me.UserKEAO1KleidarithmosTextBox = New System.Windows.Forms.TextBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.UserKEAO1ShowPassButton = New System.Windows.Forms.Button()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.UserKEAO1PasswordTextBox = New System.Windows.Forms.TextBox()
        Me.UserKEAO1UsernameTextBox = New System.Windows.Forms.TextBox()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.UserGEMIKleidarithmosTextBox = New System.Windows.Forms.TextBox()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.UserGEMIShowPassButton = New System.Windows.Forms.Button()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.UserGEMIPasswordTextBox = New System.Windows.Forms.TextBox()
        Me.UserGEMIUsernameTextBox = New System.Windows.Forms.TextBox()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.UserEpimelitirioKleidarithmosTextBox = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.UserEpimelitirioShowPassButton = New System.Windows.Forms.Button()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.UserEpimelitirioPasswordTextBox = New System.Windows.Forms.TextBox()
        Me.UserEpimelitirioUsernameTextBox = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.UserIKAKleidarithmosTextBox = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.UserIKAShowPassButton = New System.Windows.Forms.Button()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.UserIKAPasswordTextBox = New System.Windows.Forms.TextBox()
        Me.UserIKAUsernameTextBox = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.UserTaxisKleidarithmosTextBox = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.UserTaxisShowPassButton = New System.Windows.Forms.Button()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.UserTaxisPasswordTextBox = New System.Windows.Forms.TextBox()
        Me.UserTaxisUsernameTextBox = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.UserOAEEKleidarithmosTextBox = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.UserOAEEShowPassButton = New System.Windows.Forms.Button()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.UserOAEEPasswordTextBox = New System.Windows.Forms.TextBox()
        Me.UserOAEEUsernameTextBox = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.UserERMISKleidarithmosTextBox = New System.Windows.Forms.TextBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.UserERMISShowPassButton = New System.Windows.Forms.Button()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.UserERMISPasswordTextBox = New System.Windows.Forms.TextBox()
        Me.UserERMISUsernameTextBox = New System.Windows.Forms.TextBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.UserDimosKleidarithmosTextBox = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.UserDimosShowPassButton = New System.Windows.Forms.Button()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.UserDimosPasswordTextBox = New System.Windows.Forms.TextBox()
        Me.UserDimosUsernameTextBox = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.UserImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.ToolsToolStrip = New System.Windows.Forms.ToolStrip()
        Me.AddFromGPPSToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ClearToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.Cancel = New System.Windows.Forms.Button()
        Me.OK = New System.Windows.Forms.Button()
        Me.UserEditTabControl.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.ToolsToolStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'UserEditTabControl
        '
        Me.UserEditTabControl.Controls.Add(Me.TabPage1)
        Me.UserEditTabControl.Controls.Add(Me.TabPage2)
        Me.UserEditTabControl.Controls.Add(Me.TabPage3)
        Me.UserEditTabControl.Controls.Add(Me.TabPage4)
        Me.UserEditTabControl.Controls.Add(Me.TabPage5)
        Me.UserEditTabControl.Dock = System.Windows.Forms.DockStyle.Top
        Me.UserEditTabControl.ImageList = Me.UserImageList
        Me.UserEditTabControl.Location = New System.Drawing.Point(0, 27)
        Me.UserEditTabControl.Margin = New System.Windows.Forms.Padding(4)
        Me.UserEditTabControl.Name = "UserEditTabControl"
        Me.UserEditTabControl.SelectedIndex = 0
        Me.UserEditTabControl.Size = New System.Drawing.Size(869, 613)
        Me.UserEditTabControl.TabIndex = 7
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.UserDisabledCheckBox)
        Me.TabPage1.Controls.Add(Me.UserAMKASizigouTextBox)
        Me.TabPage1.Controls.Add(Me.Label69)
        Me.TabPage1.Controls.Add(Me.Label68)
        Me.TabPage1.Controls.Add(Me.UserIBANTextBox)
        Me.TabPage1.Controls.Add(Me.UserAMDIASTextBox)
        Me.TabPage1.Controls.Add(Me.Label61)
        Me.TabPage1.Controls.Add(Me.UserAMOGATextBox)
        Me.TabPage1.Controls.Add(Me.Label60)
        Me.TabPage1.Controls.Add(Me.ClearIDDateButton)
        Me.TabPage1.Controls.Add(Me.ClearBirthDateButton)
        Me.TabPage1.Controls.Add(Me.UserAMOAEETextBox)
        Me.TabPage1.Controls.Add(Me.Label59)
        Me.TabPage1.Controls.Add(Me.UserAMIKATextBox)
        Me.TabPage1.Controls.Add(Me.Label57)
        Me.TabPage1.Controls.Add(Me.UserAMKATextBox)
        Me.TabPage1.Controls.Add(Me.Label58)
        Me.TabPage1.Controls.Add(Me.Label55)
        Me.TabPage1.Controls.Add(Me.UserOnomaSizigouTextBox)
        Me.TabPage1.Controls.Add(Me.UserEponimoSizigouTextBox)
        Me.TabPage1.Controls.Add(Me.Label56)
        Me.TabPage1.Controls.Add(Me.Label54)
        Me.TabPage1.Controls.Add(Me.UserAFMSizigouTextBox)
        Me.TabPage1.Controls.Add(Me.UserDOYTextBox)
        Me.TabPage1.Controls.Add(Me.Label53)
        Me.TabPage1.Controls.Add(Me.Label16)
        Me.TabPage1.Controls.Add(Me.UserEmailTextBox)
        Me.TabPage1.Controls.Add(Me.Label14)
        Me.TabPage1.Controls.Add(Me.UserKinitoTextBox)
        Me.TabPage1.Controls.Add(Me.UserEidosTautotitasComboBox)
        Me.TabPage1.Controls.Add(Me.UserHmerominiaEkdosisDateTimePicker)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.UserEkdousaArxiTextBox)
        Me.TabPage1.Controls.Add(Me.Label13)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.UserADTTextBox)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.UserHmerominiaGennisisDateTimePicker)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.UserToposGennisisTextBox)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.UserOnomaMiterasTextBox)
        Me.TabPage1.Controls.Add(Me.UserEponimoMiterasTextBox)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.UserOnomaPateraTextBox)
        Me.TabPage1.Controls.Add(Me.UserEponimoPateraTextBox)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.UserOnomaTextBox)
        Me.TabPage1.Controls.Add(Me.UserEponimoTextBox)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.UserAFMTextBox)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.ImageIndex = 0
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage1.Size = New System.Drawing.Size(861, 584)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Βασικά Στοιχεία"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'UserDisabledCheckBox
        '
        Me.UserDisabledCheckBox.AutoSize = True
        Me.UserDisabledCheckBox.Location = New System.Drawing.Point(529, 20)
        Me.UserDisabledCheckBox.Name = "UserDisabledCheckBox"
        Me.UserDisabledCheckBox.Size = New System.Drawing.Size(141, 21)
        Me.UserDisabledCheckBox.TabIndex = 61
        Me.UserDisabledCheckBox.Text = "Ενεργός χρήστης"
        Me.UserDisabledCheckBox.UseVisualStyleBackColor = True
        '
        'UserAMKASizigouTextBox
        '
        Me.UserAMKASizigouTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.UserAMKASizigouTextBox.Location = New System.Drawing.Point(530, 308)
        Me.UserAMKASizigouTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserAMKASizigouTextBox.MaxLength = 11
        Me.UserAMKASizigouTextBox.Name = "UserAMKASizigouTextBox"
        Me.UserAMKASizigouTextBox.Size = New System.Drawing.Size(199, 22)
        Me.UserAMKASizigouTextBox.TabIndex = 59
        '
        'Label69
        '
        Me.Label69.Location = New System.Drawing.Point(373, 309)
        Me.Label69.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(148, 21)
        Me.Label69.TabIndex = 60
        Me.Label69.Text = "A.M.K.A. συζύγου:"
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label68
        '
        Me.Label68.Location = New System.Drawing.Point(378, 461)
        Me.Label68.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(148, 21)
        Me.Label68.TabIndex = 58
        Me.Label68.Text = "IBAN τράπεζας:"
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UserIBANTextBox
        '
        Me.UserIBANTextBox.Location = New System.Drawing.Point(534, 459)
        Me.UserIBANTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserIBANTextBox.Name = "UserIBANTextBox"
        Me.UserIBANTextBox.Size = New System.Drawing.Size(199, 22)
        Me.UserIBANTextBox.TabIndex = 57
        '
        'UserAMDIASTextBox
        '
        Me.UserAMDIASTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.UserAMDIASTextBox.Location = New System.Drawing.Point(534, 424)
        Me.UserAMDIASTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserAMDIASTextBox.Name = "UserAMDIASTextBox"
        Me.UserAMDIASTextBox.Size = New System.Drawing.Size(199, 22)
        Me.UserAMDIASTextBox.TabIndex = 19
        '
        'Label61
        '
        Me.Label61.Location = New System.Drawing.Point(378, 425)
        Me.Label61.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(148, 21)
        Me.Label61.TabIndex = 56
        Me.Label61.Text = "Α.Μ. ΔΙΑΣ:"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UserAMOGATextBox
        '
        Me.UserAMOGATextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.UserAMOGATextBox.Location = New System.Drawing.Point(170, 461)
        Me.UserAMOGATextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserAMOGATextBox.Name = "UserAMOGATextBox"
        Me.UserAMOGATextBox.Size = New System.Drawing.Size(199, 22)
        Me.UserAMOGATextBox.TabIndex = 20
        '
        'Label60
        '
        Me.Label60.Location = New System.Drawing.Point(14, 461)
        Me.Label60.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(148, 21)
        Me.Label60.TabIndex = 54
        Me.Label60.Text = "Α.Μ. Ο.Γ.Α.:"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ClearIDDateButton
        '
        Me.ClearIDDateButton.Image = CType(resources.GetObject("ClearIDDateButton.Image"), System.Drawing.Image)
        Me.ClearIDDateButton.Location = New System.Drawing.Point(336, 236)
        Me.ClearIDDateButton.Margin = New System.Windows.Forms.Padding(4)
        Me.ClearIDDateButton.Name = "ClearIDDateButton"
        Me.ClearIDDateButton.Size = New System.Drawing.Size(27, 25)
        Me.ClearIDDateButton.TabIndex = 53
        Me.ClearIDDateButton.UseVisualStyleBackColor = True
        '
        'ClearBirthDateButton
        '
        Me.ClearBirthDateButton.Image = CType(resources.GetObject("ClearBirthDateButton.Image"), System.Drawing.Image)
        Me.ClearBirthDateButton.Location = New System.Drawing.Point(336, 161)
        Me.ClearBirthDateButton.Margin = New System.Windows.Forms.Padding(4)
        Me.ClearBirthDateButton.Name = "ClearBirthDateButton"
        Me.ClearBirthDateButton.Size = New System.Drawing.Size(27, 25)
        Me.ClearBirthDateButton.TabIndex = 52
        Me.ClearBirthDateButton.UseVisualStyleBackColor = True
        '
        'UserAMOAEETextBox
        '
        Me.UserAMOAEETextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.UserAMOAEETextBox.Location = New System.Drawing.Point(532, 387)
        Me.UserAMOAEETextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserAMOAEETextBox.Name = "UserAMOAEETextBox"
        Me.UserAMOAEETextBox.Size = New System.Drawing.Size(199, 22)
        Me.UserAMOAEETextBox.TabIndex = 17
        '
        'Label59
        '
        Me.Label59.Location = New System.Drawing.Point(376, 391)
        Me.Label59.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(148, 21)
        Me.Label59.TabIndex = 50
        Me.Label59.Text = "Α.Μ. Ο.Α.Ε.Ε.:"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UserAMIKATextBox
        '
        Me.UserAMIKATextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.UserAMIKATextBox.Location = New System.Drawing.Point(168, 424)
        Me.UserAMIKATextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserAMIKATextBox.Name = "UserAMIKATextBox"
        Me.UserAMIKATextBox.Size = New System.Drawing.Size(199, 22)
        Me.UserAMIKATextBox.TabIndex = 18
        '
        'Label57
        '
        Me.Label57.Location = New System.Drawing.Point(12, 424)
        Me.Label57.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(148, 21)
        Me.Label57.TabIndex = 48
        Me.Label57.Text = "A.M. Ι.Κ.Α.:"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UserAMKATextBox
        '
        Me.UserAMKATextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.UserAMKATextBox.Location = New System.Drawing.Point(529, 272)
        Me.UserAMKATextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserAMKATextBox.MaxLength = 11
        Me.UserAMKATextBox.Name = "UserAMKATextBox"
        Me.UserAMKATextBox.Size = New System.Drawing.Size(199, 22)
        Me.UserAMKATextBox.TabIndex = 16
        '
        'Label58
        '
        Me.Label58.Location = New System.Drawing.Point(372, 273)
        Me.Label58.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(148, 21)
        Me.Label58.TabIndex = 46
        Me.Label58.Text = "A.M.K.A.:"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label55
        '
        Me.Label55.Location = New System.Drawing.Point(376, 353)
        Me.Label55.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(148, 21)
        Me.Label55.TabIndex = 45
        Me.Label55.Text = "Όνομα συζύγου:"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UserOnomaSizigouTextBox
        '
        Me.UserOnomaSizigouTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.UserOnomaSizigouTextBox.Location = New System.Drawing.Point(532, 349)
        Me.UserOnomaSizigouTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserOnomaSizigouTextBox.Name = "UserOnomaSizigouTextBox"
        Me.UserOnomaSizigouTextBox.Size = New System.Drawing.Size(199, 22)
        Me.UserOnomaSizigouTextBox.TabIndex = 15
        '
        'UserEponimoSizigouTextBox
        '
        Me.UserEponimoSizigouTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.UserEponimoSizigouTextBox.Location = New System.Drawing.Point(168, 349)
        Me.UserEponimoSizigouTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserEponimoSizigouTextBox.Name = "UserEponimoSizigouTextBox"
        Me.UserEponimoSizigouTextBox.Size = New System.Drawing.Size(199, 22)
        Me.UserEponimoSizigouTextBox.TabIndex = 14
        '
        'Label56
        '
        Me.Label56.Location = New System.Drawing.Point(14, 350)
        Me.Label56.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(148, 21)
        Me.Label56.TabIndex = 42
        Me.Label56.Text = "Επώνυμο συζύγου:"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label54
        '
        Me.Label54.Location = New System.Drawing.Point(9, 313)
        Me.Label54.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(148, 21)
        Me.Label54.TabIndex = 41
        Me.Label54.Text = "ΑΦΜ συζύγου:"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UserAFMSizigouTextBox
        '
        Me.UserAFMSizigouTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.UserAFMSizigouTextBox.Location = New System.Drawing.Point(165, 309)
        Me.UserAFMSizigouTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserAFMSizigouTextBox.MaxLength = 9
        Me.UserAFMSizigouTextBox.Name = "UserAFMSizigouTextBox"
        Me.UserAFMSizigouTextBox.Size = New System.Drawing.Size(85, 22)
        Me.UserAFMSizigouTextBox.TabIndex = 13
        '
        'UserDOYTextBox
        '
        Me.UserDOYTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.UserDOYTextBox.Location = New System.Drawing.Point(165, 273)
        Me.UserDOYTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserDOYTextBox.Name = "UserDOYTextBox"
        Me.UserDOYTextBox.Size = New System.Drawing.Size(199, 22)
        Me.UserDOYTextBox.TabIndex = 12
        '
        'Label53
        '
        Me.Label53.Location = New System.Drawing.Point(9, 277)
        Me.Label53.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(148, 21)
        Me.Label53.TabIndex = 38
        Me.Label53.Text = "Αρμόδια Δ.Ο.Υ.:"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(375, 513)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(148, 21)
        Me.Label16.TabIndex = 37
        Me.Label16.Text = "email:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UserEmailTextBox
        '
        Me.UserEmailTextBox.Location = New System.Drawing.Point(531, 511)
        Me.UserEmailTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserEmailTextBox.Name = "UserEmailTextBox"
        Me.UserEmailTextBox.Size = New System.Drawing.Size(199, 22)
        Me.UserEmailTextBox.TabIndex = 22
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(11, 516)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(148, 21)
        Me.Label14.TabIndex = 33
        Me.Label14.Text = "Κινητό τηλ΄.:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UserKinitoTextBox
        '
        Me.UserKinitoTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.UserKinitoTextBox.Location = New System.Drawing.Point(167, 513)
        Me.UserKinitoTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserKinitoTextBox.MaxLength = 10
        Me.UserKinitoTextBox.Name = "UserKinitoTextBox"
        Me.UserKinitoTextBox.Size = New System.Drawing.Size(199, 22)
        Me.UserKinitoTextBox.TabIndex = 21
        '
        'UserEidosTautotitasComboBox
        '
        Me.UserEidosTautotitasComboBox.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.UserEidosTautotitasComboBox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.UserEidosTautotitasComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.UserEidosTautotitasComboBox.FormattingEnabled = True
        Me.UserEidosTautotitasComboBox.Items.AddRange(New Object() {"ΑΤ - Ταυτότητα", "ΔΙ - Διαβατήριο", "ΕΑ - Ελληνικής Αστυνομίας", "ΕΣ - Ελληνικού Στρατού", "ΛΙ - Λιμενικού Σώματος", "ΠΝ - Πολεμικού Ναυτικού", "ΠΑ - Πολεμικής Αεροπορίας", "ΠΣ - Πυροσβεστικού Σώματος", "ΚΑ - Κέντρου Αλλοδαπών", "ΕΔΤ - Πολιτικός Πρόσφυγας", "ΕΕ - Ταυτότητα ΕΕ", "ΧΤ - Χωρίς Ταυτότητα (Ανήλικοι)", "ΕΙΔ - Δελτίο Πολιτικού Πρόσφυγα", "Άδεια Παραμονής Πρόσφυγα", "Ειδικό Δελτίο Πρόσφυγα Ανθρωπιστικού Καθεστώτος", "Εντολέας ΦΠ", "Ταυτότητα Ανθυγενή (Ν.139/1975)", "Ταυτότητα Ομογενούς"})
        Me.UserEidosTautotitasComboBox.Location = New System.Drawing.Point(165, 198)
        Me.UserEidosTautotitasComboBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserEidosTautotitasComboBox.Name = "UserEidosTautotitasComboBox"
        Me.UserEidosTautotitasComboBox.Size = New System.Drawing.Size(199, 24)
        Me.UserEidosTautotitasComboBox.TabIndex = 8
        '
        'UserHmerominiaEkdosisDateTimePicker
        '
        Me.UserHmerominiaEkdosisDateTimePicker.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.UserHmerominiaEkdosisDateTimePicker.Location = New System.Drawing.Point(165, 236)
        Me.UserHmerominiaEkdosisDateTimePicker.Margin = New System.Windows.Forms.Padding(4)
        Me.UserHmerominiaEkdosisDateTimePicker.MaxDate = New Date(2100, 12, 31, 0, 0, 0, 0)
        Me.UserHmerominiaEkdosisDateTimePicker.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.UserHmerominiaEkdosisDateTimePicker.Name = "UserHmerominiaEkdosisDateTimePicker"
        Me.UserHmerominiaEkdosisDateTimePicker.Size = New System.Drawing.Size(161, 22)
        Me.UserHmerominiaEkdosisDateTimePicker.TabIndex = 10
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(373, 240)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(148, 21)
        Me.Label12.TabIndex = 27
        Me.Label12.Text = "Εκδούσα αρχή:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UserEkdousaArxiTextBox
        '
        Me.UserEkdousaArxiTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.UserEkdousaArxiTextBox.Location = New System.Drawing.Point(529, 236)
        Me.UserEkdousaArxiTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserEkdousaArxiTextBox.Name = "UserEkdousaArxiTextBox"
        Me.UserEkdousaArxiTextBox.Size = New System.Drawing.Size(199, 22)
        Me.UserEkdousaArxiTextBox.TabIndex = 11
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(9, 239)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(148, 21)
        Me.Label13.TabIndex = 24
        Me.Label13.Text = "Ημερ. έκδοσης"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(373, 203)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(148, 21)
        Me.Label10.TabIndex = 23
        Me.Label10.Text = "Α.Δ.Τ.:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UserADTTextBox
        '
        Me.UserADTTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.UserADTTextBox.Location = New System.Drawing.Point(529, 199)
        Me.UserADTTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserADTTextBox.Name = "UserADTTextBox"
        Me.UserADTTextBox.Size = New System.Drawing.Size(199, 22)
        Me.UserADTTextBox.TabIndex = 9
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(8, 201)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(148, 21)
        Me.Label11.TabIndex = 20
        Me.Label11.Text = "Είδος Ταυτότητας:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UserHmerominiaGennisisDateTimePicker
        '
        Me.UserHmerominiaGennisisDateTimePicker.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.UserHmerominiaGennisisDateTimePicker.Location = New System.Drawing.Point(165, 162)
        Me.UserHmerominiaGennisisDateTimePicker.Margin = New System.Windows.Forms.Padding(4)
        Me.UserHmerominiaGennisisDateTimePicker.MaxDate = New Date(2100, 12, 31, 0, 0, 0, 0)
        Me.UserHmerominiaGennisisDateTimePicker.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.UserHmerominiaGennisisDateTimePicker.Name = "UserHmerominiaGennisisDateTimePicker"
        Me.UserHmerominiaGennisisDateTimePicker.Size = New System.Drawing.Size(161, 22)
        Me.UserHmerominiaGennisisDateTimePicker.TabIndex = 6
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(373, 166)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(148, 21)
        Me.Label8.TabIndex = 18
        Me.Label8.Text = "Τόπος γέννησης:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UserToposGennisisTextBox
        '
        Me.UserToposGennisisTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.UserToposGennisisTextBox.Location = New System.Drawing.Point(529, 162)
        Me.UserToposGennisisTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserToposGennisisTextBox.Name = "UserToposGennisisTextBox"
        Me.UserToposGennisisTextBox.Size = New System.Drawing.Size(199, 22)
        Me.UserToposGennisisTextBox.TabIndex = 7
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(11, 164)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(148, 21)
        Me.Label9.TabIndex = 15
        Me.Label9.Text = "Ημερ/νία γέννησης:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(373, 126)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(148, 21)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "Όνομα μητέρας:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UserOnomaMiterasTextBox
        '
        Me.UserOnomaMiterasTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.UserOnomaMiterasTextBox.Location = New System.Drawing.Point(529, 126)
        Me.UserOnomaMiterasTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserOnomaMiterasTextBox.Name = "UserOnomaMiterasTextBox"
        Me.UserOnomaMiterasTextBox.Size = New System.Drawing.Size(199, 22)
        Me.UserOnomaMiterasTextBox.TabIndex = 5
        '
        'UserEponimoMiterasTextBox
        '
        Me.UserEponimoMiterasTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.UserEponimoMiterasTextBox.Location = New System.Drawing.Point(165, 126)
        Me.UserEponimoMiterasTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserEponimoMiterasTextBox.Name = "UserEponimoMiterasTextBox"
        Me.UserEponimoMiterasTextBox.Size = New System.Drawing.Size(199, 22)
        Me.UserEponimoMiterasTextBox.TabIndex = 4
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(9, 129)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(148, 21)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "Επώνυμο μητέρας:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(373, 92)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(148, 21)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Όνομα πατέρα:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UserOnomaPateraTextBox
        '
        Me.UserOnomaPateraTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.UserOnomaPateraTextBox.Location = New System.Drawing.Point(529, 89)
        Me.UserOnomaPateraTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserOnomaPateraTextBox.Name = "UserOnomaPateraTextBox"
        Me.UserOnomaPateraTextBox.Size = New System.Drawing.Size(199, 22)
        Me.UserOnomaPateraTextBox.TabIndex = 3
        '
        'UserEponimoPateraTextBox
        '
        Me.UserEponimoPateraTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.UserEponimoPateraTextBox.Location = New System.Drawing.Point(165, 89)
        Me.UserEponimoPateraTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserEponimoPateraTextBox.Name = "UserEponimoPateraTextBox"
        Me.UserEponimoPateraTextBox.Size = New System.Drawing.Size(199, 22)
        Me.UserEponimoPateraTextBox.TabIndex = 2
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(9, 92)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(148, 21)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "Επώνυμο πατέρα:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(373, 54)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(148, 21)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Όνομα:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UserOnomaTextBox
        '
        Me.UserOnomaTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.UserOnomaTextBox.Location = New System.Drawing.Point(529, 52)
        Me.UserOnomaTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserOnomaTextBox.Name = "UserOnomaTextBox"
        Me.UserOnomaTextBox.Size = New System.Drawing.Size(199, 22)
        Me.UserOnomaTextBox.TabIndex = 1
        '
        'UserEponimoTextBox
        '
        Me.UserEponimoTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.UserEponimoTextBox.Location = New System.Drawing.Point(165, 55)
        Me.UserEponimoTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserEponimoTextBox.Name = "UserEponimoTextBox"
        Me.UserEponimoTextBox.Size = New System.Drawing.Size(199, 22)
        Me.UserEponimoTextBox.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label2.Location = New System.Drawing.Point(9, 55)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(148, 21)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Επώνυμο:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UserAFMTextBox
        '
        Me.UserAFMTextBox.Location = New System.Drawing.Point(165, 20)
        Me.UserAFMTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserAFMTextBox.MaxLength = 9
        Me.UserAFMTextBox.Name = "UserAFMTextBox"
        Me.UserAFMTextBox.Size = New System.Drawing.Size(81, 22)
        Me.UserAFMTextBox.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label1.Location = New System.Drawing.Point(9, 20)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(148, 21)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "ΑΦΜ:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Label20)
        Me.TabPage2.Controls.Add(Me.UserKatoikiaEksoterikoXoraTextBox)
        Me.TabPage2.Controls.Add(Me.UserKatoikiaEksoterikoPoliTextBox)
        Me.TabPage2.Controls.Add(Me.Label21)
        Me.TabPage2.Controls.Add(Me.UserKatoikiaEksoterikoCheckBox)
        Me.TabPage2.Controls.Add(Me.Label18)
        Me.TabPage2.Controls.Add(Me.UserKatoikiaStatheroTextBox)
        Me.TabPage2.Controls.Add(Me.UserKatoikiaPoliTextBox)
        Me.TabPage2.Controls.Add(Me.Label19)
        Me.TabPage2.Controls.Add(Me.Label15)
        Me.TabPage2.Controls.Add(Me.UserKatoikiaTKTextBox)
        Me.TabPage2.Controls.Add(Me.UserKatoikiaPerioxiTextBox)
        Me.TabPage2.Controls.Add(Me.Label17)
        Me.TabPage2.Controls.Add(Me.Label22)
        Me.TabPage2.Controls.Add(Me.UserKatoikiaArithmosTextBox)
        Me.TabPage2.Controls.Add(Me.UserKatoikiaOdosTextBox)
        Me.TabPage2.Controls.Add(Me.Label23)
        Me.TabPage2.ImageIndex = 1
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage2.Size = New System.Drawing.Size(861, 584)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Κατοικία"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(373, 154)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(148, 21)
        Me.Label20.TabIndex = 33
        Me.Label20.Text = "Χώρα:"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UserKatoikiaEksoterikoXoraTextBox
        '
        Me.UserKatoikiaEksoterikoXoraTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.UserKatoikiaEksoterikoXoraTextBox.Location = New System.Drawing.Point(529, 151)
        Me.UserKatoikiaEksoterikoXoraTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserKatoikiaEksoterikoXoraTextBox.Name = "UserKatoikiaEksoterikoXoraTextBox"
        Me.UserKatoikiaEksoterikoXoraTextBox.Size = New System.Drawing.Size(199, 22)
        Me.UserKatoikiaEksoterikoXoraTextBox.TabIndex = 7
        '
        'UserKatoikiaEksoterikoPoliTextBox
        '
        Me.UserKatoikiaEksoterikoPoliTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.UserKatoikiaEksoterikoPoliTextBox.Location = New System.Drawing.Point(165, 154)
        Me.UserKatoikiaEksoterikoPoliTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserKatoikiaEksoterikoPoliTextBox.Name = "UserKatoikiaEksoterikoPoliTextBox"
        Me.UserKatoikiaEksoterikoPoliTextBox.Size = New System.Drawing.Size(199, 22)
        Me.UserKatoikiaEksoterikoPoliTextBox.TabIndex = 6
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(9, 155)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(148, 21)
        Me.Label21.TabIndex = 30
        Me.Label21.Text = "Πόλη:"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UserKatoikiaEksoterikoCheckBox
        '
        Me.UserKatoikiaEksoterikoCheckBox.AutoSize = True
        Me.UserKatoikiaEksoterikoCheckBox.Location = New System.Drawing.Point(13, 126)
        Me.UserKatoikiaEksoterikoCheckBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserKatoikiaEksoterikoCheckBox.Name = "UserKatoikiaEksoterikoCheckBox"
        Me.UserKatoikiaEksoterikoCheckBox.Size = New System.Drawing.Size(163, 21)
        Me.UserKatoikiaEksoterikoCheckBox.TabIndex = 29
        Me.UserKatoikiaEksoterikoCheckBox.Text = "Κάτοικος εξωτερικού"
        Me.UserKatoikiaEksoterikoCheckBox.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(373, 82)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(148, 21)
        Me.Label18.TabIndex = 26
        Me.Label18.Text = "Σταθερό τηλ.:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UserKatoikiaStatheroTextBox
        '
        Me.UserKatoikiaStatheroTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.UserKatoikiaStatheroTextBox.Location = New System.Drawing.Point(529, 84)
        Me.UserKatoikiaStatheroTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserKatoikiaStatheroTextBox.MaxLength = 10
        Me.UserKatoikiaStatheroTextBox.Name = "UserKatoikiaStatheroTextBox"
        Me.UserKatoikiaStatheroTextBox.Size = New System.Drawing.Size(199, 22)
        Me.UserKatoikiaStatheroTextBox.TabIndex = 5
        '
        'UserKatoikiaPoliTextBox
        '
        Me.UserKatoikiaPoliTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.UserKatoikiaPoliTextBox.Location = New System.Drawing.Point(165, 82)
        Me.UserKatoikiaPoliTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserKatoikiaPoliTextBox.Name = "UserKatoikiaPoliTextBox"
        Me.UserKatoikiaPoliTextBox.Size = New System.Drawing.Size(199, 22)
        Me.UserKatoikiaPoliTextBox.TabIndex = 4
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(9, 84)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(148, 21)
        Me.Label19.TabIndex = 23
        Me.Label19.Text = "Πόλη:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(373, 50)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(148, 21)
        Me.Label15.TabIndex = 22
        Me.Label15.Text = "ΤΚ:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UserKatoikiaTKTextBox
        '
        Me.UserKatoikiaTKTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.UserKatoikiaTKTextBox.Location = New System.Drawing.Point(529, 52)
        Me.UserKatoikiaTKTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserKatoikiaTKTextBox.MaxLength = 5
        Me.UserKatoikiaTKTextBox.Name = "UserKatoikiaTKTextBox"
        Me.UserKatoikiaTKTextBox.Size = New System.Drawing.Size(199, 22)
        Me.UserKatoikiaTKTextBox.TabIndex = 3
        '
        'UserKatoikiaPerioxiTextBox
        '
        Me.UserKatoikiaPerioxiTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.UserKatoikiaPerioxiTextBox.Location = New System.Drawing.Point(165, 50)
        Me.UserKatoikiaPerioxiTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserKatoikiaPerioxiTextBox.Name = "UserKatoikiaPerioxiTextBox"
        Me.UserKatoikiaPerioxiTextBox.Size = New System.Drawing.Size(199, 22)
        Me.UserKatoikiaPerioxiTextBox.TabIndex = 2
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(9, 52)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(148, 21)
        Me.Label17.TabIndex = 19
        Me.Label17.Text = "Περιοχή:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(373, 18)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(148, 21)
        Me.Label22.TabIndex = 18
        Me.Label22.Text = "Αριθμός:"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UserKatoikiaArithmosTextBox
        '
        Me.UserKatoikiaArithmosTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.UserKatoikiaArithmosTextBox.Location = New System.Drawing.Point(529, 18)
        Me.UserKatoikiaArithmosTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserKatoikiaArithmosTextBox.Name = "UserKatoikiaArithmosTextBox"
        Me.UserKatoikiaArithmosTextBox.Size = New System.Drawing.Size(199, 22)
        Me.UserKatoikiaArithmosTextBox.TabIndex = 1
        '
        'UserKatoikiaOdosTextBox
        '
        Me.UserKatoikiaOdosTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.UserKatoikiaOdosTextBox.Location = New System.Drawing.Point(165, 18)
        Me.UserKatoikiaOdosTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserKatoikiaOdosTextBox.Name = "UserKatoikiaOdosTextBox"
        Me.UserKatoikiaOdosTextBox.Size = New System.Drawing.Size(199, 22)
        Me.UserKatoikiaOdosTextBox.TabIndex = 0
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(9, 20)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(148, 21)
        Me.Label23.TabIndex = 15
        Me.Label23.Text = "Οδός:"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.ClearBusinessStartDateButton)
        Me.TabPage3.Controls.Add(Me.UserEpagelmaEnarxiDateTimePicker)
        Me.TabPage3.Controls.Add(Me.Label30)
        Me.TabPage3.Controls.Add(Me.UserEpagelmaPerigrafiTextBox)
        Me.TabPage3.Controls.Add(Me.Label31)
        Me.TabPage3.Controls.Add(Me.Label26)
        Me.TabPage3.Controls.Add(Me.UserEpagelmaStatheroTextBox)
        Me.TabPage3.Controls.Add(Me.UserEpagelmaPoliTextBox)
        Me.TabPage3.Controls.Add(Me.Label27)
        Me.TabPage3.Controls.Add(Me.Label28)
        Me.TabPage3.Controls.Add(Me.UserEpagelmaTKTextBox)
        Me.TabPage3.Controls.Add(Me.UserEpagelmaPerioxiTextBox)
        Me.TabPage3.Controls.Add(Me.Label29)
        Me.TabPage3.Controls.Add(Me.Label24)
        Me.TabPage3.Controls.Add(Me.UserEpagelmaArithmosTextBox)
        Me.TabPage3.Controls.Add(Me.UserEpagelmaOdosTextBox)
        Me.TabPage3.Controls.Add(Me.Label25)
        Me.TabPage3.ImageIndex = 2
        Me.TabPage3.Location = New System.Drawing.Point(4, 25)
        Me.TabPage3.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage3.Size = New System.Drawing.Size(861, 584)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Εργασία"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'ClearBusinessStartDateButton
        '
        Me.ClearBusinessStartDateButton.Image = CType(resources.GetObject("ClearBusinessStartDateButton.Image"), System.Drawing.Image)
        Me.ClearBusinessStartDateButton.Location = New System.Drawing.Point(703, 116)
        Me.ClearBusinessStartDateButton.Margin = New System.Windows.Forms.Padding(4)
        Me.ClearBusinessStartDateButton.Name = "ClearBusinessStartDateButton"
        Me.ClearBusinessStartDateButton.Size = New System.Drawing.Size(27, 25)
        Me.ClearBusinessStartDateButton.TabIndex = 54
        Me.ClearBusinessStartDateButton.UseVisualStyleBackColor = True
        '
        'UserEpagelmaEnarxiDateTimePicker
        '
        Me.UserEpagelmaEnarxiDateTimePicker.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.UserEpagelmaEnarxiDateTimePicker.Location = New System.Drawing.Point(529, 116)
        Me.UserEpagelmaEnarxiDateTimePicker.Margin = New System.Windows.Forms.Padding(4)
        Me.UserEpagelmaEnarxiDateTimePicker.MaxDate = New Date(2100, 12, 31, 0, 0, 0, 0)
        Me.UserEpagelmaEnarxiDateTimePicker.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.UserEpagelmaEnarxiDateTimePicker.Name = "UserEpagelmaEnarxiDateTimePicker"
        Me.UserEpagelmaEnarxiDateTimePicker.Size = New System.Drawing.Size(164, 22)
        Me.UserEpagelmaEnarxiDateTimePicker.TabIndex = 7
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(373, 114)
        Me.Label30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(148, 21)
        Me.Label30.TabIndex = 38
        Me.Label30.Text = "Ημερ/νία έναρξης:"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UserEpagelmaPerigrafiTextBox
        '
        Me.UserEpagelmaPerigrafiTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.UserEpagelmaPerigrafiTextBox.Location = New System.Drawing.Point(165, 114)
        Me.UserEpagelmaPerigrafiTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserEpagelmaPerigrafiTextBox.Name = "UserEpagelmaPerigrafiTextBox"
        Me.UserEpagelmaPerigrafiTextBox.Size = New System.Drawing.Size(199, 22)
        Me.UserEpagelmaPerigrafiTextBox.TabIndex = 6
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(9, 116)
        Me.Label31.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(148, 21)
        Me.Label31.TabIndex = 35
        Me.Label31.Text = "Επάγγελμα:"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(373, 82)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(148, 21)
        Me.Label26.TabIndex = 34
        Me.Label26.Text = "Σταθερό τηλ.:"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UserEpagelmaStatheroTextBox
        '
        Me.UserEpagelmaStatheroTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.UserEpagelmaStatheroTextBox.Location = New System.Drawing.Point(529, 84)
        Me.UserEpagelmaStatheroTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserEpagelmaStatheroTextBox.MaxLength = 10
        Me.UserEpagelmaStatheroTextBox.Name = "UserEpagelmaStatheroTextBox"
        Me.UserEpagelmaStatheroTextBox.Size = New System.Drawing.Size(199, 22)
        Me.UserEpagelmaStatheroTextBox.TabIndex = 5
        '
        'UserEpagelmaPoliTextBox
        '
        Me.UserEpagelmaPoliTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.UserEpagelmaPoliTextBox.Location = New System.Drawing.Point(165, 82)
        Me.UserEpagelmaPoliTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserEpagelmaPoliTextBox.Name = "UserEpagelmaPoliTextBox"
        Me.UserEpagelmaPoliTextBox.Size = New System.Drawing.Size(199, 22)
        Me.UserEpagelmaPoliTextBox.TabIndex = 4
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(9, 84)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(148, 21)
        Me.Label27.TabIndex = 31
        Me.Label27.Text = "Πόλη:"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(373, 50)
        Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(148, 21)
        Me.Label28.TabIndex = 30
        Me.Label28.Text = "ΤΚ:"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UserEpagelmaTKTextBox
        '
        Me.UserEpagelmaTKTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.UserEpagelmaTKTextBox.Location = New System.Drawing.Point(529, 52)
        Me.UserEpagelmaTKTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserEpagelmaTKTextBox.MaxLength = 5
        Me.UserEpagelmaTKTextBox.Name = "UserEpagelmaTKTextBox"
        Me.UserEpagelmaTKTextBox.Size = New System.Drawing.Size(199, 22)
        Me.UserEpagelmaTKTextBox.TabIndex = 3
        '
        'UserEpagelmaPerioxiTextBox
        '
        Me.UserEpagelmaPerioxiTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.UserEpagelmaPerioxiTextBox.Location = New System.Drawing.Point(165, 50)
        Me.UserEpagelmaPerioxiTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserEpagelmaPerioxiTextBox.Name = "UserEpagelmaPerioxiTextBox"
        Me.UserEpagelmaPerioxiTextBox.Size = New System.Drawing.Size(199, 22)
        Me.UserEpagelmaPerioxiTextBox.TabIndex = 2
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(9, 52)
        Me.Label29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(148, 21)
        Me.Label29.TabIndex = 27
        Me.Label29.Text = "Περιοχή:"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(373, 18)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(148, 21)
        Me.Label24.TabIndex = 22
        Me.Label24.Text = "Αριθμός:"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UserEpagelmaArithmosTextBox
        '
        Me.UserEpagelmaArithmosTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.UserEpagelmaArithmosTextBox.Location = New System.Drawing.Point(529, 18)
        Me.UserEpagelmaArithmosTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserEpagelmaArithmosTextBox.Name = "UserEpagelmaArithmosTextBox"
        Me.UserEpagelmaArithmosTextBox.Size = New System.Drawing.Size(199, 22)
        Me.UserEpagelmaArithmosTextBox.TabIndex = 1
        '
        'UserEpagelmaOdosTextBox
        '
        Me.UserEpagelmaOdosTextBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.UserEpagelmaOdosTextBox.Location = New System.Drawing.Point(165, 18)
        Me.UserEpagelmaOdosTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserEpagelmaOdosTextBox.Name = "UserEpagelmaOdosTextBox"
        Me.UserEpagelmaOdosTextBox.Size = New System.Drawing.Size(199, 22)
        Me.UserEpagelmaOdosTextBox.TabIndex = 0
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(9, 20)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(148, 21)
        Me.Label25.TabIndex = 19
        Me.Label25.Text = "Οδός:"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.GroupBox7)
        Me.TabPage4.Controls.Add(Me.GroupBox8)
        Me.TabPage4.Controls.Add(Me.GroupBox9)
        Me.TabPage4.Controls.Add(Me.GroupBox4)
        Me.TabPage4.Controls.Add(Me.GroupBox2)
        Me.TabPage4.Controls.Add(Me.GroupBox1)
        Me.TabPage4.ImageIndex = 3
        Me.TabPage4.Location = New System.Drawing.Point(4, 25)
        Me.TabPage4.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage4.Size = New System.Drawing.Size(861, 584)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Κωδικοί 1"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.UserOAEDKleidarithmosTextBox)
        Me.GroupBox7.Controls.Add(Me.Label50)
        Me.GroupBox7.Controls.Add(Me.UserOAEDShowPassButton)
        Me.GroupBox7.Controls.Add(Me.Label51)
        Me.GroupBox7.Controls.Add(Me.UserOAEDPasswordTextBox)
        Me.GroupBox7.Controls.Add(Me.UserOAEDUsernameTextBox)
        Me.GroupBox7.Controls.Add(Me.Label52)
        Me.GroupBox7.Location = New System.Drawing.Point(8, 350)
        Me.GroupBox7.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox7.Size = New System.Drawing.Size(844, 63)
        Me.GroupBox7.TabIndex = 6
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Ο.Α.Ε.Δ."
        '
        'UserOAEDKleidarithmosTextBox
        '
        Me.UserOAEDKleidarithmosTextBox.Location = New System.Drawing.Point(686, 25)
        Me.UserOAEDKleidarithmosTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserOAEDKleidarithmosTextBox.Name = "UserOAEDKleidarithmosTextBox"
        Me.UserOAEDKleidarithmosTextBox.Size = New System.Drawing.Size(154, 22)
        Me.UserOAEDKleidarithmosTextBox.TabIndex = 3
        '
        'Label50
        '
        Me.Label50.Location = New System.Drawing.Point(577, 24)
        Me.Label50.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(103, 21)
        Me.Label50.TabIndex = 28
        Me.Label50.Text = "Κλειδάριθμος:"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UserOAEDShowPassButton
        '
        Me.UserOAEDShowPassButton.Image = CType(resources.GetObject("UserOAEDShowPassButton.Image"), System.Drawing.Image)
        Me.UserOAEDShowPassButton.Location = New System.Drawing.Point(533, 25)
        Me.UserOAEDShowPassButton.Margin = New System.Windows.Forms.Padding(4)
        Me.UserOAEDShowPassButton.Name = "UserOAEDShowPassButton"
        Me.UserOAEDShowPassButton.Size = New System.Drawing.Size(37, 26)
        Me.UserOAEDShowPassButton.TabIndex = 2
        Me.UserOAEDShowPassButton.UseVisualStyleBackColor = True
        '
        'Label51
        '
        Me.Label51.Location = New System.Drawing.Point(300, 26)
        Me.Label51.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(75, 21)
        Me.Label51.TabIndex = 26
        Me.Label51.Text = "Κωδικός:"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UserOAEDPasswordTextBox
        '
        Me.UserOAEDPasswordTextBox.Location = New System.Drawing.Point(379, 25)
        Me.UserOAEDPasswordTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserOAEDPasswordTextBox.Name = "UserOAEDPasswordTextBox"
        Me.UserOAEDPasswordTextBox.Size = New System.Drawing.Size(146, 22)
        Me.UserOAEDPasswordTextBox.TabIndex = 1
        '
        'UserOAEDUsernameTextBox
        '
        Me.UserOAEDUsernameTextBox.Location = New System.Drawing.Point(137, 25)
        Me.UserOAEDUsernameTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserOAEDUsernameTextBox.Name = "UserOAEDUsernameTextBox"
        Me.UserOAEDUsernameTextBox.Size = New System.Drawing.Size(155, 22)
        Me.UserOAEDUsernameTextBox.TabIndex = 0
        '
        'Label52
        '
        Me.Label52.Location = New System.Drawing.Point(7, 26)
        Me.Label52.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(123, 21)
        Me.Label52.TabIndex = 23
        Me.Label52.Text = "Όνομα χρήστη:"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Label71)
        Me.GroupBox8.Controls.Add(Me.UserKEAO2TameioComboBox)
        Me.GroupBox8.Controls.Add(Me.UserKEAO2KleidarithmosTextBox)
        Me.GroupBox8.Controls.Add(Me.Label72)
        Me.GroupBox8.Controls.Add(Me.UserKEAO2ShowPassButton)
        Me.GroupBox8.Controls.Add(Me.Label73)
        Me.GroupBox8.Controls.Add(Me.UserKEAO2PasswordTextBox)
        Me.GroupBox8.Controls.Add(Me.UserKEAO2UsernameTextBox)
        Me.GroupBox8.Controls.Add(Me.Label74)
        Me.GroupBox8.Controls.Add(Me.Label70)
        Me.GroupBox8.Controls.Add(Me.UserKEAO1TameioComboBox)
        Me.GroupBox8.Controls.Add(Me.UserKEAO1KleidarithmosTextBox)
        Me.GroupBox8.Controls.Add(Me.Label62)
        Me.GroupBox8.Controls.Add(Me.UserKEAO1ShowPassButton)
        Me.GroupBox8.Controls.Add(Me.Label63)
        Me.GroupBox8.Controls.Add(Me.UserKEAO1PasswordTextBox)
        Me.GroupBox8.Controls.Add(Me.UserKEAO1UsernameTextBox)
        Me.GroupBox8.Controls.Add(Me.Label64)
        Me.GroupBox8.Location = New System.Drawing.Point(8, 192)
        Me.GroupBox8.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox8.Size = New System.Drawing.Size(844, 150)
        Me.GroupBox8.TabIndex = 5
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Κ.Ε.Α.Ο."
        '
        'Label71
        '
        Me.Label71.Location = New System.Drawing.Point(8, 89)
        Me.Label71.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(123, 21)
        Me.Label71.TabIndex = 39
        Me.Label71.Text = "Ταμείο:"
        Me.Label71.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UserKEAO2TameioComboBox
        '
        Me.UserKEAO2TameioComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.UserKEAO2TameioComboBox.FormattingEnabled = True
        Me.UserKEAO2TameioComboBox.Items.AddRange(New Object() {"Επιλέξτε φορέα", "Ι.Κ.Α.", "Ο.Α.Ε.Ε.", "Τ.Α.Ν.Τ.Π.", "Τ.Α.Ν.", "Τ.Σ.Α.Υ.", "Τ.Σ.Μ.Ε.Δ.Ε.", "Τ.Σ.Π.Ε.Α.Θ.", "Τ.Α.Ι.Σ.Υ.Τ.", "Τ.Σ.Ε.Υ.Π.", "Τ.Σ.Ε.Υ.Π.Θ.", "Τ.Α.Τ.Τ.Α.", "Ο.Γ.Α.", "Τ.Ε.Α.Υ.Ν.Τ.Π.", "Τ.Ε.Α.Υ.Ε.Κ.", "Τ.Ε.Α.Π.Ο.Ζ.Ο.", "Τ.Ε.Α.Χ.", "Τ.Ε.Α.Π.Ο.Κ.Α.", "Τ.Α.Δ.Κ.Υ.", "Τ.Ε.Α.Π.-ΕΡΤΤ", "Τ.Ε.Α.Α.", "Τ.Α.Σ.", "Τ.Ε.Α.Δ.Υ.", "Τ.Ε.Α.Υ.Α.Π.", "Τ.Ε.Α.Υ.Π.Σ.", "Τ.Ε.Α.Ε.Χ.", "Τ.Ε.Α.Δ.", "Τ.Ε.Α.Ε.Ι.Γ.Ε.", "Ε.Λ.Ε.Μ.", "Κ.Ε.Α.Ν.", "Τ.Ε.Α.Π.Ε.Τ.Ε.", "Τ.Ε.Α.Π.-ΔΕΗ", "Τ.Ε.Α.Π.-ΟΤΕ", "Τ.Ε.Α.Π.-ΕΛΤΑ", "Τ.Ε.Α.Ι.Σ.Υ.Τ.", "Τ.Α.Π.Τ.Π.", "Τ.Ε.Α.Μ.Ε.Δ.Ε.", "Ε.Ε.-Ο.Α.Ε.Ε.", "Τ.Υ.Δ.Ε.", "Τ.Υ.Δ.Α.", "Τ.Υ.Δ.Π.", "Τ.Υ.Δ.Θ.", "Ε.Δ.Ο.Ε.Α.Π.", "Τ.Υ.Σ.", "Τ.Ε.Α.Π.Υ.Κ.", "Τ.Π.Δ.Υ.", "Τ.Π.Υ.Ν.Π.Δ.Δ.", "Τ.Π.Ο.Ε.Κ.Ε.", "Τ.Π.Δ.Κ.Υ.", "Δ.Ε.Η.", "Τ.Π.Π.Ι.Λ.Τ.", "Τ.Π.Π.Ε.Τ.", "Τ.Π.Μ.Ε.Δ.Ε.", "Τ.Π.Ε.Δ.Ε.", "Τ.Α.Ξ.Υ.", "ΤΑ.Π.Ε.Μ.", "Τ.Ε.Α.Ε.Α.Π.Α.Ε.", "Τ.Ε.Α.Υ.Φ.Ε.", "Ε.Φ.Κ.Α. ΜΗ ΜΙΣΘΩΤΩΝ"})
        Me.UserKEAO2TameioComboBox.Location = New System.Drawing.Point(137, 84)
        Me.UserKEAO2TameioComboBox.Name = "UserKEAO2TameioComboBox"
        Me.UserKEAO2TameioComboBox.Size = New System.Drawing.Size(703, 24)
        Me.UserKEAO2TameioComboBox.TabIndex = 38
        '
        'UserKEAO2KleidarithmosTextBox
        '
        Me.UserKEAO2KleidarithmosTextBox.Location = New System.Drawing.Point(683, 115)
        Me.UserKEAO2KleidarithmosTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserKEAO2KleidarithmosTextBox.Name = "UserKEAO2KleidarithmosTextBox"
        Me.UserKEAO2KleidarithmosTextBox.Size = New System.Drawing.Size(154, 22)
        Me.UserKEAO2KleidarithmosTextBox.TabIndex = 34
        '
        'Label72
        '
        Me.Label72.Location = New System.Drawing.Point(572, 116)
        Me.Label72.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(103, 21)
        Me.Label72.TabIndex = 37
        Me.Label72.Text = "Κλειδάριθμος:"
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UserKEAO2ShowPassButton
        '
        Me.UserKEAO2ShowPassButton.Image = CType(resources.GetObject("UserKEAO2ShowPassButton.Image"), System.Drawing.Image)
        Me.UserKEAO2ShowPassButton.Location = New System.Drawing.Point(530, 113)
        Me.UserKEAO2ShowPassButton.Margin = New System.Windows.Forms.Padding(4)
        Me.UserKEAO2ShowPassButton.Name = "UserKEAO2ShowPassButton"
        Me.UserKEAO2ShowPassButton.Size = New System.Drawing.Size(37, 26)
        Me.UserKEAO2ShowPassButton.TabIndex = 33
        Me.UserKEAO2ShowPassButton.UseVisualStyleBackColor = True
        '
        'Label73
        '
        Me.Label73.Location = New System.Drawing.Point(297, 115)
        Me.Label73.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(75, 21)
        Me.Label73.TabIndex = 36
        Me.Label73.Text = "Κωδικός:"
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UserKEAO2PasswordTextBox
        '
        Me.UserKEAO2PasswordTextBox.Location = New System.Drawing.Point(376, 114)
        Me.UserKEAO2PasswordTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserKEAO2PasswordTextBox.Name = "UserKEAO2PasswordTextBox"
        Me.UserKEAO2PasswordTextBox.Size = New System.Drawing.Size(146, 22)
        Me.UserKEAO2PasswordTextBox.TabIndex = 32
        '
        'UserKEAO2UsernameTextBox
        '
        Me.UserKEAO2UsernameTextBox.Location = New System.Drawing.Point(138, 115)
        Me.UserKEAO2UsernameTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserKEAO2UsernameTextBox.Name = "UserKEAO2UsernameTextBox"
        Me.UserKEAO2UsernameTextBox.Size = New System.Drawing.Size(151, 22)
        Me.UserKEAO2UsernameTextBox.TabIndex = 31
        '
        'Label74
        '
        Me.Label74.Location = New System.Drawing.Point(8, 116)
        Me.Label74.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(123, 21)
        Me.Label74.TabIndex = 35
        Me.Label74.Text = "Όνομα χρήστη:"
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label70
        '
        Me.Label70.Location = New System.Drawing.Point(8, 28)
        Me.Label70.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(123, 21)
        Me.Label70.TabIndex = 30
        Me.Label70.Text = "Ταμείο:"
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UserKEAO1TameioComboBox
        '
        Me.UserKEAO1TameioComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.UserKEAO1TameioComboBox.FormattingEnabled = True
        Me.UserKEAO1TameioComboBox.Items.AddRange(New Object() {"Επιλέξτε φορέα", "Ι.Κ.Α.", "Ο.Α.Ε.Ε.", "Τ.Α.Ν.Τ.Π.", "Τ.Α.Ν.", "Τ.Σ.Α.Υ.", "Τ.Σ.Μ.Ε.Δ.Ε.", "Τ.Σ.Π.Ε.Α.Θ.", "Τ.Α.Ι.Σ.Υ.Τ.", "Τ.Σ.Ε.Υ.Π.", "Τ.Σ.Ε.Υ.Π.Θ.", "Τ.Α.Τ.Τ.Α.", "Ο.Γ.Α.", "Τ.Ε.Α.Υ.Ν.Τ.Π.", "Τ.Ε.Α.Υ.Ε.Κ.", "Τ.Ε.Α.Π.Ο.Ζ.Ο.", "Τ.Ε.Α.Χ.", "Τ.Ε.Α.Π.Ο.Κ.Α.", "Τ.Α.Δ.Κ.Υ.", "Τ.Ε.Α.Π.-ΕΡΤΤ", "Τ.Ε.Α.Α.", "Τ.Α.Σ.", "Τ.Ε.Α.Δ.Υ.", "Τ.Ε.Α.Υ.Α.Π.", "Τ.Ε.Α.Υ.Π.Σ.", "Τ.Ε.Α.Ε.Χ.", "Τ.Ε.Α.Δ.", "Τ.Ε.Α.Ε.Ι.Γ.Ε.", "Ε.Λ.Ε.Μ.", "Κ.Ε.Α.Ν.", "Τ.Ε.Α.Π.Ε.Τ.Ε.", "Τ.Ε.Α.Π.-ΔΕΗ", "Τ.Ε.Α.Π.-ΟΤΕ", "Τ.Ε.Α.Π.-ΕΛΤΑ", "Τ.Ε.Α.Ι.Σ.Υ.Τ.", "Τ.Α.Π.Τ.Π.", "Τ.Ε.Α.Μ.Ε.Δ.Ε.", "Ε.Ε.-Ο.Α.Ε.Ε.", "Τ.Υ.Δ.Ε.", "Τ.Υ.Δ.Α.", "Τ.Υ.Δ.Π.", "Τ.Υ.Δ.Θ.", "Ε.Δ.Ο.Ε.Α.Π.", "Τ.Υ.Σ.", "Τ.Ε.Α.Π.Υ.Κ.", "Τ.Π.Δ.Υ.", "Τ.Π.Υ.Ν.Π.Δ.Δ.", "Τ.Π.Ο.Ε.Κ.Ε.", "Τ.Π.Δ.Κ.Υ.", "Δ.Ε.Η.", "Τ.Π.Π.Ι.Λ.Τ.", "Τ.Π.Π.Ε.Τ.", "Τ.Π.Μ.Ε.Δ.Ε.", "Τ.Π.Ε.Δ.Ε.", "Τ.Α.Ξ.Υ.", "ΤΑ.Π.Ε.Μ.", "Τ.Ε.Α.Ε.Α.Π.Α.Ε.", "Τ.Ε.Α.Υ.Φ.Ε.", "Ε.Φ.Κ.Α. ΜΗ ΜΙΣΘΩΤΩΝ"})
        Me.UserKEAO1TameioComboBox.Location = New System.Drawing.Point(137, 23)
        Me.UserKEAO1TameioComboBox.Name = "UserKEAO1TameioComboBox"
        Me.UserKEAO1TameioComboBox.Size = New System.Drawing.Size(703, 24)
        Me.UserKEAO1TameioComboBox.TabIndex = 29
        '
        'UserKEAO1KleidarithmosTextBox
        '
        Me.UserKEAO1KleidarithmosTextBox.Location = New System.Drawing.Point(683, 54)
        Me.UserKEAO1KleidarithmosTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserKEAO1KleidarithmosTextBox.Name = "UserKEAO1KleidarithmosTextBox"
        Me.UserKEAO1KleidarithmosTextBox.Size = New System.Drawing.Size(154, 22)
        Me.UserKEAO1KleidarithmosTextBox.TabIndex = 3
        '
        'Label62
        '
        Me.Label62.Location = New System.Drawing.Point(572, 55)
        Me.Label62.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(103, 21)
        Me.Label62.TabIndex = 28
        Me.Label62.Text = "Κλειδάριθμος:"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UserKEAO1ShowPassButton
        '
        Me.UserKEAO1ShowPassButton.Image = CType(resources.GetObject("UserKEAO1ShowPassButton.Image"), System.Drawing.Image)
        Me.UserKEAO1ShowPassButton.Location = New System.Drawing.Point(530, 52)
        Me.UserKEAO1ShowPassButton.Margin = New System.Windows.Forms.Padding(4)
        Me.UserKEAO1ShowPassButton.Name = "UserKEAO1ShowPassButton"
        Me.UserKEAO1ShowPassButton.Size = New System.Drawing.Size(37, 26)
        Me.UserKEAO1ShowPassButton.TabIndex = 2
        Me.UserKEAO1ShowPassButton.UseVisualStyleBackColor = True
        '
        'Label63
        '
        Me.Label63.Location = New System.Drawing.Point(297, 54)
        Me.Label63.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(75, 21)
        Me.Label63.TabIndex = 26
        Me.Label63.Text = "Κωδικός:"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UserKEAO1PasswordTextBox
        '
        Me.UserKEAO1PasswordTextBox.Location = New System.Drawing.Point(376, 53)
        Me.UserKEAO1PasswordTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserKEAO1PasswordTextBox.Name = "UserKEAO1PasswordTextBox"
        Me.UserKEAO1PasswordTextBox.Size = New System.Drawing.Size(146, 22)
        Me.UserKEAO1PasswordTextBox.TabIndex = 1
        '
        'UserKEAO1UsernameTextBox
        '
        Me.UserKEAO1UsernameTextBox.Location = New System.Drawing.Point(138, 54)
        Me.UserKEAO1UsernameTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserKEAO1UsernameTextBox.Name = "UserKEAO1UsernameTextBox"
        Me.UserKEAO1UsernameTextBox.Size = New System.Drawing.Size(151, 22)
        Me.UserKEAO1UsernameTextBox.TabIndex = 0
        '
        'Label64
        '
        Me.Label64.Location = New System.Drawing.Point(8, 55)
        Me.Label64.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(123, 21)
        Me.Label64.TabIndex = 23
        Me.Label64.Text = "Όνομα χρήστη:"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.UserGEMIKleidarithmosTextBox)
        Me.GroupBox9.Controls.Add(Me.Label65)
        Me.GroupBox9.Controls.Add(Me.UserGEMIShowPassButton)
        Me.GroupBox9.Controls.Add(Me.Label66)
        Me.GroupBox9.Controls.Add(Me.UserGEMIPasswordTextBox)
        Me.GroupBox9.Controls.Add(Me.UserGEMIUsernameTextBox)
        Me.GroupBox9.Controls.Add(Me.Label67)
        Me.GroupBox9.Location = New System.Drawing.Point(8, 430)
        Me.GroupBox9.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox9.Size = New System.Drawing.Size(844, 63)
        Me.GroupBox9.TabIndex = 4
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Γ.Ε.ΜΗ"
        '
        'UserGEMIKleidarithmosTextBox
        '
        Me.UserGEMIKleidarithmosTextBox.Location = New System.Drawing.Point(686, 23)
        Me.UserGEMIKleidarithmosTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserGEMIKleidarithmosTextBox.Name = "UserGEMIKleidarithmosTextBox"
        Me.UserGEMIKleidarithmosTextBox.Size = New System.Drawing.Size(154, 22)
        Me.UserGEMIKleidarithmosTextBox.TabIndex = 3
        '
        'Label65
        '
        Me.Label65.Location = New System.Drawing.Point(575, 25)
        Me.Label65.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(103, 21)
        Me.Label65.TabIndex = 28
        Me.Label65.Text = "Κλειδάριθμος:"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UserGEMIShowPassButton
        '
        Me.UserGEMIShowPassButton.Image = CType(resources.GetObject("UserGEMIShowPassButton.Image"), System.Drawing.Image)
        Me.UserGEMIShowPassButton.Location = New System.Drawing.Point(533, 23)
        Me.UserGEMIShowPassButton.Margin = New System.Windows.Forms.Padding(4)
        Me.UserGEMIShowPassButton.Name = "UserGEMIShowPassButton"
        Me.UserGEMIShowPassButton.Size = New System.Drawing.Size(37, 26)
        Me.UserGEMIShowPassButton.TabIndex = 2
        Me.UserGEMIShowPassButton.UseVisualStyleBackColor = True
        '
        'Label66
        '
        Me.Label66.Location = New System.Drawing.Point(300, 25)
        Me.Label66.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(75, 21)
        Me.Label66.TabIndex = 26
        Me.Label66.Text = "Κωδικός:"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UserGEMIPasswordTextBox
        '
        Me.UserGEMIPasswordTextBox.Location = New System.Drawing.Point(379, 24)
        Me.UserGEMIPasswordTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserGEMIPasswordTextBox.Name = "UserGEMIPasswordTextBox"
        Me.UserGEMIPasswordTextBox.Size = New System.Drawing.Size(146, 22)
        Me.UserGEMIPasswordTextBox.TabIndex = 1
        '
        'UserGEMIUsernameTextBox
        '
        Me.UserGEMIUsernameTextBox.Location = New System.Drawing.Point(137, 25)
        Me.UserGEMIUsernameTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserGEMIUsernameTextBox.Name = "UserGEMIUsernameTextBox"
        Me.UserGEMIUsernameTextBox.Size = New System.Drawing.Size(155, 22)
        Me.UserGEMIUsernameTextBox.TabIndex = 0
        '
        'Label67
        '
        Me.Label67.Location = New System.Drawing.Point(7, 26)
        Me.Label67.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(123, 21)
        Me.Label67.TabIndex = 23
        Me.Label67.Text = "Όνομα χρήστη:"
        Me.Label67.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.UserEpimelitirioKleidarithmosTextBox)
        Me.GroupBox4.Controls.Add(Me.Label41)
        Me.GroupBox4.Controls.Add(Me.UserEpimelitirioShowPassButton)
        Me.GroupBox4.Controls.Add(Me.Label42)
        Me.GroupBox4.Controls.Add(Me.UserEpimelitirioPasswordTextBox)
        Me.GroupBox4.Controls.Add(Me.UserEpimelitirioUsernameTextBox)
        Me.GroupBox4.Controls.Add(Me.Label43)
        Me.GroupBox4.Location = New System.Drawing.Point(9, 513)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox4.Size = New System.Drawing.Size(844, 63)
        Me.GroupBox4.TabIndex = 3
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Επιμελητήριο"
        '
        'UserEpimelitirioKleidarithmosTextBox
        '
        Me.UserEpimelitirioKleidarithmosTextBox.Location = New System.Drawing.Point(682, 23)
        Me.UserEpimelitirioKleidarithmosTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserEpimelitirioKleidarithmosTextBox.Name = "UserEpimelitirioKleidarithmosTextBox"
        Me.UserEpimelitirioKleidarithmosTextBox.Size = New System.Drawing.Size(154, 22)
        Me.UserEpimelitirioKleidarithmosTextBox.TabIndex = 3
        '
        'Label41
        '
        Me.Label41.Location = New System.Drawing.Point(578, 25)
        Me.Label41.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(103, 21)
        Me.Label41.TabIndex = 28
        Me.Label41.Text = "Κλειδάριθμος:"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UserEpimelitirioShowPassButton
        '
        Me.UserEpimelitirioShowPassButton.Image = CType(resources.GetObject("UserEpimelitirioShowPassButton.Image"), System.Drawing.Image)
        Me.UserEpimelitirioShowPassButton.Location = New System.Drawing.Point(533, 21)
        Me.UserEpimelitirioShowPassButton.Margin = New System.Windows.Forms.Padding(4)
        Me.UserEpimelitirioShowPassButton.Name = "UserEpimelitirioShowPassButton"
        Me.UserEpimelitirioShowPassButton.Size = New System.Drawing.Size(37, 26)
        Me.UserEpimelitirioShowPassButton.TabIndex = 2
        Me.UserEpimelitirioShowPassButton.UseVisualStyleBackColor = True
        '
        'Label42
        '
        Me.Label42.Location = New System.Drawing.Point(300, 25)
        Me.Label42.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(75, 21)
        Me.Label42.TabIndex = 26
        Me.Label42.Text = "Κωδικός:"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UserEpimelitirioPasswordTextBox
        '
        Me.UserEpimelitirioPasswordTextBox.Location = New System.Drawing.Point(383, 23)
        Me.UserEpimelitirioPasswordTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserEpimelitirioPasswordTextBox.Name = "UserEpimelitirioPasswordTextBox"
        Me.UserEpimelitirioPasswordTextBox.Size = New System.Drawing.Size(142, 22)
        Me.UserEpimelitirioPasswordTextBox.TabIndex = 1
        '
        'UserEpimelitirioUsernameTextBox
        '
        Me.UserEpimelitirioUsernameTextBox.Location = New System.Drawing.Point(137, 25)
        Me.UserEpimelitirioUsernameTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserEpimelitirioUsernameTextBox.Name = "UserEpimelitirioUsernameTextBox"
        Me.UserEpimelitirioUsernameTextBox.Size = New System.Drawing.Size(155, 22)
        Me.UserEpimelitirioUsernameTextBox.TabIndex = 0
        '
        'Label43
        '
        Me.Label43.Location = New System.Drawing.Point(7, 26)
        Me.Label43.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(123, 21)
        Me.Label43.TabIndex = 23
        Me.Label43.Text = "Όνομα χρήστη:"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.UserIKAKleidarithmosTextBox)
        Me.GroupBox2.Controls.Add(Me.Label35)
        Me.GroupBox2.Controls.Add(Me.UserIKAShowPassButton)
        Me.GroupBox2.Controls.Add(Me.Label36)
        Me.GroupBox2.Controls.Add(Me.UserIKAPasswordTextBox)
        Me.GroupBox2.Controls.Add(Me.UserIKAUsernameTextBox)
        Me.GroupBox2.Controls.Add(Me.Label37)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 121)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Size = New System.Drawing.Size(844, 63)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Ε.Φ.Κ.Α. μισθωτών (π. Ι.Κ.Α.)"
        '
        'UserIKAKleidarithmosTextBox
        '
        Me.UserIKAKleidarithmosTextBox.Location = New System.Drawing.Point(682, 26)
        Me.UserIKAKleidarithmosTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserIKAKleidarithmosTextBox.Name = "UserIKAKleidarithmosTextBox"
        Me.UserIKAKleidarithmosTextBox.Size = New System.Drawing.Size(154, 22)
        Me.UserIKAKleidarithmosTextBox.TabIndex = 3
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(571, 25)
        Me.Label35.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(103, 21)
        Me.Label35.TabIndex = 28
        Me.Label35.Text = "Κλειδάριθμος:"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UserIKAShowPassButton
        '
        Me.UserIKAShowPassButton.Image = CType(resources.GetObject("UserIKAShowPassButton.Image"), System.Drawing.Image)
        Me.UserIKAShowPassButton.Location = New System.Drawing.Point(529, 22)
        Me.UserIKAShowPassButton.Margin = New System.Windows.Forms.Padding(4)
        Me.UserIKAShowPassButton.Name = "UserIKAShowPassButton"
        Me.UserIKAShowPassButton.Size = New System.Drawing.Size(37, 26)
        Me.UserIKAShowPassButton.TabIndex = 2
        Me.UserIKAShowPassButton.UseVisualStyleBackColor = True
        '
        'Label36
        '
        Me.Label36.Location = New System.Drawing.Point(292, 25)
        Me.Label36.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(75, 21)
        Me.Label36.TabIndex = 26
        Me.Label36.Text = "Κωδικός:"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UserIKAPasswordTextBox
        '
        Me.UserIKAPasswordTextBox.Location = New System.Drawing.Point(375, 24)
        Me.UserIKAPasswordTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserIKAPasswordTextBox.Name = "UserIKAPasswordTextBox"
        Me.UserIKAPasswordTextBox.Size = New System.Drawing.Size(146, 22)
        Me.UserIKAPasswordTextBox.TabIndex = 1
        '
        'UserIKAUsernameTextBox
        '
        Me.UserIKAUsernameTextBox.Location = New System.Drawing.Point(137, 25)
        Me.UserIKAUsernameTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserIKAUsernameTextBox.Name = "UserIKAUsernameTextBox"
        Me.UserIKAUsernameTextBox.Size = New System.Drawing.Size(147, 22)
        Me.UserIKAUsernameTextBox.TabIndex = 0
        '
        'Label37
        '
        Me.Label37.Location = New System.Drawing.Point(12, 25)
        Me.Label37.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(119, 21)
        Me.Label37.TabIndex = 23
        Me.Label37.Text = "Όνομα χρήστη:"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.UserTaxisKleidarithmosTextBox)
        Me.GroupBox1.Controls.Add(Me.Label34)
        Me.GroupBox1.Controls.Add(Me.UserTaxisShowPassButton)
        Me.GroupBox1.Controls.Add(Me.Label32)
        Me.GroupBox1.Controls.Add(Me.UserTaxisPasswordTextBox)
        Me.GroupBox1.Controls.Add(Me.UserTaxisUsernameTextBox)
        Me.GroupBox1.Controls.Add(Me.Label33)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(8, 7)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(844, 106)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Taxisnet"
        '
        'UserTaxisKleidarithmosTextBox
        '
        Me.UserTaxisKleidarithmosTextBox.Location = New System.Drawing.Point(137, 59)
        Me.UserTaxisKleidarithmosTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserTaxisKleidarithmosTextBox.Name = "UserTaxisKleidarithmosTextBox"
        Me.UserTaxisKleidarithmosTextBox.Size = New System.Drawing.Size(699, 22)
        Me.UserTaxisKleidarithmosTextBox.TabIndex = 3
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(7, 60)
        Me.Label34.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(123, 21)
        Me.Label34.TabIndex = 28
        Me.Label34.Text = "Κλειδάριθμος:"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UserTaxisShowPassButton
        '
        Me.UserTaxisShowPassButton.Image = CType(resources.GetObject("UserTaxisShowPassButton.Image"), System.Drawing.Image)
        Me.UserTaxisShowPassButton.Location = New System.Drawing.Point(799, 23)
        Me.UserTaxisShowPassButton.Margin = New System.Windows.Forms.Padding(4)
        Me.UserTaxisShowPassButton.Name = "UserTaxisShowPassButton"
        Me.UserTaxisShowPassButton.Size = New System.Drawing.Size(37, 26)
        Me.UserTaxisShowPassButton.TabIndex = 2
        Me.UserTaxisShowPassButton.UseVisualStyleBackColor = True
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(406, 26)
        Me.Label32.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(115, 21)
        Me.Label32.TabIndex = 26
        Me.Label32.Text = "Κωδικός:"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UserTaxisPasswordTextBox
        '
        Me.UserTaxisPasswordTextBox.Location = New System.Drawing.Point(529, 25)
        Me.UserTaxisPasswordTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserTaxisPasswordTextBox.Name = "UserTaxisPasswordTextBox"
        Me.UserTaxisPasswordTextBox.Size = New System.Drawing.Size(260, 22)
        Me.UserTaxisPasswordTextBox.TabIndex = 1
        '
        'UserTaxisUsernameTextBox
        '
        Me.UserTaxisUsernameTextBox.Location = New System.Drawing.Point(137, 25)
        Me.UserTaxisUsernameTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserTaxisUsernameTextBox.Name = "UserTaxisUsernameTextBox"
        Me.UserTaxisUsernameTextBox.Size = New System.Drawing.Size(261, 22)
        Me.UserTaxisUsernameTextBox.TabIndex = 0
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(7, 26)
        Me.Label33.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(123, 21)
        Me.Label33.TabIndex = 23
        Me.Label33.Text = "Όνομα χρήστη:"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.GroupBox3)
        Me.TabPage5.Controls.Add(Me.GroupBox6)
        Me.TabPage5.Controls.Add(Me.GroupBox5)
        Me.TabPage5.ImageIndex = 3
        Me.TabPage5.Location = New System.Drawing.Point(4, 25)
        Me.TabPage5.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage5.Size = New System.Drawing.Size(861, 584)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Κωδικοί 2"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.UserOAEEKleidarithmosTextBox)
        Me.GroupBox3.Controls.Add(Me.Label38)
        Me.GroupBox3.Controls.Add(Me.UserOAEEShowPassButton)
        Me.GroupBox3.Controls.Add(Me.Label39)
        Me.GroupBox3.Controls.Add(Me.UserOAEEPasswordTextBox)
        Me.GroupBox3.Controls.Add(Me.UserOAEEUsernameTextBox)
        Me.GroupBox3.Controls.Add(Me.Label40)
        Me.GroupBox3.Location = New System.Drawing.Point(10, 150)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox3.Size = New System.Drawing.Size(843, 63)
        Me.GroupBox3.TabIndex = 5
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "O.A.E.E."
        '
        'UserOAEEKleidarithmosTextBox
        '
        Me.UserOAEEKleidarithmosTextBox.Location = New System.Drawing.Point(683, 23)
        Me.UserOAEEKleidarithmosTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserOAEEKleidarithmosTextBox.Name = "UserOAEEKleidarithmosTextBox"
        Me.UserOAEEKleidarithmosTextBox.Size = New System.Drawing.Size(154, 22)
        Me.UserOAEEKleidarithmosTextBox.TabIndex = 3
        '
        'Label38
        '
        Me.Label38.Location = New System.Drawing.Point(577, 25)
        Me.Label38.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(103, 21)
        Me.Label38.TabIndex = 28
        Me.Label38.Text = "Κλειδάριθμος:"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UserOAEEShowPassButton
        '
        Me.UserOAEEShowPassButton.Image = CType(resources.GetObject("UserOAEEShowPassButton.Image"), System.Drawing.Image)
        Me.UserOAEEShowPassButton.Location = New System.Drawing.Point(534, 21)
        Me.UserOAEEShowPassButton.Margin = New System.Windows.Forms.Padding(4)
        Me.UserOAEEShowPassButton.Name = "UserOAEEShowPassButton"
        Me.UserOAEEShowPassButton.Size = New System.Drawing.Size(37, 26)
        Me.UserOAEEShowPassButton.TabIndex = 2
        Me.UserOAEEShowPassButton.UseVisualStyleBackColor = True
        '
        'Label39
        '
        Me.Label39.Location = New System.Drawing.Point(301, 24)
        Me.Label39.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(75, 21)
        Me.Label39.TabIndex = 26
        Me.Label39.Text = "Κωδικός:"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UserOAEEPasswordTextBox
        '
        Me.UserOAEEPasswordTextBox.Location = New System.Drawing.Point(382, 23)
        Me.UserOAEEPasswordTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserOAEEPasswordTextBox.Name = "UserOAEEPasswordTextBox"
        Me.UserOAEEPasswordTextBox.Size = New System.Drawing.Size(144, 22)
        Me.UserOAEEPasswordTextBox.TabIndex = 1
        '
        'UserOAEEUsernameTextBox
        '
        Me.UserOAEEUsernameTextBox.Location = New System.Drawing.Point(137, 25)
        Me.UserOAEEUsernameTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserOAEEUsernameTextBox.Name = "UserOAEEUsernameTextBox"
        Me.UserOAEEUsernameTextBox.Size = New System.Drawing.Size(156, 22)
        Me.UserOAEEUsernameTextBox.TabIndex = 0
        '
        'Label40
        '
        Me.Label40.Location = New System.Drawing.Point(7, 26)
        Me.Label40.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(123, 21)
        Me.Label40.TabIndex = 23
        Me.Label40.Text = "Όνομα χρήστη:"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.UserERMISKleidarithmosTextBox)
        Me.GroupBox6.Controls.Add(Me.Label47)
        Me.GroupBox6.Controls.Add(Me.UserERMISShowPassButton)
        Me.GroupBox6.Controls.Add(Me.Label48)
        Me.GroupBox6.Controls.Add(Me.UserERMISPasswordTextBox)
        Me.GroupBox6.Controls.Add(Me.UserERMISUsernameTextBox)
        Me.GroupBox6.Controls.Add(Me.Label49)
        Me.GroupBox6.Location = New System.Drawing.Point(10, 79)
        Me.GroupBox6.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox6.Size = New System.Drawing.Size(843, 63)
        Me.GroupBox6.TabIndex = 2
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "ERMIS"
        '
        'UserERMISKleidarithmosTextBox
        '
        Me.UserERMISKleidarithmosTextBox.Location = New System.Drawing.Point(683, 22)
        Me.UserERMISKleidarithmosTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserERMISKleidarithmosTextBox.Name = "UserERMISKleidarithmosTextBox"
        Me.UserERMISKleidarithmosTextBox.Size = New System.Drawing.Size(154, 22)
        Me.UserERMISKleidarithmosTextBox.TabIndex = 3
        '
        'Label47
        '
        Me.Label47.Location = New System.Drawing.Point(579, 23)
        Me.Label47.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(103, 21)
        Me.Label47.TabIndex = 28
        Me.Label47.Text = "Κλειδάριθμος:"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UserERMISShowPassButton
        '
        Me.UserERMISShowPassButton.Image = CType(resources.GetObject("UserERMISShowPassButton.Image"), System.Drawing.Image)
        Me.UserERMISShowPassButton.Location = New System.Drawing.Point(534, 23)
        Me.UserERMISShowPassButton.Margin = New System.Windows.Forms.Padding(4)
        Me.UserERMISShowPassButton.Name = "UserERMISShowPassButton"
        Me.UserERMISShowPassButton.Size = New System.Drawing.Size(37, 26)
        Me.UserERMISShowPassButton.TabIndex = 2
        Me.UserERMISShowPassButton.UseVisualStyleBackColor = True
        '
        'Label48
        '
        Me.Label48.Location = New System.Drawing.Point(301, 26)
        Me.Label48.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(75, 21)
        Me.Label48.TabIndex = 26
        Me.Label48.Text = "Κωδικός:"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UserERMISPasswordTextBox
        '
        Me.UserERMISPasswordTextBox.Location = New System.Drawing.Point(384, 25)
        Me.UserERMISPasswordTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserERMISPasswordTextBox.Name = "UserERMISPasswordTextBox"
        Me.UserERMISPasswordTextBox.Size = New System.Drawing.Size(142, 22)
        Me.UserERMISPasswordTextBox.TabIndex = 1
        '
        'UserERMISUsernameTextBox
        '
        Me.UserERMISUsernameTextBox.Location = New System.Drawing.Point(137, 25)
        Me.UserERMISUsernameTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserERMISUsernameTextBox.Name = "UserERMISUsernameTextBox"
        Me.UserERMISUsernameTextBox.Size = New System.Drawing.Size(156, 22)
        Me.UserERMISUsernameTextBox.TabIndex = 0
        '
        'Label49
        '
        Me.Label49.Location = New System.Drawing.Point(7, 26)
        Me.Label49.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(123, 21)
        Me.Label49.TabIndex = 23
        Me.Label49.Text = "Όνομα χρήστη:"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.UserDimosKleidarithmosTextBox)
        Me.GroupBox5.Controls.Add(Me.Label44)
        Me.GroupBox5.Controls.Add(Me.UserDimosShowPassButton)
        Me.GroupBox5.Controls.Add(Me.Label45)
        Me.GroupBox5.Controls.Add(Me.UserDimosPasswordTextBox)
        Me.GroupBox5.Controls.Add(Me.UserDimosUsernameTextBox)
        Me.GroupBox5.Controls.Add(Me.Label46)
        Me.GroupBox5.Location = New System.Drawing.Point(10, 8)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox5.Size = New System.Drawing.Size(843, 63)
        Me.GroupBox5.TabIndex = 1
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Δήμος"
        '
        'UserDimosKleidarithmosTextBox
        '
        Me.UserDimosKleidarithmosTextBox.Location = New System.Drawing.Point(681, 23)
        Me.UserDimosKleidarithmosTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserDimosKleidarithmosTextBox.Name = "UserDimosKleidarithmosTextBox"
        Me.UserDimosKleidarithmosTextBox.Size = New System.Drawing.Size(154, 22)
        Me.UserDimosKleidarithmosTextBox.TabIndex = 3
        '
        'Label44
        '
        Me.Label44.Location = New System.Drawing.Point(577, 25)
        Me.Label44.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(103, 21)
        Me.Label44.TabIndex = 28
        Me.Label44.Text = "Κλειδάριθμος:"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UserDimosShowPassButton
        '
        Me.UserDimosShowPassButton.Image = CType(resources.GetObject("UserDimosShowPassButton.Image"), System.Drawing.Image)
        Me.UserDimosShowPassButton.Location = New System.Drawing.Point(532, 21)
        Me.UserDimosShowPassButton.Margin = New System.Windows.Forms.Padding(4)
        Me.UserDimosShowPassButton.Name = "UserDimosShowPassButton"
        Me.UserDimosShowPassButton.Size = New System.Drawing.Size(37, 26)
        Me.UserDimosShowPassButton.TabIndex = 2
        Me.UserDimosShowPassButton.UseVisualStyleBackColor = True
        '
        'Label45
        '
        Me.Label45.Location = New System.Drawing.Point(299, 26)
        Me.Label45.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(75, 21)
        Me.Label45.TabIndex = 26
        Me.Label45.Text = "Κωδικός:"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UserDimosPasswordTextBox
        '
        Me.UserDimosPasswordTextBox.Location = New System.Drawing.Point(382, 23)
        Me.UserDimosPasswordTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserDimosPasswordTextBox.Name = "UserDimosPasswordTextBox"
        Me.UserDimosPasswordTextBox.Size = New System.Drawing.Size(142, 22)
        Me.UserDimosPasswordTextBox.TabIndex = 1
        '
        'UserDimosUsernameTextBox
        '
        Me.UserDimosUsernameTextBox.Location = New System.Drawing.Point(137, 25)
        Me.UserDimosUsernameTextBox.Margin = New System.Windows.Forms.Padding(4)
        Me.UserDimosUsernameTextBox.Name = "UserDimosUsernameTextBox"
        Me.UserDimosUsernameTextBox.Size = New System.Drawing.Size(154, 22)
        Me.UserDimosUsernameTextBox.TabIndex = 0
        '
        'Label46
        '
        Me.Label46.Location = New System.Drawing.Point(7, 26)
        Me.Label46.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(123, 21)
        Me.Label46.TabIndex = 23
        Me.Label46.Text = "Όνομα χρήστη:"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UserImageList
        '
        Me.UserImageList.ImageStream = CType(resources.GetObject("UserImageList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.UserImageList.TransparentColor = System.Drawing.Color.Transparent
        Me.UserImageList.Images.SetKeyName(0, "usertab_basicinfo16.png")
        Me.UserImageList.Images.SetKeyName(1, "usertab_home16.png")
        Me.UserImageList.Images.SetKeyName(2, "usertab_work16.png")
        Me.UserImageList.Images.SetKeyName(3, "usertab_lock16.png")
        '
        'ToolsToolStrip
        '
        Me.ToolsToolStrip.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolsToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddFromGPPSToolStripButton, Me.ClearToolStripButton})
        Me.ToolsToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.ToolsToolStrip.Name = "ToolsToolStrip"
        Me.ToolsToolStrip.Size = New System.Drawing.Size(869, 27)
        Me.ToolsToolStrip.TabIndex = 8
        Me.ToolsToolStrip.Text = "ToolStrip1"
        '
        'AddFromGPPSToolStripButton
        '
        Me.AddFromGPPSToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.AddFromGPPSToolStripButton.Image = My.Resources.Resources.add16
        Me.AddFromGPPSToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.AddFromGPPSToolStripButton.Name = "AddFromGPPSToolStripButton"
        Me.AddFromGPPSToolStripButton.Size = New System.Drawing.Size(24, 24)
        Me.AddFromGPPSToolStripButton.Text = "ToolStripButton1"
        Me.AddFromGPPSToolStripButton.ToolTipText = "Εισαγωγή στοιχείων από ΓΓΠΣ"
        '
        'ClearToolStripButton
        '
        Me.ClearToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ClearToolStripButton.Image = My.Resources.Resources.clear16
        Me.ClearToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ClearToolStripButton.Name = "ClearToolStripButton"
        Me.ClearToolStripButton.Size = New System.Drawing.Size(24, 24)
        Me.ClearToolStripButton.Text = "ToolStripButton2"
        Me.ClearToolStripButton.ToolTipText = "Καθαρισμός πεδίων"
        '
        'Cancel
        '
        Me.Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel.Image = CType(resources.GetObject("Cancel.Image"), System.Drawing.Image)
        Me.Cancel.Location = New System.Drawing.Point(449, 642)
        Me.Cancel.Margin = New System.Windows.Forms.Padding(4)
        Me.Cancel.Name = "Cancel"
        Me.Cancel.Size = New System.Drawing.Size(69, 62)
        Me.Cancel.TabIndex = 12
        '
        'OK
        '
        Me.OK.Image = CType(resources.GetObject("OK.Image"), System.Drawing.Image)
        Me.OK.Location = New System.Drawing.Point(360, 642)
        Me.OK.Margin = New System.Windows.Forms.Padding(4)
        Me.OK.Name = "OK"
        Me.OK.Size = New System.Drawing.Size(69, 62)
        Me.OK.TabIndex = 11
        '
        'UserEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel
        Me.ClientSize = New System.Drawing.Size(869, 708)
        Me.Controls.Add(Me.Cancel)
        Me.Controls.Add(Me.OK)
        Me.Controls.Add(Me.UserEditTabControl)
        Me.Controls.Add(Me.ToolsToolStrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "UserEdit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Καρτέλα χρήστη"
        Me.UserEditTabControl.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.ToolsToolStrip.ResumeLayout(False)
        Me.ToolsToolStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents UserEditTabControl As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents UserDisabledCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents UserAMKASizigouTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents UserIBANTextBox As System.Windows.Forms.TextBox
    Friend WithEvents UserAMDIASTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents UserAMOGATextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents ClearIDDateButton As System.Windows.Forms.Button
    Friend WithEvents ClearBirthDateButton As System.Windows.Forms.Button
    Friend WithEvents UserAMOAEETextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents UserAMIKATextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents UserAMKATextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents UserOnomaSizigouTextBox As System.Windows.Forms.TextBox
    Friend WithEvents UserEponimoSizigouTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents UserAFMSizigouTextBox As System.Windows.Forms.TextBox
    Friend WithEvents UserDOYTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents UserEmailTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents UserKinitoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents UserEidosTautotitasComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents UserHmerominiaEkdosisDateTimePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents UserEkdousaArxiTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents UserADTTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents UserHmerominiaGennisisDateTimePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents UserToposGennisisTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents UserOnomaMiterasTextBox As System.Windows.Forms.TextBox
    Friend WithEvents UserEponimoMiterasTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents UserOnomaPateraTextBox As System.Windows.Forms.TextBox
    Friend WithEvents UserEponimoPateraTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents UserOnomaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents UserEponimoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents UserAFMTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents UserKatoikiaEksoterikoXoraTextBox As System.Windows.Forms.TextBox
    Friend WithEvents UserKatoikiaEksoterikoPoliTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents UserKatoikiaEksoterikoCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents UserKatoikiaStatheroTextBox As System.Windows.Forms.TextBox
    Friend WithEvents UserKatoikiaPoliTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents UserKatoikiaTKTextBox As System.Windows.Forms.TextBox
    Friend WithEvents UserKatoikiaPerioxiTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents UserKatoikiaArithmosTextBox As System.Windows.Forms.TextBox
    Friend WithEvents UserKatoikiaOdosTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents ClearBusinessStartDateButton As System.Windows.Forms.Button
    Friend WithEvents UserEpagelmaEnarxiDateTimePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents UserEpagelmaPerigrafiTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents UserEpagelmaStatheroTextBox As System.Windows.Forms.TextBox
    Friend WithEvents UserEpagelmaPoliTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents UserEpagelmaTKTextBox As System.Windows.Forms.TextBox
    Friend WithEvents UserEpagelmaPerioxiTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents UserEpagelmaArithmosTextBox As System.Windows.Forms.TextBox
    Friend WithEvents UserEpagelmaOdosTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents UserOAEDKleidarithmosTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents UserOAEDShowPassButton As System.Windows.Forms.Button
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents UserOAEDPasswordTextBox As System.Windows.Forms.TextBox
    Friend WithEvents UserOAEDUsernameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents UserKEAO2TameioComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents UserKEAO2KleidarithmosTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents UserKEAO2ShowPassButton As System.Windows.Forms.Button
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents UserKEAO2PasswordTextBox As System.Windows.Forms.TextBox
    Friend WithEvents UserKEAO2UsernameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents UserKEAO1TameioComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents UserKEAO1KleidarithmosTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents UserKEAO1ShowPassButton As System.Windows.Forms.Button
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents UserKEAO1PasswordTextBox As System.Windows.Forms.TextBox
    Friend WithEvents UserKEAO1UsernameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents UserGEMIKleidarithmosTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents UserGEMIShowPassButton As System.Windows.Forms.Button
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents UserGEMIPasswordTextBox As System.Windows.Forms.TextBox
    Friend WithEvents UserGEMIUsernameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents UserEpimelitirioKleidarithmosTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents UserEpimelitirioShowPassButton As System.Windows.Forms.Button
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents UserEpimelitirioPasswordTextBox As System.Windows.Forms.TextBox
    Friend WithEvents UserEpimelitirioUsernameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents UserIKAKleidarithmosTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents UserIKAShowPassButton As System.Windows.Forms.Button
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents UserIKAPasswordTextBox As System.Windows.Forms.TextBox
    Friend WithEvents UserIKAUsernameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents UserTaxisKleidarithmosTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents UserTaxisShowPassButton As System.Windows.Forms.Button
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents UserTaxisPasswordTextBox As System.Windows.Forms.TextBox
    Friend WithEvents UserTaxisUsernameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents UserOAEEKleidarithmosTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents UserOAEEShowPassButton As System.Windows.Forms.Button
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents UserOAEEPasswordTextBox As System.Windows.Forms.TextBox
    Friend WithEvents UserOAEEUsernameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents UserERMISKleidarithmosTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents UserERMISShowPassButton As System.Windows.Forms.Button
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents UserERMISPasswordTextBox As System.Windows.Forms.TextBox
    Friend WithEvents UserERMISUsernameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents UserDimosKleidarithmosTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents UserDimosShowPassButton As System.Windows.Forms.Button
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents UserDimosPasswordTextBox As System.Windows.Forms.TextBox
    Friend WithEvents UserDimosUsernameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents UserImageList As System.Windows.Forms.ImageList
    Friend WithEvents ToolsToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents AddFromGPPSToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ClearToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents Cancel As System.Windows.Forms.Button
    Friend WithEvents OK As System.Windows.Forms.Button
End Class
