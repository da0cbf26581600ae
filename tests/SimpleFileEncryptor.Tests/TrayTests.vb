''' <summary>
''' Tests the Encrypt Box watcher on the third tab and the tray menu's Encrypt and Decrypt items.
''' Encrypt Box takes a path chosen through the folder dialog, a filter and options. Enable asks for
''' a password and then runs TimerEncryptBox and FSWEncryptBox: new files that match are encrypted
''' beside themselves, and an original is deleted only after a successful encrypt. The tray items
''' work with the window minimized and hidden. They take their paths from the preset OFDEncDecFiles
''' and FBDEncDecFolders dialogs, which the CloseDialogs timer confirms, and ask for the password
''' each time.
''' </summary>
Public Class TrayTests
    Private Const Pass As String = "Abcdefgh1"

    <Fact>
    Public Sub EncryptBoxEncryptsANewMatchingFileBesideItAndDeletesTheOriginal()
        Dim m = StartMain()
        Dim box = Path.Combine(Environment.CurrentDirectory, "box")
        Directory.CreateDirectory(box)
        m.TabControlEncText.SelectedIndex = 2
        m.FBDEncryptbox_Encrypt_Source.SelectedPath = box
        ' The timer presses OK on the folder dialog, so the preset SelectedPath becomes the box's
        ' path.
        m.btnEncryptBox_Path.PerformClick() 'the path browsed for, as a user does
        m.txtEncryptBox_Filter.Text = "*.log"
        m.chkSubdirectories.Checked = False
        m.chkDelorg.Checked = True
        m.chkOutput.Checked = True
        strPassword = ""
        m.btnEncryptboxEnable.PerformClick()
        EnterPassword(Pass)
        ' Watching counts as started once the timer is enabled; files written before that are not
        ' part of the test.
        WaitFor(Function() m.TimerEncryptBox.Enabled)
        File.WriteAllText(Path.Combine(box, "keep.txt"), "not for the box")
        File.WriteAllText(Path.Combine(box, "new.log"), "dropped in")
        'keep.txt came first: had it been queued, it would be done before new.log
        WaitFor(Function() File.Exists(Path.Combine(box, "new.log.aes.sfe")) AndAlso Not File.Exists(Path.Combine(box, "new.log")))
        Assert.Equal("not for the box", File.ReadAllText(Path.Combine(box, "keep.txt")))
        Assert.False(File.Exists(Path.Combine(box, "keep.txt.aes.sfe")))
        'its output cannot be written (a folder has that name): Delete Originals must keep the file
        Directory.CreateDirectory(Path.Combine(box, "bad.log.aes.sfe"))
        File.WriteAllText(Path.Combine(box, "bad.log"), "kept")
        ' The failure is logged in the output box; the test waits for that line before checking
        ' the source.
        WaitFor(Function() m.rtxtSystemout.Text.Contains("Encrypt Box file failed to encrypt"))
        Assert.True(File.Exists(Path.Combine(box, "bad.log")))
        m.StopToolStripMenuItem.PerformClick() 'the tray's Encrypt Box > Stop
        ' Stop turns off the watcher's events.
        Assert.False(m.FSWEncryptBox.EnableRaisingEvents)
        'Start again, the password still set from before: Cancel leaves the box stopped
        m.btnEncryptboxEnable.PerformClick()
        WaitFor(Function() Forms.Password.Visible)
        Forms.Password.Cancel.PerformClick()
        Assert.False(m.TimerEncryptBox.Enabled)

        Crypto.Key = Pass
        ' The box writes the same format as Crypto.EncryptFile, so DecryptFile reads it with the
        ' same key.
        Assert.True(Crypto.DecryptFile(Path.Combine(box, "new.log.aes.sfe"), Path.Combine(box, "back.txt")))
        Assert.Equal("dropped in", File.ReadAllText(Path.Combine(box, "back.txt")))
    End Sub

    <Fact>
    Public Sub TrayEncryptsAndDecryptsAFileAndAFolderWithTheWindowHidden()
        Dim m = StartMain()
        Dim plain = Path.Combine(Environment.CurrentDirectory, "tray.bin")
        File.WriteAllBytes(plain, RandomBytes(500))
        m.WindowState = FormWindowState.Minimized 'minimize to tray hides the window
        ' Minimizing hides the window; the rest runs from the tray menu alone.
        WaitFor(Function() Not m.Visible)

        m.OFDEncDecFiles.FileName = plain
        m.FileToolStripMenuItem1.PerformClick() 'Encrypt > File
        EnterPassword(Pass)
        ' Encrypt > File writes the input's name plus .aes.sfe beside it.
        WaitFor(Function() File.Exists(plain & ".aes.sfe") AndAlso strPassword = "")
        File.Delete(plain)

        m.OFDEncDecFiles.FileName = plain & ".aes.sfe"
        m.FileToolStripMenuItem2.PerformClick() 'Decrypt > File
        EnterPassword(Pass)
        ' Decrypt drops .aes.sfe, recreating tray.bin, which the test deleted beforehand.
        WaitFor(Function() File.Exists(plain))
        Assert.Equal(RandomBytes(500), File.ReadAllBytes(plain))

        Dim dir = Path.Combine(Environment.CurrentDirectory, "trayfolder")
        Directory.CreateDirectory(dir)
        File.WriteAllBytes(Path.Combine(dir, "x.bin"), RandomBytes(50))
        m.FBDEncDecFolders.SelectedPath = dir
        m.FolderToolStripMenuItem.PerformClick() 'Encrypt > Folder
        EnterPassword(Pass)
        ' Folder encryption writes each output inside the same folder: x.bin gives x.bin.aes.sfe.
        WaitFor(Function() File.Exists(Path.Combine(dir, "x.bin.aes.sfe")) AndAlso strPassword = "")
        File.Delete(Path.Combine(dir, "x.bin"))
        m.FolderToolStripMenuItem1.PerformClick() 'Decrypt > Folder
        EnterPassword(Pass)
        WaitFor(Function() File.Exists(Path.Combine(dir, "x.bin")))
        Assert.Equal(RandomBytes(50), File.ReadAllBytes(Path.Combine(dir, "x.bin")))
        ' None of the tray runs showed the window again.
        Assert.False(m.Visible)
    End Sub
End Class
