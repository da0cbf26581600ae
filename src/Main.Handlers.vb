' Event handlers of the main window that encrypt and decrypt single files, whole folders and typed
' text through the shared Crypto object (Rijndael key, Base64 encoding), plus tray-menu,
' context-menu and layout controls. Paths, the password and many boolean flags live in shared
' module-level state that this form, its background workers and the Password form all read and
' write. A handler that finds no password sets flags telling the Password form where to resume,
' shows it and ends that pass. The run continues only when the same handler, or a public wrapper
' such as Encrypt or DecryptFolder, is called again. Single-file and text work runs on
' BackgroundWorkers, and their completed handlers read boolErrorEncDec; folder batches run file by
' file on the UI thread with a progress bar.
Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Decrypts one file from txtEncryptfile to txtDecryptfile in Files mode, or, in the other
    ''' modes, every *.aes.sfe file under strSelectedinfolder into strSelectedoutfolder. Any failure
    ''' leaves boolErrorEncDec True, which chooses the closing sound. An input is deleted only after
    ''' it decrypted successfully and Keep Originals is off.
    ''' </summary>
    Private Sub btnDecryptFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDecryptFile.Click
        Try
            ResetPBTotal()
            'This decrypts a file Encrypted/Decrypted text boxes are not used
            If txtEncryptfile.Text = "" Then 'make sure somtthing is enterd
                boolFromDecryptedIN = True
                BrowseEncryptedFilefolder()
                If txtEncryptfile.Text = "" Then Exit Sub
            End If
            If txtDecryptfile.Text = "" Then
                boolFromDecryptedIN = True
                BrowseDecryptedfilefolder()
                If txtDecryptfile.Text = "" Then Exit Sub
            End If
            ' Without a password the flags send the Password form back to file decryption, and
            ' this pass ends; the next pass starts again from the top.
            If strPassword = "" Then
                boolPasswordfromEncFile = True '  Set the password to click here.
                boolGobacktoDecryptfile = True
                boolIsDecryptpasswordentry = True
                Password.Show() 'displays the form to type in the password
                Exit Sub
            End If
            If strPassword = "" Then Exit Sub 'leave the sub if password is still blank
            If boolRadioFiles_isselected = True Then
                Me.Cursor = Cursors.AppStarting
                'settings for Simple file encryptor
                Crypto.EncryptionAlgorithm = Crypto.Algorithm.Rijndael
                Crypto.Key = strPassword 'key for AES
                Crypto.Encoding = Crypto.EncodingType.BASE_64
                SetText_rtxtSystemout(My.Computer.Clock.LocalTime & " - " & "Starting file decryption process")
                If Crypto.DecryptFile(txtEncryptfile.Text, txtDecryptfile.Text) = True Then
                    SetText_rtxtSystemout(My.Computer.Clock.LocalTime & " - " & "File Decrypted: " & txtDecryptfile.Text)
                    WAVSuccess.Play()
                    boolErrorEncDec = False
                Else
                    boolErrorEncDec = True
                    SetText_rtxtSystemout(My.Computer.Clock.LocalTime & " - " & "Error: " & Crypto.CryptoException.Message)
                    SetText_rtxtSystemout(My.Computer.Clock.LocalTime & " - " & "The file could NOT be decrypted")
                    WAVError.Play()
                End If
                Me.Cursor = Cursors.Default
                ' `And` evaluates both sides. The input file goes only after a successful
                ' decryption with Keep Originals off, and DeletePermanently bypasses the Recycle
                ' Bin.
                If boolRadioKeepOriginals_isselected = False And boolErrorEncDec = False Then
                    Try
                        My.Computer.FileSystem.DeleteFile(txtEncryptfile.Text, Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.DeletePermanently, FileIO.UICancelOption.ThrowException)
                        SetText_rtxtSystemout(My.Computer.Clock.LocalTime & " - " & "Unencrypted file deleted: " & txtEncryptfile.Text)
                    Catch ex As Exception
                        SetText_rtxtSystemout(My.Computer.Clock.LocalTime & " - " & "Error: Unable to delete the unencrypted file - " & ex.Message)
                    End Try
                End If

            Else
                ' Folder modes: GetFiles builds the complete list of *.aes.sfe files before the
                ' loop starts. Sub folders are searched only in Sub Directories mode.
                Dim objfilecollection As System.Collections.ObjectModel.ReadOnlyCollection(Of String)
                If boolRadioRecursive_isselected = True Then
                    objfilecollection = My.Computer.FileSystem.GetFiles(strSelectedinfolder, Microsoft.VisualBasic.FileIO.SearchOption.SearchAllSubDirectories, "*.aes.sfe")
                Else
                    objfilecollection = My.Computer.FileSystem.GetFiles(strSelectedinfolder, Microsoft.VisualBasic.FileIO.SearchOption.SearchTopLevelOnly, "*.aes.sfe")
                End If

                Me.Cursor = Cursors.AppStarting
                ' The bar's maximum is the file count, and every file, decrypted or not, adds one
                ' step, so the bar is full when the loop ends. With no matching files the loop is
                ' skipped.
                PBTotal.Visible = True
                PBTotal.Value = 0
                PBTotal.Maximum = objfilecollection.Count

                ' The source folder is shown in the input box during the batch; it is cleared at
                ' the end.
                txtEncryptfile.Text = strSelectedinfolder
                Dim strFileinlist As String
                For Each strFileinlist In objfilecollection
                    If strFileinlist = "" Then Continue For
                    ' The key is set again for each file because Crypto.Clear runs after each file
                    ' further down.
                    Crypto.EncryptionAlgorithm = Crypto.Algorithm.Rijndael
                    Crypto.Key = strPassword 'key for AES
                    Crypto.Encoding = Crypto.EncodingType.BASE_64
                    SetText_rtxtSystemout(My.Computer.Clock.LocalTime & " - " & "File in: " & strFileinlist)
                    'deletes sfedatastring, just keeps file to be decrypted
                    Dim fileParts() As String = Split(strFileinlist, ".aes.sfe", , CompareMethod.Binary)
                    dim i as integer
					Dim UBfileParts As Integer = -1
                    For i = 0 To fileParts.Length - 1
                        If fileParts(i) = "" Then Continue for
                        UBfileParts = UBfileParts + 1
                        fileParts(UBfileParts) = fileParts(i)
                    Next
                    ReDim Preserve fileParts(UBfileParts)

                    Dim strOutputdecryptedFile As String
                    strOutputdecryptedFile = System.IO.Path.GetFileName(fileParts(UBfileParts))
                    ' The sub folder part is whatever follows strSelectedinfolder in the file's
                    ' folder. With input "C:\in", the folder "C:\in\sub" splits into "" and
                    ' "\sub", so the output is strSelectedoutfolder & "\sub\a.txt". A top-level
                    ' file gives "" and lands directly in the output folder.
                    Dim Divideoutpath() = Split(System.IO.Path.GetDirectoryName(strFileinlist), strSelectedinfolder)
                    Dim strOutputFinalpathEX = strSelectedoutfolder & Divideoutpath(1) & IO.Path.DirectorySeparatorChar & strOutputdecryptedFile
                    ' A missing output sub folder is created. If that fails, the failure is only
                    ' logged and the decryption below is still attempted.
                    If My.Computer.FileSystem.DirectoryExists(System.IO.Path.GetDirectoryName(strOutputFinalpathEX)) = False Then
                        Try
                            My.Computer.FileSystem.CreateDirectory(System.IO.Path.GetDirectoryName(strOutputFinalpathEX))
                        Catch ex As Exception
                            SetText_rtxtSystemout(My.Computer.Clock.LocalTime & " - " & "Unable to create dir: " & System.IO.Path.GetDirectoryName(strOutputFinalpathEX))
                        End Try
                    End If
                    ' The result of each file is kept so that deleting its input, below, depends
                    ' on that file alone.
                    Dim boolFileDecrypted As Boolean = Crypto.DecryptFile(strFileinlist, strOutputFinalpathEX)
                    If boolFileDecrypted = True Then
                        SetText_rtxtSystemout(My.Computer.Clock.LocalTime & " - " & "File Decrypted: " & strOutputFinalpathEX)
                    Else
                        SetText_rtxtSystemout(My.Computer.Clock.LocalTime & " - " & "File failed to Decrypt: " & strOutputdecryptedFile)
                        boolErrorEncDec = True
                    End If
                    Me.Cursor = Cursors.Default
                    ' The cursor is reset and the bar moves on after every file, whatever the
                    ' outcome.
                    PBTotalInc(1)
                    Crypto.Clear()
                    ' Per file: the encrypted input is removed only when this particular file
                    ' decrypted and Keep Originals is off.
                    If boolRadioKeepOriginals_isselected = False And boolFileDecrypted = True Then
                        Try
                            My.Computer.FileSystem.DeleteFile(strFileinlist, Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.DeletePermanently, FileIO.UICancelOption.ThrowException)
                            SetText_rtxtSystemout(My.Computer.Clock.LocalTime & " - " & "Unencrypted file deleted: " & strFileinlist)
                        Catch ex As Exception
                            SetText_rtxtSystemout(My.Computer.Clock.LocalTime & " - " & "Error: Unable to delete the unencrypted file - " & ex.Message)
                        End Try
                    End If
                Next
            End If
            ' Runs after both branches. The sound follows boolErrorEncDec, which a folder run sets
            ' on any failed file; it is reset here so the next run starts clear.
            Crypto.Clear()
            'reset text 
            If boolErrorEncDec = True Then 'Make sure there wasn't an error decrypting the text.
                WAVError.Play()
                boolErrorEncDec = False 'Reset back to false
            Else
                WAVSuccess.Play()
            End If
            ' Clearing the password and every path means the next decryption asks for all of them
            ' again.
            strPassword = ""
            txtPassword.Text = ""
            txtEncryptfile.Text = ""
            txtDecryptfile.Text = ""
            strSelectedfile = ""
            strSelectedoutfile = ""

        Catch ex As Exception
            ' An unexpected exception restores the cursor and logs the message. It skips the
            ' clearing above, so the password and paths stay set.
            Me.Cursor = Cursors.Default
            WAVError.Play()
            SetText_rtxtSystemout(My.Computer.Clock.LocalTime & " - " & "Error:  There was unexpected error - " & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Starts BWCompress for the selected file or folder. With nothing selected it only opens the
    ''' browse step, and the user has to start again. A start while BWCompress is busy is refused,
    ''' since RunWorkerAsync throws on a busy worker.
    ''' </summary>
    Private Sub btnEncryptfileCompress_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEncryptfileCompress.Click
        'Encrypt whole folder of file. Compress ecncrypted files
        If BWCompress.IsBusy <> True Then
            ResetPBTotal()
            If boolRadioFiles_isselected = True Then
                If strSelectedfile = "" Then
                    BrowseEncryptedFilefolder()
                    Exit Sub
                End If
            Else
                If strSelectedinfolder = "" Then
                    BrowseEncryptedFilefolder()
                    Exit Sub
                End If
            End If
            PBTotal.Visible = True
            Me.Cursor = Cursors.AppStarting 'sets the program cursor to something different
            BWCompress.RunWorkerAsync()
        Else
            ' The busy case only reports; nothing is queued for later.
            SetText_rtxtSystemout(My.Computer.Clock.LocalTime & " - " & "Compression unable to begin")
            WAVError.Play()
            MsgBox("Unable to compress while a compression task is still going.", MsgBoxStyle.Exclamation, "Can't compress now")
            Me.Cursor = Cursors.Default
        End If
    End Sub
    Private Sub lnkPassword_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkPassword.LinkClicked
        ' Shows the Password form directly, flagged as coming from file encryption.
        boolPasswordfromEncFile = True
        Password.Show() 'displays the form to type in the password
    End Sub
    Private Sub SSUpDwn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SSUpDwn.Click
        ' Switches between the full layout (text group shown, output docked at the bottom, height
        ' 573) and the collapsed one (text group hidden, output filling the form).
        ' boolUpDwn_isdown records which layout is active, and the arrow image follows it.
        If boolUpDwn_isdown = True Then
            BGDisplaytext.Hide()
            GBProgramout.Dock = DockStyle.Fill
            SSUpDwn.Image = My.Resources.down
            Me.MinimumSize = New Size(441, 500)
            Me.Size = New Size(Size.Width, 380)
            boolUpDwn_isdown = False
        Else
            GBProgramout.Dock = DockStyle.Bottom
            BGDisplaytext.Show()
            SSUpDwn.Image = My.Resources.up
            Me.MinimumSize = New Size(441, 500)
            Me.Size = New Size(Size.Width, 573)
            boolUpDwn_isdown = True
        End If
    End Sub
    Private Sub rtxtDisplay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rtxtDisplay.Click
        ' Only the placeholder text is cleared, so clicking into real text keeps it.
        If rtxtDisplay.Text = "-type text here to encrypt and save-" Then rtxtDisplay.Text = ""
    End Sub
    Private Sub lblOutput_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblOutput.LinkClicked
        ResetPBTotal()
        BrowseDecryptedfilefolder()
    End Sub
    Private Sub lblInput_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblInput.LinkClicked
        ResetPBTotal()
        BrowseEncryptedFilefolder()
    End Sub
    Private Sub rtxtSystemout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rtxtSystemout.Click
        ' After clearing, the output window starts again with the same title and version line that
        ' Main_Load writes.
        Dim msgboxresult = MsgBox("Would you like to clear the program output window?", MsgBoxStyle.YesNo, "SFE - Clear text")
        If msgboxresult = vbYes Then
            rtxtSystemout.Text = ""
            SetText_rtxtSystemout(My.Application.Info.Title & String.Format(" - Version {0}", My.Application.Info.Version.ToString))
        Else
            Exit Sub
        End If
    End Sub
    'Radiobuttons on btn text (actions in text box)
    Private Sub RadioFiles_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioFiles.CheckedChanged
        ' Three radio buttons share two flags. Files sets boolRadioFiles_isselected, Sub
        ' Directories sets boolRadioRecursive_isselected, and Folders leaves both False.
        ' CheckedChanged fires for the button losing the check as well as the one gaining it, so
        ' each handler acts only when its own button is checked.
        If RadioFiles.Checked = True Then
            boolRadioFiles_isselected = True
            boolRadioRecursive_isselected = False
            lblInput.Text = "Input file"
            lblOutput.Text = "Output file"
        End If
    End Sub
    Private Sub RadioFolders_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioFolders.CheckedChanged
        If RadioFolders.Checked = True Then
            boolRadioFiles_isselected = False
            boolRadioRecursive_isselected = False
            lblInput.Text = "Input folder"
            lblOutput.Text = "Output folder"
        End If
    End Sub
    Private Sub RadioRecursive_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioRecursive.CheckedChanged
        If RadioRecursive.Checked = True Then
            boolRadioRecursive_isselected = True
            boolRadioFiles_isselected = False
            lblInput.Text = "Root folder"
            lblOutput.Text = "Output folder"
        End If
    End Sub
    'Radio buttons on The menu and hat after the menu
    Private Sub RadioKeepOriginalFiles_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioKeepOriginalFiles.CheckedChanged
        ' The keep message is logged only once boolFirstchangeofRadioKeep is True. That flag is
        ' set the first time this button is unchecked, so the message appears only after the user
        ' has switched to removal at least once. The removal message is logged on every switch.
        If RadioKeepOriginalFiles.Checked = True Then
            If boolFirstchangeofRadioKeep = True Then
                SetText_rtxtSystemout(My.Computer.Clock.LocalTime & " - " & "Original files will now remain after encryption or decryption")
            End If
            boolRadioKeepOriginals_isselected = True
        Else
            SetText_rtxtSystemout(My.Computer.Clock.LocalTime & " - " & "Original files will now be removed (deleted) after encryption or decryption")
            If boolFirstchangeofRadioKeep = False Then boolFirstchangeofRadioKeep = True 'so it won't tell him again.
            boolRadioKeepOriginals_isselected = False
        End If
    End Sub
    ''' <summary>
    ''' Same pattern for compression: the no-compression message waits until
    ''' boolFirstchangeofRadioCompress has been set by turning compression on.
    ''' boolRadioCompressYES_isselected is always the inverse of RadioCompressNO.
    ''' </summary>
    Private Sub RadioCompressNO_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioCompressNO.CheckedChanged
        If RadioCompressNO.Checked = True Then
            If boolFirstchangeofRadioCompress = True Then
                SetText_rtxtSystemout(My.Computer.Clock.LocalTime & " - " & "Encrypted files will not be compressed automatically")
            End If
            boolRadioCompressYES_isselected = False
        Else
            SetText_rtxtSystemout(My.Computer.Clock.LocalTime & " - " & "Encrypted files will be compressed automatically")
            If boolFirstchangeofRadioCompress = False Then boolFirstchangeofRadioCompress = True 'so it won't tell him again.
            boolRadioCompressYES_isselected = True
        End If
    End Sub
    'The stuff to switch between texting encrypt and file encrypt tab.
    Private Sub tabswitch()
        'When the tab is changed.  Just hide crap. 
        ResetPBTotal()
        ' Tabs 1 to 3 hand the layout to UPDOWNrtxt. Any other index restores the full layout
        ' exactly as SSUpDwn's expand branch does, keeping boolUpDwn_isdown in step with it.
        If TabControlEncText.SelectedIndex = 1 Then
            UPDOWNrtxt()
        ElseIf TabControlEncText.SelectedIndex = 2 Then
            UPDOWNrtxt()
        ElseIf TabControlEncText.SelectedIndex = 3 Then
            UPDOWNrtxt()
        Else 'this should be filetab 
            GBProgramout.Dock = DockStyle.Bottom
            BGDisplaytext.Show()
            SSUpDwn.Image = My.Resources.up
            Me.MinimumSize = New Size(441, 500)
            Me.Size = New Size(Size.Width, 573)
            boolUpDwn_isdown = True
        End If
    End Sub
    Private Sub TimerRC_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerRC.Tick
        If My.Computer.FileSystem.FileExists("c:\temp\Simple File Encryptor") = True Then
        End If
        If My.Computer.FileSystem.FileExists("c:\temp\Simple File Encryptor") = True Then
        End If
    End Sub
    ''' <summary>
    ''' One-shot: the timer stops after hiding the form, so it must be started again to hide the
    ''' form once more. OpenToolStripMenuItem_Click brings the form back.
    ''' </summary>
    Private Sub TimerMinme_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerMinme.Tick
        Me.Hide() 'Minimize
        TimerMinme.Stop() 'stop. When visible again, I want to start again
    End Sub
    ''' <summary>
    ''' Runs on the worker thread. File mode encrypts strSelectedfile to strSelectedoutfile using
    ''' the Crypto settings that btnEncryptfile_Click assigned before starting the worker; text mode
    ''' encrypts strRtxtdisplay with strPassword. The outcome is left in boolErrorEncDec for
    ''' BWEncrypt_RunWorkerCompleted.
    ''' </summary>
    Private Sub BWEncrypt_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BWEncrypt.DoWork 'This sub runs this thread
        Try
            If boolEncrFileorFolder = True Then
                If boolRadioFiles_isselected = True Then
                    If Crypto.EncryptFile(strSelectedfile, strSelectedoutfile) = True Then
                        boolErrorEncDec = False
                    Else
                        boolErrorEncDec = True
                    End If
                End If
            Else ' encrypt text to file
                Try
                    SetText_rtxtSystemout(My.Computer.Clock.LocalTime & " - " & "Encryption process started")
                    Encoding(strRtxtdisplay, strPassword)
                    SetText_rtxtDisplay(strEncryptedtext)
                    SetText_rtxtSystemout(My.Computer.Clock.LocalTime & " - " & "Encryption process ended")
                Catch ex As Exception
                    ' A text error shows its message box from the worker, sets the flag and
                    ' leaves, so the completed handler takes its error branch.
                    MsgBox("There was an error.  Something went wrong trying to encrypt the text. " & vbNewLine & vbNewLine & ex.Message & vbNewLine & vbNewLine & ex.ToString, MsgBoxStyle.Exclamation, "Error Encrypting the file")
                    boolErrorEncDec = True
                    Exit Sub
                End Try
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Runs on the UI thread once the worker finishes, and branches on the same
    ''' boolEncrFileorFolder the worker used. A successful single file clears the password and
    ''' paths; a failed one logs Crypto's exception and keeps them. Text mode hides the spinner and
    ''' re-enables the button, then on success offers to export the result.
    ''' </summary>
    Private Sub BWEncrypt_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BWEncrypt.RunWorkerCompleted
        If boolEncrFileorFolder = True Then
            If boolRadioFiles_isselected = True Then
                If boolErrorEncDec = False Then
                    SetText_rtxtSystemout(My.Computer.Clock.LocalTime & " - " & "File Encrypted: " & strSelectedoutfile)
                    boolIsEncryptedIN = True
                    ' The original is deleted only here, after the worker reported success, with
                    ' Keep Originals off.
                    If boolRadioKeepOriginals_isselected = False Then
                        Try
                            My.Computer.FileSystem.DeleteFile(strSelectedfile, Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.DeletePermanently, FileIO.UICancelOption.ThrowException)
                            SetText_rtxtSystemout(My.Computer.Clock.LocalTime & " - " & "Unencrypted file deleted: " & strSelectedfile)
                        Catch ex As Exception
                            SetText_rtxtSystemout(My.Computer.Clock.LocalTime & " - " & "Error: Unable to delete the unencrypted file - " & ex.Message)
                        End Try
                    End If
                    Me.Cursor = Cursors.Default
                    PBTotal.Visible = True
                    'reset text 
                    strPassword = ""
                    txtPassword.Text = ""
                    txtEncryptfile.Text = ""
                    txtDecryptfile.Text = ""
                    strSelectedfile = ""
                    strSelectedoutfile = ""
                    SetText_rtxtSystemout(My.Computer.Clock.LocalTime & " - " & "Encryption password now reset")
                    WAVSuccess.Play()
                Else
                    SetText_rtxtSystemout(My.Computer.Clock.LocalTime & " - " & "File failed to Encrypt: " & strSelectedoutfile)
                    SetText_rtxtSystemout(My.Computer.Clock.LocalTime & " - " & Crypto.CryptoException.Message)
                    ' Resetting the flag keeps a failure from carrying into the next run.
                    boolErrorEncDec = False 'Reset back to false
                    WAVError.Play()
                End If
            End If
            ' Cleared so that the next BWEncrypt run is a text run unless btnEncryptfile_Click
            ' sets it again.
            boolEncrFileorFolder = False
        Else
            ' A text error leaves before the export prompt and before the password reset, so the
            ' password stays set.
            If boolErrorEncDec = True Then
                boolErrorEncDec = False 'Reset back to false
                picLoadcirc.Visible = False
                btnEncrypt.Enabled = True
                Me.Cursor = Cursors.Default
                WAVError.Play()
                Exit Sub
            Else
                WAVSuccess.Play()
            End If
            picLoadcirc.Visible = False
            btnEncrypt.Enabled = True
            Me.Cursor = Cursors.Default
            Dim msgboxresult = MsgBox("Would you like to export the encrypted file?", MsgBoxStyle.YesNo, "Save file")
            If msgboxresult = vbYes Then 'Try to save the encrypted text to file 
                Try
                    If SaveFileDialogEncrypt.ShowDialog() = Windows.Forms.DialogResult.OK And SaveFileDialogEncrypt.FileName.Length > 0 Then
                        ' The saved name has ".aes.sfe_tx" appended to whatever the dialog
                        ' returned, so "C:\notes" becomes "C:\notes.aes.sfe_tx". That path is also
                        ' put into txtDecryptfile.
                        rtxtDisplay.SaveFile(SaveFileDialogEncrypt.FileName & ".aes.sfe_tx", System.Windows.Forms.RichTextBoxStreamType.PlainText)
                        txtDecryptfile.Text = SaveFileDialogEncrypt.FileName & ".aes.sfe_tx"
                        SetText_rtxtSystemout(My.Computer.Clock.LocalTime & " - " & "File saved to " & txtDecryptfile.Text)
                    End If
                Catch ex As Exception
                    SetText_rtxtSystemout(My.Computer.Clock.LocalTime & " - " & "Error - Failed to save the file ")
                    MsgBox("There was an error.  Something went wrong trying to save the encrypted file. " & vbNewLine & vbNewLine & ex.Message & vbNewLine & vbNewLine & ex.ToString, MsgBoxStyle.Exclamation, "Error saving file")
                End Try
            End If
            ' Reached only after a successful text encryption, whether or not the user exported
            ' it.
            strPassword = ""
            txtPassword.Text = ""
            SetText_rtxtSystemout(My.Computer.Clock.LocalTime & " - " & "Encryption password has now been reset ")
        End If 'If boolEncrFile=true
    End Sub
    ''' <summary>
    ''' Decrypts strDecrypttext, which btnDecrypt_Click copied from the text box before starting, so
    ''' the worker never reads the control. Success clears the error flag. An exception sets it and
    ''' leaves strDecodedtext unchanged, because the assignment never happens.
    ''' </summary>
    Private Sub BWDecrypt_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BWDecrypt.DoWork
        Try
            strDecodedtext = Module1.Decoding_StringReturn(strDecrypttext, Module1.strPassword)
            boolErrorEncDec = False 'Reset back to false
        Catch ex As Exception
            boolErrorEncDec = True
        End Try
    End Sub

    ''' <summary>
    ''' Writes the title and version line, then either takes a context-menu command
    ''' (SimpleFileEncryptor.exe -N path, see WriteSimpleFileEncryptorRC) or runs the home build.
    ''' </summary>
    Private Sub Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        SetText_rtxtSystemout(My.Application.Info.Title & String.Format(" - Version {0}", My.Application.Info.Version.ToString))
        Dim args = My.Application.CommandLineArgs
        ' Exactly two arguments, with a first one that Like matches to "-1" through "-4", select a
        ' context-menu command. For example, "-3 C:\d\a.txt.aes.sfe" sets only
        ' boolDecryptFileRightClick. Arguments like "-12", "-5", or a third argument fall through
        ' to the home build.
        If args.Count = 2 AndAlso args(0) Like "-[1-4]" Then
            '1=Encrypt Folder, 2=Encrypt File, 3=Decrypt File, 4=Decrypt Folder. main2 reads the
            'paths each one needs: a file is encrypted beside itself, a folder into itself.
            boolEncryptFolderRightClick = (args(0) = "-1")
            boolEncryptFileRightClick = (args(0) = "-2")
            boolDecryptFileRightClick = (args(0) = "-3")
            boolDecryptFolderRightClick = (args(0) = "-4")
            strSelectedfile = args(1)
            strSelectedoutfile = args(1)
            strSelectedinfolder = args(1)
            strSelectedoutfolder = args(1)
            boolIsDecryptpasswordentry = boolDecryptFileRightClick Or boolDecryptFolderRightClick
            boolLoadfromrightclick = True
            ' BWKillBatch starts here, and the Exit Sub below keeps BWHomeBuild from running in
            ' context-menu mode.
            BWKillBatch.RunWorkerAsync()
            Password.Show() 'hides this form, and shows main2 once the password is accepted
            Exit Sub
        End If
        BWHomeBuild.RunWorkerAsync()
    End Sub
    Private Sub Main_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        Minme()
    End Sub
    Private Sub TabControlEncText_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControlEncText.SelectedIndexChanged
        tabswitch()
    End Sub
    Private Sub CloseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseToolStripMenuItem.Click, ExitToolStripMenuItem.Click
        Me.Close()
    End Sub
    Private Sub SettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SettingsToolStripMenuItem.Click, SettingsToolStripMenuItem1.Click
        Settings.Show()
    End Sub
    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        AboutBox.Show()
    End Sub
    Private Sub UpdateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdateToolStripMenuItem.Click
        ' The IsBusy test skips a second update check while one is still running, since
        ' RunWorkerAsync throws on a busy worker.
        If BWCheckforUpdateStartup.IsBusy = False Then BWCheckforUpdateStartup.RunWorkerAsync()
    End Sub
    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click, NI_SFEMain.DoubleClick
        ' Shared by the tray menu and the tray icon's double-click. Show undoes the Hide done by
        ' TimerMinme, then the window is restored and brought to the front.
        Me.Show()
        Me.WindowState = FormWindowState.Normal
        Me.Activate()
    End Sub

    'Text tab
    Private Sub btnEncrypt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEncrypt.Click
        'The Password form's default path encrypts the text once a new password is set.
        boolIsDecryptpasswordentry = False
        Password.Show()
    End Sub
    Private Sub btnDecrypt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDecrypt.Click
        ' Without a password, flags are set and the Password form shown; this click ends there.
        If strPassword = "" Then
            boolIsDecryptpasswordentry = True
            boolGobacktoDecrypttext = True 'the Password form clicks here again once it is set
            Password.Show()
            Exit Sub
        End If
        ' The text is copied on the UI thread for the worker. Disabling the button stops a second
        ' click from calling RunWorkerAsync on the busy worker.
        strDecrypttext = rtxtDisplay.Text
        picLoadcirc.Visible = True
        btnDecrypt.Enabled = False
        Me.Cursor = Cursors.AppStarting
        SetText_rtxtSystemout(My.Computer.Clock.LocalTime & " - Starting decryption process")
        BWDecrypt.RunWorkerAsync()
    End Sub
    Private Sub btnLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoad.Click
        If OFDLoad.ShowDialog() = DialogResult.OK Then
            ' The chosen file replaces the display's contents and is read as plain text.
            rtxtDisplay.LoadFile(OFDLoad.FileName, RichTextBoxStreamType.PlainText)
            SetText_rtxtSystemout(My.Computer.Clock.LocalTime & " - File loaded: " & OFDLoad.FileName)
        End If
    End Sub
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' `And` evaluates both tests. The display is saved as plain text under exactly the chosen
        ' name, with no extension added, unlike the export after encryption.
        If SaveFileDialogDecrypt.ShowDialog() = DialogResult.OK And SaveFileDialogDecrypt.FileName.Length > 0 Then
            rtxtDisplay.SaveFile(SaveFileDialogDecrypt.FileName, RichTextBoxStreamType.PlainText)
            SetText_rtxtSystemout(My.Computer.Clock.LocalTime & " - File saved to " & SaveFileDialogDecrypt.FileName)
        End If
    End Sub

    'File tab
    Private Sub btnEncryptfile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEncryptfile.Click
        ' Checks in order: input path, output path, password, then compression. Each missing piece
        ' prompts the user and ends this pass, so the handler runs again until everything is in
        ' place. A single file then goes to BWEncrypt; a folder is encrypted on the UI thread by
        ' EncryptFolder.
        Try
            ResetPBTotal()
            If txtEncryptfile.Text = "" Then
                BrowseEncryptedFilefolder()
                If txtEncryptfile.Text = "" Then Exit Sub
            End If
            If txtDecryptfile.Text = "" Then
                BrowseDecryptedfilefolder()
                If txtDecryptfile.Text = "" Then Exit Sub
            End If
            If strPassword = "" Then
                boolPasswordfromEncFile = True
                boolGobacktoEncrypt = True 'the Password form clicks here again once it is set
                boolIsDecryptpasswordentry = False
                Password.Show()
                Exit Sub
            End If
            ' Compression comes first and ends by calling this handler again with
            ' boolIsCompressed set, which then goes on to encrypt the compressed file(s).
            If boolRadioCompressYES_isselected = True And boolIsCompressed = False Then
                btnEncryptfileCompress_Click(sender, e)
                Exit Sub
            End If
            If boolRadioFiles_isselected = True Then
                ' boolEncrFileorFolder tells both BWEncrypt handlers this is a file run. Crypto is
                ' configured here because BWEncrypt_DoWork only calls EncryptFile. The worker
                ' reads strSelectedfile and strSelectedoutfile, not these text boxes.
                boolEncrFileorFolder = True
                Me.Cursor = Cursors.AppStarting
                Crypto.EncryptionAlgorithm = Crypto.Algorithm.Rijndael
                Crypto.Key = strPassword 'key for AES
                Crypto.Encoding = Crypto.EncodingType.BASE_64
                SetText_rtxtSystemout(My.Computer.Clock.LocalTime & " - " & "Starting file encryption process")
                BWEncrypt.RunWorkerAsync()
            Else
                EncryptFolder()
            End If
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            WAVError.Play()
            SetText_rtxtSystemout(My.Computer.Clock.LocalTime & " - " & "Error:  There was unexpected error - " & ex.Message)
        End Try
        ' Reached after encryption starts or an error is caught, but never after the early Exit
        ' Sub lines. EncryptFolder has already read boolIsCompressed synchronously, and BWEncrypt
        ' does not read it.
        boolIsCompressed = False
    End Sub

    ''' <summary>
    ''' Encrypts every file of strSelectedinfolder (with its sub folders in Sub Directories mode;
    ''' after compression only the .gz files) into strSelectedoutfolder as name.aes.sfe, mirroring
    ''' the sub folders as the folder branch of btnDecryptFile_Click does.
    ''' </summary>
    Public Sub EncryptFolder()
        Try
            ' With compression done and Sub Directories off, only the *.gz files directly inside
            ' strSelectedinfolder are listed. The list is complete before the loop, so .aes.sfe
            ' files written into the same folder (the tray and context-menu case) are not picked
            ' up again.
            Dim objfilecollection = My.Computer.FileSystem.GetFiles(strSelectedinfolder, If(boolRadioRecursive_isselected, FileIO.SearchOption.SearchAllSubDirectories, FileIO.SearchOption.SearchTopLevelOnly), If(boolIsCompressed, "*.gz", "*"))
            Me.Cursor = Cursors.AppStarting
            PBTotal.Visible = True
            PBTotal.Value = 0
            PBTotal.Maximum = objfilecollection.Count
            Crypto.EncryptionAlgorithm = Crypto.Algorithm.Rijndael
            Crypto.Key = strPassword 'key for AES; cleared once, after the loop
            Crypto.Encoding = Crypto.EncodingType.BASE_64
            For Each strFileinlist In objfilecollection
                SetText_rtxtSystemout(My.Computer.Clock.LocalTime & " - " & "File in: " & strFileinlist)
                ' Same split as in decryption. With input "C:\in", the file "C:\in\sub\a.txt"
                ' gives "\sub", so the output is "C:\out\sub\a.txt.aes.sfe"; a top-level file
                ' gives "C:\out\a.txt.aes.sfe".
                Dim Divideoutpath() = Split(System.IO.Path.GetDirectoryName(strFileinlist), strSelectedinfolder)
                Dim strOutputFinalpathEX = strSelectedoutfolder & Divideoutpath(1) & IO.Path.DirectorySeparatorChar & System.IO.Path.GetFileName(strFileinlist) & ".aes.sfe"
                ' CreateDirectory does nothing when the folder already exists, so it is called for
                ' every file.
                My.Computer.FileSystem.CreateDirectory(System.IO.Path.GetDirectoryName(strOutputFinalpathEX))
                If Crypto.EncryptFile(strFileinlist, strOutputFinalpathEX) = True Then
                    SetText_rtxtSystemout(My.Computer.Clock.LocalTime & " - " & "File Encrypted: " & strOutputFinalpathEX)
                    If boolRadioKeepOriginals_isselected = False Then
                        ' Any exception here or elsewhere in the loop goes to the Catch below,
                        ' which ends the whole batch; later files are left as they are.
                        My.Computer.FileSystem.DeleteFile(strFileinlist)
                        SetText_rtxtSystemout(My.Computer.Clock.LocalTime & " - " & "Unencrypted file deleted: " & strFileinlist)
                    End If
                Else
                    SetText_rtxtSystemout(My.Computer.Clock.LocalTime & " - " & "File failed to Encrypt: " & strFileinlist & " - " & Crypto.CryptoException.Message)
                    boolErrorEncDec = True
                End If
                ' One step per file, success or failure, so the bar ends full.
                PBTotalInc(1)
            Next
        Catch ex As Exception
            boolErrorEncDec = True
            SetText_rtxtSystemout(My.Computer.Clock.LocalTime & " - " & "Error:  There was unexpected error - " & ex.Message)
        End Try
        ' Runs after success or failure. Crypto is cleared once, the sound reflects any failed
        ' file, and the password and path boxes are reset, so the next run asks again.
        Crypto.Clear()
        Me.Cursor = Cursors.Default
        If boolErrorEncDec = True Then
            WAVError.Play()
            boolErrorEncDec = False
        Else
            WAVSuccess.Play()
        End If
        strPassword = ""
        txtPassword.Text = ""
        txtEncryptfile.Text = ""
        txtDecryptfile.Text = ""
        SetText_rtxtSystemout(My.Computer.Clock.LocalTime & " - " & "Encryption password now reset")
    End Sub

    'Tray icon menu: Encrypt or Decrypt > File or Folder pick the path and ask for the password.
    'Password.vb then resumes through Encrypt, Decrypt, EncryptFolder or DecryptFolder, which call
    'the buttons' handlers directly, because PerformClick does nothing while the window is hidden.
    Private Sub TrayFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FileToolStripMenuItem1.Click, FileToolStripMenuItem2.Click
        ' Both tray File items share this handler, and sender tells which one was clicked. Encrypt
        ' writes "C:\d\a.txt" to "C:\d\a.txt.aes.sfe". Decrypt keeps the text before the first
        ' ".aes.sfe", so "C:\d\a.txt.aes.sfe" becomes "C:\d\a.txt".
        If OFDEncDecFiles.ShowDialog() <> DialogResult.OK Then Exit Sub
        strSelectedfile = OFDEncDecFiles.FileName
        If sender Is FileToolStripMenuItem1 Then
            strSelectedoutfile = strSelectedfile & ".aes.sfe"
            boolPasswordfromEncFile_NotifyIcon = True
            boolGoBacktoEncryptSUB = True
        Else
            strSelectedoutfile = Split(strSelectedfile, ".aes.sfe")(0)
            boolGoBacktoDecryptSUB = True
        End If
        ' In the decrypt branch boolGoBacktoDecryptSUB has just been set True, so the Password
        ' form opens as a decrypt entry.
        boolIsDecryptpasswordentry = boolGoBacktoDecryptSUB
        Password.Show()
    End Sub
    Private Sub TrayFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FolderToolStripMenuItem.Click, FolderToolStripMenuItem1.Click
        If FBDEncDecFolders.ShowDialog() <> DialogResult.OK Then Exit Sub
        strSelectedinfolder = FBDEncDecFolders.SelectedPath
        strSelectedoutfolder = strSelectedinfolder 'into the folder itself, as the context menu does
        ' Files mode is switched to Folders so that btnDecryptFile_Click takes its folder branch.
        ' Sub Directories mode is left as chosen.
        If RadioFiles.Checked = True Then RadioFolders.Checked = True
        If sender Is FolderToolStripMenuItem Then
            boolPasswordfromEncFile_NotifyIcon = True
            boolGoBacktoEncryptFolderSUB = True
        Else
            boolGoBacktoDecryptFolderSUB = True
        End If
        boolIsDecryptpasswordentry = boolGoBacktoDecryptFolderSUB
        Password.Show()
    End Sub
    Public Sub Encrypt()
        ' TrayFileMode fills both path boxes first, so btnEncryptfile_Click passes its empty-path
        ' checks without browsing and continues with the tray-chosen paths.
        TrayFileMode()
        btnEncryptfile_Click(btnEncryptfile, EventArgs.Empty)
    End Sub
    Public Sub Decrypt()
        TrayFileMode()
        btnDecryptFile_Click(btnDecryptFile, EventArgs.Empty)
    End Sub
    Private Sub TrayFileMode()
        ' Checking RadioFiles raises RadioFiles_CheckedChanged when the state changes, which sets
        ' the Files flags the handlers test. The boxes then take the tray-chosen input and output
        ' paths.
        RadioFiles.Checked = True
        txtEncryptfile.Text = strSelectedfile
        txtDecryptfile.Text = strSelectedoutfile
    End Sub
    Public Sub DecryptFolder()
        ' The boxes are filled only so the empty-path checks pass. The folder branch itself reads
        ' strSelectedinfolder and strSelectedoutfolder, and depends on TrayFolder_Click having
        ' left Files mode.
        txtEncryptfile.Text = strSelectedinfolder
        txtDecryptfile.Text = strSelectedoutfolder
        btnDecryptFile_Click(btnDecryptFile, EventArgs.Empty)
    End Sub
End Class
