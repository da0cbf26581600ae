Public Class StartupTests
    <Fact>
    Public Sub FirstStartInstallsHomeAndLaterStartReadsSettingsBack()
        Dim m = StartMain()
        Assert.StartsWith("Simple File Encryptor - Version 1.0.0.0", m.rtxtSystemout.Text)
        Assert.True(File.Exists(Home("SimpleFileEncryptor.exe")))
        Assert.Contains("GOTO END", File.ReadAllText(Home("SimpleFileEncryptorRC.bat")))
        Assert.Contains("UPDATECHECK=FALSE", File.ReadAllText(Home("settings.ini")))
        Assert.Contains("SimpleFileEncryptorRC.bat"" 2 ""%1""", CStr(My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\*\shell\Simple File Encryptor - Encrypt File\command", "", Nothing)))

        'a later start: the exe is started again and reads the changed settings.ini back
        File.WriteAllText(Home("settings.ini"), File.ReadAllText(Home("settings.ini")).Replace("UPDATECHECK=FALSE", "UPDATECHECK=TRUE"))
        homebuild()
        Assert.True(boolCheckforUpdateStartup)
        Assert.Contains("UPDATECHECK=TRUE", File.ReadAllText(Home("settings.ini")))

        'a first start from another working folder (no exe in it) still installs the home
        NewHome()
        File.Delete("SimpleFileEncryptor.exe")
        strHomeDir = "" 'as in a new process
        homebuild()
        Assert.True(File.Exists(Home("SimpleFileEncryptor.exe")))
        Assert.True(File.Exists(Home("settings.ini")))
    End Sub
End Class
