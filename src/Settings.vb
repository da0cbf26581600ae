''' <summary>
''' Settings form that loads shared global settings into its check boxes and text boxes, and writes
''' changes back through SaveIni, the registry helpers and the system output log. Load fills the
''' controls and then sets each check box's counter to 2, so each CheckedChanged handler only acts
''' on later, user-driven changes. When a save fails, the code reverts the check box itself, which
''' raises CheckedChanged again. In that case boolSaveErrors is set first, so the handler called
''' again skips saving and clears the flag. The Encrypt Box defaults are saved together by the save
''' button, and the form closes only when no error was flagged.
''' </summary>
Public Class Settings
    ''' <summary>
    ''' Set by a failed save just before a check box is reverted in code, so the CheckedChanged call
    ''' this causes skips saving and clears it. The save button also reads it to decide whether the
    ''' form should stay open.
    ''' </summary>
    Private boolSaveErrors As Boolean
    'resets the form
    Private Sub Settings_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' Hides the error labels and zeroes the four CheckedChanged counters, so the guard in each
        ' handler counts from zero again.
        lblWinIntERR.Visible = False
        lblRunStartERR.Visible = False
        intCheckupdatesCount = 0
        intMintotrayCount = 0
        intWinIntCount = 0
        intStartupCount = 0
    End Sub

    ''' <summary>
    ''' Only copies shared global values into the controls. Nothing is written here, because the
    ''' counters keep every save handler inactive until Load has finished.
    ''' </summary>
    Private Sub Settings_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Each checkbox handler counts its calls and only saves once its counter is greater than 2.
        'The counters are set to two at the end of Load, so loading the values below does not trigger a save.

        'Check for updates on startup
        If boolCheckforUpdateStartup = True Then
            chkSettings_Checkupdates.CheckState = CheckState.Checked
            lblCheckupdates.Text = "Enabled"
            lblCheckupdates.ForeColor = Color.DarkGreen
        Else
            chkSettings_Checkupdates.CheckState = CheckState.Unchecked
            lblCheckupdates.Text = "Disabled"
            lblCheckupdates.ForeColor = Color.Crimson
        End If
        'Minimize to system tray
        If boolMinimizetoSystemTray = True Then
            chkSettings_PD_MinimizetoTray.CheckState = CheckState.Checked
            lblSettings_PD_Mintotray.Text = "Enabled"
            lblSettings_PD_Mintotray.ForeColor = Color.DarkGreen
        Else
            chkSettings_PD_MinimizetoTray.CheckState = CheckState.Unchecked
            lblSettings_PD_Mintotray.Text = "Disabled"
            lblSettings_PD_Mintotray.ForeColor = Color.Crimson
        End If
        'Windows Integration
        If boolHomebuild_FailRegsettings = True Then
            ' A failed registry setup flag leaves the integration box unchecked and shown as
            ' Disabled; otherwise it shows as Checked and Enabled.
            chkSettings_RemoveWindowsIntergration.CheckState = CheckState.Unchecked
            lblWindowsIntergration.Text = "Disabled"
            lblWindowsIntergration.ForeColor = Color.Crimson
        Else
            chkSettings_RemoveWindowsIntergration.CheckState = CheckState.Checked
            lblWindowsIntergration.Text = "Enabled"
            lblWindowsIntergration.ForeColor = Color.DarkGreen
        End If
        'Run at start
        If boolRunatstartup = True Then
            chkSettings_WI_Startup.CheckState = CheckState.Checked
            lblRunatstartup.Text = "Enabled"
            lblRunatstartup.ForeColor = Color.DarkGreen
        Else
            chkSettings_WI_Startup.CheckState = CheckState.Unchecked
            lblRunatstartup.Text = "Disabled"
            lblRunatstartup.ForeColor = Color.Crimson
        End If

        'Encrypt Box - Defaults
        'Startautomatically
        If boolEB_Startauto = True Then
            chkEBOnStartup.Checked = True
        Else
            chkEBOnStartup.Checked = False
        End If
        'Sub-directories
        If boolEB_Subs = True Then
            chkSubdirectories.Checked = True
        Else
            chkSubdirectories.CheckState = CheckState.Unchecked
        End If
        'Display Output
        If boolEB_Displayout = True Then
            chkOutput.Checked = True
        Else
            chkOutput.Checked = False
        End If
        'Sound On
        If boolEB_Soundon Then
            chkSound_EB.CheckState = CheckState.Checked
        Else
            chkSound_EB.CheckState = CheckState.Unchecked
        End If
        'Delete Originals
        If boolEB_Delorig = True Then
            chkDelorg.CheckState = CheckState.Checked
        Else
            chkDelorg.CheckState = CheckState.Unchecked
        End If
        'Filter string
        If strEncryptBoxFilter <> "" Then txtEncryptBox_Filter.Text = strEncryptBoxFilter

        'Startup Path
        If strEncryptBoxStartPath <> "" Then
            ' A saved start path is shown only while that directory still exists, so a deleted
            ' folder leaves the text box as it is.
            If My.Computer.FileSystem.DirectoryExists(strEncryptBoxStartPath) Then
                txtEncryptboxlocation.Text = strEncryptBoxStartPath
            End If
        End If

        ' Example: the check box starts unchecked, and Load checks it, raising CheckedChanged once
        ' (count 1). The count is then forced to 2, so the user's first click makes it 3, which
        ' passes the "> 2" guard and saves.
        intCheckupdatesCount = 2
        intMintotrayCount = 2
        intWinIntCount = 2
        intStartupCount = 2
    End Sub

    ''' <summary>
    ''' Counts calls to the update check box's CheckedChanged handler; 2 or less means the change
    ''' came from Load.
    ''' </summary>
    Private intCheckupdatesCount As Integer
    Private Sub chkSettings_Checkupdates_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSettings_Checkupdates.CheckedChanged
        intCheckupdatesCount = intCheckupdatesCount + 1

        ' Updates the global flag and the label before SaveIni, so the written settings include
        ' the new value.
        If intCheckupdatesCount > 2 Then
            If chkSettings_Checkupdates.CheckState = CheckState.Checked Then
                boolCheckforUpdateStartup = True
                lblCheckupdates.Text = "Enabled"
                lblCheckupdates.ForeColor = Color.DarkGreen

                ' SaveIni writes the settings file, reads it back, and logs this text as the
                ' change description.
                SaveIni("Check for updates on startup - Enabled")
            Else
                boolCheckforUpdateStartup = False
                lblCheckupdates.Text = "Disabled"
                lblCheckupdates.ForeColor = Color.Crimson
                SaveIni("Check for updates on startup - Disabled")
            End If
        End If
    End Sub
    Private intMintotrayCount As Integer
    Private Sub chkSettings_PD_MinimizetoTray_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSettings_PD_MinimizetoTray.CheckedChanged
        intMintotrayCount = intMintotrayCount + 1

        If intMintotrayCount > 2 Then
            If chkSettings_PD_MinimizetoTray.CheckState = CheckState.Checked Then
                boolMinimizetoSystemTray = True
                lblSettings_PD_Mintotray.Text = "Enabled"
                lblSettings_PD_Mintotray.ForeColor = Color.DarkGreen

                SaveIni("Minimize to system tray - Enabled")
            Else
                boolMinimizetoSystemTray = False
                lblSettings_PD_Mintotray.Text = "Disabled"
                lblSettings_PD_Mintotray.ForeColor = Color.Crimson
                SaveIni("Minimize to system tray - Disabled")
            End If
        End If
    End Sub
    Private intWinIntCount As Integer
    Private Sub chkSettings_RemoveWindowsIntergration_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSettings_RemoveWindowsIntergration.CheckedChanged
        intWinIntCount = intWinIntCount + 1
        ' The guard skips changes made during Load. A true boolSaveErrors means SaveWinInt just
        ' reverted this box after a failure, so that call only clears the flag.
        If intWinIntCount > 2 Then
            If boolSaveErrors = False Then
                lblWinIntERR.Visible = False
                ' SaveWinInt reads the box's new state itself: unchecked removes the integration
                ' keys, checked installs them.
                SaveWinInt()
            Else
                boolSaveErrors = False
            End If
        End If
    End Sub
    Private intStartupCount As Integer
    Private Sub chkSettings_WI_Startup_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSettings_WI_Startup.CheckedChanged
        intStartupCount = intStartupCount + 1
        ' Same guard as the Windows integration handler; a reverted box after a failed save only
        ' clears boolSaveErrors.
        If intStartupCount > 2 Then
            If boolSaveErrors = False Then
                lblRunStartERR.Visible = False
                SaveStartup()
                'Set as enabled if checked
                If chkSettings_WI_Startup.CheckState = CheckState.Checked Then
                    lblRunatstartup.Text = "Enabled"
                    lblRunatstartup.ForeColor = Color.DarkGreen
                Else
                    lblRunatstartup.Text = "Disabled"
                    lblRunatstartup.ForeColor = Color.Crimson
                End If
            Else
                boolSaveErrors = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Copies the Encrypt Box defaults from the controls into the shared globals, saves them all
    ''' with one SaveIni call, and closes the form unless a step set boolSaveErrors.
    ''' </summary>
    Private Sub btnSave_Encryptbox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave_Encryptbox.Click

        If (txtEncryptboxlocation.Text <> "") Then

            ' An empty path box leaves the stored path unchanged. A path that no longer exists is
            ' cleared, focused and logged, and it flags an error so the form stays open.
            If My.Computer.FileSystem.DirectoryExists(txtEncryptboxlocation.Text) Then
                strEncryptBoxStartPath = txtEncryptboxlocation.Text
            Else
                txtEncryptboxlocation.Text = ""
                txtEncryptboxlocation.Select()
                txtEncryptboxlocation.Focus()
                boolSaveErrors = True
                SetText_rtxtSystemout(My.Computer.Clock.LocalTime & " - " & "Unable to save Encrypt Box Path - does not exist.")
            End If
        End If

        'Filter String
        If txtEncryptBox_Filter.Text <> "" Then
            ' An empty filter box keeps the previously stored filter.
            strEncryptBoxFilter = txtEncryptBox_Filter.Text
        End If

        'StartAutomatically
        If chkEBOnStartup.CheckState = CheckState.Checked Then
            boolEB_Startauto = True
        Else
            boolEB_Startauto = False
        End If

        'Display Output
        If chkOutput.CheckState = CheckState.Checked Then
            boolEB_Displayout = True
        Else
            boolEB_Displayout = False
        End If

        'Sound On
        If chkSound_EB.CheckState = CheckState.Checked Then
            boolEB_Soundon = True
        Else
            boolEB_Soundon = False
        End If

        'Sub-directories
        If chkSubdirectories.CheckState = CheckState.Checked Then
            boolEB_Subs = True
        Else
            boolEB_Subs = False
        End If

        'Delete originals
        If chkDelorg.CheckState = CheckState.Checked Then
            boolEB_Delorig = True
        Else
            boolEB_Delorig = False
        End If
        ' Runs even after a bad path, so the other defaults are still saved; only the path keeps
        ' its old value.
        SaveIni("Encrypt Box - Default Settings")

        ' A path or save error keeps the form open for correction, and the flag is cleared so the
        ' next click starts clean.
        If boolSaveErrors = False Then
            Me.Close()
        Else
            boolSaveErrors = False
        End If
    End Sub

    Private Sub btnEncryptBox_Path_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEncryptBox_Path.Click
        ' Uses the folder browser dialog on Main. It only fills the text box; the path is checked
        ' and stored when the save button is clicked.
        If Main.FBDEncryptbox_Encrypt_Source.ShowDialog() = Windows.Forms.DialogResult.OK And Main.FBDEncryptbox_Encrypt_Source.SelectedPath.Length > 0 Then
            txtEncryptboxlocation.Text = Main.FBDEncryptbox_Encrypt_Source.SelectedPath
        End If
    End Sub

    Private Sub lnkHelpFilter_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkHelpFilter.LinkClicked
        ' Shows wildcard filter examples in an information box; nothing is saved.
        MsgBox("Filter string examples: " & vbNewLine & " *.*                  - All files" & vbNewLine _
        & " *.txt               - All files with a ""txt"" extension." & vbNewLine & " *recipe.doc  - All files ending in ""recipe"" with a ""doc"" extension." & vbNewLine _
        & " win*.xml       - All files beginning with ""win"" with an ""xml"" extension." & vbNewLine & vbNewLine & "Sales*201?.xls Matches the following: " & vbNewLine _
        & " Sales July 2011.xls" & vbNewLine & " Sales Aug 2012.xls" & vbNewLine & " Sales March 2013.xls" & vbNewLine & vbNewLine & "MyReport.Doc matches only MyReport.doc.", MsgBoxStyle.Information, "Filter Strings")
    End Sub

    '*********
    '* Admin *
    '*********

    'This takes in a string (the settings)
    Private Sub SaveIni(ByVal strSetting As String)
        ' Writes the settings file, then reads it back so the running program uses the saved
        ' values. Each step sets its own failure flag plus the overall failure flag, and only a
        ' successful write logs strSetting.
        Try
            If SettingsINI_Write() = True Then
                boolHomebuild_FailSettingsiniwrite = False
                SetText_rtxtSystemout(My.Computer.Clock.LocalTime & " - " & strSetting)
                SetText_rtxtSystemout(My.Computer.Clock.LocalTime & " - " & "Settings saved.")
            Else
                boolHomebuild_FailSettingsiniwrite = True
                boolHomebuildfail = True
            End If

            ' The read runs even when the write failed, so the settings come from whatever is in
            ' the file.
            If SettingsINI_Read() = True Then
                boolHomebuild_FailSettingsiniread = False
                SetText_rtxtSystemout(My.Computer.Clock.LocalTime & " - " & "Settings applied.")
            Else
                boolHomebuild_FailSettingsiniread = True
                boolHomebuildfail = True
            End If
        Catch ex As Exception
            ' An exception also sets boolSaveErrors, which keeps the form open when called from
            ' the save button. The error text is logged under whichever failure flags are
            ' currently set.
            boolHomebuildfail = True
            boolSaveErrors = True
            If boolHomebuild_FailSettingsiniwrite = True Then SetText_rtxtSystemout(My.Computer.Clock.LocalTime & " - " & "Failed to save settings with the following error:" & vbNewLine & ex.ToString)
            If boolHomebuild_FailSettingsiniread = True Then SetText_rtxtSystemout(My.Computer.Clock.LocalTime & " - " & "Failed to apply settings with the following error:" & vbNewLine & ex.ToString)
        End Try
    End Sub
    'Save Windows Explorer Integration
    Private Sub SaveWinInt()
        ' Unchecked removes the integration; checked or indeterminate installs it.
        If chkSettings_RemoveWindowsIntergration.CheckState = CheckState.Unchecked Then
            'registry is present
            Try
                ' The removal runs only when the file encryption shell key has a "ver" value.
                ' Without it, nothing is deleted and only a message is logged.
                If (My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\*\shell\Simple File Encryptor - Encrypt File\", "ver", Nothing) IsNot Nothing) Then
                    My.Computer.Registry.ClassesRoot.DeleteSubKeyTree("Folder\shell\Simple File Encryptor - Decrypt Folder")
                    My.Computer.Registry.ClassesRoot.DeleteSubKeyTree("Folder\shell\Simple File Encryptor - Encrypt Folder")
                    My.Computer.Registry.ClassesRoot.DeleteSubKeyTree("*\shell\Simple File Encryptor - Encrypt File")
                    My.Computer.Registry.ClassesRoot.DeleteSubKeyTree(".sfe")

                    SetText_rtxtSystemout(My.Computer.Clock.LocalTime & " - " & "Windows Explorer integration has now been removed.")
                    lblWindowsIntergration.Text = "Disabled"
                    lblWindowsIntergration.ForeColor = Color.Crimson
                    boolHomebuild_FailRegsettings = True
                    boolDisableRegistry = True
                    ' The Disabled state is saved to the settings file only after all four
                    ' registry trees are deleted without an exception.
                    SaveIni("Windows Explorer integration - Disabled")
                Else
                    SetText_rtxtSystemout(My.Computer.Clock.LocalTime & " - " & "Could not find any Windows Explorer integration present.")
                End If
            Catch ex As Exception
                boolSaveErrors = True
                ' Set boolSaveErrors before re-checking the box, so the CheckedChanged call this
                ' raises clears the flag instead of running SaveWinInt again.
                chkSettings_RemoveWindowsIntergration.CheckState = CheckState.Checked
                lblWinIntERR.Visible = True
                SetText_rtxtSystemout(My.Computer.Clock.LocalTime & " - " & "Failed to remove Windows Explorer integration.")
                SetText_rtxtSystemout(My.Computer.Clock.LocalTime & " - " & "Run as administrator then try again.")
            End Try
        Else
            'Start with none / blank registry
            If RegWrite() = True Then  'Check internally if registry is present
                ' RegWrite returned True, so the integration flags are cleared and the file and
                ' folder encryption flags turned on before the state is saved.
                boolHomebuild_FailRegsettings = False
                boolDisableRegistry = False
                BoolFileEncEnabled = True
                boolFolderEncEnabled = True
                ' The box is already checked on this path, so this normally raises no further
                ' CheckedChanged.
                chkSettings_RemoveWindowsIntergration.CheckState = CheckState.Checked
                SetText_rtxtSystemout(My.Computer.Clock.LocalTime & " - " & "Windows Explorer integration has been installed.")
                lblWindowsIntergration.Text = "Enabled"
                lblWindowsIntergration.ForeColor = Color.DarkGreen
                SaveIni("Windows Explorer integration - Enabled")
            Else
                boolSaveErrors = True
                lblWinIntERR.Visible = True
                boolHomebuild_FailRegsettings = True
                boolHomebuildfail = True
                BoolFileEncEnabled = False
                boolFolderEncEnabled = False
                ' Unchecking raises CheckedChanged again; boolSaveErrors, set above, makes that
                ' call skip SaveWinInt, so no removal is attempted.
                chkSettings_RemoveWindowsIntergration.CheckState = CheckState.Unchecked
                SetText_rtxtSystemout(My.Computer.Clock.LocalTime & " - " & "Failed to install Windows Explorer integration.")
                SetText_rtxtSystemout(My.Computer.Clock.LocalTime & " - " & "Run as administrator then try again.")
            End If
        End If
    End Sub

    'Save run at startup
    Private Sub SaveStartup()
        ' Checked adds the run-at-startup entry through RegWrite_startup; unchecked deletes the
        ' current user's Run value if it exists.
        If chkSettings_WI_Startup.CheckState = CheckState.Checked Then
            If RegWrite_startup() = True Then  'Check internally if registry is present
                boolRunatstartup = True
                lblRunatstartup.Text = "Enabled"
                lblRunatstartup.ForeColor = Color.DarkGreen
                SaveIni("Run at startup - Enabled")
            Else
                'RegWrite_startup will send error messages as required.
                boolRunatstartup = False
                boolSaveErrors = True
                ' boolSaveErrors is already set, so the CheckedChanged this raises only clears it.
                ' The calling handler then reads Unchecked and shows Disabled.
                chkSettings_WI_Startup.CheckState = CheckState.Unchecked
                SetText_rtxtSystemout(My.Computer.Clock.LocalTime & " - " & "Unable to write to registry for startup.  Run again as administrator.")
            End If
        Else
            ' When no Run value exists, nothing is changed or saved; the calling handler still
            ' updates the label.
            If (My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Run", "SimpleFileEncryptor", Nothing) IsNot Nothing) Then
                Try
                    ' Opened writable, because DeleteValue needs write access to the Run key.
                    Using keyRun = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", True)
                        keyRun.DeleteValue("SimpleFileEncryptor")
                    End Using 'closes the Run key on both paths
                    boolRunatstartup = False
                    lblRunatstartup.Text = "Disabled"
                    lblRunatstartup.ForeColor = Color.Crimson
                    SaveIni("Run at startup - Disabled")
                Catch ex As Exception
                    boolSaveErrors = True
                    lblRunStartERR.Visible = True
                    ' Re-checking the box raises CheckedChanged, which clears boolSaveErrors. The
                    ' calling handler then shows Enabled, matching the entry that could not be
                    ' removed.
                    chkSettings_WI_Startup.CheckState = CheckState.Checked
                    SetText_rtxtSystemout(My.Computer.Clock.LocalTime & " - " & "Unable to write to registry for startup.")
                    SetText_rtxtSystemout(My.Computer.Clock.LocalTime & " - " & "This is unexpected.  Here is the error: ")
                    SetText_rtxtSystemout(ex.ToString)

                    SetText_rtxtSystemout(My.Computer.Clock.LocalTime & " - " & "To manually remove SFE from startup delete this key in the registry:" & vbNewLine & _
                                          "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Run\SimpleFileEncryptor")
                End Try
            End If
        End If
    End Sub

End Class
