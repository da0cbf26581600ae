' Runs two background jobs for the main form: gzip-compressing single files with progress
' reporting, and the Encrypt Box, a watched folder whose new files are encrypted one by one. For
' the Encrypt Box, the watcher's Created handler adds full paths to lstEncryptbox_Queue. The timer
' starts the BackgroundWorker whenever that queue is non-empty and the worker is idle. DoWork
' encrypts the item at index 0, and RunWorkerCompleted logs the result, may delete the original,
' and then removes that item, so the queue drains strictly in order. Settings come from Module1
' and are loaded while boolEncryptboxSettingsin is set, and starting the box always passes through
' EncryptBoxStartRun.
Imports System.IO
Imports System.IO.Compression
Imports System.IO.Path
Imports System.Threading
Imports System.Net
Imports System.Text
Imports Microsoft.VisualBasic.FileIO
Imports System.IO.File

Partial Public Class Main
    Inherits System.Windows.Forms.Form

    'Step to Progress Bar - run on different thread to update the progress bar
    Delegate Sub stepPBTotal(ByVal i As Integer)
    Delegate Sub stepPB_Passtotal(ByVal i As Integer)
    ''' <summary>
    ''' Compresses one file to a sibling .gz and updates the shared progress bar and label as it
    ''' goes. The uncompressed file is deleted only when the keep-originals option is off. Errors
    ''' are reported to the caller through boolErrorCompress rather than by throwing.
    ''' </summary>
    Private Sub Compress(ByVal fi As FileInfo)

        ' Get the stream of the source file.
        Dim boolerror As Boolean = False
        Dim boolCompressed As Boolean = False
        Using inFile As FileStream = fi.OpenRead()
            ' Counts compressed files across calls, so the label can show progress as
            ' "current/total" against intCompressionfilecounter.
            intCompressionfilecounteri = intCompressionfilecounteri + 1
            PBTotal_passinfo_value(0)
            ' Prevent compressing hidden and already compressed files.
            If Module1.boolRadioCompressYES_isselected = True Then
                Try
                    ' Masking with And isolates the Hidden bit, so other attributes such as
                    ' ReadOnly or Archive do not affect the test.
                    If (File.GetAttributes(fi.FullName) And FileAttributes.Hidden) <> FileAttributes.Hidden And fi.Extension <> ".gz" Then
                        ' Create the compressed file.
                        Using outFile As FileStream = File.Create(fi.FullName & ".gz")
                            Using Compress As GZipStream = New GZipStream(outFile, CompressionMode.Compress)
                                ' Copy the source file into the compression stream.
                                Dim buffer(4096) As Byte
                                Dim numRead As Integer
                                ' Files longer than Integer.MaxValue bytes make CInt throw. That
                                ' exception lands in the Catch below and counts as a compression
                                ' error.
                                Dim intLen As Integer = CInt(fi.Length)
                                Dim intPerc As Integer
                                Dim intTotalbytes As Integer = 0
                                PBTotal_passinfo(intLen)

                                ' The first read happens before the loop, so a zero-length file
                                ' never enters it and never divides by intLen.
                                numRead = inFile.Read(buffer, 0, buffer.Length)
                                SetText_rtxtSystemout(Date.Now & ": Starting compression of " & fi.Name)
                                Do Until numRead = 0
                                    Compress.Write(buffer, 0, numRead)
                                    intTotalbytes = intTotalbytes + numRead
                                    numRead = inFile.Read(buffer, 0, buffer.Length)
                                    ' Example: for a 10,000-byte file, after the first 4097-byte
                                    ' chunk the value is 40.97, which formats to "41" and converts
                                    ' to the Integer 41.
                                    intPerc = Format(intTotalbytes / intLen * 100, "0")
                                    ' Single-file mode shows just the percentage; otherwise the
                                    ' label adds the counter, e.g. "41% 2/5".
                                    If boolRadioFiles_isselected = True Then
                                        SetText_lblPBTotalPerc(intPerc & "%")
                                    Else
                                        SetText_lblPBTotalPerc(intPerc & "% " & intCompressionfilecounteri & "/" & intCompressionfilecounter)
                                    End If
                                    ' The bar advances by the size of the chunk just read for the
                                    ' next pass, not the one written. The final read returns 0 and
                                    ' adds nothing.
                                    PBTotalInc(numRead)
                                Loop
                                PBTotalInc(intLen)
                                If boolRadioFiles_isselected = True Then
                                    SetText_lblPBTotalPerc("100%")
                                Else
                                    SetText_lblPBTotalPerc("100% " & intCompressionfilecounteri & "/" & intCompressionfilecounter)
                                End If
                            End Using
                        End Using
                        ' The size is read once the gzip stream is closed and has written all of it.
                        boolCompressed = True
                        ' Sizes are shown in KB to three decimals, e.g. 10,000 bytes becomes
                        ' 10000/1024 = 9.765625, shown as "9.766 KB".
                        SetText_rtxtSystemout(Date.Now & ": Finished compression of " & fi.Name & " from " & Format(fi.Length / 1024, "0.000") & " KB to " & Format(FileLen(fi.FullName & ".gz") / 1024, "0.000") & " KB")
                    End If
                Catch ex As Exception
                    boolerror = True
                    boolErrorCompress = True 'reported by BWCompress_RunWorkerCompleted, which then neither deletes nor encrypts
                End Try
            End If

        End Using
        ' The uncompressed file is deleted only once this call has written its .gz, so skipped files
        ' (compression off, hidden, already .gz) are never removed.
        If boolerror = False And boolCompressed = True Then
            ' Deletion skips the recycle bin. If the user cancels a dialog, ThrowException sends
            ' control to the Catch, which only logs the error.
            If Module1.boolRadioKeepOriginals_isselected = False Then
                Try
                    My.Computer.FileSystem.DeleteFile(fi.FullName, UIOption.OnlyErrorDialogs, RecycleOption.DeletePermanently, FileIO.UICancelOption.ThrowException)
                    SetText_rtxtSystemout(Date.Now & " - Uncompressed file deleted: " & fi.FullName)
                Catch ex As Exception
                    SetText_rtxtSystemout(Date.Now & " - Error: Unable to delete the uncompressed file - " & ex.Message)
                End Try
            End If
        Else
            boolerror = False
        End If
    End Sub
    ''' <summary>
    ''' Returns True if the URL gives any response and False on a WebException, including HTTP error
    ''' statuses. With no As clause, the result is an Object holding a Boolean. The Uri is built
    ''' outside the Try, so a malformed URL throws to the caller.
    ''' </summary>
    Private Function UpdateCheck(ByVal strCheckURL As String)

        Dim mObjUri As Uri = New Uri(strCheckURL)
        Dim mObjWebReq As WebRequest = WebRequest.Create(mObjUri)
        Dim mObjResp As WebResponse
        Try
            'Try to get a response
            mObjResp = mObjWebReq.GetResponse
            mObjResp.Close()
            mObjWebReq = Nothing
            Return True
        Catch ex As WebException
            mObjWebReq = Nothing
            Return False
        End Try
    End Function
    ''' <summary>
    ''' The first call after loading only clears boolLoadMIN and leaves the window alone. Later
    ''' calls hide a minimized form when tray mode is on. The tray balloon appears only the first
    ''' time, because boolFirstmin is cleared after it.
    ''' </summary>
    Private Sub Minme()
        If boolLoadMIN = True Then
            boolLoadMIN = False
        Else
            If Module1.boolMinimizetoSystemTray = True Then
                If WindowState = FormWindowState.Minimized Then
                    Hide()
                    If boolFirstmin = True Then
                        BalloonOut_NotifyIcon("Simple File Encryptor", "SFE sent to tray", True, 1000)
                        boolFirstmin = False
                    End If
                End If

            End If
        End If
    End Sub
    ''' <summary>
    ''' boolInfo picks the Info icon when True and the Error icon otherwise. intTime is the display
    ''' time in milliseconds passed to ShowBalloonTip.
    ''' </summary>
    Public Sub BalloonOut_NotifyIcon(ByVal strTitle As String, ByVal strText As String, ByVal boolInfo As Boolean, ByVal intTime As Integer)
        NI_SFEMain.BalloonTipTitle = strTitle
        NI_SFEMain.BalloonTipText = strText
        If boolInfo = True Then
            NI_SFEMain.BalloonTipIcon = ToolTipIcon.Info
        Else
            NI_SFEMain.BalloonTipIcon = ToolTipIcon.Error
        End If

        NI_SFEMain.ShowBalloonTip(intTime)
    End Sub

    Private Sub btnEncryptboxEnable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEncryptboxEnable.Click, StartToolStripMenuItem.Click
        ' The button and the tray menu's Start item share this path, which either resumes a paused
        ' box or does a full start.
        EncryptBoxStartRun()

    End Sub
    Private Sub btnEncryptboxPause_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEncryptboxPause.Click, PauseToolStripMenuItem.Click
        ' Pausing only stops the timer. The watcher keeps queuing new files, but nothing is
        ' encrypted until EncryptBoxStartRun restarts the timer.
        If FSWEncryptBox.EnableRaisingEvents = True Then
            TimerEncryptBox.Stop()
            SetText_rtxtSystemout(Date.Now & " - Encrypt Box is paused.")
        End If
    End Sub

    Private Sub btnEncryptboxDisable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEncryptboxDisable.Click, StopToolStripMenuItem.Click
        ' With raising events off, the next start cannot take the quick resume branch and must
        ' validate and reapply the settings.
        FSWEncryptBox.EnableRaisingEvents = False
        TimerEncryptBox.Stop()
        SetText_rtxtSystemout(Date.Now & " - Encrypt Box has stopped.")


    End Sub

    Private Sub btnEncryptBox_Path_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEncryptBox_Path.Click
        If FBDEncryptbox_Encrypt_Source.ShowDialog = Windows.Forms.DialogResult.OK And FBDEncryptbox_Encrypt_Source.SelectedPath.Length > 0 Then
            FSWEncryptBox.Path = FBDEncryptbox_Encrypt_Source.SelectedPath
            txtEncryptboxlocation.Text = FSWEncryptBox.Path
            SetText_rtxtSystemout(Date.Now & " - Encrypt Box folder path set to " & FSWEncryptBox.Path)
        End If

    End Sub

    Private Sub lnkHelpFilter_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkHelpFilter.LinkClicked
        MsgBox(("Filter string examples: " & vbNewLine & " *.*                  - All files" & vbNewLine & _
                   " *.txt               - All files with a ""txt"" extension." & vbNewLine & _
                   " *recipe.doc  - All files ending in ""recipe"" with a ""doc"" extension." & vbNewLine & _
                   " win*.xml       - All files beginning with ""win"" with an ""xml"" extension." & vbNewLine & vbNewLine & _
                   "Sales*201?.xls Matches the following: " & vbNewLine & _
                   " Sales July 2011.xls" & vbNewLine & _
                   " Sales Aug 2012.xls" & vbNewLine & _
                   " Sales March 2013.xls" & vbNewLine & vbNewLine & _
                   "MyReport.Doc matches only MyReport.doc."), MsgBoxStyle.Information, "Filter Strings")
    End Sub

    ''' <summary>
    ''' boolEncryptboxSettingsin is True while LoadEncryptBoxSettings sets the checkboxes from code.
    ''' This and the three handlers below then skip logging, so only user changes are reported.
    ''' </summary>
    Private Sub chkSound_EB_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSound_EB.CheckedChanged
        If boolEncryptboxSettingsin = False Then
            If chkSound_EB.CheckState = CheckState.Checked Then
                SetText_rtxtSystemout(Date.Now & " - Encrypt Box sound on.")
            Else
                SetText_rtxtSystemout(Date.Now & " - Encrypt Box sound off")
            End If
        End If
    End Sub

    Private Sub chkSubdirectories_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSubdirectories.CheckedChanged
        If boolEncryptboxSettingsin = False Then
            If chkSubdirectories.CheckState = CheckState.Checked Then
                SetText_rtxtSystemout(Date.Now & " - Encrypt Box sub directores enabled.")
            Else
                SetText_rtxtSystemout(Date.Now & " - Encrypt Box sub directores disabled.")
            End If
        End If
    End Sub

    Private Sub chkDelorg_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDelorg.CheckedChanged
        If boolEncryptboxSettingsin = False Then
            If chkDelorg.CheckState = CheckState.Checked Then
                SetText_rtxtSystemout(Date.Now & " - Encrypt Box original unencrypted files will be deleted.")
            Else
                SetText_rtxtSystemout(Date.Now & " - Encrypt Box original unencrypted files will not be deleted")
            End If
        End If
    End Sub

    Private Sub chkOutput_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkOutput.CheckedChanged
        If boolEncryptboxSettingsin = False Then
            If chkOutput.CheckState = CheckState.Checked Then
                SetText_rtxtSystemout(Date.Now & " - Encrypt Box output will be displayed.")
            Else
                SetText_rtxtSystemout(Date.Now & " - Encrypt Box output is disabled.")
            End If
        End If
    End Sub

    Private Sub FSWEncryptBox_Created(ByVal sender As System.Object, ByVal e As System.IO.FileSystemEventArgs) Handles FSWEncryptBox.Created
        ' strSelectedoutfolder is always the watcher root, even when the new file is in a
        ' subdirectory; the worker writes the output beside the new file.
        Module1.strSelectedoutfolder = FSWEncryptBox.Path
        Dim strEncryptbox_Filename_INTemp As String
        Dim strEncryptbox_Filename_IN As String
        Dim strEncryptbox_Extension As String
        strEncryptbox_Filename_INTemp = e.FullPath
        strEncryptbox_Filename_IN = e.Name
        strEncryptbox_Extension = System.IO.Path.GetExtension(strEncryptbox_Filename_INTemp)
        ' Files ending in .sfe are skipped, so the .aes.sfe outputs the worker writes into the
        ' watched tree are not queued and encrypted again.
        If strEncryptbox_Extension <> ".sfe" Then
            lstEncryptbox_Queue.Items.Add(strEncryptbox_Filename_INTemp)
            ' With chkPassword checked, the Password form opens for each new queued file.
            If chkPassword.CheckState = CheckState.Checked Then
                Module1.boolLoadfromEncryptbox_form = True
                Password.Show()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Polls the queue. The IsBusy check keeps one worker run at a time, and the Catch logs any
    ''' failure to start it instead of stopping the timer.
    ''' </summary>
    Private Sub TimerEncryptBox_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerEncryptBox.Tick
        Try
            If lstEncryptbox_Queue.Items.Count > 0 Then
                If BWEncryptBox.IsBusy <> True Then
                    BWEncryptBox.RunWorkerAsync()
                End If
            End If

        Catch ex As Exception
            SetText_rtxtSystemout(Date.Now & " - Encrypt Box error: " & ex.Message)
        End Try

    End Sub

    Private Sub BWEncryptBox_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BWEncryptBox.DoWork
        ' Crypto is set up again on each run, with the key taken from Module1.strPassword at that
        ' moment. It is cleared after the file, so a password change applies to the next queued
        ' file.
        Crypto.EncryptionAlgorithm = Crypto.Algorithm.Rijndael
        Crypto.Key = Module1.strPassword
        Crypto.Encoding = Crypto.EncodingType.BASE_64

        Dim strEncryptbox_Filename_INTemp As String = lstEncryptbox_Queue.Items.Item(0)
        ' Splitting on the separator and compacting out empty parts leaves the file name as the
        ' last element. Example: "C:\Box\\a.txt" splits to "C:", "Box", "", "a.txt" and compacts
        ' to "C:", "Box", "a.txt", giving "a.txt".
        Dim arrFileInArr As String() = Split(strEncryptbox_Filename_INTemp, IO.Path.DirectorySeparatorChar)
        Dim intArrayRecount As Integer
        Dim iLoop As Integer
        intArrayRecount = -1
        For iLoop = 0 To arrFileInArr.Length - 1
            If arrFileInArr(iLoop) <> "" Then
                intArrayRecount = intArrayRecount + 1
                arrFileInArr(intArrayRecount) = arrFileInArr(iLoop)
            End If
        Next
        ' ReDim Preserve trims the leftover slots that compaction moved past, so intArrayRecount
        ' indexes the last element.
        ReDim Preserve arrFileInArr(intArrayRecount)
        Dim strEncryptbox_Filename_IN As String = arrFileInArr(intArrayRecount)
        Dim strEncryptbox_Filename_OUT As String
        Dim strEncryptbox_Folder As String
        strEncryptbox_Folder = GetDirectoryName(lstEncryptbox_Queue.Items.Item(0))
        ' The output is written beside the input with a suffix appended, e.g. "C:\Box\a.txt"
        ' becomes "C:\Box\a.txt.aes.sfe".
        strEncryptbox_Filename_OUT = strEncryptbox_Folder & "\" & strEncryptbox_Filename_IN & ".aes.sfe"
        strEncryptboxFile_OUT = strEncryptbox_Filename_OUT 'the path logged: the output beside the new file

        ' The result is kept in boolErrorEncDec, which RunWorkerCompleted reads to pick the log
        ' text, to decide on deletion and to choose the sound.
        If Crypto.EncryptFile(lstEncryptbox_Queue.Items.Item(0), strEncryptbox_Filename_OUT) = True Then
            boolErrorEncDec = False
        Else
            boolErrorEncDec = True
        End If
        Crypto.Clear()

    End Sub

    ''' <summary>
    ''' Runs on the UI thread after each DoWork and finishes the queue head that DoWork used.
    ''' Items(0) must still be that same file here, which holds because the worker runs only one
    ''' item at a time.
    ''' </summary>
    Private Sub BWEncryptBox_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BWEncryptBox.RunWorkerCompleted
        If chkOutput.CheckState = CheckState.Checked Then
            If boolErrorEncDec = False Then
                SetText_rtxtSystemout(Date.Now & " - Encrypt Box file encrypted: " & strEncryptboxFile_OUT)
            Else
                SetText_rtxtSystemout(Date.Now & " - Encrypt Box file failed to encrypt: " & strEncryptboxFile_OUT)
            End If


        End If
        ' The original is deleted only once its encrypted copy has been written.
        If chkDelorg.CheckState = CheckState.Checked And boolErrorEncDec = False And e.Error Is Nothing Then
            Try
                My.Computer.FileSystem.DeleteFile(lstEncryptbox_Queue.Items.Item(0), UIOption.OnlyErrorDialogs, RecycleOption.DeletePermanently, FileIO.UICancelOption.ThrowException)
                If chkOutput.CheckState = CheckState.Checked Then
                    SetText_rtxtSystemout(Date.Now & " - Encrypt Box unencrypted file deleted: " & lstEncryptbox_Queue.Items.Item(0))
                End If
            Catch ex As Exception
                If chkOutput.CheckState = CheckState.Checked Then
                    SetText_rtxtSystemout(Date.Now & " - Encrypt Box error: Unable to delete the unencrypted file - " & ex.Message)
                End If
            End Try
        End If
        ' The head is removed whether or not encryption succeeded, so a failed file is dropped
        ' rather than retried. It must come after the delete and the log above, because both read
        ' Items(0).
        lstEncryptbox_Queue.Items.RemoveAt(0)
        If chkSound_EB.CheckState = CheckState.Checked Then
            If boolErrorEncDec = True Then
                WAVError.Play()
            Else
                WAVSuccess.Play()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Copies the saved Encrypt Box settings into the controls, then may start the box
    ''' automatically. The path is applied only if the directory exists, and an exception from the
    ''' watcher's Path setter is swallowed.
    ''' </summary>
    Private Sub LoadEncryptBoxSettings()
        boolEncryptboxSettingsin = True
        If Module1.boolEB_Subs = True Then
            chkSubdirectories.Checked = True
        Else
            chkSubdirectories.CheckState = CheckState.Unchecked
        End If
        If Module1.boolEB_Displayout = True Then
            chkOutput.Checked = True
        Else
            chkOutput.Checked = False
        End If
        If Module1.boolEB_Soundon = True Then
            chkSound_EB.CheckState = CheckState.Checked
        Else
            chkSound_EB.CheckState = CheckState.Unchecked
        End If
        If Module1.boolEB_Delorig = True Then
            chkDelorg.CheckState = CheckState.Checked
        Else
            chkDelorg.CheckState = CheckState.Unchecked
        End If
        If Module1.strEncryptBoxFilter <> "" Then
            txtEncryptBox_Filter.Text = Module1.strEncryptBoxFilter
        End If

        If Module1.strEncryptBoxStartPath <> "" Then
            If My.Computer.FileSystem.DirectoryExists(Module1.strEncryptBoxStartPath) = True Then
                txtEncryptboxlocation.Text = Module1.strEncryptBoxStartPath
                Try
                    FSWEncryptBox.Path = Module1.strEncryptBoxStartPath
                Catch ex As Exception
                End Try
            End If
        End If
        ' The flag is cleared before the auto-start, so checkbox changes made from here on are
        ' logged again.
        boolEncryptboxSettingsin = False
        ' The auto-start checks the saved Module1 path and filter. EncryptBoxStartRun then checks
        ' the text box values it actually applies.
        If boolEB_Startauto = True Then
            If My.Computer.FileSystem.DirectoryExists(Module1.strEncryptBoxStartPath) = False Then
                SetText_rtxtSystemout(Date.Now & " - Unable to start Encrypt Box. Path does not exist.")
                Exit Sub
            End If
            If Module1.strEncryptBoxFilter = "" Then
                SetText_rtxtSystemout(Date.Now & " - Unable to start Encrypt Box. Filter is empty.")
                Exit Sub
            End If
            EncryptBoxStartRun()
        End If
    End Sub
    ''' <summary>
    ''' Quick path: if the watcher is already raising events and a password is set, restarting the
    ''' timer resumes a paused box. Otherwise it validates the folder, applies the subdirectory,
    ''' filter and path settings to the watcher, and on success opens the Password form.
    ''' </summary>
    Private Sub EncryptBoxStartRun()
        If FSWEncryptBox.EnableRaisingEvents = True Then
            If Module1.strPassword <> "" Then
                TimerEncryptBox.Start()
                SetText_rtxtSystemout(Date.Now & " - Encrypt Box has resumed.")
                Exit Sub
            End If
        End If
        If txtEncryptboxlocation.Text = "" Then
            SetText_rtxtSystemout(Date.Now & " - Unable to start Encrypt Box.  Please select a path.")
            Me.txtEncryptboxlocation.Select()
            WAVError.Play()
            Exit Sub
        End If
        If My.Computer.FileSystem.DirectoryExists(txtEncryptboxlocation.Text) = False Then
            SetText_rtxtSystemout(Date.Now & " - Unable to start Encrypt Box.  The path is not valid.")
            WAVError.Play()
            Exit Sub
        End If

        ' IncludeSubdirectories is set before the Try, so it changes even when the start fails
        ' later.
        If chkSubdirectories.Checked = True Then
            FSWEncryptBox.IncludeSubdirectories = True
        Else
            FSWEncryptBox.IncludeSubdirectories = False
        End If
        Try
            ' Raising events is turned off while the settings are applied and on again after
            ' them, as a running watcher may keep the filter it started with (Mono's does). If
            ' the filter or path setter throws, the catch leaves raising events off, so the
            ' watcher never runs with partly applied settings.
            FSWEncryptBox.EnableRaisingEvents = False
            FSWEncryptBox.Filter = txtEncryptBox_Filter.Text
            FSWEncryptBox.Path = txtEncryptboxlocation.Text
            FSWEncryptBox.EnableRaisingEvents = True
            WAVSuccess.Play()
        Catch ex As Exception
            SetText_rtxtSystemout(Date.Now & " - Unable to start Encrypt Box.  The settings are incorrect." & vbNewLine & ex.Message)
            FSWEncryptBox.EnableRaisingEvents = False
            Exit Sub
        End Try
        ' The timer is not started on this path. It ends by showing Password with the Encrypt Box
        ' flag set, and the quick path above starts the timer on the next start request.
        Module1.boolLoadfromEncryptbox_form = True
        Password.Show()
    End Sub
End Class
