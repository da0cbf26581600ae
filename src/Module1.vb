Imports System.Text
Imports System.IO
Imports System.Media
Imports System.Security.Cryptography

Module Module1
    Public boolCheckforUpdateStartup As Boolean = True
    Public boolMinimizetoSystemTray As Boolean = True
    Public boolDisableRegistry As Boolean = False    '- Home build indicator if Registry/Settings are disabled 
    Public boolFolderEncEnabled As Boolean = False  '- Home build indicator if Folder Encrypt/Decrypt Right click options are enabled
    Public BoolFileEncEnabled As Boolean = False    '- Home build indicator if File Encrypt/Decrypt Right click options are enabled

#Region "Module1-Vars"
    Public boolPasswordfromEncFile As Boolean
    Public boolPasswordfromEncFile_NotifyIcon As Boolean
    '- Boolean settings for Encrypted Files - used to open files from right click commands in a way the program knows where to route(Decrypt, Encrypt, etc.)

    '- Startup Vars 
    Public strPassword As String
    Public strRtxtdisplay As String
    Public strEncryptedtext As String
    Public strVersionfromsettingsini As String
    Public boolEncryptFileRightClick As Boolean
    Public boolDecryptFileRightClick As Boolean
    Public boolEncryptFolderRightClick As Boolean
    Public boolDecryptFolderRightClick As Boolean
    Public boolLoadfromEncryptbox_form As Boolean
    Public boolLoadfromrightclick As Boolean
    Public boolHomebuildfail As Boolean
    Public boolRunatstartup As Boolean
    Public strEncryptBoxStartPath As String
    Public strEncryptBoxFilter As String
    Public boolEB_Startauto As Boolean
    Public boolEB_Displayout As Boolean
    Public boolEB_Soundon As Boolean
    Public boolEB_Subs As Boolean
    Public boolEB_Delorig As Boolean
    Public boolGobacktoEncrypt As Boolean
    Public boolGobacktoDecrypttext As Boolean
    Public boolGobacktoDecryptfile As Boolean
    Public boolGoBacktoEncryptSUB As Boolean
    Public boolGoBacktoDecryptSUB As Boolean
    Public boolGoBacktoEncryptFolderSUB As Boolean
    Public boolGoBacktoDecryptFolderSUB As Boolean
    Public boolIsDecryptpasswordentry As Boolean
    Public boolRadioKeepOriginals_isselected As Boolean
    Public boolRadioCompressYES_isselected As Boolean
    Public boolRadioRecursive_isselected As Boolean
    Public strPrivatekey As String
    Public strPublickey As String
    Public boolHomebuild_FailRegsettings As Boolean
    Public boolHomebuild_FailInstalldirectory As Boolean
    Public boolHomebuild_FailSettingsiniwrite As Boolean
    Public boolHomebuild_FailSettingsiniread As Boolean
    Public boolHomebuild_FailRCbatchfilewrite As Boolean
    Public strHomeDir As String
    Public strSelectedfile As String
    Public strSelectedoutfile As String
    Public strSelectedinfolder As String
    Public strSelectedoutfolder As String
    Public boolKeyboardActive As Boolean
    Public WAVSuccess As New SoundPlayer(My.Resources.success)
    Public WAVError As New SoundPlayer(My.Resources._Error)

    Public boolUpper As Boolean = False
    Public boolCharactornormal As Boolean = True
#End Region

    Public Sub AddKey(ByVal text As String)
        '- The only way to send a super key like Shift is with an encapsulated string.  I am using this Sub to Accept the keys pressed and then convert them to the format VB expects for Special Keys.
        '- The key goes to the password box the user was in (the first one while the keyboard button has the focus); under Mono, focusing the form alone leaves the key with the Keyboard window.
        If TypeOf Password.ActiveControl Is TextBox Then Password.ActiveControl.Focus() Else Password.txtPassword1.Focus()
        Dim strSendKeys As String
        strSendKeys = "{" & text & "}"
        '- A plain character is sent as itself: only key names and SendKeys' own symbols go in braces (Mono refuses any other in braces).
        If text.Length = 1 AndAlso "+^%~(){}[]".IndexOf(text) < 0 Then strSendKeys = text
        SendKeys.Send(strSendKeys)
        '- The focus is on the input window before sending the key, that way, the screen never needs to leave the virtual keyboard.
    End Sub


    Public Function Encoding(ByVal strPlainText As String, ByVal strPassword As String) As String
        '- Function to Encrypt a string (strPlainText) and return as a new variable or Cipher Text (ciphertext)
        '- AES Encryption Code
        '- Define your Key and Initial Vector
        Dim AES As New AES_ENC(strPassword)     '- Call the Class for Encryption
        '- You can use any upper/lower case Alphabetic or numerical character.  Punct chars are ok too.
        Dim ciphertext As String = AES.EncryptData(strPlainText)
        '- Public Sub AES_Enc runs the Function EncryptData which codes the string "strPlainText" into the String "ciphertext"
        '-- Main Form 
        strEncryptedtext = ciphertext
        Main.picLoadcirc.Visible = False
        '-- End Main Form 

        '-- Send back the "ciphertext" string computed in Function Encoding
        Encoding = ciphertext

    End Function

    Public Function Decoding(ByVal strCipher As String, ByVal strPassword As String) As Boolean
        '- Function to Decrypt a string (strCipher) and if the decryption is successful, return "true" "AES_Decrypted = True" else "AES_Decrypted = False"
        Dim AES As New AES_ENC(strPassword)
        '- Declare an Instance of the class AES_ENC
        '- Define the Key and Initial vector
        Dim plaintext As String
        '- Variable plaintext is a string
        Dim AES_Decrypted As Boolean

        Try
            '- Run AES_ENG Function
            plaintext = AES.DecryptData(strCipher)
            '- Runs DecryptData Function which interprets the ciphertext into the varibale plaintext (Decoded)
            AES_Decrypted = True
            '- Bool Var = True

        Catch ex As System.Security.Cryptography.CryptographicException
            '- This exception is catched when the Password for the Key used to Decrypt is incorrect
            AES_Decrypted = False
            '- Bool Var = false
        Catch ex As FormatException
            '- The text is not Base64, so it is no cipher text
            AES_Decrypted = False
        End Try
        Decoding = AES_Decrypted
    End Function

    Public Function Decoding_StringReturn(ByVal strCipher As String, ByVal strPassword As String) As String
        '- This function is used to Decode in Line with the Text on Main2 Box - No Pass/Failed returned
        Dim AES As New AES_ENC(strPassword)
        '- Declare an Instance of the class AES_ENC
        '- Define the Key and Initial vector
        Dim plaintext As String
        '- Variable plaintext is a string
        Try
            '- Run AES_ENG Function
            plaintext = AES.DecryptData(strCipher)
            '- Runs DecryptData Function which interprets the ciphertext into the varibale plaintext (Decoded)

        Catch ex As System.Security.Cryptography.CryptographicException
            '- This exception is catched when the Password for the Key used to Decrypt is incorrect
            plaintext = CStr(False)

        End Try
        Decoding_StringReturn = plaintext
    End Function


    '- Define Function to Add Text to Text Box rtxtsystemout in THREADED mode

    Delegate Sub settextcallback(ByVal text As String)

    Public Sub SetText_rtxtSystemout(ByVal [text] As String)
        '- InvokeReq used to avoid cross-threading error "Cross-thread operation not valid"
        If Main.rtxtSystemout.InvokeRequired Then
            Dim d As New settextcallback(AddressOf SetText_rtxtSystemout)
            Main.rtxtSystemout.Invoke(d, New Object() {[text]})
        Else
            Main.rtxtSystemout.AppendText(text + vbCrLf)
            Main.rtxtSystemout.ScrollToCaret()
        End If
    End Sub

    Public Sub SetText_rtxtMain2out(ByVal [text] As String)
        '- InvokeReq used to avoid cross-threading error "Cross-thread operation not valid"
        If Main2.rtxtMain2out.InvokeRequired Then
            Dim d As New settextcallback(AddressOf SetText_rtxtMain2out)
            Main2.rtxtMain2out.Invoke(d, New Object() {[text]})
        Else
            Main2.rtxtMain2out.AppendText(text + vbCrLf)
            Main2.rtxtMain2out.ScrollToCaret()
        End If
    End Sub

    Public Sub SetText_RunCrypto(ByVal [text] As String)
        '- InvokeReq used to avoid cross-threading error "Cross-thread operation not valid"
        If Main2.rtxtMain2out.InvokeRequired Then
            Dim d As New settextcallback(AddressOf SetText_rtxtMain2out)
            Main2.rtxtMain2out.Invoke(d, New Object() {[text]})
        Else
            Main2.rtxtMain2out.AppendText(text + vbCrLf)
            Main2.rtxtMain2out.ScrollToCaret()
        End If
    End Sub
    Public Sub homebuild()
        '-- First Step is to Check if the Simple File Encryptor settings.ini exists, if NOT:
        '  1) Check if the installation directory exists, if NOT:
        '  2) Create Install Directory in C:\temp\Simple File Encryptor && copy "SimpleFileEncryptor.exe" to temp folder.
        '  3) Try to write the settings into the Windows Registry by runing the RegWrite Function.
        '  4) Write the Remote Control batch file "SimpleFileEncryptorRC.bat" to c:\temp\Simple File Encryptor\
        '     to allow Right-Click Option
        '  5) Write all of the program settings into a Settings.ini File located at: C:\temp\Simple File Encryptor\settings.ini
        Dim StrSplit() As String
        '- This check, as the one in SettingsINI_Read, puts the platform's separator in place of "\", so it finds the file where "\" is none (Mono).
        If Not My.Computer.FileSystem.FileExists(Replace("c:\temp\Simple File Encryptor\settings.ini", "\", IO.Path.DirectorySeparatorChar)) Then
            '- At this point the Settings.ini file does not exist, let's check Home Install, or Install if not already there at the Home Location.
            Try
                If Not My.Computer.FileSystem.DirectoryExists("c:\temp\Simple File Encryptor") Then
                    Try
                        My.Computer.FileSystem.CreateDirectory("c:\temp\Simple File Encryptor")
                        My.Computer.FileSystem.CopyFile(My.Application.Info.DirectoryPath & "\" & My.Application.Info.AssemblyName & ".exe", "c:\temp\Simple File Encryptor\SimpleFileEncryptor.exe", True)
                        '- Set the Global Home Directory Var strHomeDir because at this point, the program may be running from the exe file but neither the installation directory or the settings.ini file exists.
                        strHomeDir = "c:\temp\Simple File Encryptor"
                        boolHomebuild_FailInstalldirectory = False
                    Catch ex As Exception
                        boolHomebuild_FailInstalldirectory = True
                        boolHomebuildfail = True
                    End Try

                Else
                    '- Directory Already Exists, and settings.ini does not exist.
                    boolHomebuild_FailInstalldirectory = False
                    strHomeDir = "c:\temp\Simple File Encryptor"
                End If
            Catch ex As Exception
                boolHomebuildfail = True
            End Try

            If RegWrite() = True Then
                boolDisableRegistry = False
                boolHomebuild_FailRegsettings = False
                BoolFileEncEnabled = True
                boolFolderEncEnabled = True
            Else
                If Not boolDisableRegistry Then
                    '- if Boolean boolDisableRegisty is True, then there will be no settings or error written as the program has been told not to edit the registry.
                    boolHomebuild_FailRegsettings = True
                End If
                boolHomebuildfail = True
                BoolFileEncEnabled = False
                boolFolderEncEnabled = False
            End If

            Try
                If WriteSimpleFileEncryptorRC() = True Then
                    boolHomebuild_FailRCbatchfilewrite = False
                Else
                    boolHomebuild_FailRCbatchfilewrite = True
                    boolHomebuildfail = True
                End If
            Catch ex As Exception
                boolHomebuild_FailRCbatchfilewrite = True
                boolHomebuildfail = True
            End Try

            Try
                If SettingsINI_Write() = True Then
                    boolHomebuild_FailSettingsiniwrite = False
                Else
                    boolHomebuild_FailSettingsiniwrite = True
                    boolHomebuildfail = True
                End If
            Catch ex As Exception
                boolHomebuild_FailSettingsiniwrite = True
                boolHomebuildfail = True
            End Try
        Else
            '- A home install exists in c:\temp\Simple File Encryptor\, a copy of the latest release will be copied to it.
            Try
                My.Computer.FileSystem.CopyFile(My.Application.Info.DirectoryPath & "\" & My.Application.Info.AssemblyName & ".exe", "c:\temp\Simple File Encryptor\SimpleFileEncryptor.exe", True)
            Catch
            End Try
            strHomeDir = "c:\temp\Simple File Encryptor"

            If SettingsINI_Read() = True Then '- ValidSettingsExist
                If boolHomebuild_FailRegsettings Then
                    '-Read settings was successful, but fail Reg flag is True, which means we missed the chance to write to the Registry but settings.ini exists.
                    If Not boolDisableRegistry Then
                        If RegWrite() = True Then
                            boolDisableRegistry = False
                            boolHomebuild_FailRegsettings = False
                            BoolFileEncEnabled = True
                            boolFolderEncEnabled = True
                            Try
                                If SettingsINI_Write() = True Then
                                    boolHomebuild_FailSettingsiniwrite = False
                                Else
                                    boolHomebuild_FailSettingsiniwrite = True
                                    boolHomebuildfail = True
                                End If
                            Catch ex As Exception
                                boolHomebuild_FailSettingsiniwrite = True
                                boolHomebuildfail = True
                            End Try
                        Else
                            If Not boolDisableRegistry Then
                                '- if Boolean boolDisableRegisty is True, then there will be no settings or error written as the program has been told not to edit the registry.
                                boolHomebuild_FailRegsettings = True
                            End If
                            boolHomebuildfail = True
                            BoolFileEncEnabled = False
                            boolFolderEncEnabled = False
                        End If
                    End If
                Else
                    '- Failed Registry Write bool = false, no need to write reg, just check if folder right click is enabled
                    If Not boolDisableRegistry Then
                        If Not boolFolderEncEnabled Then

                            If RegWrite() = True Then
                                boolDisableRegistry = False
                                BoolFileEncEnabled = True
                                boolFolderEncEnabled = True
                                If SettingsINI_Write() = True Then
                                    boolHomebuild_FailSettingsiniwrite = False
                                Else
                                    boolHomebuild_FailSettingsiniwrite = True
                                    boolHomebuildfail = True
                                End If
                            Else
                                boolHomebuildfail = True
                                boolFolderEncEnabled = False
                                BoolFileEncEnabled = False
                                If SettingsINI_Write() = True Then
                                    boolHomebuild_FailSettingsiniwrite = False
                                Else
                                    boolHomebuild_FailSettingsiniwrite = True
                                    boolHomebuildfail = True
                                End If
                            End If
                        End If
                    End If
                End If
                '- Compare Main Form and version in settings.ini - Rewrite if Not the same
                StrSplit = Split(My.Application.Info.Version.ToString, ".")
                Dim strAssemblyVersion As String = StrSplit(0) & StrSplit(1) & StrSplit(2) & StrSplit(3)
                If strAssemblyVersion <> strVersionfromsettingsini Then
                    '- If We know the settings.ini file exists, and there is a new version number in Main form compared to settings.ini, 
                    '  then Write "VERSION=" with New Version to Settings.ini file
                    If SettingsINI_Write() = True Then
                        '- If Settings.ini write good, then reset Failed Write Bool
                        boolHomebuild_FailSettingsiniwrite = False
                    Else
                        '- If Settings.ini Write failed, then set Failed Write Bool
                        boolHomebuild_FailSettingsiniwrite = True
                        boolHomebuildfail = True
                    End If
                    If SettingsINI_Read() = True Then
                        '- If Settings.ini read good, then reset Failed Read Bool
                        boolHomebuild_FailSettingsiniread = False
                    Else
                        '- If Settings.ini Read failed, then set Failed Read Bool
                        boolHomebuild_FailSettingsiniread = True
                        boolHomebuildfail = True
                    End If
                End If

            Else
                '- SettingsIniRead = False
                boolHomebuildfail = True
                boolHomebuild_FailSettingsiniwrite = True
                If Not boolDisableRegistry Then
                    boolHomebuild_FailRegsettings = True
                End If

            End If

            '- Rewrite the Remote Control batch file
            Try
                If WriteSimpleFileEncryptorRC() = True Then
                    boolHomebuild_FailRCbatchfilewrite = False
                Else
                    boolHomebuild_FailRCbatchfilewrite = True
                    boolHomebuildfail = True
                End If
            Catch ex As Exception
                boolHomebuild_FailRCbatchfilewrite = True
                boolHomebuildfail = True
            End Try
        End If
    End Sub
    '- End Homebuild() Sub

    Public Function SettingsINI_Read()
        If Not My.Computer.FileSystem.FileExists(Replace(strHomeDir & "\settings.ini", "\", IO.Path.DirectorySeparatorChar)) Then
            Return False
        End If
        Try
            Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(strHomeDir & "\settings.ini")
                MyReader.TextFieldType = FileIO.FieldType.Delimited
                MyReader.SetDelimiters("=")
                Dim currentRow As String()
                While Not MyReader.EndOfData

                    currentRow = MyReader.ReadFields()
                    For Each searchrow As String In currentRow
                        If searchrow = "REGISTRY" Then
                            For Each row As String In currentRow
                                If Not row = "REGISTRY" Then
                                    If row = "FALSE" Then
                                        boolHomebuild_FailRegsettings = True
                                    Else
                                        boolHomebuild_FailRegsettings = False
                                    End If
                                End If
                            Next
                        ElseIf searchrow = "REGISTRY_DISABLED" Then
                            For Each row As String In currentRow
                                If Not row = "REGISTRY_DISABLED" Then
                                    If row = "TRUE" Then
                                        boolDisableRegistry = True
                                    Else
                                        boolDisableRegistry = False
                                    End If
                                End If
                            Next
                        ElseIf searchrow = "HOMEDIR" Then
                            For Each row As String In currentRow
                                If Not row = "HOMEDIR" Then
                                    strHomeDir = row
                                End If
                            Next
                        ElseIf searchrow = "FOLDER_ENC_ENABLED" Then
                            For Each row As String In currentRow
                                If Not row = "FOLDER_ENC_ENABLED" Then
                                    If row = "TRUE" Then
                                        boolFolderEncEnabled = True
                                    Else
                                        boolFolderEncEnabled = False
                                    End If
                                End If
                            Next
                        ElseIf searchrow = "FILE_ENC_ENABLED" Then
                            For Each row As String In currentRow
                                If Not row = "FILE_ENC_ENABLED" Then
                                    If row = "TRUE" Then
                                        BoolFileEncEnabled = True
                                    Else
                                        BoolFileEncEnabled = False
                                    End If
                                End If
                            Next
                        ElseIf searchrow = "UPDATECHECK" Then
                            For Each row As String In currentRow
                                If Not row = "UPDATECHECK" Then
                                    If row = "TRUE" Then
                                        boolCheckforUpdateStartup = True
                                    Else
                                        boolCheckforUpdateStartup = False
                                    End If
                                End If
                            Next
                        ElseIf searchrow = "RUNATSTARTUP" Then
                            For Each row As String In currentRow
                                If Not row = "RUNATSTARTUP" Then
                                    If row = "TRUE" Then
                                        boolRunatstartup = True
                                    Else
                                        boolRunatstartup = False
                                    End If
                                End If
                            Next
                        ElseIf searchrow = "MINIMIZETOTRAY" Then
                            For Each row As String In currentRow
                                If Not row = "MINIMIZETOTRAY" Then
                                    If row = "TRUE" Then
                                        boolMinimizetoSystemTray = True
                                    Else
                                        boolMinimizetoSystemTray = False
                                    End If
                                End If
                            Next
                        ElseIf searchrow = "ENCRYPTBOXSTARTPATH" Then
                            For Each row As String In currentRow
                                If Not row = "ENCRYPTBOXSTARTPATH" Then
                                    strEncryptBoxStartPath = row
                                End If
                            Next
                        ElseIf searchrow = "ENCRYPTBOXFILTER" Then
                            For Each row As String In currentRow
                                If Not row = "ENCRYPTBOXFILTER" Then
                                    strEncryptBoxFilter = row
                                End If
                            Next
                        ElseIf searchrow = "ENCRYPTBOXAUTOSTART" Then
                            For Each row As String In currentRow
                                If Not row = "ENCRYPTBOXAUTOSTART" Then
                                    If row = "TRUE" Then
                                        boolEB_Startauto = True
                                    Else
                                        boolEB_Startauto = False
                                    End If
                                End If
                            Next
                        ElseIf searchrow = "ENCRYPTBOXDISPLAYOUT" Then
                            For Each row As String In currentRow
                                If Not row = "ENCRYPTBOXDISPLAYOUT" Then
                                    If row = "TRUE" Then
                                        boolEB_Displayout = True
                                    Else
                                        boolEB_Displayout = False
                                    End If
                                End If
                            Next
                        ElseIf searchrow = "ENCRYPTBOXSOUNDON" Then
                            For Each row As String In currentRow
                                If Not row = "ENCRYPTBOXSOUNDON" Then
                                    If row = "TRUE" Then
                                        boolEB_Soundon = True
                                    Else
                                        boolEB_Soundon = False
                                    End If
                                End If
                            Next
                        ElseIf searchrow = "ENCRYPTBOXSUBDIR" Then
                            For Each row As String In currentRow
                                If Not row = "ENCRYPTBOXSUBDIR" Then
                                    If row = "TRUE" Then
                                        boolEB_Subs = True
                                    Else
                                        boolEB_Subs = False
                                    End If
                                End If
                            Next
                        ElseIf searchrow = "ENCRYPTBOXDELORIGINAL" Then
                            For Each row As String In currentRow
                                If Not row = "ENCRYPTBOXDELORIGINAL" Then
                                    If row = "TRUE" Then
                                        boolEB_Delorig = True
                                    Else
                                        boolEB_Delorig = False
                                    End If
                                End If
                            Next
                        ElseIf searchrow = "VERSION" Then
                            For Each row As String In currentRow
                                If Not row = "VERSION" Then
                                    strVersionfromsettingsini = row
                                End If
                            Next
                        End If

                    Next

                End While

            End Using
        Catch ex As Exception
            Return False
        End Try

        Return True
    End Function

    Public Function SettingsINI_Write()
        Try
            '- Delete current settings.ini FILE, and then rewrite it with any and all functionality parameteres (Basic and Advanced)
            If My.Computer.FileSystem.FileExists(strHomeDir & "\settings.ini") Then

                My.Computer.FileSystem.DeleteFile(strHomeDir & "\settings.ini")

            End If
            Dim sw As StreamWriter
            sw = My.Computer.FileSystem.OpenTextFileWriter(strHomeDir & "\settings.ini", False)
            If boolHomebuild_FailRegsettings = True Then
                sw.WriteLine("REGISTRY=FALSE")
            Else
                sw.WriteLine("REGISTRY=TRUE")
            End If
            If boolDisableRegistry = True Then
                sw.WriteLine("REGISTRY_DISABLED=TRUE")
            Else
                sw.WriteLine("REGISTRY_DISABLED=FALSE")
            End If
            sw.WriteLine("HOMEDIR=" & strHomeDir)
            If BoolFileEncEnabled = True Then
                sw.WriteLine("FILE_ENC_ENABLED=TRUE")
            Else
                sw.WriteLine("FILE_ENC_ENABLED=FALSE")
            End If
            If boolFolderEncEnabled = True Then
                sw.WriteLine("FOLDER_ENC_ENABLED=TRUE")
            Else
                sw.WriteLine("FOLDER_ENC_ENABLED=FALSE")
            End If
            '- Basic Settings
            If boolCheckforUpdateStartup = True Then
                sw.WriteLine("UPDATECHECK=TRUE")
            Else
                sw.WriteLine("UPDATECHECK=FALSE")
            End If
            '- Advanced Settings
            If boolMinimizetoSystemTray = True Then
                sw.WriteLine("MINIMIZETOTRAY=TRUE")
            Else
                sw.WriteLine("MINIMIZETOTRAY=FALSE")
            End If
            If boolRunatstartup = True Then
                sw.WriteLine("RUNATSTARTUP=TRUE")
            Else
                sw.WriteLine("RUNATSTARTUP=FALSE")
            End If
            sw.WriteLine("ENCRYPTBOXSTARTPATH=" & strEncryptBoxStartPath)
            sw.WriteLine("ENCRYPTBOXFILTER=" & strEncryptBoxFilter)
            If boolEB_Startauto = True Then
                sw.WriteLine("ENCRYPTBOXAUTOSTART=TRUE")
            Else
                sw.WriteLine("ENCRYPTBOXAUTOSTART=FALSE")
            End If
            If boolEB_Displayout = True Then
                sw.WriteLine("ENCRYPTBOXDISPLAYOUT=TRUE")
            Else
                sw.WriteLine("ENCRYPTBOXDISPLAYOUT=FALSE")
            End If
            If boolEB_Soundon = True Then
                sw.WriteLine("ENCRYPTBOXSOUNDON=TRUE")
            Else
                sw.WriteLine("ENCRYPTBOXSOUNDON=FALSE")
            End If
            If boolEB_Subs = True Then
                sw.WriteLine("ENCRYPTBOXSUBDIR=TRUE")
            Else
                sw.WriteLine("ENCRYPTBOXSUBDIR=FALSE")
            End If
            If boolEB_Delorig = True Then
                sw.WriteLine("ENCRYPTBOXDELORIGINAL=TRUE")
            Else
                sw.WriteLine("ENCRYPTBOXDELORIGINAL=FALSE")
            End If

            '- Write the assembly version to the file.
            Dim strAssemVer As String
            Dim strAssemVer_split() As String
            strAssemVer = My.Application.Info.Version.ToString
            Dim strAssemVersion As String
            strAssemVer_split = Split(strAssemVer, ".")
            strAssemVersion = strAssemVer_split(0) & strAssemVer_split(1) & strAssemVer_split(2) & strAssemVer_split(3)
            '- Get Rid of Punct using Framework
            sw.WriteLine("VERSION=" & strAssemVersion)
            sw.Close()
            '- If SettingsINI Write Works then return true bool

        Catch ex As Exception
            '- Else SettingsINI Write fails, return False

            Return False
        End Try


        Return True

    End Function
    Public Function WriteSimpleFileEncryptorRC()
        Try
            If My.Computer.FileSystem.FileExists(strHomeDir & "\SimpleFileEncryptorRC.bat") Then
                My.Computer.FileSystem.DeleteFile(strHomeDir & "\SimpleFileEncryptorRC.bat")
                '- If the batchfile exists delete and rewrite, else just write.
            End If
            '- Delete current batch file and rewrite. 

            Dim sw As StreamWriter
            '- Dim streamwriter object "SW" as Streamwriter "Console"
            sw = My.Computer.FileSystem.OpenTextFileWriter(strHomeDir & "\SimpleFileEncryptorRC.bat", False)
            '- Set SW to Write File
            sw.WriteLine("@echo off")
            sw.WriteLine("@echo off")
            sw.WriteLine("CLS")
            '-
            '- Simple File Encryptor - Remote Control 
            sw.WriteLine("echo  - Simple File Encryptor - Remote Control Script - ")
            sw.WriteLine("echo  - Simple File Encryptor - Cybetor.com")
            sw.WriteLine("color 0A")
            '- color 01          -  0=Black  1=Blue  2=Green  4=Red  
            '-
            sw.WriteLine("title=Simple File Encryptor - RC")
            '- Assign local variables to receive Parameters
            sw.WriteLine("set intPid=")
            sw.WriteLine("set intArg1=%1")
            sw.WriteLine("set strArg2=%2")
            '- strArg2 is the Selected Command. intArg1 are the value that tells the ProcessContextMenu Which one to execute

            sw.WriteLine("set strFolderSource=")
            sw.WriteLine("set strFileSource=")
            '-  Get the PID of the active console RC SimpleFileEncryptor

            sw.WriteLine("TASKLIST /v /FI " & Chr(34) & "WINDOWTITLE eq Simple File Encryptor - RC" & Chr(34) & ">" & Chr(34) & "c:\temp\Simple File Encryptor\pid.ini" & Chr(34))
            '-  Read PID and write PID to PID.ini File
            sw.WriteLine("for /f " & Chr(34) & "usebackq tokens=1,2,3 skip=3 delims= " & Chr(34) & " %%A in (" & Chr(34) & "c:\temp\Simple File Encryptor\pid.ini" & Chr(34) & ") do (set intPid=%%B)")

            '- Write PID to Console so there is a record of it.
            sw.WriteLine("echo PID=%intPid%>" & Chr(34) & "c:\temp\Simple File Encryptor\pid.ini" & Chr(34))
            sw.WriteLine("echo PID=%intPid% c:\temp\Simple File Encryptor\pid.ini")

            '- Route to the selected command: 1=Encrypt Folder, 2=Encrypt File, 3=Decrypt File, 4=Decrypt Folder
            sw.WriteLine("if " & Chr(34) & "%intArg1%" & Chr(34) & "==" & Chr(34) & "1" & Chr(34) & " (set strFolderSource=%strArg2%)" & " & (echo strFolderSource=%strArg2%) & (GOTO 1)")
            sw.WriteLine("if " & Chr(34) & "%intArg1%" & Chr(34) & "==" & Chr(34) & "2" & Chr(34) & " (set strFileSource=%strArg2%)" & " & (echo strFileSource=%strArg2%) & (GOTO 2)")
            sw.WriteLine("if " & Chr(34) & "%intArg1%" & Chr(34) & "==" & Chr(34) & "3" & Chr(34) & " (set strFileSource=%strArg2%)" & " & (echo strFileSource=%strArg2%) & (GOTO 3)")
            sw.WriteLine("if " & Chr(34) & "%intArg1%" & Chr(34) & "==" & Chr(34) & "4" & Chr(34) & " (set strFolderSource=%strArg2%)" & " & (echo strFolderSource=%strArg2%) & (GOTO 4)")
            sw.WriteLine(":1")
            '- Check if SimpleFileEncryptor is open
            '-Print command used to queue jobs if SimpleFileEncryptor.exe is already open
            sw.WriteLine("tasklist | find /I " & Chr(34) & "SimpleFileEncryptor.exe" & Chr(34))
            sw.WriteLine("if " & Chr(34) & "%errorlevel%" & Chr(34) & "==" & Chr(34) & "0" & Chr(34) & " (echo SOURCEFOLDER_ENCRYPT=%strarg2%>" & Chr(34) & "c:\temp\simple File Encryptor\sourcefolder.ini" & Chr(34) & ") & (echo SOURCEFOLDER_ENCRYPT=%strarg2% c:\temp\Simple File Encryptor\sourcefolder.ini) else " & " (echo Launching..." & Chr(34) & "c:\temp\Simple File Encryptor\SimpleFileEncryptor.exe" & Chr(34) & " -1 %strArg2%)" & " & (" & Chr(34) & "c:\temp\Simple File Encryptor\SimpleFileEncryptor.exe" & Chr(34) & " -1 %strArg2%)")
            sw.WriteLine("GOTO END")
            sw.WriteLine(":2")
            '-  Check if SimpleFileEncryptor is open, if so  send File Encrypt request to the Console
            sw.WriteLine("tasklist | find /I " & Chr(34) & "SimpleFileEncryptor.exe" & Chr(34))
            '- Print command used to queue jobs if SimpleFileEncryptor.exe is already open
            sw.WriteLine("if " & Chr(34) & "%errorlevel%" & Chr(34) & "==" & Chr(34) & "0" & Chr(34) & " (echo SOURCEFILE_ENCRYPT=%strarg2%>" & Chr(34) & "c:\temp\simple File Encryptor\sourcefile.ini" & Chr(34) & ") & (echo SOURCEFILE_ENCRYPT=%strarg2% c:\temp\Simple File Encryptor\sourcefile.ini) else" & " (echo Launching..." & Chr(34) & "c:\temp\Simple File Encryptor\SimpleFileEncryptor.exe" & Chr(34) & " -2 %strArg2%)" & " & (" & Chr(34) & "c:\temp\Simple File Encryptor\SimpleFileEncryptor.exe" & Chr(34) & " -2 %strArg2%)")
            sw.WriteLine("GOTO END")
            sw.WriteLine(":3")
            '- Check if SimpleFileEncryptor is open
            '-Print command used to queue jobs if SimpleFileEncryptor.exe is already open
            sw.WriteLine("tasklist | find /I " & Chr(34) & "SimpleFileEncryptor.exe" & Chr(34))
            sw.WriteLine("if " & Chr(34) & "%errorlevel%" & Chr(34) & "==" & Chr(34) & "0" & Chr(34) & " (echo SOURCEFILE_DECRYPT=%strarg2%>" & Chr(34) & "c:\temp\simple File Encryptor\sourcefile.ini" & Chr(34) & ") & (echo SOURCEFILE_DECRYPT=%strarg2% c:\temp\Simple File Encryptor\sourcefile.ini) else" & " (echo Launching..." & Chr(34) & "c:\temp\Simple File Encryptor\SimpleFileEncryptor.exe" & Chr(34) & " -3 %strArg2%)" & " & (" & Chr(34) & "c:\temp\Simple File Encryptor\SimpleFileEncryptor.exe" & Chr(34) & " -3 %strArg2%)")
            sw.WriteLine("GOTO END")
            sw.WriteLine(":4")
            sw.WriteLine("tasklist | find /I " & Chr(34) & "SimpleFileEncryptor.exe" & Chr(34))
            sw.WriteLine("if " & Chr(34) & "%errorlevel%" & Chr(34) & "==" & Chr(34) & "0" & Chr(34) & " (echo SOURCEFOLDER_DECRYPT=%strarg2%>" & Chr(34) & "c:\temp\simple File Encryptor\sourcefolder.ini" & Chr(34) & ") & (echo SOURCEFOLDER_DECRYPT=%strarg2% c:\temp\Simple File Encryptor\sourcefolder.ini) else " & " (echo Launching..." & Chr(34) & "c:\temp\Simple File Encryptor\SimpleFileEncryptor.exe" & Chr(34) & " -4 %strArg2%)" & " & (" & Chr(34) & "c:\temp\Simple File Encryptor\SimpleFileEncryptor.exe" & Chr(34) & " -4 %strArg2%)")
            sw.WriteLine("GOTO END")
            sw.WriteLine(":END")
            '- Close Console Program
            sw.WriteLine("EXIT")

            sw.Close()

        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function

    Public Function RegWrite()
        Try
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\Folder\shell\Simple File Encryptor - Encrypt Folder\command", "", Chr(34) & "c:\temp\simple file encryptor\SimpleFileEncryptorRC.bat" & Chr(34) & " 1 " & Chr(34) & "%1" & Chr(34))

            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\Folder\shell\Simple File Encryptor - Decrypt Folder\", "ver", My.Application.Info.Version.ToString)
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\Folder\shell\Simple File Encryptor - Decrypt Folder\command", "", Chr(34) & "c:\temp\simple file encryptor\SimpleFileEncryptorRC.bat" & Chr(34) & " 4 " & Chr(34) & "%1" & Chr(34))

            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\*\shell\Simple File Encryptor - Encrypt File\", "ver", My.Application.Info.Version.ToString)
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\*\shell\Simple File Encryptor - Encrypt File\command", "", Chr(34) & "c:\temp\simple file encryptor\SimpleFileEncryptorRC.bat" & Chr(34) & " 2 " & Chr(34) & "%1" & Chr(34))

            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\.sfe\shell\Simple File Encryptor - Decrypt File\command", "", Chr(34) & "c:\temp\simple file encryptor\SimpleFileEncryptorRC.bat" & Chr(34) & " 3 " & Chr(34) & "%1" & Chr(34))

            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function
    Public Function RegWrite_startup()

        Try
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Run", "SimpleFileEncryptor", Chr(34) & "c:\temp\simple file encryptor\SimpleFileEncryptor.exe" & Chr(34))
            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function

    '- AES Code
    Public NotInheritable Class AES_ENC
        Private AES As New System.Security.Cryptography.AesCryptoServiceProvider

        Sub New(ByVal key As String)
            '- Define the key and the Initial vector
            AES.Key = TruncateHash(key, AES.KeySize \ 8)
            AES.IV = TruncateHash("", AES.BlockSize \ 8)

        End Sub

        Private Function TruncateHash(ByVal key As String, ByVal length As Integer) As Byte()
            '- The Truncate Hash function creates a one way hash, so the clear text is not stored.
            '- Example SHA1("Clear text") it is important not to retrieve the password from the Hash.

            Dim sha1 As New System.Security.Cryptography.SHA1CryptoServiceProvider

            '- Hash the key and return the required number of bytes.

            Dim keyBytes() As Byte = System.Text.Encoding.Unicode.GetBytes(key)
            Dim hash() As Byte = sha1.ComputeHash(keyBytes)
            ReDim Preserve hash(length - 1)
            Return hash
        End Function

        Public Function EncryptData(ByVal plaintext As String) As String

            '- Convert the plaintext string to a byte array. 
            Dim plaintextBytes() As Byte = System.Text.Encoding.Unicode.GetBytes(plaintext)

            '- Create the stream. 
            Dim ms As New System.IO.MemoryStream
            '- Create the encoder to write to the stream. 
            Dim encStream As New CryptoStream(ms, AES.CreateEncryptor(), System.Security.Cryptography.CryptoStreamMode.Write)

            '- Use the crypto stream to write the byte array to the stream.
            encStream.Write(plaintextBytes, 0, plaintextBytes.Length)
            encStream.FlushFinalBlock()

            '- Convert the encrypted stream to a printable string. 
            Return Convert.ToBase64String(ms.ToArray)
        End Function

        Public Function DecryptData(ByVal encryptedtext As String) As String 'Throws System.security.cryptography.CryptographicException

            '- Convert the encrypted text string to a byte array. 
            Dim encryptedBytes() As Byte = Convert.FromBase64String(encryptedtext)

            '- Create the stream. 
            Dim ms As New System.IO.MemoryStream
            '- Create the decoder to write to the stream. 
            Dim decStream As New CryptoStream(ms, AES.CreateDecryptor(), System.Security.Cryptography.CryptoStreamMode.Write)

            '- Use the crypto stream to write the byte array to the stream. 
            decStream.Write(encryptedBytes, 0, encryptedBytes.Length)
            decStream.FlushFinalBlock()

            '- Convert the plaintext stream to a string. 
            Return System.Text.Encoding.Unicode.GetString(ms.ToArray)
        End Function

    End Class
End Module
