' Runs one encryption or decryption job, on a single file or on every file of a folder, chosen by
' global flags when the form loads, and logs progress into a rich text box. Form load starts one
' of four BackgroundWorkers. Each DoWork sets up the shared Crypto members with Rijndael,
' strPassword and Base64, and sets boolFileEncryptError when a file fails. Each RunWorkerCompleted
' reads that flag to pick the error or success message and sound. Folder jobs count their files
' first to size the progress bar, and a FileSystemWatcher's Created event logs each new file and
' steps the bar. After a success, TimerEnd ends the application unless the user clicks the output
' box first.
Imports System.ComponentModel

Public Class main2

    ''' <summary>
    ''' Set by any worker when a file fails and never cleared here, so one failed file sends the
    ''' final report of a whole folder run into the error branch.
    ''' </summary>
    Private boolFileEncryptError As Boolean
    Private strDecryptedFile As String
    ''' <summary>
    ''' Gate for rtxtMain2out_click: until a RunWorkerCompleted handler sets it, clicks on the
    ''' output box leave TimerEnd running or stopped as it is.
    ''' </summary>
    Private boolEncDecFinished As Boolean = False
    Private strFilename As String
    Private strOutfileinfolder As String
    ''' <summary>
    ''' Both folder workers increment it, only after a successful file, and the watcher reads it to
    ''' number its log lines.
    ''' </summary>
    Private intFilecounter As Integer = 0 'file counter for folder encryption
    Private intFilestotal As Integer 'number of files total to encrypt
    ''' <summary>
    ''' Name of the last file the watcher logged, kept to drop repeated Created events for the same
    ''' name.
    ''' </summary>
    Private strCurrentFileOut As String
    'With needs an expression: this field gives the With blocks below Crypto's shared members.
    Private Crypto As Crypto

    ''' <summary>
    ''' End stops the whole process, so disposing this form ends the program.
    ''' </summary>
    Private Sub main2_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        End
    End Sub

    Private Sub main2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Marquee only shows activity for single-file jobs; the folder setups switch to Blocks so
        ' the bar can be stepped once per file.
        PBMain2.Style = ProgressBarStyle.Marquee
        'Single File
        If boolEncryptFileRightClick = True Then 'encrypt a normal file
            SetText_rtxtMain2out(My.Computer.Clock.LocalTime & " - Starting file encryption process")
            ' The suffix is added here only for display; BWEncryptFile_DoWork appends it to
            ' strSelectedoutfile itself.
            SetText_rtxtMain2out(My.Computer.Clock.LocalTime & " - " & strSelectedfile & " encrypted to " & strSelectedoutfile & ".aes.sfe")
            BWEncryptFile.RunWorkerAsync()
        End If

        If boolDecryptFileRightClick = True Then 'decrypt a file
            SetText_rtxtMain2out(My.Computer.Clock.LocalTime & " - Starting file decryption process")
            Dim strParts() As String
            Dim o As Integer
            ' Takes the last non-empty piece left after splitting on the suffix:
            ' "C:\d\a.txt.aes.sfe" splits into {"C:\d\a.txt", ""}, which compacts to one element
            ' and gives "C:\d\a.txt" as the output path.
            strParts = Split(strSelectedfile, ".aes.sfe")
            o = -1
            For p As Integer = 0 To strParts.Length - 1
                If strParts(p) <> "" Then
                    o = o + 1
                    strParts(o) = strParts(p)
                End If
            Next
            ' Cuts the array down to the o + 1 non-empty pieces the loop moved to the front, so
            ' strParts(o) is the last of them.
            ReDim Preserve strParts(o)
            strDecryptedFile = strParts(o)
            SetText_rtxtMain2out(My.Computer.Clock.LocalTime & " - " & strSelectedfile & " decrypted to " & strDecryptedFile)
            BWDecryptFile.RunWorkerAsync()
        End If

        'Folder
        If boolEncryptFolderRightClick = True Then
            ' The folder helpers count the files, set up the bar and watcher, and start their
            ' workers themselves.
            FolderEnc()
        End If
        If boolDecryptFolderRightClick = True Then
            FolderDec()
        End If
    End Sub

    Private Sub rtxtMain2out_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtxtMain2out.Click
        If boolEncDecFinished = True Then
            ' Stopping the timer cancels the automatic exit; before a job finishes, a click does
            ' nothing.
            TimerEnd.Stop()
        End If
    End Sub

    ''' <summary>
    ''' Runs only after a success branch has called TimerEnd.Start, and ends the application.
    ''' </summary>
    Private Sub TimerEnd_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerEnd.Tick
        End
    End Sub

    'encrypt file
    Private Sub BWEncryptFile_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BWEncryptFile.DoWork

        ' Appending here changes the shared value, so the success message in RunWorkerCompleted
        ' shows the full ".aes.sfe" path.
        strSelectedoutfile = strSelectedoutfile & ".aes.sfe"
        Me.Cursor = Cursors.AppStarting
        ' Algorithm, key and encoding match the settings used by the decrypt workers.
        With Crypto
            .EncryptionAlgorithm = Crypto.Algorithm.Rijndael
            .Key = strPassword
            .Encoding = Crypto.EncodingType.BASE_64
            ' A False result only sets the flag; the completed handler then takes its message from
            ' Crypto.CryptoException.
            If .EncryptFile(strSelectedfile, strSelectedoutfile) = False Then
                boolFileEncryptError = True
            End If
            Me.Cursor = Cursors.Default
            ' Clear is called on the shared Crypto state once the job is done.
            .Clear()
        End With
    End Sub
    Private Sub BWEncryptFile_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BWEncryptFile.RunWorkerCompleted
        boolEncDecFinished = True
        PBMain2.Style = ProgressBarStyle.Continuous
        ' Only the folder setups change Maximum, so for single-file jobs 100 is the bar's default
        ' maximum and fills it.
        PBMain2.Value = 100

        If boolFileEncryptError = True Then
            SetText_rtxtMain2out(My.Computer.Clock.LocalTime & " - ERROR - " & Crypto.CryptoException.Message)
            WAVError.Play()
        Else
            SetText_rtxtMain2out(My.Computer.Clock.LocalTime & " - File Encrypted: " & strSelectedoutfile)
            SetText_rtxtMain2out(My.Computer.Clock.LocalTime & " - SFE closing, click here to stop the auto close...")
            WAVSuccess.Play()
            ' Auto-close is armed only on success, so error messages stay on screen.
            TimerEnd.Start()
        End If
    End Sub
    'decrypt file
    Private Sub BWDecryptFile_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BWDecryptFile.DoWork
        Me.Cursor = Cursors.AppStarting
        With Crypto
            .EncryptionAlgorithm = Crypto.Algorithm.Rijndael
            .Key = strPassword
            .Encoding = Crypto.EncodingType.BASE_64
            Try
                ' A False result and any thrown exception both count as failure.
                If .DecryptFile(strSelectedfile, strDecryptedFile) = False Then
                    boolFileEncryptError = True
                End If
            Catch ex As Exception
                boolFileEncryptError = True
            End Try

            .Clear()
        End With
    End Sub
    Private Sub BWDecryptFile_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BWDecryptFile.RunWorkerCompleted
        boolEncDecFinished = True
        ' Any exception while updating the bar, cursor or log is also reported as a failed
        ' decryption.
        Try
            PBMain2.Style = ProgressBarStyle.Continuous
            PBMain2.Value = 100
            Me.Cursor = Cursors.Default
            If boolFileEncryptError = True Then
                SetText_rtxtMain2out(My.Computer.Clock.LocalTime & " - Error file not decrypted.")
                WAVError.Play()
            Else
                SetText_rtxtMain2out(My.Computer.Clock.LocalTime & " - File Decrypted: " & strDecryptedFile)
                SetText_rtxtMain2out(My.Computer.Clock.LocalTime & " - SFE closing, click here to stop the auto close...")
                WAVSuccess.Play()
                TimerEnd.Start()
            End If
        Catch ex As Exception
            WAVError.Play()
            SetText_rtxtMain2out(My.Computer.Clock.LocalTime & " - Error file not decrypted.")
        End Try
    End Sub

    'encrypt folder
    Private Sub BWEncryptFolderRun_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BWEncryptFolderRun.DoWork
        ' Only the top level is encrypted, while folder decryption searches all subdirectories.
        ' intFilestotal is recounted here and replaces the value FolderEnc set.
        Dim infiles = My.Computer.FileSystem.GetFiles(strSelectedinfolder, FileIO.SearchOption.SearchTopLevelOnly)
        intFilestotal = infiles.Count
        For Each strFilename In infiles
            If strFilename <> "" Then
                Try
                    With Crypto
                        .EncryptionAlgorithm = Crypto.Algorithm.Rijndael
                        .Key = strPassword
                        .Encoding = Crypto.EncodingType.BASE_64
                        Dim strParts() As String
                        Dim o As Integer
                        ' Keeps only the last non-empty path segment, the file name: "C:\in\a.txt"
                        ' gives "a.txt" and an output of "<out>\a.txt.aes.sfe".
                        strParts = Split(strFilename, IO.Path.DirectorySeparatorChar)
                        o = -1
                        For p As Integer = 0 To strParts.Length - 1
                            If strParts(p) <> "" Then
                                o = o + 1
                                strParts(o) = strParts(p)
                            End If
                        Next
                        ReDim Preserve strParts(o)
                        Dim strFileout As String = strParts(o)

                        strOutfileinfolder = strSelectedoutfolder & "\" & strFileout & ".aes.sfe"
                        If .EncryptFile(strFilename, strOutfileinfolder) = True Then
                            System.Threading.Thread.Sleep(200)
                            ' This counts the encrypted files. It is counted after the pause, in which
                            ' the watcher logs this file as intFilecounter + 1.
                            intFilecounter = intFilecounter + 1
                        Else
                            ' A failed file marks the run, but the loop goes on with the remaining
                            ' files.
                            boolFileEncryptError = True
                        End If
                    End With
                Catch ex As Exception
                    ' Exceptions are caught per file, so one bad file does not stop the loop.
                    boolFileEncryptError = True
                End Try
            End If
        Next
    End Sub
    Private Sub BWEncryptFolderRun_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BWEncryptFolderRun.RunWorkerCompleted
        boolEncDecFinished = True
        If boolFileEncryptError = True Then
            WAVError.Play()
            ' intFilecounter counts only successes, so three files with one failure report 2/3.
            SetText_rtxtMain2out(My.Computer.Clock.LocalTime & " - File Encryption Finished with errors." & intFilecounter & "/" & intFilestotal & " encrypted.")
        Else
            WAVSuccess.Play()
            SetText_rtxtMain2out(My.Computer.Clock.LocalTime & " - File Encryption Finished " & intFilecounter & "/" & intFilestotal & " encrypted.")
            SetText_rtxtMain2out(My.Computer.Clock.LocalTime & " - SFE closing, click here to stop the auto close...")
            TimerEnd.Start()
        End If
    End Sub

    'progress bar invoke
    Public Delegate Sub stepPB_Passtotal(ByVal i As Integer)
    Private Sub PBTotal_passinfo_value(ByVal i As Integer)
        If PBMain2.InvokeRequired Then
            ' Invoke runs this same method on the bar's own thread, where InvokeRequired is False
            ' and the Else branch does the increment.
            Dim stepPB_Passtotal As stepPB_Passtotal = New stepPB_Passtotal(AddressOf PBTotal_passinfo_value)
            Me.Invoke(stepPB_Passtotal, New Object() {i})
        Else
            ' Increment adds i to Value and caps it at Maximum, which the folder setups set to
            ' intFilestotal, so each logged file advances one block.
            PBMain2.Increment(i)
        End If
    End Sub

    'encrypt folder
    Private Sub FolderEnc()
        Try
            SetText_rtxtMain2out(My.Computer.Clock.LocalTime & " - Starting folder encryption process")
            ' Counting happens before the worker starts so that the bar's Maximum is known. If
            ' GetFiles fails, for example on a missing folder, control lands in the Catch and the
            ' worker is never started.
            Dim infiles = My.Computer.FileSystem.GetFiles(strSelectedinfolder, FileIO.SearchOption.SearchTopLevelOnly)
            intFilestotal = infiles.Count
            PBMain2.Style = ProgressBarStyle.Blocks
            PBMain2.Maximum = intFilestotal
            ' The watcher's Created events report files that appear under strSelectedinfolder.
            Me.FSWFoldEncOut.Path = strSelectedinfolder
            BWEncryptFolderRun.RunWorkerAsync()
        Catch ex As Exception
            WAVError.Play()
            SetText_rtxtMain2out(My.Computer.Clock.LocalTime & " - ERROR - There was an error starting the encryption process.")
            SetText_rtxtMain2out(My.Computer.Clock.LocalTime & " - ERROR - " & ex.Message)
        End Try
    End Sub
    Private Sub FSWFolderEncOut_created(ByVal sender As Object, ByVal e As System.IO.FileSystemEventArgs) Handles FSWFoldEncOut.Created

        ' Specify what is done when a file is created.
        Dim strfilenamepath As String = e.FullPath
        Dim strfilename As String = e.Name
        If boolEncryptFolderRightClick Then
            ' Consecutive Created events with the same relative name are dropped, so a name is
            ' logged and stepped only once in a row; Exit Sub also skips the decrypt branch.
            If strCurrentFileOut <> strfilename Then
                strCurrentFileOut = strfilename
                ' Logging or stepping errors are swallowed, so the watcher handler never throws.
                Try
                    SetText_rtxtMain2out(My.Computer.Clock.LocalTime & " - File Encrypted " & intFilecounter + 1 & "/" & intFilestotal & " : " & strfilenamepath)
                    PBTotal_passinfo_value(1) 'step progress bar
                Catch ex As Exception
                End Try
            Else
                Exit Sub
            End If
        End If
        If boolDecryptFolderRightClick Then
            ' Same duplicate check as the encrypt branch, sharing strCurrentFileOut.
            If strCurrentFileOut <> strfilename Then
                strCurrentFileOut = strfilename
                Try
                    SetText_rtxtMain2out(My.Computer.Clock.LocalTime & " - File Decrypted " & intFilecounter + 1 & "/" & intFilestotal & " : " & strfilenamepath)
                    PBTotal_passinfo_value(1) 'step progress bar
                Catch ex As Exception
                End Try
            Else
                Exit Sub
            End If
        End If
    End Sub

    'decrypt folder
    Private Sub FolderDec()
        Try
            SetText_rtxtMain2out(My.Computer.Clock.LocalTime & " - Starting folder decryption process")
            'set up the folder watcher
            Dim infiles = My.Computer.FileSystem.GetFiles(strSelectedinfolder, FileIO.SearchOption.SearchAllSubDirectories, "*.aes.sfe")
            ' Counts only *.aes.sfe files in any subfolder, the same pattern and depth the worker
            ' enumerates.
            intFilestotal = infiles.Count
            Me.FSWFoldEncOut.Path = strSelectedinfolder
            Me.FSWFoldEncOut.Filter = "*.*" 'need to make sure that it watches for all files being decrypted
            Me.FSWFoldEncOut.IncludeSubdirectories = True 'outputs keep their subfolders
            PBMain2.Style = ProgressBarStyle.Blocks
            ' With Maximum set to the file count, each Created event the watcher logs moves the
            ' bar one step.
            PBMain2.Maximum = intFilestotal
            Me.FSWFoldEncOut.Path = strSelectedinfolder
            BWDecryptFolderRun.RunWorkerAsync()
        Catch ex As Exception
            WAVError.Play()
            SetText_rtxtMain2out(My.Computer.Clock.LocalTime & " - ERROR - There was an error starting the decryption process.")
            SetText_rtxtMain2out(My.Computer.Clock.LocalTime & " - ERROR - " & ex.Message)
        End Try
    End Sub
    Private Sub BWDecryptFolderRun_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BWDecryptFolderRun.DoWork
        ' Walks all subfolders for *.aes.sfe; this loop has no Try.
        For Each strFilename As String In My.Computer.FileSystem.GetFiles(strSelectedinfolder, FileIO.SearchOption.SearchAllSubDirectories, "*.aes.sfe")
            If strFilename <> "" Then

                With Crypto
                    .EncryptionAlgorithm = Crypto.Algorithm.Rijndael
                    .Key = strPassword
                    .Encoding = Crypto.EncodingType.BASE_64
                    ' Per-file input paths go to rtxtSystemout, not to the main output box.
                    SetText_rtxtSystemout(My.Computer.Clock.LocalTime & " - File in: " & strFilename)

                    Dim strParts() As String
                    Dim o As Integer
                    ' Removes the suffix the same way single-file decryption does, giving the full
                    ' path without ".aes.sfe".
                    strParts = Split(strFilename, ".aes.sfe")
                    o = -1
                    For p As Integer = 0 To strParts.Length - 1
                        If strParts(p) <> "" Then
                            o = o + 1
                            strParts(o) = strParts(p)
                        End If
                    Next
                    ReDim Preserve strParts(o)
                    Dim strEncryptedFilename As String = strParts(o)

                    Dim strParts2() As String
                    Dim i As Integer
                    ' The last path segment of the stripped path is used only in the failure
                    ' message below.
                    strParts2 = Split(strEncryptedFilename, IO.Path.DirectorySeparatorChar)
                    i = -1
                    For p As Integer = 0 To strParts2.Length - 1
                        If strParts2(p) <> "" Then
                            i = i + 1
                            strParts2(i) = strParts2(p)
                        End If
                    Next
                    ReDim Preserve strParts2(i)
                    Dim strDecryptedFileName As String = strParts2(i)

                    ' The path below strSelectedinfolder is kept, e.g. "C:\in\sub\a.txt" goes to
                    ' "<out>\sub\a.txt", so same-named files from different subfolders stay apart.
                    Dim strOutPutDecryptedFile As String = strSelectedoutfolder & Mid(strEncryptedFilename, Len(strSelectedinfolder) + 1)


                    ' With no Try here, an exception from DecryptFile ends the whole run and
                    ' reaches RunWorkerCompleted as e.Error; a False result only marks the file
                    ' and the loop continues.
                    If .DecryptFile(strFilename, strOutPutDecryptedFile) = True Then
                        System.Threading.Thread.Sleep(300)
                        intFilecounter = intFilecounter + 1 'counts the decrypted files, as in the encrypt run
                    Else
                        SetText_rtxtSystemout(My.Computer.Clock.LocalTime & " - File failed to Decrypt: " & strDecryptedFileName)
                        boolFileEncryptError = True
                    End If
                End With

            End If
        Next
    End Sub
    Private Sub BWDecryptFolderRun_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BWDecryptFolderRun.RunWorkerCompleted
        boolEncDecFinished = True
        ' e.Error is checked as well because the worker does not catch exceptions; Or evaluates
        ' both sides.
        If boolFileEncryptError = True Or e.Error IsNot Nothing Then
            WAVError.Play()
            SetText_rtxtMain2out(My.Computer.Clock.LocalTime & " - Folder Decryption Finished with errors." & intFilecounter & "/" & intFilestotal & " decrypted.")
        Else
            WAVSuccess.Play()
            ' intFilecounter counts successful decryptions only, against the total FolderDec
            ' counted.
            SetText_rtxtMain2out(My.Computer.Clock.LocalTime & " - Folder Decryption Finished " & intFilecounter & "/" & intFilestotal & " decrypted.")
            SetText_rtxtMain2out(My.Computer.Clock.LocalTime & " - SFE closing, click here to stop the auto close...")
            TimerEnd.Start()
        End If
    End Sub

End Class
