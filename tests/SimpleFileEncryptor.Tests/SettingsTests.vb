''' <summary>
''' Opens the Settings form from the main menu or the tray menu and checks that each box acts at
''' once, with no separate save. A click updates the box's label, rewrites settings.ini in the home
''' folder and writes or deletes the matching registry keys. The update check runs against a local
''' UpdateServer that the default web proxy sends every request to, which covers the up-to-date,
''' newer and no-answer cases. The About box is checked against the assembly's title, version,
''' company and description.
''' </summary>
Public Class SettingsTests
    <Fact>
    Public Sub UpdateCheckBoxIsSavedToSettingsIniAndApplied()
        Dim m = StartMain()
        m.SettingsToolStripMenuItem.PerformClick()
        Dim s = Forms.Settings
        ' The form is shown asynchronously, so the test waits for it before touching its boxes.
        WaitFor(Function() s.Visible)
        s.chkSettings_Checkupdates.Checked = True
        Assert.Equal("Enabled", s.lblCheckupdates.Text)
        ' The ini is read with no wait, so the write happens inside the check change itself.
        Assert.Contains("UPDATECHECK=TRUE", File.ReadAllText(Home("settings.ini")))
        Assert.Contains("Settings applied.", m.rtxtSystemout.Text)
        s.Close()
    End Sub

    <Fact>
    Public Sub RegistryBoxesRemoveAndWriteTheirKeys()
        Dim m = StartMain()
        m.SettingsToolStripMenuItem1.PerformClick() 'the tray menu's Settings
        Dim s = Forms.Settings
        WaitFor(Function() s.Visible)
        Dim fileKey = "HKEY_CLASSES_ROOT\*\shell\Simple File Encryptor - Encrypt File\"
        ' Unchecked removes the per-file context-menu key and writes REGISTRY=FALSE. Checked
        ' writes it back with ver 1.0.0.0.
        s.chkSettings_RemoveWindowsIntergration.Checked = False
        Assert.Null(My.Computer.Registry.GetValue(fileKey, "ver", Nothing))
        Assert.Contains("REGISTRY=FALSE", File.ReadAllText(Home("settings.ini")))
        s.chkSettings_RemoveWindowsIntergration.Checked = True
        Assert.Equal("1.0.0.0", My.Computer.Registry.GetValue(fileKey, "ver", Nothing))

        Dim runKey = "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Run"
        s.chkSettings_WI_Startup.Checked = True
        ' The Run value named SimpleFileEncryptor exists only while the startup box is checked.
        Assert.NotNull(My.Computer.Registry.GetValue(runKey, "SimpleFileEncryptor", Nothing))
        s.chkSettings_WI_Startup.Checked = False
        Assert.Null(My.Computer.Registry.GetValue(runKey, "SimpleFileEncryptor", Nothing))
        Assert.Contains("RUNATSTARTUP=FALSE", File.ReadAllText(Home("settings.ini")))
        s.Close()
    End Sub

    <Fact>
    Public Sub UpdateCheckReportsUpToDateUpdateAvailableAndNoConnection()
        Dim m = StartMain()
        Dim Check = Function(strLatest As String) As String
                        ' Port 0 is passed and server.Port is read back for the proxy. strLatest
                        ' is the version the server reports.
                        Dim server As New UpdateServer.UpdateServer(0, strLatest)
                        Net.WebRequest.DefaultWebProxy = New Net.WebProxy("127.0.0.1", server.Port)
                        If strLatest = "" Then server.Stop() 'nobody answers
                        Dim t As New Threading.Thread(Sub() server.Serve()) With {.IsBackground = True}
                        t.Start()
                        m.rtxtSystemout.Text = ""
                        m.UpdateToolStripMenuItem.PerformClick()
                        ' The output box was cleared, so any text means the check has reported.
                        WaitFor(Function() m.rtxtSystemout.Text <> "")
                        server.Stop()
                        Return m.rtxtSystemout.Text
                    End Function
        ' "1000" is reported as up to date and "1001" as newer; a stopped server gives the
        ' no-connection message.
        Assert.Contains("Simple File Encryptor is up to date.", Check("1000"))
        Assert.Contains("An update for Simple File Encryptor is availiable.", Check("1001"))
        Assert.Contains("Could not connect to the internet", Check(""))
    End Sub

    <Fact>
    Public Sub AboutShowsTheAssemblyInformation()
        Dim m = StartMain()
        m.AboutToolStripMenuItem.PerformClick()
        Dim a = Forms.AboutBox
        WaitFor(Function() a.Visible)
        Assert.Equal("About Simple File Encryptor", a.Text)
        Assert.Equal("Version 1.0.0.0", a.LabelVersion.Text)
        Assert.Equal("Cybetor", a.LabelCompanyName.Text)
        Assert.StartsWith("Encrypt text, a file or a folder with AES", a.TextBoxDescription.Text)
        a.Close()
    End Sub
End Class
