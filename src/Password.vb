Public Class Password
    ''' <summary>
    ''' Set only when the right-click path accepts a password; the Disposed handler reads it to
    ''' decide whether a right-click launch may keep running after this form goes away.
    ''' </summary>
    Private boolSuccess As Boolean
    Private Sub Password_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        'This event handles when form disposes, it does stuff on dispose.  Put cleanup code here.
        If boolLoadfromrightclick = True Then
            ' A right-click launch that closes this form without an accepted password stops the
            ' whole process with End, so no main window is left open with nothing to do.
            If boolSuccess = False Then
                End 'End all execution because user failed to complete password
            End If
        End If

        ' Each block below resumes one task only when its flag is set and a password exists,
        ' clearing the flag first so the task runs once. An empty strPassword leaves the handler
        ' at once, so no later block runs.
        If boolGobacktoEncrypt = True Then
            'the main show should already be showing
            boolGobacktoEncrypt = False
            If strPassword <> "" Then
                Main.btnEncryptfile.PerformClick()
            Else
                Exit Sub
            End If

        End If

        If boolGoBacktoEncryptSUB = True Then
            'the main show should already be showing
            boolGoBacktoEncryptSUB = False
            If strPassword <> "" Then
                Main.Encrypt()
            Else
                Exit Sub
            End If
        End If

        ' Folder tasks are resumed by calling the Main routines directly, while the file and text
        ' tasks above and below are resumed by clicking Main's buttons through code.
        If boolGoBacktoEncryptFolderSUB = True Then
            'the main show should already be showing
            boolGoBacktoEncryptFolderSUB = False
            If strPassword <> "" Then
                Main.EncryptFolder()
            Else
                Exit Sub
            End If
        End If

        If boolGoBacktoDecryptFolderSUB = True Then
            'the main show should already be showing
            boolGoBacktoDecryptFolderSUB = False
            If strPassword <> "" Then
                Main.DecryptFolder()
            Else
                Exit Sub
            End If
        End If


        If boolGoBacktoDecryptSUB = True Then
            'the main show should already be showing
            boolGoBacktoDecryptSUB = False
            If strPassword <> "" Then
                Main.Decrypt()
            Else
                Exit Sub
            End If
        End If

        If boolGobacktoDecrypttext = True Then
            'the main show should already be showing
            boolGobacktoDecrypttext = False
            If strPassword <> "" Then
                Main.btnDecrypt.PerformClick()
            Else
                Exit Sub
            End If
        End If


        ' Unlike the earlier blocks, an empty password here does not leave the handler, so the
        ' Encrypt Box check below is still reached.
        If boolGobacktoDecryptfile = True Then
            'the main show should already be showing
            boolGobacktoDecryptfile = False
            If strPassword <> "" Then
                Main.btnDecryptFile.PerformClick()
            End If
        End If

        ' The Encrypt Box only starts with a non-empty password. Its timer on Main does the work,
        ' and a line is logged to the system output.
        If boolLoadfromEncryptbox_form = True Then
            'the main show should already be showing
            boolLoadfromEncryptbox_form = False
            If strPassword = "" Then
                'do nothing
            Else
                Main.TimerEncryptBox.Start()
                SetText_rtxtSystemout(My.Computer.Clock.LocalTime & " - Encrypt Box has started.")
            End If
        End If

    End Sub

    Private Sub Password_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Both entry boxes are shown by default so a new password must be typed twice; the decrypt
        ' case below hides the second one.
        lblPassAgain.Visible = True
        txtPassword2.Visible = True
        lblErrDetail.Text = ""
        If boolLoadfromrightclick = True Then
            ' Runs only for right-click launches, where the main form should stay off screen.
            TimerMainHide.Enabled = True
            'small timer to hide the main form and keep it from popping onscreen in the middle of the load of the password screen.
        End If

        ' Decrypting only needs the existing password once, and PasswordCheck takes a shorter path
        ' for this flag that ignores the second box.
        If boolIsDecryptpasswordentry = True Then
            lblPassAgain.Visible = False
            txtPassword2.Visible = False
        End If

        If boolLoadfromEncryptbox_form = True Then
            Me.Text = "Simple File Encryptor - Enter Encrypt Box Password"
        Else
            Me.Text = "Simple File Encryptor - Enter Password"
        End If

    End Sub


    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        If boolLoadfromrightclick = True Then
            ' Right-click encrypt and decrypt share the same steps. On success the password is
            ' stored and main2 is shown for progress. On failure the form stays open with the
            ' reason in lblErrDetail.
            If boolEncryptFileRightClick = True Or boolEncryptFolderRightClick = True Then
                Try
                    If PasswordCheck() = True Then
                        boolSuccess = True
                        strPassword = txtPassword1.Text
                        SetText_rtxtMain2out(My.Computer.Clock.LocalTime & " - Password set")
                        main2.Show() 'show the blank main2 form for the progress bar during encryption
                        Me.Close()
                    Else
                        Exit Sub
                    End If
                Catch ex As Exception
                    SetText_rtxtMain2out(My.Computer.Clock.LocalTime & " - Error - Failed to check the password for strengh: " & ex.Message)
                    ' Even after an error the form closes and main2 is shown. boolSuccess stays
                    ' False, so the Disposed handler ends the process.
                    MsgBox("There was an error.  Something went wrong trying to check the password. " & vbCrLf & vbCrLf & ex.Message & vbCrLf & vbCrLf & ex.ToString(), MsgBoxStyle.Exclamation, "Error processing password")
                    main2.Show()
                    Me.Close()
                End Try

            End If


            If boolDecryptFileRightClick = True Or boolDecryptFolderRightClick = True Then
                Try
                    If PasswordCheck() = True Then
                        boolSuccess = True
                        strPassword = txtPassword1.Text
                        SetText_rtxtMain2out(My.Computer.Clock.LocalTime & " - Password set")
                        main2.Show() 'show the blank main2 form for the progress bar during decryption
                        Me.Close()
                    Else
                        Exit Sub
                    End If
                Catch ex As Exception
                    SetText_rtxtMain2out(My.Computer.Clock.LocalTime & " - Error - Failed to check the password for strengh ")
                    MsgBox("There was an error.  Something went wrong trying to check the password. " & vbCrLf & vbCrLf & ex.Message & vbCrLf & vbCrLf & ex.ToString(), MsgBoxStyle.Exclamation, "Error processing password")
                    main2.Show()
                    Me.Close()
                End Try

            End If


            ' Keeps right-click launches out of the normal path below, which works with Main's
            ' controls and background worker.
            Exit Sub

        End If

        Try
            If PasswordCheck() = True Then
                strPassword = txtPassword1.Text


                ' The order of these checks matters. An Encrypt Box password closes the form
                ' before Main's password box is touched, and a decrypt entry closes before
                ' "Password set" is logged. Only a plain encrypt request reaches the background
                ' worker.
                If boolLoadfromEncryptbox_form = True Then
                    Me.Close()
                    Exit Sub
                Else
                    Main.txtPassword.Text = strPassword
                End If

                If boolIsDecryptpasswordentry = True Then
                    boolIsDecryptpasswordentry = False
                    Me.Close()
                    Exit Sub
                End If

                SetText_rtxtSystemout(My.Computer.Clock.LocalTime & " - Password set")

                ' This request and the notify-icon one below only need the password stored. They
                ' close without starting encryption and leave the resuming to the Disposed
                ' handler's flags.
                If boolPasswordfromEncFile = True Then
                    boolPasswordfromEncFile = False
                    Main.txtPassword.Text = txtPassword1.Text
                    Me.Close()
                    Exit Sub
                End If

                If boolPasswordfromEncFile_NotifyIcon = True Then
                    boolPasswordfromEncFile_NotifyIcon = False
                    Me.Close()
                    Exit Sub
                End If


                ' RunWorkerAsync raises an exception if the worker is already busy, so a second
                ' request is refused with a message instead.
                If Main.BWEncrypt.IsBusy = False Then
                    Main.picLoadcirc.Visible = True
                    Main.btnEncrypt.Enabled = False
                    Me.Cursor = Cursors.AppStarting

                    ' Saved before the worker starts, so text produced afterwards can be added to
                    ' the original display content.
                    strRtxtdisplay = Main.rtxtDisplay.Text 'save the original rtxtdisplay value so it can be appended to after encryption process has ended.

                    Main.BWEncrypt.RunWorkerAsync()
                    Me.Close()


                Else
                    SetText_rtxtSystemout(My.Computer.Clock.LocalTime & " - Error - Failed to start encryption process, another encryption task is running  ")
                    MsgBox("Unable to start encryption while encryption is already running.", MsgBoxStyle.Information, "Failed to start")
                End If

                Me.Close()
            Else
                Exit Sub
            End If
        Catch ex As Exception
            SetText_rtxtSystemout(My.Computer.Clock.LocalTime & " - Error - Failed to check the password for strengh ")
            MsgBox("There was an error.  Something went wrong trying to check the password. " & vbCrLf & vbCrLf & ex.Message & vbCrLf & vbCrLf & ex.ToString(), MsgBoxStyle.Exclamation, "Error processing password")
            ' The cursor may already have been set to AppStarting in the try block, so it is put
            ' back here.
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        ' End stops the process immediately, the same as a failed right-click password in the
        ' Disposed handler.
        If boolLoadfromrightclick = True Then
            End 'End all execution no password was entered.
        End If

        ' These flags are cleared so the Disposed handler does not resume those tasks (or start the
        ' Encrypt Box) with a password set earlier.
        If boolGobacktoEncrypt = True Then
            boolGobacktoEncrypt = False
        End If

        If boolGobacktoDecrypttext = True Then
            boolGobacktoDecrypttext = False
        End If
        boolGoBacktoEncryptSUB = False
        boolGoBacktoEncryptFolderSUB = False
        boolGoBacktoDecryptFolderSUB = False
        boolGoBacktoDecryptSUB = False
        boolGobacktoDecryptfile = False
        ' Clearing this flag also stops the Disposed handler from starting the Encrypt Box timer.
        boolLoadfromEncryptbox_form = False

        Me.Close()


    End Sub

    ''' <summary>
    ''' Returns True when the typed password is acceptable. For decryption any non-empty text is
    ''' enough. For encryption both boxes must match and pass the strength rules in order. Example:
    ''' "Abcdefgh1" has 9 characters, mixed case, an A and a 1, so it passes. "abcdefgh1" fails the
    ''' lowercase rule.
    ''' </summary>
    Private Function PasswordCheck()


        Dim intpassLen As Integer
        intpassLen = txtPassword1.TextLength
        Dim cntr As Short = 0

        Dim boolUpper As Boolean = False
        Dim boolNum As Boolean = False

        If boolIsDecryptpasswordentry = True Then
            ' Only the first box matters here because the second one is hidden when decrypting.
            If txtPassword1.Text = "" Then
                lblErrDetail.Text = "Please enter a password."
                Return False
            Else
                Return True
            End If

        End If



        'check that both password entries do not equal ""
        If txtPassword1.Text = "" Then
            ' Empty or mismatched entries keep the typed text so the user can correct it. The
            ' strength failures further down clear both boxes instead.
            lblErrDetail.Text = "Please enter a password in both boxes."
            Return False
        End If
        If txtPassword2.Text = "" Then
            lblErrDetail.Text = "Please enter a password in both boxes."
            Return False
        End If

        'check that both password entries are the same.
        If txtPassword1.Text = txtPassword2.Text Then
        Else
            lblErrDetail.Text = "Passwords do not match."
            Return False
        End If

        'check the password strength

        If intpassLen < 9 Then
            ' The limit counts characters, so exactly 9 is accepted.
            lblErrDetail.Text = "Password not secure - Must be greater than or equal to 9 characters in length."
            txtPassword1.Text = ""
            txtPassword2.Text = ""
            txtPassword1.Focus()
            lblStar5.Visible = True
            lblStar6.Visible = True

            Return False
        End If

        ' Text with no letters, such as "123456789", is unchanged by UCase, so it is rejected here
        ' as all uppercase before the lowercase rule runs.
        If txtPassword1.Text = UCase(txtPassword1.Text) Then
            lblErrDetail.Text = "Password not secure - ALL UPPERCASE not allowed."
            txtPassword1.Text = ""
            txtPassword2.Text = ""
            txtPassword1.Focus()
            lblStar5.Visible = True
            lblStar6.Visible = True
            Return False
        End If

        If txtPassword1.Text = LCase(txtPassword1.Text) Then
            lblErrDetail.Text = "Password not secure - ALL lowercase not allowed."
            txtPassword1.Text = ""
            txtPassword2.Text = ""
            txtPassword1.Focus()
            lblStar5.Visible = True
            lblStar6.Visible = True
            Return False
        End If

        ' Each character is tested once. Like "[A-Z]" marks a letter in the range A to Z, and Like
        ' "#" marks a single digit. Both flags only ever go from False to True.
        While cntr < intpassLen
            If txtPassword1.Text(cntr) Like "[A-Z]" Then boolUpper = True
            If txtPassword1.Text(cntr) Like "#" Then boolNum = True
            cntr = cntr + 1
        End While

        ' Mixed-case text with no letter in the A to Z range, possible with accented letters, is
        ' still rejected here.
        If Not boolUpper = True Then
            lblErrDetail.Text = "Password not secure - Must contain at least 1 UPPERCASE charactor."
            txtPassword1.Text = ""
            txtPassword2.Text = ""
            txtPassword1.Focus()
            lblStar5.Visible = True
            lblStar6.Visible = True
            Return False
        End If

        If Not boolNum = True Then
            lblErrDetail.Text = "Password not secure - Must contain at least 1 numerical charactor."
            txtPassword1.Text = ""
            txtPassword2.Text = ""
            txtPassword1.Focus()
            lblStar5.Visible = True
            lblStar6.Visible = True
            Return False
        End If

        Return True

    End Function

    Private Sub TimerMainHide_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerMainHide.Tick


        Call Main.Hide()

        ' Stopping on the first tick makes the hide happen once for each load.
        TimerMainHide.Stop()

    End Sub

    Private Sub btnKeyboard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKeyboard.Click
        Keyboard.Show()
    End Sub
End Class
