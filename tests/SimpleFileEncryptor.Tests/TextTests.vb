''' <summary>
''' Covers text encryption on the first tab and the Password and Keyboard forms. In the text flow,
''' Encrypt with no password opens the Password form and the result replaces rtxtDisplay. Save and
''' Load then round-trip it through dialogs that the CloseDialogs timer answers, and Decrypt
''' restores it. boolIsDecryptpasswordentry chooses between one-box entry for decryption and two-box
''' entry for a new password, which must pass the rules. An accepted entry stores strPassword; a
''' refused one leaves it empty.
''' </summary>
Public Class TextTests
    Private Const Pass As String = "Abcdefgh1"

    <Fact>
    Public Sub TextEncryptsExportsLoadsAndDecryptsBack()
        Dim m = StartMain()
        m.rtxtDisplay.Text = "Meet me at noon."
        m.btnEncrypt.PerformClick()
        EnterPassword(Pass)
        ' The tests treat a re-enabled button together with a cleared strPassword as the end of
        ' the background run.
        WaitFor(Function() m.btnEncrypt.Enabled AndAlso strPassword = "")
        Dim cipher = m.rtxtDisplay.Text
        Assert.NotEqual("Meet me at noon.", cipher)

        'Save writes the box's text to a file; Load File reads it back
        Dim saved = Path.Combine(Environment.CurrentDirectory, "note.aes.sfe_tx")
        m.SaveFileDialogDecrypt.FileName = saved
        m.btnSave.PerformClick()
        ' Trim lets any trailing whitespace that Save or Load adds not matter.
        Assert.Equal(cipher, File.ReadAllText(saved).Trim())
        m.rtxtDisplay.Text = ""
        m.OFDLoad.FileName = saved
        m.btnLoad.PerformClick()
        Assert.Equal(cipher, m.rtxtDisplay.Text.Trim())

        m.btnDecrypt.PerformClick() 'no password set: asks for one, then decrypts
        ' Decrypt entry hides the second box: only the first is asked for.
        Assert.False(Forms.Password.txtPassword2.Visible)
        EnterPassword(Pass)
        WaitFor(Function() m.btnDecrypt.Enabled AndAlso strPassword = "")
        Assert.Equal("Meet me at noon.", m.rtxtDisplay.Text)
    End Sub

    <Fact>
    Public Sub WrongPasswordShowsIncorrectPassword()
        Dim m = StartMain()
        Dim cipher = Encoding("Meet me at noon.", Pass)
        ' A wrong key gives the string "False" rather than an exception.
        Assert.Equal("False", Decoding_StringReturn(cipher, "Wrongpass1"))
        m.rtxtDisplay.Text = cipher
        DialogsSeen.Clear()
        strPassword = "Wrongpass1"
        m.btnDecrypt.PerformClick()
        WaitFor(Function() DialogsSeen.Contains("Incorrect Password"))
        ' After the failure the text stays as it was and strPassword is emptied, so the next
        ' Decrypt asks again.
        Assert.Equal(cipher, m.rtxtDisplay.Text)
        Assert.Equal("", strPassword)
    End Sub

    <Theory>
    <InlineData("", "", False, "Please enter a password in both boxes.")>
    <InlineData("Abcdefgh1", "Abcdefgh2", False, "Passwords do not match.")>
    <InlineData("Abcdef1", "Abcdef1", False, "Password not secure - Must be greater than or equal to 9 characters in length.")>
    <InlineData("abcdefgh1", "abcdefgh1", False, "Password not secure - ALL lowercase not allowed.")>
    <InlineData("ABCDEFGH1", "ABCDEFGH1", False, "Password not secure - ALL UPPERCASE not allowed.")>
    <InlineData("abcdefgÄ1", "abcdefgÄ1", False, "Password not secure - Must contain at least 1 UPPERCASE charactor.")>
    <InlineData("Abcdefghi", "Abcdefghi", False, "Password not secure - Must contain at least 1 numerical charactor.")>
    <InlineData("", "", True, "Please enter a password.")>
    Public Sub PasswordRulesRefuseWithTheirMessage(ByVal strPass As String, ByVal strAgain As String, ByVal boolDecrypt As Boolean, ByVal strMessage As String)
        NewHome()
        strPassword = ""
        boolIsDecryptpasswordentry = boolDecrypt
        Forms.Password.Show()
        EnterPassword(strPass, strAgain)
        Assert.Equal(strMessage, Forms.Password.lblErrDetail.Text)
        Assert.Equal("", strPassword)
        Forms.Password.Cancel.PerformClick()
    End Sub

    <Fact>
    Public Sub DecryptEntryNeedsOneBoxOnly()
        NewHome()
        boolIsDecryptpasswordentry = True
        Forms.Password.Show()
        ' Decrypt entry applies none of the rules: "x" is accepted, and the flag drops back to
        ' False.
        EnterPassword("x", "")
        Assert.Equal("x", strPassword)
        Assert.False(boolIsDecryptpasswordentry)
        ' Cleared so that the stored password does not carry into later tests.
        strPassword = ""
    End Sub

    <Fact>
    Public Sub KeyboardKeysTypeIntoThePasswordBox()
        NewHome()
        boolIsDecryptpasswordentry = False 'a new password: both boxes
        Dim p = Forms.Password
        Dim k = Forms.Keyboard
        p.Show()
        ' The keyboard types into whichever password box had the focus, so the form is made active
        ' with a box focused first.
        ClickedOn(p, p.btnKeyboard)
        p.btnKeyboard.PerformClick()
        WaitFor(Function() k.Visible)
        ClickedOn(k, k.BQ)
        k.BQ.PerformClick()
        k.BEXCLAMATION1.PerformClick()
        ' Keystrokes reach the box asynchronously, so the test waits for the length before
        ' comparing.
        WaitFor(Function() p.txtPassword1.Text.Length = 2, 10)
        Assert.Equal("q1", p.txtPassword1.Text)

        ' Moving the focus sends the keys to the second box. Toggle Case then turns q into Q, and
        ' the first box stays "q1".
        ClickedOn(p, p.txtPassword2) 'the second box, then Toggle Case and a letter
        ClickedOn(k, k.btnCase)
        k.btnCase.PerformClick()
        k.BQ.PerformClick()
        WaitFor(Function() p.txtPassword2.Text.Length = 1, 10)
        Assert.Equal("Q", p.txtPassword2.Text)
        Assert.Equal("q1", p.txtPassword1.Text)
        k.Close()
        p.Cancel.PerformClick()
    End Sub

    ''' <summary>
    ''' What a mouse click on a control does first: its window becomes the active one and the
    ''' control takes the focus.
    ''' </summary>
    Private Sub ClickedOn(ByVal f As Form, ByVal c As Control)
        f.Activate()
        ' Activate may not take effect at once, so the test waits until this form is the active
        ' one before setting the focus.
        WaitFor(Function() Form.ActiveForm Is f, 10)
        c.Focus()
    End Sub
End Class
