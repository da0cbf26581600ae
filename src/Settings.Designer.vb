<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Settings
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Settings))
        Me.TABEncryptbox = New System.Windows.Forms.TabPage()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnEncryptBox_Path = New System.Windows.Forms.Button()
        Me.txtEncryptboxlocation = New System.Windows.Forms.TextBox()
        Me.lblFilterEncryptbox = New System.Windows.Forms.Label()
        Me.txtEncryptBox_Filter = New System.Windows.Forms.TextBox()
        Me.lnkHelpFilter = New System.Windows.Forms.LinkLabel()
        Me.txtSettings_EB_Path = New System.Windows.Forms.Label()
        Me.btnSave_Encryptbox = New System.Windows.Forms.Button()
        Me.FLP_Settings_EB_Checks = New System.Windows.Forms.FlowLayoutPanel()
        Me.chkEBOnStartup = New System.Windows.Forms.CheckBox()
        Me.chkOutput = New System.Windows.Forms.CheckBox()
        Me.chkSound_EB = New System.Windows.Forms.CheckBox()
        Me.chkSubdirectories = New System.Windows.Forms.CheckBox()
        Me.chkDelorg = New System.Windows.Forms.CheckBox()
        Me.TABProgramDefaults = New System.Windows.Forms.TabPage()
        Me.GBMain = New System.Windows.Forms.GroupBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblTrayNotifications = New System.Windows.Forms.Label()
        Me.chkSettings_PD_TrayNots = New System.Windows.Forms.CheckBox()
        Me.lblWinIntERR = New System.Windows.Forms.Label()
        Me.lblRunStartERR = New System.Windows.Forms.Label()
        Me.lblRunatstartup = New System.Windows.Forms.Label()
        Me.chkSettings_WI_Startup = New System.Windows.Forms.CheckBox()
        Me.lblWindowsIntergration = New System.Windows.Forms.Label()
        Me.chkSettings_RemoveWindowsIntergration = New System.Windows.Forms.CheckBox()
        Me.lblSettings_PD_Mintotray = New System.Windows.Forms.Label()
        Me.chkSettings_PD_MinimizetoTray = New System.Windows.Forms.CheckBox()
        Me.lblCheckupdates = New System.Windows.Forms.Label()
        Me.chkSettings_Checkupdates = New System.Windows.Forms.CheckBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TABEncryptbox.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.FLP_Settings_EB_Checks.SuspendLayout()
        Me.TABProgramDefaults.SuspendLayout()
        Me.GBMain.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TABEncryptbox
        '
        Me.TABEncryptbox.Controls.Add(Me.GroupBox2)
        Me.TABEncryptbox.Location = New System.Drawing.Point(4, 22)
        Me.TABEncryptbox.Name = "TABEncryptbox"
        Me.TABEncryptbox.Size = New System.Drawing.Size(371, 240)
        Me.TABEncryptbox.TabIndex = 2
        Me.TABEncryptbox.Text = "Encrypt Box - Defaults"
        Me.TABEncryptbox.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.Panel3)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(371, 240)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.btnEncryptBox_Path)
        Me.Panel3.Controls.Add(Me.txtEncryptboxlocation)
        Me.Panel3.Controls.Add(Me.lblFilterEncryptbox)
        Me.Panel3.Controls.Add(Me.txtEncryptBox_Filter)
        Me.Panel3.Controls.Add(Me.lnkHelpFilter)
        Me.Panel3.Controls.Add(Me.txtSettings_EB_Path)
        Me.Panel3.Controls.Add(Me.btnSave_Encryptbox)
        Me.Panel3.Controls.Add(Me.FLP_Settings_EB_Checks)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(3, 16)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(365, 221)
        Me.Panel3.TabIndex = 0
        '
        'btnEncryptBox_Path
        '
        Me.btnEncryptBox_Path.BackgroundImage = My.Resources.Resources.folder_lock
        Me.btnEncryptBox_Path.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnEncryptBox_Path.Location = New System.Drawing.Point(328, 3)
        Me.btnEncryptBox_Path.Name = "btnEncryptBox_Path"
        Me.btnEncryptBox_Path.Size = New System.Drawing.Size(34, 34)
        Me.btnEncryptBox_Path.TabIndex = 2
        Me.btnEncryptBox_Path.UseVisualStyleBackColor = True
        '
        'txtEncryptboxlocation
        '
        Me.txtEncryptboxlocation.Location = New System.Drawing.Point(146, 11)
        Me.txtEncryptboxlocation.Name = "txtEncryptboxlocation"
        Me.txtEncryptboxlocation.Size = New System.Drawing.Size(180, 20)
        Me.txtEncryptboxlocation.TabIndex = 1
        '
        'lblFilterEncryptbox
        '
        Me.lblFilterEncryptbox.AutoSize = True
        Me.lblFilterEncryptbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFilterEncryptbox.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblFilterEncryptbox.Location = New System.Drawing.Point(5, 47)
        Me.lblFilterEncryptbox.Name = "lblFilterEncryptbox"
        Me.lblFilterEncryptbox.Size = New System.Drawing.Size(48, 20)
        Me.lblFilterEncryptbox.TabIndex = 17
        Me.lblFilterEncryptbox.Text = "Filter:"
        '
        'txtEncryptBox_Filter
        '
        Me.txtEncryptBox_Filter.Location = New System.Drawing.Point(60, 47)
        Me.txtEncryptBox_Filter.Name = "txtEncryptBox_Filter"
        Me.txtEncryptBox_Filter.Size = New System.Drawing.Size(87, 20)
        Me.txtEncryptBox_Filter.TabIndex = 3
        Me.txtEncryptBox_Filter.Text = "*.*"
        '
        'lnkHelpFilter
        '
        Me.lnkHelpFilter.AutoSize = True
        Me.lnkHelpFilter.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lnkHelpFilter.ForeColor = System.Drawing.Color.DarkGreen
        Me.lnkHelpFilter.LinkColor = System.Drawing.Color.Green
        Me.lnkHelpFilter.Location = New System.Drawing.Point(152, 50)
        Me.lnkHelpFilter.Name = "lnkHelpFilter"
        Me.lnkHelpFilter.Size = New System.Drawing.Size(13, 13)
        Me.lnkHelpFilter.TabIndex = 16
        Me.lnkHelpFilter.TabStop = True
        Me.lnkHelpFilter.Text = "?"
        '
        'txtSettings_EB_Path
        '
        Me.txtSettings_EB_Path.AutoSize = True
        Me.txtSettings_EB_Path.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSettings_EB_Path.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.txtSettings_EB_Path.Location = New System.Drawing.Point(5, 11)
        Me.txtSettings_EB_Path.Name = "txtSettings_EB_Path"
        Me.txtSettings_EB_Path.Size = New System.Drawing.Size(135, 20)
        Me.txtSettings_EB_Path.TabIndex = 6
        Me.txtSettings_EB_Path.Text = "Encrypt Box Path:"
        '
        'btnSave_Encryptbox
        '
        Me.btnSave_Encryptbox.Location = New System.Drawing.Point(287, 195)
        Me.btnSave_Encryptbox.Name = "btnSave_Encryptbox"
        Me.btnSave_Encryptbox.Size = New System.Drawing.Size(75, 23)
        Me.btnSave_Encryptbox.TabIndex = 9
        Me.btnSave_Encryptbox.Text = "&Save"
        Me.btnSave_Encryptbox.UseVisualStyleBackColor = True
        '
        'FLP_Settings_EB_Checks
        '
        Me.FLP_Settings_EB_Checks.Controls.Add(Me.chkEBOnStartup)
        Me.FLP_Settings_EB_Checks.Controls.Add(Me.chkOutput)
        Me.FLP_Settings_EB_Checks.Controls.Add(Me.chkSound_EB)
        Me.FLP_Settings_EB_Checks.Controls.Add(Me.chkSubdirectories)
        Me.FLP_Settings_EB_Checks.Controls.Add(Me.chkDelorg)
        Me.FLP_Settings_EB_Checks.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.FLP_Settings_EB_Checks.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FLP_Settings_EB_Checks.Location = New System.Drawing.Point(0, 70)
        Me.FLP_Settings_EB_Checks.Name = "FLP_Settings_EB_Checks"
        Me.FLP_Settings_EB_Checks.Size = New System.Drawing.Size(365, 151)
        Me.FLP_Settings_EB_Checks.TabIndex = 20
        '
        'chkEBOnStartup
        '
        Me.chkEBOnStartup.AutoSize = True
        Me.chkEBOnStartup.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEBOnStartup.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.chkEBOnStartup.Location = New System.Drawing.Point(3, 3)
        Me.chkEBOnStartup.Name = "chkEBOnStartup"
        Me.chkEBOnStartup.Size = New System.Drawing.Size(298, 24)
        Me.chkEBOnStartup.TabIndex = 4
        Me.chkEBOnStartup.Text = "Start automatically on program startup"
        Me.chkEBOnStartup.UseVisualStyleBackColor = True
        '
        'chkOutput
        '
        Me.chkOutput.AutoSize = True
        Me.chkOutput.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOutput.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.chkOutput.Location = New System.Drawing.Point(3, 33)
        Me.chkOutput.Name = "chkOutput"
        Me.chkOutput.Size = New System.Drawing.Size(132, 24)
        Me.chkOutput.TabIndex = 5
        Me.chkOutput.Text = "Display Output"
        Me.chkOutput.UseVisualStyleBackColor = True
        '
        'chkSound_EB
        '
        Me.chkSound_EB.AutoSize = True
        Me.chkSound_EB.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSound_EB.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.chkSound_EB.Location = New System.Drawing.Point(3, 63)
        Me.chkSound_EB.Name = "chkSound_EB"
        Me.chkSound_EB.Size = New System.Drawing.Size(100, 24)
        Me.chkSound_EB.TabIndex = 6
        Me.chkSound_EB.Text = "Sound On"
        Me.chkSound_EB.UseVisualStyleBackColor = True
        '
        'chkSubdirectories
        '
        Me.chkSubdirectories.AutoSize = True
        Me.chkSubdirectories.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSubdirectories.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.chkSubdirectories.Location = New System.Drawing.Point(3, 93)
        Me.chkSubdirectories.Name = "chkSubdirectories"
        Me.chkSubdirectories.Size = New System.Drawing.Size(137, 24)
        Me.chkSubdirectories.TabIndex = 7
        Me.chkSubdirectories.Text = "Sub Directories"
        Me.chkSubdirectories.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkSubdirectories.UseVisualStyleBackColor = True
        '
        'chkDelorg
        '
        Me.chkDelorg.AutoSize = True
        Me.chkDelorg.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDelorg.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.chkDelorg.Location = New System.Drawing.Point(3, 123)
        Me.chkDelorg.Name = "chkDelorg"
        Me.chkDelorg.Size = New System.Drawing.Size(140, 24)
        Me.chkDelorg.TabIndex = 8
        Me.chkDelorg.Text = "Delete Originals"
        Me.chkDelorg.UseVisualStyleBackColor = True
        '
        'TABProgramDefaults
        '
        Me.TABProgramDefaults.Controls.Add(Me.GBMain)
        Me.TABProgramDefaults.Location = New System.Drawing.Point(4, 22)
        Me.TABProgramDefaults.Name = "TABProgramDefaults"
        Me.TABProgramDefaults.Padding = New System.Windows.Forms.Padding(3)
        Me.TABProgramDefaults.Size = New System.Drawing.Size(371, 240)
        Me.TABProgramDefaults.TabIndex = 0
        Me.TABProgramDefaults.Text = "Program Defaults"
        Me.TABProgramDefaults.UseVisualStyleBackColor = True
        '
        'GBMain
        '
        Me.GBMain.Controls.Add(Me.Panel1)
        Me.GBMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GBMain.Location = New System.Drawing.Point(3, 3)
        Me.GBMain.Name = "GBMain"
        Me.GBMain.Size = New System.Drawing.Size(365, 234)
        Me.GBMain.TabIndex = 0
        Me.GBMain.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lblTrayNotifications)
        Me.Panel1.Controls.Add(Me.chkSettings_PD_TrayNots)
        Me.Panel1.Controls.Add(Me.lblWinIntERR)
        Me.Panel1.Controls.Add(Me.lblRunStartERR)
        Me.Panel1.Controls.Add(Me.lblRunatstartup)
        Me.Panel1.Controls.Add(Me.chkSettings_WI_Startup)
        Me.Panel1.Controls.Add(Me.lblWindowsIntergration)
        Me.Panel1.Controls.Add(Me.chkSettings_RemoveWindowsIntergration)
        Me.Panel1.Controls.Add(Me.lblSettings_PD_Mintotray)
        Me.Panel1.Controls.Add(Me.chkSettings_PD_MinimizetoTray)
        Me.Panel1.Controls.Add(Me.lblCheckupdates)
        Me.Panel1.Controls.Add(Me.chkSettings_Checkupdates)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(3, 16)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(359, 215)
        Me.Panel1.TabIndex = 0
        '
        'lblTrayNotifications
        '
        Me.lblTrayNotifications.AutoSize = True
        Me.lblTrayNotifications.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTrayNotifications.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblTrayNotifications.Location = New System.Drawing.Point(277, 150)
        Me.lblTrayNotifications.Name = "lblTrayNotifications"
        Me.lblTrayNotifications.Size = New System.Drawing.Size(141, 20)
        Me.lblTrayNotifications.TabIndex = 15
        Me.lblTrayNotifications.Text = "lblTrayNotifications"
        Me.lblTrayNotifications.Visible = False
        '
        'chkSettings_PD_TrayNots
        '
        Me.chkSettings_PD_TrayNots.AutoSize = True
        Me.chkSettings_PD_TrayNots.Checked = True
        Me.chkSettings_PD_TrayNots.CheckState = System.Windows.Forms.CheckState.Indeterminate
        Me.chkSettings_PD_TrayNots.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSettings_PD_TrayNots.Location = New System.Drawing.Point(3, 149)
        Me.chkSettings_PD_TrayNots.Name = "chkSettings_PD_TrayNots"
        Me.chkSettings_PD_TrayNots.Size = New System.Drawing.Size(149, 24)
        Me.chkSettings_PD_TrayNots.TabIndex = 5
        Me.chkSettings_PD_TrayNots.Text = "Tray Notifications"
        Me.chkSettings_PD_TrayNots.UseVisualStyleBackColor = True
        Me.chkSettings_PD_TrayNots.Visible = False
        '
        'lblWinIntERR
        '
        Me.lblWinIntERR.AutoSize = True
        Me.lblWinIntERR.ForeColor = System.Drawing.Color.DarkRed
        Me.lblWinIntERR.Location = New System.Drawing.Point(3, 199)
        Me.lblWinIntERR.Name = "lblWinIntERR"
        Me.lblWinIntERR.Size = New System.Drawing.Size(252, 13)
        Me.lblWinIntERR.TabIndex = 13
        Me.lblWinIntERR.Text = "Run as admin to change Windows Integration value"
        Me.lblWinIntERR.Visible = False
        '
        'lblRunStartERR
        '
        Me.lblRunStartERR.AutoSize = True
        Me.lblRunStartERR.ForeColor = System.Drawing.Color.DarkRed
        Me.lblRunStartERR.Location = New System.Drawing.Point(3, 186)
        Me.lblRunStartERR.Name = "lblRunStartERR"
        Me.lblRunStartERR.Size = New System.Drawing.Size(225, 13)
        Me.lblRunStartERR.TabIndex = 12
        Me.lblRunStartERR.Text = "There was an error changing the startup value"
        Me.lblRunStartERR.Visible = False
        '
        'lblRunatstartup
        '
        Me.lblRunatstartup.AutoSize = True
        Me.lblRunatstartup.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRunatstartup.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblRunatstartup.Location = New System.Drawing.Point(277, 120)
        Me.lblRunatstartup.Name = "lblRunatstartup"
        Me.lblRunatstartup.Size = New System.Drawing.Size(118, 20)
        Me.lblRunatstartup.TabIndex = 11
        Me.lblRunatstartup.Text = "lblRunatstartup"
        '
        'chkSettings_WI_Startup
        '
        Me.chkSettings_WI_Startup.AutoSize = True
        Me.chkSettings_WI_Startup.Checked = True
        Me.chkSettings_WI_Startup.CheckState = System.Windows.Forms.CheckState.Indeterminate
        Me.chkSettings_WI_Startup.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSettings_WI_Startup.Location = New System.Drawing.Point(3, 119)
        Me.chkSettings_WI_Startup.Name = "chkSettings_WI_Startup"
        Me.chkSettings_WI_Startup.Size = New System.Drawing.Size(133, 24)
        Me.chkSettings_WI_Startup.TabIndex = 4
        Me.chkSettings_WI_Startup.Text = "Run at Startup"
        Me.chkSettings_WI_Startup.UseVisualStyleBackColor = True
        '
        'lblWindowsIntergration
        '
        Me.lblWindowsIntergration.AutoSize = True
        Me.lblWindowsIntergration.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWindowsIntergration.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblWindowsIntergration.Location = New System.Drawing.Point(277, 90)
        Me.lblWindowsIntergration.Name = "lblWindowsIntergration"
        Me.lblWindowsIntergration.Size = New System.Drawing.Size(170, 20)
        Me.lblWindowsIntergration.TabIndex = 9
        Me.lblWindowsIntergration.Text = "lblWindowsIntergration"
        '
        'chkSettings_RemoveWindowsIntergration
        '
        Me.chkSettings_RemoveWindowsIntergration.AutoSize = True
        Me.chkSettings_RemoveWindowsIntergration.Checked = True
        Me.chkSettings_RemoveWindowsIntergration.CheckState = System.Windows.Forms.CheckState.Indeterminate
        Me.chkSettings_RemoveWindowsIntergration.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSettings_RemoveWindowsIntergration.Location = New System.Drawing.Point(3, 89)
        Me.chkSettings_RemoveWindowsIntergration.Name = "chkSettings_RemoveWindowsIntergration"
        Me.chkSettings_RemoveWindowsIntergration.Size = New System.Drawing.Size(173, 24)
        Me.chkSettings_RemoveWindowsIntergration.TabIndex = 3
        Me.chkSettings_RemoveWindowsIntergration.Text = "Windows Integration"
        Me.chkSettings_RemoveWindowsIntergration.UseVisualStyleBackColor = True
        '
        'lblSettings_PD_Mintotray
        '
        Me.lblSettings_PD_Mintotray.AutoSize = True
        Me.lblSettings_PD_Mintotray.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSettings_PD_Mintotray.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblSettings_PD_Mintotray.Location = New System.Drawing.Point(277, 60)
        Me.lblSettings_PD_Mintotray.Name = "lblSettings_PD_Mintotray"
        Me.lblSettings_PD_Mintotray.Size = New System.Drawing.Size(129, 20)
        Me.lblSettings_PD_Mintotray.TabIndex = 6
        Me.lblSettings_PD_Mintotray.Text = "lblMinimizetoTray"
        '
        'chkSettings_PD_MinimizetoTray
        '
        Me.chkSettings_PD_MinimizetoTray.AutoSize = True
        Me.chkSettings_PD_MinimizetoTray.Checked = True
        Me.chkSettings_PD_MinimizetoTray.CheckState = System.Windows.Forms.CheckState.Indeterminate
        Me.chkSettings_PD_MinimizetoTray.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSettings_PD_MinimizetoTray.Location = New System.Drawing.Point(3, 59)
        Me.chkSettings_PD_MinimizetoTray.Name = "chkSettings_PD_MinimizetoTray"
        Me.chkSettings_PD_MinimizetoTray.Size = New System.Drawing.Size(198, 24)
        Me.chkSettings_PD_MinimizetoTray.TabIndex = 2
        Me.chkSettings_PD_MinimizetoTray.Text = "Minimize to System Tray"
        Me.chkSettings_PD_MinimizetoTray.UseVisualStyleBackColor = True
        '
        'lblCheckupdates
        '
        Me.lblCheckupdates.AutoSize = True
        Me.lblCheckupdates.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCheckupdates.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblCheckupdates.Location = New System.Drawing.Point(277, 30)
        Me.lblCheckupdates.Name = "lblCheckupdates"
        Me.lblCheckupdates.Size = New System.Drawing.Size(127, 20)
        Me.lblCheckupdates.TabIndex = 3
        Me.lblCheckupdates.Text = "lblCheckupdates"
        '
        'chkSettings_Checkupdates
        '
        Me.chkSettings_Checkupdates.AutoSize = True
        Me.chkSettings_Checkupdates.Checked = True
        Me.chkSettings_Checkupdates.CheckState = System.Windows.Forms.CheckState.Indeterminate
        Me.chkSettings_Checkupdates.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSettings_Checkupdates.Location = New System.Drawing.Point(3, 29)
        Me.chkSettings_Checkupdates.Name = "chkSettings_Checkupdates"
        Me.chkSettings_Checkupdates.Size = New System.Drawing.Size(234, 24)
        Me.chkSettings_Checkupdates.TabIndex = 1
        Me.chkSettings_Checkupdates.Text = "Check for updates on startup"
        Me.chkSettings_Checkupdates.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TABProgramDefaults)
        Me.TabControl1.Controls.Add(Me.TABEncryptbox)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(379, 266)
        Me.TabControl1.TabIndex = 1
        '
        'Settings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(379, 266)
        Me.Controls.Add(Me.TabControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Settings"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Simple File Encryptor - Settings"
        Me.TABEncryptbox.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.FLP_Settings_EB_Checks.ResumeLayout(False)
        Me.FLP_Settings_EB_Checks.PerformLayout()
        Me.TABProgramDefaults.ResumeLayout(False)
        Me.GBMain.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TABEncryptbox As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents TABProgramDefaults As System.Windows.Forms.TabPage
    Friend WithEvents GBMain As System.Windows.Forms.GroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents lblCheckupdates As System.Windows.Forms.Label
    Friend WithEvents chkSettings_Checkupdates As System.Windows.Forms.CheckBox
    Friend WithEvents btnSave_Encryptbox As System.Windows.Forms.Button
    Friend WithEvents txtSettings_EB_Path As System.Windows.Forms.Label
    Friend WithEvents chkOutput As System.Windows.Forms.CheckBox
    Friend WithEvents chkDelorg As System.Windows.Forms.CheckBox
    Friend WithEvents chkSubdirectories As System.Windows.Forms.CheckBox
    Friend WithEvents chkSound_EB As System.Windows.Forms.CheckBox
    Friend WithEvents lblFilterEncryptbox As System.Windows.Forms.Label
    Friend WithEvents txtEncryptBox_Filter As System.Windows.Forms.TextBox
    Friend WithEvents lnkHelpFilter As System.Windows.Forms.LinkLabel
    Friend WithEvents btnEncryptBox_Path As System.Windows.Forms.Button
    Friend WithEvents FLP_Settings_EB_Checks As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents chkEBOnStartup As System.Windows.Forms.CheckBox
    Friend WithEvents txtEncryptboxlocation As System.Windows.Forms.TextBox
    Friend WithEvents lblSettings_PD_Mintotray As System.Windows.Forms.Label
    Friend WithEvents chkSettings_PD_MinimizetoTray As System.Windows.Forms.CheckBox
    Friend WithEvents lblRunatstartup As System.Windows.Forms.Label
    Friend WithEvents chkSettings_WI_Startup As System.Windows.Forms.CheckBox
    Friend WithEvents lblWindowsIntergration As System.Windows.Forms.Label
    Friend WithEvents chkSettings_RemoveWindowsIntergration As System.Windows.Forms.CheckBox
    Friend WithEvents lblWinIntERR As System.Windows.Forms.Label
    Friend WithEvents lblRunStartERR As System.Windows.Forms.Label
    Friend WithEvents lblTrayNotifications As System.Windows.Forms.Label
    Friend WithEvents chkSettings_PD_TrayNots As System.Windows.Forms.CheckBox
End Class
