''' <summary>
''' Drives the AES file tab end to end: each test gets a fresh working folder, points the tab's
''' boxes and the shared strSelected* globals at real paths, clicks Encrypt or Decrypt and checks
''' the bytes on disk. Encryption runs in the background, so the tests pump messages with WaitFor
''' until the output exists and strPassword is back to "", which they treat as the end of a run.
''' Crypto is also called directly to make or read ciphertext apart from the window. Its Key is
''' module state: it is set before each direct call and emptied by Clear.
''' </summary>
Public Class FileTests
    ''' <summary>
    ''' Passes every rule the Password form checks: nine characters, mixed case and a digit.
    ''' </summary>
    Private Const Pass As String = "Abcdefgh1"

    ''' <summary>
    ''' The "Encrypt a File - AES" tab shown, with input and output set as the Input / Output links
    ''' set them.
    ''' </summary>
    Private Function FileTab(ByVal strIn As String, ByVal strOut As String) As Main
        Dim m = StartMain()
        m.TabControlEncText.SelectedIndex = 1
        m.txtEncryptfile.Text = strIn
        m.txtDecryptfile.Text = strOut
        ' The globals get the same paths in both file and folder form, so the encrypt and decrypt
        ' code finds the test's paths whichever branch it takes.
        strSelectedfile = strIn
        strSelectedoutfile = strOut
        strSelectedinfolder = strIn
        strSelectedoutfolder = strOut
        Return m
    End Function

    <Fact>
    Public Sub FileEncryptsAndDecryptsBackByteForByte()
        ' RandomBytes seeds Random with the length, so a later RandomBytes(70000) call would give
        ' the same bytes again.
        Dim data = RandomBytes(70000)
        Dim plain = Path.Combine(NewHome(), "photo.bin")
        File.WriteAllBytes(plain, data)
        Dim m = FileTab(plain, plain & ".aes.sfe")
        ' With no password set, the Encrypt click opens the Password form for a new one, and
        ' EnterPassword fills both of its boxes.
        strPassword = ""
        m.btnEncryptfile.PerformClick() 'asks for a new password, then encrypts
        EnterPassword(Pass)
        WaitFor(Function() File.Exists(plain & ".aes.sfe") AndAlso strPassword = "")
        Assert.True(File.Exists(plain)) 'Keep Originals

        ' The original is deleted, so the final assertion can only pass if Decrypt writes the file
        ' afresh.
        File.Delete(plain)
        m.txtEncryptfile.Text = plain & ".aes.sfe"
        m.txtDecryptfile.Text = "" 'Decrypt asks where to save: the name chosen is the decrypted file
        ' The CloseDialogs timer presses Save on the dialog, so this preset name becomes the
        ' user's choice.
        m.SaveFileDialogDecrypt.FileName = plain
        ' A preset password is used as it is, without opening the Password form.
        strPassword = Pass
        m.btnDecryptFile.PerformClick()
        Assert.Equal(data, File.ReadAllBytes(plain))
    End Sub

    <Fact>
    Public Sub WrongPasswordIsLoggedAndWritesNothing()
        Dim plain = Path.Combine(NewHome(), "a.txt")
        File.WriteAllText(plain, "secret")
        Crypto.Key = Pass
        Assert.True(Crypto.EncryptFile(plain, plain & ".aes.sfe"))
        Dim m = FileTab(plain & ".aes.sfe", plain & ".out")
        strPassword = "Wrongpass1"
        m.btnDecryptFile.PerformClick()
        ' A wrong key makes no exception reach the test. The failure shows up only as this line in
        ' the output box.
        Assert.Contains("The file could NOT be decrypted", m.rtxtSystemout.Text)
        Assert.False(File.Exists(plain & ".out"))
    End Sub

    <Fact>
    Public Sub NotAnEncryptedFileFailsWithItsReason()
        Dim plain = Path.Combine(NewHome(), "a.txt")
        File.WriteAllText(plain, "plain text, not Base64 of an encrypted file")
        Crypto.Key = Pass
        ' DecryptFile returns False and keeps the exception in CryptoException rather than
        ' throwing.
        Assert.False(Crypto.DecryptFile(plain, plain & ".out"))
        Assert.NotNull(Crypto.CryptoException)
        Crypto.Clear()
        Assert.False(Crypto.EncryptFile(plain, plain & ".aes.sfe")) 'no key after Clear
        ' The failed decrypt left no partial .out file behind.
        Assert.False(File.Exists(plain & ".out"))
    End Sub

    <Fact>
    Public Sub FolderWithSubFolderEncryptsAndDecryptsIntoAnotherFolder()
        Dim root = NewHome()
        Dim inDir = Path.Combine(root, "in")
        Directory.CreateDirectory(Path.Combine(inDir, "sub"))
        File.WriteAllBytes(Path.Combine(inDir, "a.bin"), RandomBytes(10))
        File.WriteAllBytes(Path.Combine(inDir, "sub", "b.bin"), RandomBytes(20))
        Dim m = FileTab(inDir, Path.Combine(root, "enc"))
        m.RadioRecursive.Checked = True
        m.RadioRemoveOriginalFiles.Checked = True
        strPassword = Pass
        m.btnEncryptfile.PerformClick()
        ' This is asserted straight after the click, with no WaitFor, so the folder run has
        ' finished by then. The tree is mirrored: in\sub\b.bin becomes enc\sub\b.bin.aes.sfe.
        Assert.True(File.Exists(Path.Combine(root, "enc", "sub", "b.bin.aes.sfe")))
        Assert.False(File.Exists(Path.Combine(inDir, "sub", "b.bin"))) 'Remove Originals

        m.RadioKeepOriginalFiles.Checked = True
        m.txtEncryptfile.Text = Path.Combine(root, "enc")
        m.txtDecryptfile.Text = Path.Combine(root, "dec")
        ' The globals are set again to match the boxes, as FileTab does. Otherwise they would
        ' still name the in and enc folders.
        strSelectedinfolder = Path.Combine(root, "enc")
        strSelectedoutfolder = Path.Combine(root, "dec")
        strPassword = Pass
        m.btnDecryptFile.PerformClick()
        ' RandomBytes(10) is rebuilt from the same seed, so it equals what was written.
        Assert.Equal(RandomBytes(10), File.ReadAllBytes(Path.Combine(root, "dec", "a.bin")))
        Assert.Equal(RandomBytes(20), File.ReadAllBytes(Path.Combine(root, "dec", "sub", "b.bin")))
    End Sub

    <Fact>
    Public Sub CompressOnGivesGzThenEncrypted()
        Dim plain = Path.Combine(NewHome(), "log.txt")
        File.WriteAllText(plain, String.Concat(Enumerable.Repeat("line of text ", 500)))
        Dim m = FileTab(plain, plain & ".aes.sfe")
        m.RadioCompressYes.Checked = True
        strPassword = Pass
        m.btnEncryptfile.PerformClick()
        ' With compression on, .gz goes in before .aes.sfe, so log.txt gives log.txt.gz.aes.sfe,
        ' not the name typed in the output box.
        WaitFor(Function() File.Exists(plain & ".gz.aes.sfe") AndAlso strPassword = "")

        Crypto.Key = Pass
        ' Decrypting gives back the gzip stream, not the text; only decompressing it returns the
        ' original.
        Assert.True(Crypto.DecryptFile(plain & ".gz.aes.sfe", plain & ".back.gz"))
        Using gz As New IO.Compression.GZipStream(File.OpenRead(plain & ".back.gz"), IO.Compression.CompressionMode.Decompress), reader As New StreamReader(gz)
            Assert.Equal(File.ReadAllText(plain), reader.ReadToEnd())
        End Using

        'a file that is already .gz is not compressed again, so Remove Originals must keep it
        Dim gzFile = Path.Combine(Path.GetDirectoryName(plain), "old.gz")
        File.WriteAllText(gzFile, "already compressed")
        m = FileTab(gzFile, gzFile & ".aes.sfe")
        m.RadioCompressYes.Checked = True
        m.RadioRemoveOriginalFiles.Checked = True
        strPassword = Pass
        m.btnEncryptfile.PerformClick()
        WaitFor(Function() m.rtxtSystemout.Text.Contains("File failed to Encrypt")) 'there is no old.gz.gz
        ' The failed run must leave the source in place even with Remove Originals checked.
        Assert.True(File.Exists(gzFile))
    End Sub
End Class
