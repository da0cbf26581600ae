Partial Class Main
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
        Me.TOP_Main_MenuStrip = New System.Windows.Forms.MenuStrip
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CloseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.rtxtDisplay = New System.Windows.Forms.RichTextBox
        Me.OFDLoad = New System.Windows.Forms.OpenFileDialog
        Me.SaveFileDialogEncrypt = New System.Windows.Forms.SaveFileDialog
        Me.SaveFileDialogDecrypt = New System.Windows.Forms.SaveFileDialog
        Me.BWEncrypt = New System.ComponentModel.BackgroundWorker
        Me.BWDecrypt = New System.ComponentModel.BackgroundWorker
        Me.BWLoadfile = New System.ComponentModel.BackgroundWorker
        Me.GBTOP = New System.Windows.Forms.GroupBox
        Me.TabControlEncText = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.BGEncrypttext = New System.Windows.Forms.GroupBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.GBEncryptafile = New System.Windows.Forms.GroupBox
        Me.lblOutput = New System.Windows.Forms.LinkLabel
        Me.lblInput = New System.Windows.Forms.LinkLabel
        Me.txtEncryptfile = New System.Windows.Forms.TextBox
        Me.txtDecryptfile = New System.Windows.Forms.TextBox
        Me.lnkPassword = New System.Windows.Forms.LinkLabel
        Me.txtPassword = New System.Windows.Forms.TextBox
        Me.PanelEncFile_Radios = New System.Windows.Forms.Panel
        Me.PanelEncFile_Radios_CompressYN = New System.Windows.Forms.Panel
        Me.RadioRemoveOriginalFiles = New System.Windows.Forms.RadioButton
        Me.RadioKeepOriginalFiles = New System.Windows.Forms.RadioButton
        Me.PanelEncFile_Radios_KeepRemove = New System.Windows.Forms.Panel
        Me.RadioCompressNO = New System.Windows.Forms.RadioButton
        Me.RadioCompressYes = New System.Windows.Forms.RadioButton
        Me.PanelEncFile_Radios_FileFolder = New System.Windows.Forms.Panel
        Me.RadioRecursive = New System.Windows.Forms.RadioButton
        Me.RadioFiles = New System.Windows.Forms.RadioButton
        Me.RadioFolders = New System.Windows.Forms.RadioButton
        Me.TabEncryptBox = New System.Windows.Forms.TabPage
        Me.chkPassword = New System.Windows.Forms.CheckBox
        Me.lblPathEncyptbox = New System.Windows.Forms.Label
        Me.lblFilterEncryptbox = New System.Windows.Forms.Label
        Me.txtEncryptBox_Filter = New System.Windows.Forms.TextBox
        Me.lnkHelpFilter = New System.Windows.Forms.LinkLabel
        Me.txtEncryptboxlocation = New System.Windows.Forms.TextBox
        Me.PanelEB_Checks = New System.Windows.Forms.Panel
        Me.FlowLayoutPanel_EBChecks = New System.Windows.Forms.FlowLayoutPanel
        Me.chkOutput = New System.Windows.Forms.CheckBox
        Me.chkDelorg = New System.Windows.Forms.CheckBox
        Me.chkSubdirectories = New System.Windows.Forms.CheckBox
        Me.chkSound_EB = New System.Windows.Forms.CheckBox
        Me.Splitter1 = New System.Windows.Forms.Splitter
        Me.lstEncryptbox_Queue = New System.Windows.Forms.ListBox
        Me.GBProgramout = New System.Windows.Forms.GroupBox
        Me.rtxtSystemout = New System.Windows.Forms.RichTextBox
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.lblPBTotalperc = New System.Windows.Forms.ToolStripStatusLabel
        Me.PBTotal = New System.Windows.Forms.ToolStripProgressBar
        Me.BGDisplaytext = New System.Windows.Forms.GroupBox
        Me.ToolTipMain = New System.Windows.Forms.ToolTip(Me.components)
        Me.OFDEncDecFiles = New System.Windows.Forms.OpenFileDialog
        Me.OFDPublickey = New System.Windows.Forms.OpenFileDialog
        Me.SFDNewKeyPair = New System.Windows.Forms.SaveFileDialog
        Me.FBDEncDecFolders = New System.Windows.Forms.FolderBrowserDialog
        Me.BWCompress = New System.ComponentModel.BackgroundWorker
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.BWHomeBuild = New System.ComponentModel.BackgroundWorker
        Me.TimerRC = New System.Windows.Forms.Timer(Me.components)
        Me.BWKillBatch = New System.ComponentModel.BackgroundWorker
        Me.FSWEncryptBox = New System.IO.FileSystemWatcher
        Me.FBDEncryptbox_Encrypt_Source = New System.Windows.Forms.FolderBrowserDialog
        Me.TimerEncryptBox = New System.Windows.Forms.Timer(Me.components)
        Me.BWEncryptBox = New System.ComponentModel.BackgroundWorker
        Me.NI_SFEMain = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.CMS_SFEMain = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SettingsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.EncryptToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.FileToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.FolderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DecryptToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FileToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.FolderToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.EncryptToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BWCheckforUpdateStartup = New System.ComponentModel.BackgroundWorker
        Me.TimerMinme = New System.Windows.Forms.Timer(Me.components)
        Me.BWEncrypt_NotifyIcon = New System.ComponentModel.BackgroundWorker
        Me.BWDecrypt_NotifyIcon = New System.ComponentModel.BackgroundWorker
        Me.SSUpDwn = New System.Windows.Forms.ToolStripStatusLabel
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnLoad = New System.Windows.Forms.Button
        Me.btnDecrypt = New System.Windows.Forms.Button
        Me.btnEncrypt = New System.Windows.Forms.Button
        Me.picLoadcirc = New System.Windows.Forms.PictureBox
        Me.PBUpDw = New System.Windows.Forms.PictureBox
        Me.btnDecryptFile = New System.Windows.Forms.Button
        Me.btnEncryptfile = New System.Windows.Forms.Button
        Me.btnEncryptfileCompress = New System.Windows.Forms.Button
        Me.btnEncryptboxPause = New System.Windows.Forms.Button
        Me.btnEncryptBox_Path = New System.Windows.Forms.Button
        Me.btnEncryptboxDisable = New System.Windows.Forms.Button
        Me.btnEncryptboxEnable = New System.Windows.Forms.Button
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DonateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UpdateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FAQToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LaunchTheWebsiteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CybetorAtFacebookToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CybetorAtYoutubeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CybetorAtTwitterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StartToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PauseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StopToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TOP_Main_MenuStrip.SuspendLayout()
        Me.GBTOP.SuspendLayout()
        Me.TabControlEncText.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.BGEncrypttext.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GBEncryptafile.SuspendLayout()
        Me.PanelEncFile_Radios.SuspendLayout()
        Me.PanelEncFile_Radios_CompressYN.SuspendLayout()
        Me.PanelEncFile_Radios_KeepRemove.SuspendLayout()
        Me.PanelEncFile_Radios_FileFolder.SuspendLayout()
        Me.TabEncryptBox.SuspendLayout()
        Me.PanelEB_Checks.SuspendLayout()
        Me.FlowLayoutPanel_EBChecks.SuspendLayout()
        Me.GBProgramout.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.BGDisplaytext.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.FSWEncryptBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CMS_SFEMain.SuspendLayout()
        CType(Me.picLoadcirc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PBUpDw, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TOP_Main_MenuStrip
        '
        Me.TOP_Main_MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.SettingsToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.TOP_Main_MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.TOP_Main_MenuStrip.Name = "TOP_Main_MenuStrip"
        Me.TOP_Main_MenuStrip.Size = New System.Drawing.Size(425, 24)
        Me.TOP_Main_MenuStrip.TabIndex = 0
        Me.TOP_Main_MenuStrip.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CloseToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'CloseToolStripMenuItem
        '
        Me.CloseToolStripMenuItem.Name = "CloseToolStripMenuItem"
        Me.CloseToolStripMenuItem.Size = New System.Drawing.Size(103, 22)
        Me.CloseToolStripMenuItem.Text = "&Close"
        '
        'SettingsToolStripMenuItem
        '
        Me.SettingsToolStripMenuItem.Name = "SettingsToolStripMenuItem"
        Me.SettingsToolStripMenuItem.Size = New System.Drawing.Size(61, 20)
        Me.SettingsToolStripMenuItem.Text = "&Settings"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem, Me.DonateToolStripMenuItem, Me.UpdateToolStripMenuItem, Me.FAQToolStripMenuItem, Me.LaunchTheWebsiteToolStripMenuItem, Me.CybetorAtFacebookToolStripMenuItem, Me.CybetorAtYoutubeToolStripMenuItem, Me.CybetorAtTwitterToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "&Help"
        '
        'rtxtDisplay
        '
        Me.rtxtDisplay.DetectUrls = False
        Me.rtxtDisplay.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtxtDisplay.Location = New System.Drawing.Point(3, 16)
        Me.rtxtDisplay.Name = "rtxtDisplay"
        Me.rtxtDisplay.Size = New System.Drawing.Size(413, 113)
        Me.rtxtDisplay.TabIndex = 5
        Me.rtxtDisplay.Text = "-type text here to encrypt and save-"
        Me.rtxtDisplay.WordWrap = False
        '
        'OFDLoad
        '
        Me.OFDLoad.ShowHelp = True
        Me.OFDLoad.Title = "Select a file open"
        '
        'SaveFileDialogEncrypt
        '
        Me.SaveFileDialogEncrypt.AddExtension = False
        Me.SaveFileDialogEncrypt.DefaultExt = "aes.sfe"
        Me.SaveFileDialogEncrypt.ShowHelp = True
        Me.SaveFileDialogEncrypt.Title = "Save Encrypted File"
        '
        'SaveFileDialogDecrypt
        '
        Me.SaveFileDialogDecrypt.ShowHelp = True
        Me.SaveFileDialogDecrypt.Title = "Save Decrypted File"
        '
        'GBTOP
        '
        Me.GBTOP.Controls.Add(Me.TabControlEncText)
        Me.GBTOP.Dock = System.Windows.Forms.DockStyle.Top
        Me.GBTOP.Location = New System.Drawing.Point(0, 24)
        Me.GBTOP.Name = "GBTOP"
        Me.GBTOP.Size = New System.Drawing.Size(425, 225)
        Me.GBTOP.TabIndex = 32
        Me.GBTOP.TabStop = False
        '
        'TabControlEncText
        '
        Me.TabControlEncText.Controls.Add(Me.TabPage1)
        Me.TabControlEncText.Controls.Add(Me.TabPage2)
        Me.TabControlEncText.Controls.Add(Me.TabEncryptBox)
        Me.TabControlEncText.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlEncText.Location = New System.Drawing.Point(3, 16)
        Me.TabControlEncText.Name = "TabControlEncText"
        Me.TabControlEncText.SelectedIndex = 0
        Me.TabControlEncText.Size = New System.Drawing.Size(419, 206)
        Me.TabControlEncText.TabIndex = 6
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.BGEncrypttext)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(411, 180)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Encrypt Text - AES"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'BGEncrypttext
        '
        Me.BGEncrypttext.Controls.Add(Me.btnSave)
        Me.BGEncrypttext.Controls.Add(Me.btnLoad)
        Me.BGEncrypttext.Controls.Add(Me.btnDecrypt)
        Me.BGEncrypttext.Controls.Add(Me.btnEncrypt)
        Me.BGEncrypttext.Controls.Add(Me.Panel2)
        Me.BGEncrypttext.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BGEncrypttext.Location = New System.Drawing.Point(3, 3)
        Me.BGEncrypttext.Name = "BGEncrypttext"
        Me.BGEncrypttext.Size = New System.Drawing.Size(405, 174)
        Me.BGEncrypttext.TabIndex = 49
        Me.BGEncrypttext.TabStop = False
        Me.BGEncrypttext.Text = "Encrypt text"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Controls.Add(Me.PBUpDw)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel2.Location = New System.Drawing.Point(327, 16)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(75, 155)
        Me.Panel2.TabIndex = 34
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Panel4)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(75, 32)
        Me.Panel3.TabIndex = 0
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.picLoadcirc)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel4.Location = New System.Drawing.Point(40, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(35, 32)
        Me.Panel4.TabIndex = 0
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GBEncryptafile)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(411, 180)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Encrypt a File - AES"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GBEncryptafile
        '
        Me.GBEncryptafile.Controls.Add(Me.lblOutput)
        Me.GBEncryptafile.Controls.Add(Me.lblInput)
        Me.GBEncryptafile.Controls.Add(Me.txtEncryptfile)
        Me.GBEncryptafile.Controls.Add(Me.txtDecryptfile)
        Me.GBEncryptafile.Controls.Add(Me.lnkPassword)
        Me.GBEncryptafile.Controls.Add(Me.txtPassword)
        Me.GBEncryptafile.Controls.Add(Me.btnDecryptFile)
        Me.GBEncryptafile.Controls.Add(Me.btnEncryptfile)
        Me.GBEncryptafile.Controls.Add(Me.PanelEncFile_Radios)
        Me.GBEncryptafile.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GBEncryptafile.Location = New System.Drawing.Point(3, 3)
        Me.GBEncryptafile.Name = "GBEncryptafile"
        Me.GBEncryptafile.Size = New System.Drawing.Size(405, 174)
        Me.GBEncryptafile.TabIndex = 48
        Me.GBEncryptafile.TabStop = False
        Me.GBEncryptafile.Text = "Encrypt a file or folder "
        '
        'lblOutput
        '
        Me.lblOutput.AutoSize = True
        Me.lblOutput.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOutput.LinkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblOutput.Location = New System.Drawing.Point(6, 153)
        Me.lblOutput.Name = "lblOutput"
        Me.lblOutput.Size = New System.Drawing.Size(58, 13)
        Me.lblOutput.TabIndex = 53
        Me.lblOutput.TabStop = True
        Me.lblOutput.Text = "Output File"
        '
        'lblInput
        '
        Me.lblInput.AutoSize = True
        Me.lblInput.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInput.LinkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblInput.Location = New System.Drawing.Point(6, 127)
        Me.lblInput.Name = "lblInput"
        Me.lblInput.Size = New System.Drawing.Size(50, 13)
        Me.lblInput.TabIndex = 52
        Me.lblInput.TabStop = True
        Me.lblInput.Text = "Input File"
        '
        'txtEncryptfile
        '
        Me.txtEncryptfile.Location = New System.Drawing.Point(83, 120)
        Me.txtEncryptfile.Name = "txtEncryptfile"
        Me.txtEncryptfile.Size = New System.Drawing.Size(318, 20)
        Me.txtEncryptfile.TabIndex = 37
        '
        'txtDecryptfile
        '
        Me.txtDecryptfile.Location = New System.Drawing.Point(83, 146)
        Me.txtDecryptfile.Name = "txtDecryptfile"
        Me.txtDecryptfile.Size = New System.Drawing.Size(318, 20)
        Me.txtDecryptfile.TabIndex = 38
        '
        'lnkPassword
        '
        Me.lnkPassword.AutoSize = True
        Me.lnkPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkPassword.LinkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lnkPassword.Location = New System.Drawing.Point(6, 101)
        Me.lnkPassword.Name = "lnkPassword"
        Me.lnkPassword.Size = New System.Drawing.Size(53, 13)
        Me.lnkPassword.TabIndex = 8
        Me.lnkPassword.TabStop = True
        Me.lnkPassword.Text = "Password"
        '
        'txtPassword
        '
        Me.txtPassword.Location = New System.Drawing.Point(83, 94)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.ReadOnly = True
        Me.txtPassword.Size = New System.Drawing.Size(318, 20)
        Me.txtPassword.TabIndex = 42
        '
        'PanelEncFile_Radios
        '
        Me.PanelEncFile_Radios.Controls.Add(Me.PanelEncFile_Radios_CompressYN)
        Me.PanelEncFile_Radios.Controls.Add(Me.PanelEncFile_Radios_KeepRemove)
        Me.PanelEncFile_Radios.Controls.Add(Me.PanelEncFile_Radios_FileFolder)
        Me.PanelEncFile_Radios.Controls.Add(Me.btnEncryptfileCompress)
        Me.PanelEncFile_Radios.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelEncFile_Radios.Location = New System.Drawing.Point(164, 16)
        Me.PanelEncFile_Radios.Name = "PanelEncFile_Radios"
        Me.PanelEncFile_Radios.Size = New System.Drawing.Size(238, 155)
        Me.PanelEncFile_Radios.TabIndex = 54
        '
        'PanelEncFile_Radios_CompressYN
        '
        Me.PanelEncFile_Radios_CompressYN.Controls.Add(Me.RadioRemoveOriginalFiles)
        Me.PanelEncFile_Radios_CompressYN.Controls.Add(Me.RadioKeepOriginalFiles)
        Me.PanelEncFile_Radios_CompressYN.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEncFile_Radios_CompressYN.Location = New System.Drawing.Point(0, 51)
        Me.PanelEncFile_Radios_CompressYN.Name = "PanelEncFile_Radios_CompressYN"
        Me.PanelEncFile_Radios_CompressYN.Size = New System.Drawing.Size(238, 29)
        Me.PanelEncFile_Radios_CompressYN.TabIndex = 2
        '
        'RadioRemoveOriginalFiles
        '
        Me.RadioRemoveOriginalFiles.AutoSize = True
        Me.RadioRemoveOriginalFiles.Location = New System.Drawing.Point(127, 3)
        Me.RadioRemoveOriginalFiles.Name = "RadioRemoveOriginalFiles"
        Me.RadioRemoveOriginalFiles.Size = New System.Drawing.Size(108, 17)
        Me.RadioRemoveOriginalFiles.TabIndex = 56
        Me.RadioRemoveOriginalFiles.Text = "Remove Originals"
        Me.ToolTipMain.SetToolTip(Me.RadioRemoveOriginalFiles, "Files loaded in will be removed after encryption or decryption")
        Me.RadioRemoveOriginalFiles.UseVisualStyleBackColor = True
        '
        'RadioKeepOriginalFiles
        '
        Me.RadioKeepOriginalFiles.AutoSize = True
        Me.RadioKeepOriginalFiles.Checked = True
        Me.RadioKeepOriginalFiles.Location = New System.Drawing.Point(3, 5)
        Me.RadioKeepOriginalFiles.Name = "RadioKeepOriginalFiles"
        Me.RadioKeepOriginalFiles.Size = New System.Drawing.Size(93, 17)
        Me.RadioKeepOriginalFiles.TabIndex = 55
        Me.RadioKeepOriginalFiles.TabStop = True
        Me.RadioKeepOriginalFiles.Text = "Keep Originals"
        Me.ToolTipMain.SetToolTip(Me.RadioKeepOriginalFiles, "Files loaded in will be kept after encryption or decryption")
        Me.RadioKeepOriginalFiles.UseVisualStyleBackColor = True
        '
        'PanelEncFile_Radios_KeepRemove
        '
        Me.PanelEncFile_Radios_KeepRemove.Controls.Add(Me.RadioCompressNO)
        Me.PanelEncFile_Radios_KeepRemove.Controls.Add(Me.RadioCompressYes)
        Me.PanelEncFile_Radios_KeepRemove.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEncFile_Radios_KeepRemove.Location = New System.Drawing.Point(0, 25)
        Me.PanelEncFile_Radios_KeepRemove.Name = "PanelEncFile_Radios_KeepRemove"
        Me.PanelEncFile_Radios_KeepRemove.Size = New System.Drawing.Size(238, 26)
        Me.PanelEncFile_Radios_KeepRemove.TabIndex = 1
        '
        'RadioCompressNO
        '
        Me.RadioCompressNO.AutoSize = True
        Me.RadioCompressNO.Checked = True
        Me.RadioCompressNO.Location = New System.Drawing.Point(3, 6)
        Me.RadioCompressNO.Name = "RadioCompressNO"
        Me.RadioCompressNO.Size = New System.Drawing.Size(88, 17)
        Me.RadioCompressNO.TabIndex = 58
        Me.RadioCompressNO.TabStop = True
        Me.RadioCompressNO.Text = "Compress Off"
        Me.ToolTipMain.SetToolTip(Me.RadioCompressNO, "Encrypted files will not be compressed automatically")
        Me.RadioCompressNO.UseVisualStyleBackColor = True
        '
        'RadioCompressYes
        '
        Me.RadioCompressYes.AutoSize = True
        Me.RadioCompressYes.Location = New System.Drawing.Point(127, 6)
        Me.RadioCompressYes.Name = "RadioCompressYes"
        Me.RadioCompressYes.Size = New System.Drawing.Size(88, 17)
        Me.RadioCompressYes.TabIndex = 57
        Me.RadioCompressYes.Text = "Compress On"
        Me.ToolTipMain.SetToolTip(Me.RadioCompressYes, "Encrypted files will be compressed automatically")
        Me.RadioCompressYes.UseVisualStyleBackColor = True
        '
        'PanelEncFile_Radios_FileFolder
        '
        Me.PanelEncFile_Radios_FileFolder.Controls.Add(Me.RadioRecursive)
        Me.PanelEncFile_Radios_FileFolder.Controls.Add(Me.RadioFiles)
        Me.PanelEncFile_Radios_FileFolder.Controls.Add(Me.RadioFolders)
        Me.PanelEncFile_Radios_FileFolder.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEncFile_Radios_FileFolder.Location = New System.Drawing.Point(0, 0)
        Me.PanelEncFile_Radios_FileFolder.Name = "PanelEncFile_Radios_FileFolder"
        Me.PanelEncFile_Radios_FileFolder.Size = New System.Drawing.Size(238, 25)
        Me.PanelEncFile_Radios_FileFolder.TabIndex = 0
        '
        'RadioRecursive
        '
        Me.RadioRecursive.AutoSize = True
        Me.RadioRecursive.Location = New System.Drawing.Point(127, 4)
        Me.RadioRecursive.Name = "RadioRecursive"
        Me.RadioRecursive.Size = New System.Drawing.Size(97, 17)
        Me.RadioRecursive.TabIndex = 52
        Me.RadioRecursive.TabStop = True
        Me.RadioRecursive.Text = "Sub Directories"
        Me.ToolTipMain.SetToolTip(Me.RadioRecursive, "All sub directories within a folder")
        Me.RadioRecursive.UseVisualStyleBackColor = True
        '
        'RadioFiles
        '
        Me.RadioFiles.AutoSize = True
        Me.RadioFiles.Checked = True
        Me.RadioFiles.Location = New System.Drawing.Point(3, 4)
        Me.RadioFiles.Name = "RadioFiles"
        Me.RadioFiles.Size = New System.Drawing.Size(41, 17)
        Me.RadioFiles.TabIndex = 50
        Me.RadioFiles.TabStop = True
        Me.RadioFiles.Text = "File"
        Me.ToolTipMain.SetToolTip(Me.RadioFiles, "Encrypt/Decrypt Files")
        Me.RadioFiles.UseVisualStyleBackColor = True
        '
        'RadioFolders
        '
        Me.RadioFolders.AutoSize = True
        Me.RadioFolders.Location = New System.Drawing.Point(61, 4)
        Me.RadioFolders.Name = "RadioFolders"
        Me.RadioFolders.Size = New System.Drawing.Size(54, 17)
        Me.RadioFolders.TabIndex = 51
        Me.RadioFolders.Text = "Folder"
        Me.ToolTipMain.SetToolTip(Me.RadioFolders, "Encrypt/Decrypt a folder of files")
        Me.RadioFolders.UseVisualStyleBackColor = True
        '
        'TabEncryptBox
        '
        Me.TabEncryptBox.Controls.Add(Me.chkPassword)
        Me.TabEncryptBox.Controls.Add(Me.lblPathEncyptbox)
        Me.TabEncryptBox.Controls.Add(Me.lblFilterEncryptbox)
        Me.TabEncryptBox.Controls.Add(Me.txtEncryptBox_Filter)
        Me.TabEncryptBox.Controls.Add(Me.lnkHelpFilter)
        Me.TabEncryptBox.Controls.Add(Me.txtEncryptboxlocation)
        Me.TabEncryptBox.Controls.Add(Me.PanelEB_Checks)
        Me.TabEncryptBox.Controls.Add(Me.Splitter1)
        Me.TabEncryptBox.Controls.Add(Me.btnEncryptboxPause)
        Me.TabEncryptBox.Controls.Add(Me.btnEncryptBox_Path)
        Me.TabEncryptBox.Controls.Add(Me.btnEncryptboxDisable)
        Me.TabEncryptBox.Controls.Add(Me.btnEncryptboxEnable)
        Me.TabEncryptBox.Controls.Add(Me.lstEncryptbox_Queue)
        Me.TabEncryptBox.Cursor = System.Windows.Forms.Cursors.Default
        Me.TabEncryptBox.Location = New System.Drawing.Point(4, 22)
        Me.TabEncryptBox.Name = "TabEncryptBox"
        Me.TabEncryptBox.Size = New System.Drawing.Size(411, 180)
        Me.TabEncryptBox.TabIndex = 3
        Me.TabEncryptBox.Text = "Encrypt Box"
        Me.TabEncryptBox.UseVisualStyleBackColor = True
        '
        'chkPassword
        '
        Me.chkPassword.AutoSize = True
        Me.chkPassword.Location = New System.Drawing.Point(285, 104)
        Me.chkPassword.Name = "chkPassword"
        Me.chkPassword.Size = New System.Drawing.Size(123, 17)
        Me.chkPassword.TabIndex = 8
        Me.chkPassword.Text = "Prompt for Password"
        Me.chkPassword.UseVisualStyleBackColor = True
        Me.chkPassword.Visible = False
        '
        'lblPathEncyptbox
        '
        Me.lblPathEncyptbox.AutoSize = True
        Me.lblPathEncyptbox.Location = New System.Drawing.Point(2, 50)
        Me.lblPathEncyptbox.Name = "lblPathEncyptbox"
        Me.lblPathEncyptbox.Size = New System.Drawing.Size(29, 13)
        Me.lblPathEncyptbox.TabIndex = 12
        Me.lblPathEncyptbox.Text = "Path"
        Me.ToolTipMain.SetToolTip(Me.lblPathEncyptbox, "Select the root folder for Encryptbox")
        '
        'lblFilterEncryptbox
        '
        Me.lblFilterEncryptbox.AutoSize = True
        Me.lblFilterEncryptbox.Location = New System.Drawing.Point(2, 74)
        Me.lblFilterEncryptbox.Name = "lblFilterEncryptbox"
        Me.lblFilterEncryptbox.Size = New System.Drawing.Size(29, 13)
        Me.lblFilterEncryptbox.TabIndex = 11
        Me.lblFilterEncryptbox.Text = "Filter"
        Me.ToolTipMain.SetToolTip(Me.lblFilterEncryptbox, "File filter")
        '
        'txtEncryptBox_Filter
        '
        Me.txtEncryptBox_Filter.Location = New System.Drawing.Point(37, 71)
        Me.txtEncryptBox_Filter.Name = "txtEncryptBox_Filter"
        Me.txtEncryptBox_Filter.Size = New System.Drawing.Size(87, 20)
        Me.txtEncryptBox_Filter.TabIndex = 4
        Me.txtEncryptBox_Filter.Text = "*.*"
        '
        'lnkHelpFilter
        '
        Me.lnkHelpFilter.AutoSize = True
        Me.lnkHelpFilter.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lnkHelpFilter.LinkColor = System.Drawing.Color.Green
        Me.lnkHelpFilter.Location = New System.Drawing.Point(130, 74)
        Me.lnkHelpFilter.Name = "lnkHelpFilter"
        Me.lnkHelpFilter.Size = New System.Drawing.Size(13, 13)
        Me.lnkHelpFilter.TabIndex = 10
        Me.lnkHelpFilter.TabStop = True
        Me.lnkHelpFilter.Text = "?"
        Me.ToolTipMain.SetToolTip(Me.lnkHelpFilter, "Filter help")
        '
        'txtEncryptboxlocation
        '
        Me.txtEncryptboxlocation.Location = New System.Drawing.Point(37, 47)
        Me.txtEncryptboxlocation.Name = "txtEncryptboxlocation"
        Me.txtEncryptboxlocation.Size = New System.Drawing.Size(218, 20)
        Me.txtEncryptboxlocation.TabIndex = 1
        '
        'PanelEB_Checks
        '
        Me.PanelEB_Checks.Controls.Add(Me.FlowLayoutPanel_EBChecks)
        Me.PanelEB_Checks.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelEB_Checks.Location = New System.Drawing.Point(300, 0)
        Me.PanelEB_Checks.Name = "PanelEB_Checks"
        Me.PanelEB_Checks.Size = New System.Drawing.Size(111, 95)
        Me.PanelEB_Checks.TabIndex = 14
        '
        'FlowLayoutPanel_EBChecks
        '
        Me.FlowLayoutPanel_EBChecks.Controls.Add(Me.chkOutput)
        Me.FlowLayoutPanel_EBChecks.Controls.Add(Me.chkDelorg)
        Me.FlowLayoutPanel_EBChecks.Controls.Add(Me.chkSubdirectories)
        Me.FlowLayoutPanel_EBChecks.Controls.Add(Me.chkSound_EB)
        Me.FlowLayoutPanel_EBChecks.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel_EBChecks.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FlowLayoutPanel_EBChecks.Location = New System.Drawing.Point(0, 0)
        Me.FlowLayoutPanel_EBChecks.Name = "FlowLayoutPanel_EBChecks"
        Me.FlowLayoutPanel_EBChecks.Size = New System.Drawing.Size(111, 95)
        Me.FlowLayoutPanel_EBChecks.TabIndex = 0
        '
        'chkOutput
        '
        Me.chkOutput.AutoSize = True
        Me.chkOutput.Location = New System.Drawing.Point(3, 3)
        Me.chkOutput.Name = "chkOutput"
        Me.chkOutput.Size = New System.Drawing.Size(95, 17)
        Me.chkOutput.TabIndex = 7
        Me.chkOutput.Text = "Display Output"
        Me.ToolTipMain.SetToolTip(Me.chkOutput, "Show output in the Program Out window")
        Me.chkOutput.UseVisualStyleBackColor = True
        '
        'chkDelorg
        '
        Me.chkDelorg.AutoSize = True
        Me.chkDelorg.Location = New System.Drawing.Point(3, 26)
        Me.chkDelorg.Name = "chkDelorg"
        Me.chkDelorg.Size = New System.Drawing.Size(100, 17)
        Me.chkDelorg.TabIndex = 9
        Me.chkDelorg.Text = "Delete Originals"
        Me.ToolTipMain.SetToolTip(Me.chkDelorg, "Delete the originals after encryption")
        Me.chkDelorg.UseVisualStyleBackColor = True
        '
        'chkSubdirectories
        '
        Me.chkSubdirectories.AutoSize = True
        Me.chkSubdirectories.Location = New System.Drawing.Point(3, 49)
        Me.chkSubdirectories.Name = "chkSubdirectories"
        Me.chkSubdirectories.Size = New System.Drawing.Size(98, 17)
        Me.chkSubdirectories.TabIndex = 3
        Me.chkSubdirectories.Text = "Sub Directories"
        Me.chkSubdirectories.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTipMain.SetToolTip(Me.chkSubdirectories, "Include sub directories to encrypt in the Encryptbox")
        Me.chkSubdirectories.UseVisualStyleBackColor = True
        '
        'chkSound_EB
        '
        Me.chkSound_EB.AutoSize = True
        Me.chkSound_EB.Location = New System.Drawing.Point(3, 72)
        Me.chkSound_EB.Name = "chkSound_EB"
        Me.chkSound_EB.Size = New System.Drawing.Size(74, 17)
        Me.chkSound_EB.TabIndex = 10
        Me.chkSound_EB.Text = "Sound On"
        Me.ToolTipMain.SetToolTip(Me.chkSound_EB, "Sound on / off")
        Me.chkSound_EB.UseVisualStyleBackColor = True
        '
        'Splitter1
        '
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Splitter1.Location = New System.Drawing.Point(0, 95)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(411, 3)
        Me.Splitter1.TabIndex = 15
        Me.Splitter1.TabStop = False
        '
        'lstEncryptbox_Queue
        '
        Me.lstEncryptbox_Queue.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lstEncryptbox_Queue.FormattingEnabled = True
        Me.lstEncryptbox_Queue.Location = New System.Drawing.Point(0, 98)
        Me.lstEncryptbox_Queue.Name = "lstEncryptbox_Queue"
        Me.lstEncryptbox_Queue.Size = New System.Drawing.Size(411, 82)
        Me.lstEncryptbox_Queue.TabIndex = 6
        '
        'GBProgramout
        '
        Me.GBProgramout.Controls.Add(Me.rtxtSystemout)
        Me.GBProgramout.Controls.Add(Me.StatusStrip1)
        Me.GBProgramout.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GBProgramout.Location = New System.Drawing.Point(3, 148)
        Me.GBProgramout.Name = "GBProgramout"
        Me.GBProgramout.Size = New System.Drawing.Size(419, 131)
        Me.GBProgramout.TabIndex = 37
        Me.GBProgramout.TabStop = False
        Me.GBProgramout.Text = "Program out"
        '
        'rtxtSystemout
        '
        Me.rtxtSystemout.BackColor = System.Drawing.SystemColors.Control
        Me.rtxtSystemout.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtxtSystemout.DetectUrls = False
        Me.rtxtSystemout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtxtSystemout.Location = New System.Drawing.Point(3, 16)
        Me.rtxtSystemout.Name = "rtxtSystemout"
        Me.rtxtSystemout.ReadOnly = True
        Me.rtxtSystemout.Size = New System.Drawing.Size(413, 90)
        Me.rtxtSystemout.TabIndex = 8
        Me.rtxtSystemout.TabStop = False
        Me.rtxtSystemout.Text = ""
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SSUpDwn, Me.lblPBTotalperc, Me.PBTotal})
        Me.StatusStrip1.Location = New System.Drawing.Point(3, 106)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StatusStrip1.Size = New System.Drawing.Size(413, 22)
        Me.StatusStrip1.TabIndex = 100
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'lblPBTotalperc
        '
        Me.lblPBTotalperc.Name = "lblPBTotalperc"
        Me.lblPBTotalperc.Size = New System.Drawing.Size(84, 17)
        Me.lblPBTotalperc.Text = "lblPBTotalperc"
        '
        'PBTotal
        '
        Me.PBTotal.Name = "PBTotal"
        Me.PBTotal.Size = New System.Drawing.Size(100, 16)
        Me.PBTotal.Step = 1
        Me.PBTotal.Visible = False
        '
        'BGDisplaytext
        '
        Me.BGDisplaytext.AutoSize = True
        Me.BGDisplaytext.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BGDisplaytext.Controls.Add(Me.rtxtDisplay)
        Me.BGDisplaytext.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BGDisplaytext.Location = New System.Drawing.Point(3, 16)
        Me.BGDisplaytext.Name = "BGDisplaytext"
        Me.BGDisplaytext.Size = New System.Drawing.Size(419, 132)
        Me.BGDisplaytext.TabIndex = 33
        Me.BGDisplaytext.TabStop = False
        Me.BGDisplaytext.Text = "Text Input/Output"
        '
        'OFDEncDecFiles
        '
        Me.OFDEncDecFiles.Title = "Select a file"
        '
        'OFDPublickey
        '
        Me.OFDPublickey.DefaultExt = "key.sfe"
        Me.OFDPublickey.Filter = "Key files|*.key.sfe|All files|*.*"
        Me.OFDPublickey.Title = "Select Key"
        '
        'SFDNewKeyPair
        '
        Me.SFDNewKeyPair.DefaultExt = "key.sfe"
        Me.SFDNewKeyPair.Filter = "*.key.sfe|*.key.sfe|All files|*.*"
        Me.SFDNewKeyPair.ShowHelp = True
        '
        'FBDEncDecFolders
        '
        Me.FBDEncDecFolders.Description = "Select a folder"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.BGDisplaytext)
        Me.GroupBox2.Controls.Add(Me.GBProgramout)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Location = New System.Drawing.Point(0, 249)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(425, 282)
        Me.GroupBox2.TabIndex = 33
        Me.GroupBox2.TabStop = False
        '
        'TimerRC
        '
        Me.TimerRC.Enabled = True
        Me.TimerRC.Interval = 2000
        '
        'FSWEncryptBox
        '
        Me.FSWEncryptBox.EnableRaisingEvents = True
        Me.FSWEncryptBox.NotifyFilter = System.IO.NotifyFilters.FileName
        Me.FSWEncryptBox.SynchronizingObject = Me
        '
        'FBDEncryptbox_Encrypt_Source
        '
        Me.FBDEncryptbox_Encrypt_Source.Description = "Select the Encrypt Box - Encryption - root folder"
        '
        'TimerEncryptBox
        '
        Me.TimerEncryptBox.Interval = 1000
        '
        'NI_SFEMain
        '
        Me.NI_SFEMain.ContextMenuStrip = Me.CMS_SFEMain
        Me.NI_SFEMain.Icon = CType(resources.GetObject("NI_SFEMain.Icon"), System.Drawing.Icon)
        Me.NI_SFEMain.Text = "Simple File Encryptor"
        Me.NI_SFEMain.Visible = True
        '
        'CMS_SFEMain
        '
        Me.CMS_SFEMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenToolStripMenuItem, Me.SettingsToolStripMenuItem1, Me.EncryptToolStripMenuItem1, Me.DecryptToolStripMenuItem, Me.EncryptToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.CMS_SFEMain.Name = "CMS_SFEMain"
        Me.CMS_SFEMain.Size = New System.Drawing.Size(137, 136)
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.OpenToolStripMenuItem.Text = "Open"
        '
        'SettingsToolStripMenuItem1
        '
        Me.SettingsToolStripMenuItem1.Name = "SettingsToolStripMenuItem1"
        Me.SettingsToolStripMenuItem1.Size = New System.Drawing.Size(136, 22)
        Me.SettingsToolStripMenuItem1.Text = "Settings"
        '
        'EncryptToolStripMenuItem1
        '
        Me.EncryptToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem1, Me.FolderToolStripMenuItem})
        Me.EncryptToolStripMenuItem1.Name = "EncryptToolStripMenuItem1"
        Me.EncryptToolStripMenuItem1.Size = New System.Drawing.Size(136, 22)
        Me.EncryptToolStripMenuItem1.Text = "Encrypt "
        '
        'FileToolStripMenuItem1
        '
        Me.FileToolStripMenuItem1.Name = "FileToolStripMenuItem1"
        Me.FileToolStripMenuItem1.Size = New System.Drawing.Size(107, 22)
        Me.FileToolStripMenuItem1.Text = "File"
        '
        'FolderToolStripMenuItem
        '
        Me.FolderToolStripMenuItem.Name = "FolderToolStripMenuItem"
        Me.FolderToolStripMenuItem.Size = New System.Drawing.Size(107, 22)
        Me.FolderToolStripMenuItem.Text = "Folder"
        '
        'DecryptToolStripMenuItem
        '
        Me.DecryptToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem2, Me.FolderToolStripMenuItem1})
        Me.DecryptToolStripMenuItem.Name = "DecryptToolStripMenuItem"
        Me.DecryptToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.DecryptToolStripMenuItem.Text = "Decrypt"
        '
        'FileToolStripMenuItem2
        '
        Me.FileToolStripMenuItem2.Name = "FileToolStripMenuItem2"
        Me.FileToolStripMenuItem2.Size = New System.Drawing.Size(107, 22)
        Me.FileToolStripMenuItem2.Text = "File"
        '
        'FolderToolStripMenuItem1
        '
        Me.FolderToolStripMenuItem1.Name = "FolderToolStripMenuItem1"
        Me.FolderToolStripMenuItem1.Size = New System.Drawing.Size(107, 22)
        Me.FolderToolStripMenuItem1.Text = "Folder"
        '
        'EncryptToolStripMenuItem
        '
        Me.EncryptToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StartToolStripMenuItem, Me.PauseToolStripMenuItem, Me.StopToolStripMenuItem})
        Me.EncryptToolStripMenuItem.Name = "EncryptToolStripMenuItem"
        Me.EncryptToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.EncryptToolStripMenuItem.Text = "Encrypt Box"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'SSUpDwn
        '
        Me.SSUpDwn.Image = My.Resources.Resources.up
        Me.SSUpDwn.Name = "SSUpDwn"
        Me.SSUpDwn.Size = New System.Drawing.Size(16, 16)
        '
        'btnSave
        '
        Me.btnSave.Image = My.Resources.Resources.Save
        Me.btnSave.Location = New System.Drawing.Point(281, 52)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 69)
        Me.btnSave.TabIndex = 4
        Me.btnSave.Text = "&Save"
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTipMain.SetToolTip(Me.btnSave, "Save the current text output")
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnLoad
        '
        Me.btnLoad.Image = My.Resources.Resources.addfile
        Me.btnLoad.Location = New System.Drawing.Point(38, 52)
        Me.btnLoad.Name = "btnLoad"
        Me.btnLoad.Size = New System.Drawing.Size(75, 69)
        Me.btnLoad.TabIndex = 1
        Me.btnLoad.Text = "&Load File"
        Me.btnLoad.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTipMain.SetToolTip(Me.btnLoad, "Load in a file to encrypt/decrypt")
        Me.btnLoad.UseVisualStyleBackColor = True
        '
        'btnDecrypt
        '
        Me.btnDecrypt.Image = My.Resources.Resources.unlock
        Me.btnDecrypt.Location = New System.Drawing.Point(200, 52)
        Me.btnDecrypt.Name = "btnDecrypt"
        Me.btnDecrypt.Size = New System.Drawing.Size(75, 69)
        Me.btnDecrypt.TabIndex = 3
        Me.btnDecrypt.Text = "&Decrypt"
        Me.btnDecrypt.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTipMain.SetToolTip(Me.btnDecrypt, "Start decryption")
        Me.btnDecrypt.UseVisualStyleBackColor = True
        '
        'btnEncrypt
        '
        Me.btnEncrypt.Image = My.Resources.Resources.encrypted
        Me.btnEncrypt.Location = New System.Drawing.Point(119, 52)
        Me.btnEncrypt.Name = "btnEncrypt"
        Me.btnEncrypt.Size = New System.Drawing.Size(75, 69)
        Me.btnEncrypt.TabIndex = 2
        Me.btnEncrypt.Text = "&Encrypt"
        Me.btnEncrypt.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTipMain.SetToolTip(Me.btnEncrypt, "Start encryption")
        Me.btnEncrypt.UseVisualStyleBackColor = True
        '
        'picLoadcirc
        '
        Me.picLoadcirc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picLoadcirc.Image = My.Resources.Resources._07_loading_cycle_transparent
        Me.picLoadcirc.Location = New System.Drawing.Point(0, 0)
        Me.picLoadcirc.Name = "picLoadcirc"
        Me.picLoadcirc.Size = New System.Drawing.Size(35, 32)
        Me.picLoadcirc.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLoadcirc.TabIndex = 31
        Me.picLoadcirc.TabStop = False
        Me.picLoadcirc.Visible = False
        '
        'PBUpDw
        '
        Me.PBUpDw.Location = New System.Drawing.Point(0, 0)
        Me.PBUpDw.Name = "PBUpDw"
        Me.PBUpDw.Size = New System.Drawing.Size(100, 50)
        Me.PBUpDw.TabIndex = 0
        Me.PBUpDw.TabStop = False
        '
        'btnDecryptFile
        '
        Me.btnDecryptFile.Image = My.Resources.Resources.unlock
        Me.btnDecryptFile.Location = New System.Drawing.Point(84, 20)
        Me.btnDecryptFile.Name = "btnDecryptFile"
        Me.btnDecryptFile.Size = New System.Drawing.Size(75, 69)
        Me.btnDecryptFile.TabIndex = 41
        Me.btnDecryptFile.Text = "&Decrypt"
        Me.btnDecryptFile.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnDecryptFile.UseVisualStyleBackColor = True
        '
        'btnEncryptfile
        '
        Me.btnEncryptfile.Image = My.Resources.Resources.encrypted
        Me.btnEncryptfile.Location = New System.Drawing.Point(3, 19)
        Me.btnEncryptfile.Name = "btnEncryptfile"
        Me.btnEncryptfile.Size = New System.Drawing.Size(75, 70)
        Me.btnEncryptfile.TabIndex = 36
        Me.btnEncryptfile.Text = "&Encrypt"
        Me.btnEncryptfile.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnEncryptfile.UseVisualStyleBackColor = True
        '
        'btnEncryptfileCompress
        '
        Me.btnEncryptfileCompress.Image = My.Resources.Resources.Comprimidos_ZIP
        Me.btnEncryptfileCompress.Location = New System.Drawing.Point(99, 83)
        Me.btnEncryptfileCompress.Name = "btnEncryptfileCompress"
        Me.btnEncryptfileCompress.Size = New System.Drawing.Size(24, 15)
        Me.btnEncryptfileCompress.TabIndex = 49
        Me.btnEncryptfileCompress.Text = "&Compress"
        Me.btnEncryptfileCompress.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnEncryptfileCompress.UseVisualStyleBackColor = True
        '
        'btnEncryptboxPause
        '
        Me.btnEncryptboxPause.BackgroundImage = My.Resources.Resources.pause
        Me.btnEncryptboxPause.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnEncryptboxPause.Location = New System.Drawing.Point(51, 4)
        Me.btnEncryptboxPause.Name = "btnEncryptboxPause"
        Me.btnEncryptboxPause.Size = New System.Drawing.Size(40, 39)
        Me.btnEncryptboxPause.TabIndex = 13
        Me.ToolTipMain.SetToolTip(Me.btnEncryptboxPause, "Pause Encryptbox")
        Me.btnEncryptboxPause.UseVisualStyleBackColor = True
        '
        'btnEncryptBox_Path
        '
        Me.btnEncryptBox_Path.BackgroundImage = My.Resources.Resources.folder_lock
        Me.btnEncryptBox_Path.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnEncryptBox_Path.Location = New System.Drawing.Point(261, 39)
        Me.btnEncryptBox_Path.Name = "btnEncryptBox_Path"
        Me.btnEncryptBox_Path.Size = New System.Drawing.Size(33, 35)
        Me.btnEncryptBox_Path.TabIndex = 5
        Me.ToolTipMain.SetToolTip(Me.btnEncryptBox_Path, "Browse for Encyptbox path")
        Me.btnEncryptBox_Path.UseVisualStyleBackColor = True
        '
        'btnEncryptboxDisable
        '
        Me.btnEncryptboxDisable.BackgroundImage = My.Resources.Resources.stop_ico3
        Me.btnEncryptboxDisable.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnEncryptboxDisable.Location = New System.Drawing.Point(97, 4)
        Me.btnEncryptboxDisable.Name = "btnEncryptboxDisable"
        Me.btnEncryptboxDisable.Size = New System.Drawing.Size(40, 39)
        Me.btnEncryptboxDisable.TabIndex = 2
        Me.ToolTipMain.SetToolTip(Me.btnEncryptboxDisable, "Stop Encryptbox")
        Me.btnEncryptboxDisable.UseVisualStyleBackColor = True
        '
        'btnEncryptboxEnable
        '
        Me.btnEncryptboxEnable.BackgroundImage = My.Resources.Resources.play
        Me.btnEncryptboxEnable.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnEncryptboxEnable.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEncryptboxEnable.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnEncryptboxEnable.Location = New System.Drawing.Point(5, 4)
        Me.btnEncryptboxEnable.Name = "btnEncryptboxEnable"
        Me.btnEncryptboxEnable.Size = New System.Drawing.Size(40, 39)
        Me.btnEncryptboxEnable.TabIndex = 0
        Me.btnEncryptboxEnable.TabStop = False
        Me.btnEncryptboxEnable.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTipMain.SetToolTip(Me.btnEncryptboxEnable, "Start Encryptbox")
        Me.btnEncryptboxEnable.UseVisualStyleBackColor = True
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Image = My.Resources.Resources.help_about_3
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.AboutToolStripMenuItem.Text = "&About"
        '
        'DonateToolStripMenuItem
        '
        Me.DonateToolStripMenuItem.Image = My.Resources.Resources.social_paypal
        Me.DonateToolStripMenuItem.Name = "DonateToolStripMenuItem"
        Me.DonateToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.DonateToolStripMenuItem.Text = "&Donate"
        '
        'UpdateToolStripMenuItem
        '
        Me.UpdateToolStripMenuItem.Image = My.Resources.Resources.system_software_update_3
        Me.UpdateToolStripMenuItem.Name = "UpdateToolStripMenuItem"
        Me.UpdateToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.UpdateToolStripMenuItem.Text = "Check for an &Update"
        '
        'FAQToolStripMenuItem
        '
        Me.FAQToolStripMenuItem.Image = My.Resources.Resources.system_help_3
        Me.FAQToolStripMenuItem.Name = "FAQToolStripMenuItem"
        Me.FAQToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.FAQToolStripMenuItem.Text = "Simple File Encryptor &FAQ"
        '
        'LaunchTheWebsiteToolStripMenuItem
        '
        Me.LaunchTheWebsiteToolStripMenuItem.Image = My.Resources.Resources.user_home
        Me.LaunchTheWebsiteToolStripMenuItem.Name = "LaunchTheWebsiteToolStripMenuItem"
        Me.LaunchTheWebsiteToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.LaunchTheWebsiteToolStripMenuItem.Text = "&Launch the website"
        '
        'CybetorAtFacebookToolStripMenuItem
        '
        Me.CybetorAtFacebookToolStripMenuItem.Image = My.Resources.Resources.facebook
        Me.CybetorAtFacebookToolStripMenuItem.Name = "CybetorAtFacebookToolStripMenuItem"
        Me.CybetorAtFacebookToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.CybetorAtFacebookToolStripMenuItem.Text = "Cybetor at &Facebook"
        '
        'CybetorAtYoutubeToolStripMenuItem
        '
        Me.CybetorAtYoutubeToolStripMenuItem.Image = My.Resources.Resources.youtube
        Me.CybetorAtYoutubeToolStripMenuItem.Name = "CybetorAtYoutubeToolStripMenuItem"
        Me.CybetorAtYoutubeToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.CybetorAtYoutubeToolStripMenuItem.Text = "Cybetor at &Youtube"
        '
        'CybetorAtTwitterToolStripMenuItem
        '
        Me.CybetorAtTwitterToolStripMenuItem.Image = My.Resources.Resources.twitter
        Me.CybetorAtTwitterToolStripMenuItem.Name = "CybetorAtTwitterToolStripMenuItem"
        Me.CybetorAtTwitterToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.CybetorAtTwitterToolStripMenuItem.Text = "Cybetor at &Twitter"
        '
        'StartToolStripMenuItem
        '
        Me.StartToolStripMenuItem.Image = My.Resources.Resources.play
        Me.StartToolStripMenuItem.Name = "StartToolStripMenuItem"
        Me.StartToolStripMenuItem.Size = New System.Drawing.Size(105, 22)
        Me.StartToolStripMenuItem.Text = "Start"
        '
        'PauseToolStripMenuItem
        '
        Me.PauseToolStripMenuItem.Image = My.Resources.Resources.pause
        Me.PauseToolStripMenuItem.Name = "PauseToolStripMenuItem"
        Me.PauseToolStripMenuItem.Size = New System.Drawing.Size(105, 22)
        Me.PauseToolStripMenuItem.Text = "Pause"
        '
        'StopToolStripMenuItem
        '
        Me.StopToolStripMenuItem.Image = My.Resources.Resources.stop_ico3
        Me.StopToolStripMenuItem.Name = "StopToolStripMenuItem"
        Me.StopToolStripMenuItem.Size = New System.Drawing.Size(105, 22)
        Me.StopToolStripMenuItem.Text = "Stop"
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(425, 531)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GBTOP)
        Me.Controls.Add(Me.TOP_Main_MenuStrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.TOP_Main_MenuStrip
        Me.MaximumSize = New System.Drawing.Size(441, 1000)
        Me.MinimumSize = New System.Drawing.Size(441, 500)
        Me.Name = "Main"
        Me.Text = "Simple File Encryptor"
        Me.TOP_Main_MenuStrip.ResumeLayout(False)
        Me.TOP_Main_MenuStrip.PerformLayout()
        Me.GBTOP.ResumeLayout(False)
        Me.TabControlEncText.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.BGEncrypttext.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.GBEncryptafile.ResumeLayout(False)
        Me.GBEncryptafile.PerformLayout()
        Me.PanelEncFile_Radios.ResumeLayout(False)
        Me.PanelEncFile_Radios_CompressYN.ResumeLayout(False)
        Me.PanelEncFile_Radios_CompressYN.PerformLayout()
        Me.PanelEncFile_Radios_KeepRemove.ResumeLayout(False)
        Me.PanelEncFile_Radios_KeepRemove.PerformLayout()
        Me.PanelEncFile_Radios_FileFolder.ResumeLayout(False)
        Me.PanelEncFile_Radios_FileFolder.PerformLayout()
        Me.TabEncryptBox.ResumeLayout(False)
        Me.TabEncryptBox.PerformLayout()
        Me.PanelEB_Checks.ResumeLayout(False)
        Me.FlowLayoutPanel_EBChecks.ResumeLayout(False)
        Me.FlowLayoutPanel_EBChecks.PerformLayout()
        Me.GBProgramout.ResumeLayout(False)
        Me.GBProgramout.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.BGDisplaytext.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.FSWEncryptBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CMS_SFEMain.ResumeLayout(False)
        CType(Me.picLoadcirc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PBUpDw, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
