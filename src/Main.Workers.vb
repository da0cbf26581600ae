' Background-worker handlers for decryption, compression, startup setup, killing a recorded
' process and the update check, plus helpers that move text and progress-bar updates onto the UI
' thread and the file and folder browse routines. Workers report to their completion handlers
' through shared form-level flags such as boolErrorEncDec, boolErrorCompress, boolHomebuildfail
' and the update flags, not through e.Result. Each completion handler reads its flag and then
' resets it. Compression leads into encryption: BWCompress_RunWorkerCompleted moves the selected
' paths to their .gz forms and then calls btnEncryptfile_Click. Startup runs homebuild on
' BWHomeBuild, and its completion handler may start the update worker and then loads the encrypt
' box settings.
Imports System.IO
Imports System.Security.Cryptography
Imports System.ComponentModel
Imports System.Threading
Imports System.Collections.ObjectModel
Imports Microsoft.VisualBasic.FileIO
Imports Microsoft.Win32
Imports Microsoft.Win32.Registry
Imports System.Threading.Thread
Imports System.Net.NetworkInformation


Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on the UI thread after the decrypt worker ends and reads boolErrorEncDec and
    ''' strDecodedtext, which the worker set. A strDecodedtext equal to the string "False" means the
    ''' password was wrong, and any other value is treated as the decrypted text. Every path out of
    ''' this handler clears both strPassword and the password box.
    ''' </summary>
    Private Sub BWDecrypt_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BWDecrypt.RunWorkerCompleted
        btnDecrypt.Enabled = True

        ' The error flag is reset first so the next decryption starts clean. If the text is not
        ' "False", the handler stops here after clearing the password, so there is no success
        ' sound and no save prompt.
        If boolErrorEncDec = True Then
            SetText_rtxtSystemout(My.Computer.Clock.LocalTime & " - Error - There was an error during the decryption process ")
            WAVError.Play()
            boolErrorEncDec = False
            picLoadcirc.Visible = False
            Me.Cursor = Cursors.Default
            If strDecodedtext <> "False" Then
                strPassword = ""
                txtPassword.Text = ""
                Exit Sub
            End If
        End If

        ' This is also reached after an error whose text is "False", so that case logs the general
        ' error line and then the incorrect-cypher line and message box.
        If strDecodedtext = "False" Then
            WAVError.Play()
            picLoadcirc.Visible = False
            Me.Cursor = Cursors.Default
            SetText_rtxtSystemout(My.Computer.Clock.LocalTime & " - Error - Incorrect cypher")
            MsgBox("This password could NOT decrypt the cypher text.", MsgBoxStyle.Critical, "Incorrect Password")
        Else
            WAVSuccess.Play()
            ' Once decryption succeeds, the input is no longer marked as encrypted.
            boolIsEncryptedIN = False
            SetText_rtxtSystemout(My.Computer.Clock.LocalTime & " - Finished decryption process")

            ' The decoded text must reach rtxtDisplay before the export prompt, because the export
            ' saves that control's contents rather than strDecodedtext.
            SetText_rtxtDisplay(strDecodedtext)
            Me.Cursor = Cursors.Default
            picLoadcirc.Visible = False

            Dim answer As MsgBoxResult
            answer = MsgBox("Would you like to export the decrypted file?", MsgBoxStyle.YesNo, "Save file")
            If answer = MsgBoxResult.Yes Then
                Try
                    ' And, not AndAlso, evaluates both sides, so FileName is read even when the
                    ' dialog was cancelled. A save happens only on OK with a non-empty name.
                    If SaveFileDialogDecrypt.ShowDialog() = DialogResult.OK And SaveFileDialogDecrypt.FileName.Length > 0 Then
                        ' PlainText writes the display as raw text, without RTF formatting.
                        rtxtDisplay.SaveFile(SaveFileDialogDecrypt.FileName, RichTextBoxStreamType.PlainText)
                        SetText_rtxtSystemout(My.Computer.Clock.LocalTime & " - Decrypted file saved to " & SaveFileDialogDecrypt.FileName)
                    End If
                Catch ex As Exception
                    SetText_rtxtSystemout(My.Computer.Clock.LocalTime & " - Error - There was an error saving the file ")
                    MsgBox("There was an error.  Something went wrong trying to save the decrypted file. " & vbNewLine & vbNewLine & ex.Message & vbNewLine & vbNewLine & ex.ToString, MsgBoxStyle.Exclamation, "Error saving file")
                    picLoadcirc.Visible = False
                End Try
            End If
        End If

        strPassword = ""
        txtPassword.Text = ""

    End Sub


    ''' <summary>
    ''' Compresses on a worker thread. In file mode it compresses one file and returns. In folder
    ''' mode it walks the files of strSelectedinfolder, going into subfolders when the recursive
    ''' radio flag is set. Any exception sets boolErrorCompress, which the completion handler
    ''' checks.
    ''' </summary>
    Private Sub BWCompress_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BWCompress.DoWork
        Try

            ' In file mode, strSelectedfile is compressed when compression is selected, and
            ' otherwise the file last picked in OFDEncDecFiles is. In both cases the folder code
            ' below is skipped.
            If boolRadioFiles_isselected = True Then
                If boolRadioCompressYES_isselected = True Then
                    Dim dir As New IO.FileInfo(strSelectedfile)
                    Compress(dir)
                Else
                    Dim dir As New IO.FileInfo(OFDEncDecFiles.FileName)
                    Compress(dir)
                End If
                Exit Sub
            End If

            Dim folderclass As ReadOnlyCollection(Of String)

            If boolRadioRecursive_isselected = True Then
                ' GetFiles returns full paths, and SearchAllSubDirectories includes every nested
                ' folder.
                folderclass = My.Computer.FileSystem.GetFiles(strSelectedinfolder, FileIO.SearchOption.SearchAllSubDirectories)
            Else
                folderclass = My.Computer.FileSystem.GetFiles(strSelectedinfolder, FileIO.SearchOption.SearchTopLevelOnly)
            End If

            For Each foldervalue In folderclass

                If foldervalue <> "" Then
                    If boolRadioCompressYES_isselected = True Then
                        ' Before each file's Compress call, the counters are set to the total
                        ' number of files found and to zero.
                        intCompressionfilecounter = folderclass.Count
                        intCompressionfilecounteri = 0
                        Dim dir As New IO.FileInfo(foldervalue)
                        Compress(dir)
                    Else
                        ' In folder mode with compression not selected, the first non-empty entry
                        ' sets boolErrorCompress and ends the worker, so the completion handler
                        ' logs a compression failure.
                        boolErrorCompress = True
                        Exit Sub
                    End If
                End If

            Next

        Catch ex As Exception
            ' This message box is shown from the worker thread. The completion handler acts only
            ' on the flag.
            boolErrorCompress = True
            MsgBox("There was an error during the compression." & vbNewLine & vbNewLine & "Details : " & ex.Message & vbNewLine & vbNewLine & ex.ToString, MsgBoxStyle.Critical, "Compression Failed")
        End Try

    End Sub

    ''' <summary>
    ''' Runs on the UI thread. On success with compression selected, it sets boolIsCompressed and
    ''' hands over to encryption. With compression not selected, nothing more happens. On failure it
    ''' logs, resets boolErrorCompress and returns, so encryption never starts.
    ''' </summary>
    Private Sub BWCompress_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BWCompress.RunWorkerCompleted
        Me.Cursor = Cursors.Default

        If boolErrorCompress <> True Then

            If boolRadioCompressYES_isselected = True Then
                boolIsCompressed = True

                If boolRadioFiles_isselected = True Then
                    If boolRadioKeepOriginals_isselected = False And My.Computer.FileSystem.FileExists(strSelectedfile & ".gz") Then
                        Try
                            ' The uncompressed original is deleted only in single-file mode, after
                            ' compression succeeded and made its .gz (a hidden or .gz file gets
                            ' none), and before strSelectedfile is renamed to the .gz path.
                            My.Computer.FileSystem.DeleteFile(strSelectedfile, UIOption.OnlyErrorDialogs, RecycleOption.DeletePermanently, FileIO.UICancelOption.ThrowException)
                            SetText_rtxtSystemout(My.Computer.Clock.LocalTime & " - Uncompressed file deleted: " & strSelectedfile)
                        Catch ex As Exception
                            SetText_rtxtSystemout(My.Computer.Clock.LocalTime & " - Error: Unable to delete the uncompressed file - " & ex.Message)
                        End Try
                    End If
                    ' From here on, the single file to encrypt is the .gz copy, and the input box
                    ' shows it.
                    strSelectedfile = strSelectedfile + ".gz"
                    txtEncryptfile.Text = strSelectedfile
                    Dim strsplitoutput As String()
                    ' For example, an output of report.txt.aes.sfe splits into report.txt and an
                    ' empty string, which gives report.txt.gz.aes.sfe. If the output has no
                    ' .aes.sfe, the whole string is element 0 and the suffix is still appended to
                    ' it.
                    strsplitoutput = Split(strSelectedoutfile, ".aes.sfe")
                    strSelectedoutfile = strsplitoutput(0) + ".gz.aes.sfe"
                    txtDecryptfile.Text = strSelectedoutfile
                    ' Compression hands over to encryption by calling the encrypt button's
                    ' handler, which also works while the window is hidden in the tray
                    ' (PerformClick does not). This runs on the UI thread once the compress
                    ' worker has completed.
                    btnEncryptfile_Click(btnEncryptfile, EventArgs.Empty)
                Else
                    ' Folder mode skips the renaming and goes straight to encryption.
                    btnEncryptfile_Click(btnEncryptfile, EventArgs.Empty)
                End If

            End If
        Else
            SetText_rtxtSystemout(My.Computer.Clock.LocalTime & " - Compression FAILED: There was an error during the compression.")
            boolErrorCompress = False
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Runs homebuild off the UI thread. Any exception sets boolHomebuildfail, which the completion
    ''' handler reads together with the more specific boolHomebuild_Fail flags.
    ''' </summary>
    Private Sub BWHomeBuild_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BWHomeBuild.DoWork
        Try
            homebuild()
        Catch ex As Exception
            boolHomebuildfail = True
            SetText_rtxtSystemout(My.Computer.Clock.LocalTime & " - Error:  An error occured during program startup - " & ex.Message)
            WAVError.Play()
        End Try

    End Sub

    Private Sub BWHomeBuild_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BWHomeBuild.RunWorkerCompleted

        ' Only the first specific failure is logged, in ElseIf order. The run-as-administrator
        ' hint is logged once if any of the four specific flags is set. If boolHomebuildfail is
        ' set without any of them, nothing is logged here.
        If boolHomebuildfail = True Then
            If boolHomebuild_FailInstalldirectory = True Then
                SetText_rtxtSystemout(My.Computer.Clock.LocalTime & " - Failed to install to c:\temp\Simple File Encryptor")
            ElseIf boolHomebuild_FailRCbatchfilewrite = True Then
                SetText_rtxtSystemout(My.Computer.Clock.LocalTime & " - Failed to write to c:\temp\Simple File Encryptor\simplefileencryptorRC.bat")
            ElseIf boolHomebuild_FailSettingsiniread = True Then
                SetText_rtxtSystemout(My.Computer.Clock.LocalTime & " - Failed to write to read in c:\temp\Simple File Encryptor\settings.ini")
            ElseIf boolHomebuild_FailSettingsiniwrite = True Then
                SetText_rtxtSystemout(My.Computer.Clock.LocalTime & " - Failed to write to c:\temp\Simple File Encryptor\settings.ini")
            End If
            If boolHomebuild_FailInstalldirectory = True Or boolHomebuild_FailRCbatchfilewrite = True Or boolHomebuild_FailSettingsiniread = True Or boolHomebuild_FailSettingsiniwrite = True Then
                SetText_rtxtSystemout(My.Computer.Clock.LocalTime & " - Run once as administrator to install Simple File Encryptor")
            End If
        End If

        ' Only a failed settings read blocks LoadEncryptBoxSettings and the startup update check;
        ' the other install failures still let both run. The update worker starts only when
        ' boolCheckforUpdateStartup is True.
        If boolHomebuild_FailSettingsiniread = False Then
            If boolCheckforUpdateStartup = True Then
                BWCheckforUpdateStartup.RunWorkerAsync()
            End If
            LoadEncryptBoxSettings()
        End If
    End Sub


    ''' <summary>
    ''' Reads pid.ini as KEY=value lines, takes the value on the line whose field is PID, kills that
    ''' process and then deletes the file. Every exception is swallowed, including a missing file,
    ''' an unknown process id or a non-numeric value. When one happens before the delete, the file
    ''' is left in place.
    ''' </summary>
    Private Sub BWKillBatch_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BWKillBatch.DoWork
        Try
            Dim PIDID As Integer
            Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser("c:\temp\Simple File Encryptor\pid.ini")
                MyReader.TextFieldType = FieldType.Delimited
                MyReader.SetDelimiters("=")

                Dim Currentrecord As String()
                While Not MyReader.EndOfData

                    Currentrecord = MyReader.ReadFields()
                    For Each currentfield In Currentrecord

                        ' For example, the line PID=4312 parses to the fields PID and 4312, and
                        ' the inner loop assigns every field except "PID". On a line with more
                        ' fields the last such field wins, and a later PID line overrides an
                        ' earlier one.
                        If currentfield = "PID" Then
                            For Each currentfieldvalue In Currentrecord

                                If currentfieldvalue <> "PID" Then
                                    PIDID = currentfieldvalue
                                End If

                            Next

                        End If
                    Next

                End While

            End Using

            ' PIDID stays 0 when no PID line was found. In that case no process is killed, but the
            ' file is still deleted.
            If PIDID <> 0 Then
                Dim myprocess As Process = Process.GetProcessById(PIDID)

                myprocess.Kill()
            End If

            My.Computer.FileSystem.DeleteFile("c:\temp\simple file encryptor\pid.ini")
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Runs on a worker thread and reports only by setting one of four flags for the completion
    ''' handler. A general web probe comes first, so that having no internet can be told apart from
    ''' the outcome of the version check. The version check is made against a page named after the
    ''' current version: if UpdateCheck returns False for it, an update is taken to be available.
    ''' </summary>
    Private Sub BWCheckforUpdateStartup_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BWCheckforUpdateStartup.DoWork

        ' My.Computer.Network.IsAvailable only tells whether any network connection exists, so
        ' boolNoConnection means there is no network at all.
        If My.Computer.Network.IsAvailable = True Then
            Dim strbuildversion As String
            strbuildversion = My.Application.Info.Version.ToString()

            Dim strVersionarray As String()

            strVersionarray = Split(strbuildversion, ".")

            Dim strVersion As String
            strVersion = strVersionarray(0) & strVersionarray(1) & strVersionarray(2) & strVersionarray(3)

            If UpdateCheck("http://www.google.com") = True Then
                If UpdateCheck("http://www.cybetor.example/" & strVersion & ".html") = False Then
                    boolUpdateAvailiable = True
                Else
                    boolLatestVersion = True
                End If
            Else
                boolNoInternetConnection = True
            End If
        Else
            boolNoConnection = True

        End If
    End Sub

    ''' <summary>
    ''' Each flag is reset once it is reported, so the next check starts from False.
    ''' </summary>
    Private Sub BWCheckforUpdateStartup_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BWCheckforUpdateStartup.RunWorkerCompleted

        If boolUpdateAvailiable = True Then
            boolUpdateAvailiable = False

            SetText_rtxtSystemout(My.Computer.Clock.LocalTime & " - An update for Simple File Encryptor is availiable.")
            Dim answer As MsgBoxResult

            answer = MsgBox("An update is availiable.  Would you like to update now?", MsgBoxStyle.YesNo, "Update Now")
            If answer = MsgBoxResult.Yes Then
                Try
                    Dim strURL As String = "http://sourceforge.net/projects/simpfileencrypt/files/latest/download"
                    ' The URL is passed to explorer.exe, which opens it with the default handler.
                    ' A failure to start is caught and logged.
                    Shell("explorer.exe " & strURL, AppWinStyle.NormalFocus)
                Catch ex As Exception
                    SetText_rtxtSystemout(My.Computer.Clock.LocalTime & " - ERROR - Failed to connect.")
                    MsgBox("There was an error connecting to cybetor.example/simple-file-encryptor.html." & vbNewLine & vbNewLine & ex.Message & vbNewLine & vbNewLine & ex.ToString, MsgBoxStyle.Exclamation, "Error Updating")
                End Try
            End If

        End If

        If boolLatestVersion = True Then
            boolLatestVersion = False
            SetText_rtxtSystemout(My.Computer.Clock.LocalTime & " - Simple File Encryptor is up to date.")
        End If

        If boolNoInternetConnection = True Then
            boolNoInternetConnection = False
            SetText_rtxtSystemout(My.Computer.Clock.LocalTime & " - Could not connect to the internet to check for an update.")
        End If

        If boolNoConnection = True Then
            boolNoConnection = False
            SetText_rtxtSystemout(My.Computer.Clock.LocalTime & " - There is no LAN/Internet connection.  Could not check for an update.")
        End If
    End Sub


#Region "Thread safe SetText Calls"
    '   This is a UI object thread-safe call (works inside worker threads)

    Private Sub SetText_rtxtDisplay(ByVal text As String)
        '       InvokeRequired required compares the thread ID of the
        '      calling thread to the thread ID of the creating thread.
        '     If these threads are different, it returns true.
        If Me.rtxtDisplay.InvokeRequired Then
            ' settextcallback takes one String. Invoke waits until the UI thread has set the text,
            ' then returns to the worker.
            Dim d As New settextcallback(AddressOf SetText_rtxtDisplay)
            Me.Invoke(d, New Object() {text})
        Else
            Me.rtxtDisplay.Text = text
        End If
    End Sub

    ''' <summary>
    ''' Every log line in this file goes through here. Appending and then calling ScrollToCaret
    ''' keeps the newest line in view.
    ''' </summary>
    Public Sub SetText_rtxtSystemout(ByVal text As String)
        '       InvokeRequired required compares the thread ID of the
        '      calling thread to the thread ID of the creating thread.
        '     If these threads are different, it returns true.
        If Me.rtxtSystemout.InvokeRequired Then
            Dim d As New settextcallback(AddressOf SetText_rtxtSystemout)
            Me.rtxtSystemout.Invoke(d, New Object() {text})
        Else
            Me.rtxtSystemout.AppendText(text & vbNewLine)
            Me.rtxtSystemout.ScrollToCaret()
        End If
    End Sub

    Private Sub SetText_lblPBTotalPerc(ByVal text As String)
        '       InvokeRequired required compares the thread ID of the
        '      calling thread to the thread ID of the creating thread.
        '     If these threads are different, it returns true.
        If Me.lblPBTotalperc.GetCurrentParent.InvokeRequired Then
            ' InvokeRequired is checked on the label's parent strip (GetCurrentParent), because a
            ' ToolStripItem is not a Control and has no InvokeRequired of its own.
            Dim d As New settextcallback(AddressOf SetText_lblPBTotalPerc)
            Me.Invoke(d, New Object() {text})
        Else
            Me.lblPBTotalperc.Text = text
        End If
    End Sub

#End Region

#Region "Thread Safe Progress Bar Calls"
    'Below threaded safe updated of progress bar

    Private Sub PBTotalInc(ByVal i As Integer)
        'InvokeRequired required compares the thread ID of the
        'calling thread to the thread ID of the creating thread.
        'If these threads are different, it returns true.
        If Me.PBTotal.GetCurrentParent.InvokeRequired Then
            ' Called from a worker thread, this re-enters itself on the UI thread through the
            ' form's Invoke, passing the same step.
            Dim d As New stepPBTotal(AddressOf PBTotalInc)
            Me.Invoke(d, New Object() {i})
        Else
            ' Increment adds i to Value, and the bar keeps the result within its Minimum to
            ' Maximum range.
            PBTotal.Increment(i)
        End If
    End Sub

    Private Sub PBTotal_passinfo(ByVal i As Integer)
        'InvokeRequired required compares the thread ID of the
        'calling thread to the thread ID of the creating thread.
        'If these threads are different, it returns true.
        If Me.PBTotal.GetCurrentParent.InvokeRequired Then
            Dim d As New stepPB_Passtotal(AddressOf PBTotal_passinfo)
            Me.Invoke(d, New Object() {i})
        Else
            ' Sets the bar's upper bound. ResetPBTotal computes its percentage against this value.
            PBTotal.Maximum = i
        End If
    End Sub

    Private Sub PBTotal_passinfo_value(ByVal i As Integer)
        'InvokeRequired required compares the thread ID of the
        'calling thread to the thread ID of the creating thread.
        'If these threads are different, it returns true.
        If Me.PBTotal.GetCurrentParent.InvokeRequired Then
            Dim d As New stepPB_Passtotal(AddressOf PBTotal_passinfo_value)
            Me.Invoke(d, New Object() {i})
        Else
            ' Setting Value outside the Minimum to Maximum range throws
            ' ArgumentOutOfRangeException, so Maximum has to be set first.
            PBTotal.Value = i
        End If
    End Sub
#End Region

    ''' <summary>
    ''' In file mode, stores the picked file as the input. Only when no output path is set yet, it
    ''' also builds one: in decrypt mode (boolFromDecryptedIN) by removing .aes.sfe, and otherwise
    ''' by appending it. Folder mode records the chosen input folder and shows it.
    ''' </summary>
    Private Sub BrowseEncryptedFilefolder()
        Dim strsplitoutput As String()

        Dim directoryinfo As ReadOnlyCollection(Of String)

        If boolRadioFiles_isselected = True Then
            If OFDEncDecFiles.ShowDialog() = DialogResult.OK Then
                strSelectedfile = OFDEncDecFiles.FileName
                txtEncryptfile.Text = strSelectedfile

                SetText_rtxtSystemout(My.Computer.Clock.LocalTime & " - File in: " & strSelectedfile)
                If strSelectedoutfile = "" Then
                    If boolFromDecryptedIN = True Then
                        Try
                            ' The flag is cleared before the split, which may throw, so a failed
                            ' split does not leave it set for the next browse.
                            boolFromDecryptedIN = False

                            ' For example, secret.txt.aes.sfe splits into secret.txt and an empty
                            ' string, so the output becomes secret.txt. A name without .aes.sfe
                            ' gives one element, strsplitoutput(1) throws, and the empty catch
                            ' leaves the output unset. Text after .aes.sfe also leaves the output
                            ' unset.
                            strsplitoutput = Split(strSelectedfile, ".aes.sfe")
                            If strsplitoutput(1) = "" Then
                                strSelectedoutfile = strsplitoutput(0)
                                txtDecryptfile.Text = strSelectedoutfile
                                SetText_rtxtSystemout(My.Computer.Clock.LocalTime & " - File out: " & strSelectedoutfile)
                            End If
                        Catch ex As Exception

                        End Try
                    Else
                        strSelectedoutfile = OFDEncDecFiles.FileName + ".aes.sfe"
                        txtDecryptfile.Text = strSelectedoutfile
                        SetText_rtxtSystemout(My.Computer.Clock.LocalTime & " - File out: " & strSelectedoutfile)

                    End If
                End If
            End If
        Else
            FBDEncDecFolders.Description = "Select the INPUT folder"
            If FBDEncDecFolders.ShowDialog = Windows.Forms.DialogResult.OK Then
                strSelectedinfolder = FBDEncDecFolders.SelectedPath
                SetText_rtxtSystemout(My.Computer.Clock.LocalTime & " - Folder in: " & strSelectedinfolder)
                directoryinfo = My.Computer.FileSystem.GetFiles(strSelectedinfolder, FileIO.SearchOption.SearchTopLevelOnly)
                txtEncryptfile.Text = strSelectedinfolder

                For Each foldervalue In directoryinfo

                Next
            Else

            End If
        End If

    End Sub

    ''' <summary>
    ''' In file mode, decrypt mode uses the chosen name as the output, while encrypt mode appends
    ''' .aes.sfe to it. In both cases boolFromDecryptedIN is cleared once used. Folder mode records
    ''' the chosen output folder instead.
    ''' </summary>
    Private Sub BrowseDecryptedfilefolder()
        Try
            If boolRadioFiles_isselected = True Then
                If SaveFileDialogDecrypt.ShowDialog() = DialogResult.OK And SaveFileDialogDecrypt.FileName.Length > 0 Then
                    If boolFromDecryptedIN = True Then
                        boolFromDecryptedIN = False

                        ' Decrypt mode: the chosen name is the decrypted file, so nothing is appended.
                        strSelectedoutfile = SaveFileDialogDecrypt.FileName
                        SetText_rtxtSystemout(My.Computer.Clock.LocalTime & " - File out: " & strSelectedoutfile)
                        txtDecryptfile.Text = strSelectedoutfile
                    Else
                        ' For example, choosing report.txt gives report.txt.aes.sfe.
                        strSelectedoutfile = SaveFileDialogDecrypt.FileName + ".aes.sfe"
                        SetText_rtxtSystemout(My.Computer.Clock.LocalTime & " - File out: " & strSelectedoutfile)
                        txtDecryptfile.Text = strSelectedoutfile
                    End If
                End If
            Else
                FBDEncDecFolders.Description = "Select the OUTPUT folder"
                ' And evaluates both sides, so an OK with an empty path is ignored.
                If FBDEncDecFolders.ShowDialog() = DialogResult.OK And FBDEncDecFolders.SelectedPath.Length > 0 Then
                    strSelectedoutfolder = FBDEncDecFolders.SelectedPath
                    txtDecryptfile.Text = strSelectedoutfolder
                    SetText_rtxtSystemout(My.Computer.Clock.LocalTime & " - Folder out:" & strSelectedoutfolder)

                End If
            End If
        Catch ex As Exception
            SetText_rtxtSystemout(My.Computer.Clock.LocalTime & " - Error - Failed to select decyption file/folder location")
            MsgBox("There was an error.  Something went wrong trying to select the decrypted file/folder location. " & vbNewLine & vbNewLine & ex.Message & vbNewLine & vbNewLine & ex.ToString, MsgBoxStyle.Exclamation, "Error saving file")
            picLoadcirc.Visible = False
        End Try
    End Sub

    ''' <summary>
    ''' Clears the total bar and its label only when the bar reads 100 percent. With Value 37 and
    ''' Maximum 50 the percentage is 74, so nothing changes. At 50 of 50 it is 100, so the bar goes
    ''' back to 0 and the label is emptied.
    ''' </summary>
    Private Sub ResetPBTotal()
        If PBTotal.Visible = True Then
            Dim percentagedone As Integer
            ' Format returns a string, which is converted to the Integer when it is assigned.
            percentagedone = Format((CDbl(PBTotal.Value) / CDbl(PBTotal.Maximum)) * 100, "0")
            If percentagedone = 100 Then
                PBTotal_passinfo_value(0)
                SetText_lblPBTotalPerc("")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Collapses the text display: hides BGDisplaytext, lets the output group fill the form, shows
    ''' the down icon on the toggle and sets boolUpDwn_isdown to False. The height is fixed at 500
    ''' while the width is kept. MinimumSize stops the form from being shrunk below 441 by 500.
    ''' </summary>
    Private Sub UPDOWNrtxt()
        BGDisplaytext.Hide()
        GBProgramout.Dock = DockStyle.Fill
        SSUpDwn.Image = My.Resources.down
        Me.MinimumSize = New Size(441, 500)
        Me.Size = New Size(Me.Size.Width, 500)
        boolUpDwn_isdown = False
    End Sub

End Class
