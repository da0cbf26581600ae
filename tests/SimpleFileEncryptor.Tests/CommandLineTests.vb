''' <summary>
''' The context-menu modes as main2 runs them once the Password form has accepted the password:
''' Main_Load sets the flag of -N and the paths, main2 does the work and starts its 4 s auto close.
''' </summary>
Public Class CommandLineTests
    Private Sub RunMain2(ByVal intMode As Integer, ByVal strPath As String)
        boolEncryptFolderRightClick = (intMode = 1)
        boolEncryptFileRightClick = (intMode = 2)
        boolDecryptFileRightClick = (intMode = 3)
        boolDecryptFolderRightClick = (intMode = 4)
        strSelectedfile = strPath
        strSelectedoutfile = strPath
        strSelectedinfolder = strPath
        strSelectedoutfolder = strPath
        strPassword = "Abcdefgh1"
        Dim w As New main2() 'never closed here: closing main2 ends the process
        w.Show()
        WaitFor(Function() w.TimerEnd.Enabled) 'started only on success
        w.TimerEnd.Stop()
        boolEncryptFolderRightClick = False
        boolDecryptFolderRightClick = False
    End Sub

    <Fact>
    Public Sub EncryptFileThenDecryptFileGivesTheBytesBack()
        Dim plain = Path.Combine(NewHome(), "report.doc")
        File.WriteAllBytes(plain, RandomBytes(3000))
        RunMain2(2, plain)
        File.Delete(plain)
        RunMain2(3, plain & ".aes.sfe")
        Assert.Equal(RandomBytes(3000), File.ReadAllBytes(plain))
    End Sub

    <Fact>
    Public Sub EncryptFolderThenDecryptFolderGivesTheFilesBack()
        Dim dir = Path.Combine(NewHome(), "docs")
        Directory.CreateDirectory(dir)
        File.WriteAllBytes(Path.Combine(dir, "one.txt"), RandomBytes(100))
        File.WriteAllBytes(Path.Combine(dir, "two.txt"), RandomBytes(200))
        RunMain2(1, dir)
        Assert.True(File.Exists(Path.Combine(dir, "two.txt.aes.sfe")))
        File.Delete(Path.Combine(dir, "one.txt"))
        File.Delete(Path.Combine(dir, "two.txt"))
        'same-named files in two sub folders are each decrypted in their own folder
        For Each strSub In {"a", "b"}
            Directory.CreateDirectory(Path.Combine(dir, strSub))
            File.WriteAllText(Path.Combine(dir, strSub, "x.txt"), strSub)
            Crypto.Key = "Abcdefgh1"
            Crypto.EncryptFile(Path.Combine(dir, strSub, "x.txt"), Path.Combine(dir, strSub, "x.txt.aes.sfe"))
            File.Delete(Path.Combine(dir, strSub, "x.txt"))
        Next
        RunMain2(4, dir)
        Assert.Equal(RandomBytes(100), File.ReadAllBytes(Path.Combine(dir, "one.txt")))
        Assert.Equal(RandomBytes(200), File.ReadAllBytes(Path.Combine(dir, "two.txt")))
        Assert.Equal("a", File.ReadAllText(Path.Combine(dir, "a", "x.txt")))
        Assert.Equal("b", File.ReadAllText(Path.Combine(dir, "b", "x.txt")))
    End Sub
End Class
