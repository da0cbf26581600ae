''' <summary>
''' Gives a form of on-screen keys that turns each button press into a string passed to AddKey, so
''' all typed output leaves the form through that one call. Two toggles change what the keys send:
''' the case toggle rewrites the letter captions, and the letter handlers send whatever caption is
''' showing; the character toggle flips boolCharactornormal, which the number and punctuation
''' handlers read on every press to choose between two strings. The form shares three flags,
''' boolKeyboardActive, boolUpper and boolCharactornormal, with the rest of the program. Load runs
''' the case toggle once and then sets boolKeyboardActive, and disposal clears it.
''' </summary>
Public Class Keyboard

    ''' <summary>
    ''' Clears the same flag that Load sets, so boolKeyboardActive is True only while this form is
    ''' loaded and not yet disposed.
    ''' </summary>
    Private Sub Keyboard_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        boolKeyboardActive = False
    End Sub

    ''' <summary>
    ''' PerformClick runs btnCase_Click straight away, so the letter captions and the toggle caption
    ''' match boolUpper before the form is used. The character toggle is not run here, so the number
    ''' row starts in whatever state boolCharactornormal and the designer captions give it.
    ''' </summary>
    Private Sub Keyboard_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'button to invert btn text. default is to uppercase text
        btnCase.PerformClick()
        ' Set only after the case toggle has run, so the flag turns True once the letter captions
        ' are already in their first case.
        boolKeyboardActive = True

    End Sub

    ''' <summary>
    ''' Reads boolUpper first and then inverts it, so the flag names the case the next press will
    ''' apply, not the case now shown. For example, if boolUpper is True, the 26 letter captions
    ''' become uppercase, the button offers "(to Lower)", and boolUpper ends False, so the next
    ''' press lowercases. After any press, boolUpper True means the letters are currently lowercase.
    ''' </summary>
    Private Sub btnCase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCase.Click

        ' Only the letter buttons are rewritten; the number, punctuation and named keys keep their
        ' captions because their handlers send fixed strings.
        If boolUpper Then
            ' The caption names the opposite of the case being applied, so it always describes
            ' what the next press will do. vbCrLf splits it over two lines on the button.
            btnCase.Text = "Toggle Case" & vbCrLf & "(to Lower)"
            BQ.Text = BQ.Text.ToUpper
            BW.Text = BW.Text.ToUpper
            BE.Text = BE.Text.ToUpper
            BR.Text = BR.Text.ToUpper
            BT.Text = BT.Text.ToUpper
            BY.Text = BY.Text.ToUpper
            BU.Text = BU.Text.ToUpper
            BI.Text = BI.Text.ToUpper
            BO.Text = BO.Text.ToUpper
            BP.Text = BP.Text.ToUpper
            BA.Text = BA.Text.ToUpper
            BS.Text = BS.Text.ToUpper
            BD.Text = BD.Text.ToUpper
            BF.Text = BF.Text.ToUpper
            BG.Text = BG.Text.ToUpper
            BH.Text = BH.Text.ToUpper
            BJ.Text = BJ.Text.ToUpper
            BK.Text = BK.Text.ToUpper
            BL.Text = BL.Text.ToUpper
            BZ.Text = BZ.Text.ToUpper
            BX.Text = BX.Text.ToUpper
            BC.Text = BC.Text.ToUpper
            BV.Text = BV.Text.ToUpper
            BB.Text = BB.Text.ToUpper
            BN.Text = BN.Text.ToUpper
            BM.Text = BM.Text.ToUpper

        Else
            ' Lowercasing the captions changes what the letter keys type, because each letter
            ' handler passes its button's Text to AddKey.
            btnCase.Text = "Toggle Case" & vbCrLf & "(to Upper)"
            BQ.Text = BQ.Text.ToLower
            BW.Text = BW.Text.ToLower
            BE.Text = BE.Text.ToLower
            BR.Text = BR.Text.ToLower
            BT.Text = BT.Text.ToLower
            BY.Text = BY.Text.ToLower
            BU.Text = BU.Text.ToLower
            BI.Text = BI.Text.ToLower
            BO.Text = BO.Text.ToLower
            BP.Text = BP.Text.ToLower
            BA.Text = BA.Text.ToLower
            BS.Text = BS.Text.ToLower
            BD.Text = BD.Text.ToLower
            BF.Text = BF.Text.ToLower
            BG.Text = BG.Text.ToLower
            BH.Text = BH.Text.ToLower
            BJ.Text = BJ.Text.ToLower
            BK.Text = BK.Text.ToLower
            BL.Text = BL.Text.ToLower
            BZ.Text = BZ.Text.ToLower
            BX.Text = BX.Text.ToLower
            BC.Text = BC.Text.ToLower
            BV.Text = BV.Text.ToLower
            BB.Text = BB.Text.ToLower
            BN.Text = BN.Text.ToLower
            BM.Text = BM.Text.ToLower

        End If

        'change state of uppercase variable
        If Not boolUpper Then
            boolUpper = True
        Else
            boolUpper = False
        End If

    End Sub

    ''' <summary>
    ''' Like the case toggle, this reads boolCharactornormal before flipping it. When the flag is
    ''' True, the shared keys switch to the System flat style and the flag ends False, so they then
    ''' send shifted symbols such as "!" and "@". When it is False, they switch to Standard style
    ''' and the flag ends True, so they send digits and unshifted punctuation. The flat style is the
    ''' only visible cue of the current mode, because the key captions are left unchanged.
    ''' </summary>
    Private Sub btnCharactor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCharactor.Click
        'change charactor
        If boolCharactornormal Then
            ' The caption names the mode the next press will switch to: while it reads "(to
            ' number)", the keys are about to send special characters.
            btnCharactor.Text = "Toggle Charactor" & vbCrLf & "(to number)"
            BTILDHIGHCOM.FlatStyle = Windows.Forms.FlatStyle.System
            BEXCLAMATION1.FlatStyle = Windows.Forms.FlatStyle.System
            BAT2.FlatStyle = Windows.Forms.FlatStyle.System
            BHASH3.FlatStyle = Windows.Forms.FlatStyle.System
            BDOLL4.FlatStyle = Windows.Forms.FlatStyle.System
            BPERC5.FlatStyle = Windows.Forms.FlatStyle.System
            BUPARROW6.FlatStyle = Windows.Forms.FlatStyle.System
            BAMP7.FlatStyle = Windows.Forms.FlatStyle.System
            BSTAR8.FlatStyle = Windows.Forms.FlatStyle.System
            BBRACKETLEFT9.FlatStyle = Windows.Forms.FlatStyle.System
            BBRACKETRIGHT0.FlatStyle = Windows.Forms.FlatStyle.System
            BBRACKETS1.FlatStyle = Windows.Forms.FlatStyle.System
            BBRACKETS2.FlatStyle = Windows.Forms.FlatStyle.System
            BLINEBACKSLASH.FlatStyle = Windows.Forms.FlatStyle.System
            BCOLONSEMICOLON.FlatStyle = Windows.Forms.FlatStyle.System
            BINVERTEDCOMMERHIPHEN.FlatStyle = Windows.Forms.FlatStyle.System
            BLTCOMMER.FlatStyle = Windows.Forms.FlatStyle.System
            BGTSTOP.FlatStyle = Windows.Forms.FlatStyle.System
            BQUESTIONMARKFORWARDSLASH.FlatStyle = Windows.Forms.FlatStyle.System
            BUNDERLINEDASH.FlatStyle = Windows.Forms.FlatStyle.System
            BPLUSEQUELS.FlatStyle = Windows.Forms.FlatStyle.System

        Else
            ' In this branch the flag is about to become True, so the Standard-styled keys will
            ' send digits and unshifted punctuation, such as "1" and "-".
            btnCharactor.Text = "Toggle Charactor" & vbCrLf & "(to special chars)"
            BTILDHIGHCOM.FlatStyle = Windows.Forms.FlatStyle.Standard
            BEXCLAMATION1.FlatStyle = Windows.Forms.FlatStyle.Standard
            BAT2.FlatStyle = Windows.Forms.FlatStyle.Standard
            BHASH3.FlatStyle = Windows.Forms.FlatStyle.Standard
            BDOLL4.FlatStyle = Windows.Forms.FlatStyle.Standard
            BPERC5.FlatStyle = Windows.Forms.FlatStyle.Standard
            BUPARROW6.FlatStyle = Windows.Forms.FlatStyle.Standard
            BAMP7.FlatStyle = Windows.Forms.FlatStyle.Standard
            BSTAR8.FlatStyle = Windows.Forms.FlatStyle.Standard
            BBRACKETLEFT9.FlatStyle = Windows.Forms.FlatStyle.Standard
            BBRACKETRIGHT0.FlatStyle = Windows.Forms.FlatStyle.Standard
            BBRACKETS1.FlatStyle = Windows.Forms.FlatStyle.Standard
            BBRACKETS2.FlatStyle = Windows.Forms.FlatStyle.Standard
            BLINEBACKSLASH.FlatStyle = Windows.Forms.FlatStyle.Standard
            BCOLONSEMICOLON.FlatStyle = Windows.Forms.FlatStyle.Standard
            BINVERTEDCOMMERHIPHEN.FlatStyle = Windows.Forms.FlatStyle.Standard
            BLTCOMMER.FlatStyle = Windows.Forms.FlatStyle.Standard
            BGTSTOP.FlatStyle = Windows.Forms.FlatStyle.Standard
            BQUESTIONMARKFORWARDSLASH.FlatStyle = Windows.Forms.FlatStyle.Standard
            BUNDERLINEDASH.FlatStyle = Windows.Forms.FlatStyle.Standard
            BPLUSEQUELS.FlatStyle = Windows.Forms.FlatStyle.Standard

        End If

        'change state of Charactornormal variable
        If Not boolCharactornormal Then
            boolCharactornormal = True
        Else
            boolCharactornormal = False
        End If

    End Sub


    ''' <summary>
    ''' Each letter handler sends its own button's current caption rather than a fixed letter, so
    ''' the case of the output follows the last case toggle. For example, after a toggle that
    ''' lowercased the captions, BW sends "w".
    ''' </summary>
    Private Sub BW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BW.Click
        AddKey(BW.Text)
    End Sub

    Private Sub BQ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BQ.Click
        AddKey(BQ.Text)
    End Sub

    Private Sub BE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BE.Click
        AddKey(BE.Text)
    End Sub

    Private Sub BR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BR.Click
        AddKey(BR.Text)
    End Sub

    Private Sub BT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT.Click
        AddKey(BT.Text)
    End Sub

    Private Sub BY_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BY.Click
        AddKey(BY.Text)
    End Sub

    Private Sub BU_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BU.Click
        AddKey(BU.Text)
    End Sub

    Private Sub BI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BI.Click
        AddKey(BI.Text)
    End Sub

    Private Sub BO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BO.Click
        AddKey(BO.Text)
    End Sub

    Private Sub BP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BP.Click
        AddKey(BP.Text)
    End Sub

    Private Sub BA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BA.Click
        AddKey(BA.Text)
    End Sub

    Private Sub BS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BS.Click
        AddKey(BS.Text)
    End Sub

    Private Sub BD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BD.Click
        AddKey(BD.Text)
    End Sub

    Private Sub BF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BF.Click
        AddKey(BF.Text)
    End Sub

    Private Sub BG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BG.Click
        AddKey(BG.Text)
    End Sub

    Private Sub BH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BH.Click
        AddKey(BH.Text)
    End Sub

    Private Sub BJ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BJ.Click
        AddKey(BJ.Text)
    End Sub

    Private Sub BK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BK.Click
        AddKey(BK.Text)
    End Sub

    Private Sub BL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BL.Click
        AddKey(BL.Text)
    End Sub

    Private Sub BZ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BZ.Click
        AddKey(BZ.Text)
    End Sub

    Private Sub BX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BX.Click
        AddKey(BX.Text)
    End Sub

    Private Sub BC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BC.Click
        AddKey(BC.Text)
    End Sub

    Private Sub BV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BV.Click
        AddKey(BV.Text)
    End Sub

    Private Sub BB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BB.Click
        AddKey(BB.Text)
    End Sub

    Private Sub BN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BN.Click
        AddKey(BN.Text)
    End Sub

    Private Sub BM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BM.Click
        AddKey(BM.Text)
    End Sub

    ''' <summary>
    ''' Sends a literal space instead of the button's caption, so the space key's label does not
    ''' affect the output.
    ''' </summary>
    Private Sub BSPACE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSPACE.Click
        AddKey(" ")
    End Sub


    ''' <summary>
    ''' Each key from here to the question-mark key sends one of two fixed strings chosen by
    ''' boolCharactornormal at the moment of the click. When the flag is True, it sends the digit or
    ''' unshifted mark; otherwise it sends the shifted mark, so "`" becomes "~" and "1" becomes "!".
    ''' </summary>
    Private Sub BTILDHIGHCOM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTILDHIGHCOM.Click
        ' The flag is read on every click rather than cached, so a toggle takes effect on the very
        ' next key press without rebuilding the handlers.
        If boolCharactornormal Then
            AddKey("`")
        Else
            AddKey("~")
        End If
    End Sub

    Private Sub BEXCLAMATION1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BEXCLAMATION1.Click
        If boolCharactornormal Then
            AddKey("1")
        Else
            AddKey("!")
        End If
    End Sub

    Private Sub BAT2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BAT2.Click
        If boolCharactornormal Then
            AddKey("2")
        Else
            AddKey("@")
        End If
    End Sub

    Private Sub BHASH3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BHASH3.Click
        If boolCharactornormal Then
            AddKey("3")
        Else
            AddKey("#")
        End If
    End Sub

    Private Sub BDOLL4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BDOLL4.Click
        If boolCharactornormal Then
            AddKey("4")
        Else
            AddKey("$")
        End If
    End Sub

    Private Sub BPERC5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BPERC5.Click
        If boolCharactornormal Then
            AddKey("5")
        Else
            AddKey("%")
        End If
    End Sub

    Private Sub BUPARROW6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BUPARROW6.Click
        If boolCharactornormal Then
            AddKey("6")
        Else
            AddKey("^")
        End If
    End Sub

    Private Sub BAMP7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BAMP7.Click
        If boolCharactornormal Then
            AddKey("7")
        Else
            AddKey("&")
        End If

    End Sub

    Private Sub BSTAR8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSTAR8.Click
        If boolCharactornormal Then
            AddKey("8")
        Else
            AddKey("*")
        End If

    End Sub

    Private Sub BBRACKETLEFT9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BBRACKETLEFT9.Click
        If boolCharactornormal Then
            AddKey("9")
        Else
            AddKey("(")
        End If

    End Sub

    Private Sub BBRACKETRIGHT0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BBRACKETRIGHT0.Click
        If boolCharactornormal Then
            AddKey("0")
        Else
            AddKey(")")
        End If

    End Sub

    Private Sub BUNDERLINEDASH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BUNDERLINEDASH.Click
        If boolCharactornormal Then
            AddKey("-")
        Else
            AddKey("_")
        End If

    End Sub

    Private Sub BPLUSEQUELS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BPLUSEQUELS.Click
        If boolCharactornormal Then
            AddKey("=")
        Else
            AddKey("+")
        End If

    End Sub

    Private Sub BBRACKETS1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BBRACKETS1.Click
        If boolCharactornormal Then
            AddKey("[")
        Else
            AddKey("{")
        End If

    End Sub

    Private Sub BBRACKETS2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BBRACKETS2.Click
        If boolCharactornormal Then
            AddKey("]")
        Else
            AddKey("}")
        End If

    End Sub

    Private Sub BLINEBACKSLASH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BLINEBACKSLASH.Click
        If boolCharactornormal Then
            AddKey("\")
        Else
            AddKey("|")
        End If

    End Sub

    Private Sub BCOLONSEMICOLON_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BCOLONSEMICOLON.Click
        If boolCharactornormal Then
            AddKey(";")
        Else
            AddKey(":")
        End If

    End Sub

    Private Sub BINVERTEDCOMMERHIPHEN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BINVERTEDCOMMERHIPHEN.Click
        If boolCharactornormal Then
            AddKey("'")
        Else
            ' The four quote marks are VB's escape for a string holding one double-quote
            ' character. This key therefore sends a single double quote when the flag is False,
            ' and a single apostrophe otherwise.
            AddKey("""")
        End If

    End Sub
    Private Sub BLTCOMMER_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BLTCOMMER.Click
        If boolCharactornormal Then
            AddKey(",")
        Else
            AddKey("<")
        End If

    End Sub

    Private Sub BGTSTOP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BGTSTOP.Click
        If boolCharactornormal Then
            AddKey(".")
        Else
            AddKey(">")
        End If

    End Sub
    Private Sub BQUESTIONMARKFORWARDSLASH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BQUESTIONMARKFORWARDSLASH.Click
        If boolCharactornormal Then
            AddKey("/")
        Else
            AddKey("?")
        End If

    End Sub

    ''' <summary>
    ''' The non-character keys from here on send fixed multi-letter names such as "ESCAPE" and
    ''' "TAB". AddKey receives these through the same string parameter as the typed characters.
    ''' </summary>
    Private Sub BESC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BESC.Click
        AddKey("ESCAPE")
    End Sub

    Private Sub BTAB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTAB.Click
        AddKey("TAB")
    End Sub

    Private Sub BBACKSPACE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BBACKSPACE.Click
        AddKey("BACKSPACE")
    End Sub

    Private Sub BENTER_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BENTER.Click
        AddKey("ENTER")
    End Sub

    Private Sub BCAPSLOCK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BCAPSLOCK.Click
        AddKey("CAPSLOCK")
    End Sub

    ''' <summary>
    ''' Both Shift keys send "+", the same string BPLUSEQUELS sends in special-character mode, so
    ''' the two presses cannot be told apart by the string alone.
    ''' </summary>
    Private Sub BSHIFT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSHIFT.Click
        AddKey("+")
    End Sub

    ''' <summary>
    ''' Both Ctrl keys send "^", which is also what BUPARROW6 sends in special-character mode.
    ''' </summary>
    Private Sub BCTRL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BCTRL.Click
        AddKey("^")
    End Sub

    ''' <summary>
    ''' Both Alt and AltGr send "%", the same string BPERC5 sends in special-character mode, so
    ''' AltGr produces nothing different from Alt here.
    ''' </summary>
    Private Sub BALT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BALT.Click
        AddKey("%")
    End Sub

    Private Sub BSHIFTRIGHT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSHIFTRIGHT.Click
        AddKey("+")
    End Sub

    Private Sub BALTGR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BALTGR.Click
        AddKey("%")
    End Sub

    Private Sub BCTRL2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BCTRL2.Click
        AddKey("^")
    End Sub

    Private Sub BPRINTSCR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BPRINTSCR.Click
        AddKey("PRTSC")
    End Sub

    ''' <summary>
    ''' The four arrow keys send their button captions, so changing an arrow button's Text in the
    ''' designer changes the string passed to AddKey. The page keys below send fixed names instead.
    ''' </summary>
    Private Sub BUP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BUP.Click
        AddKey(BUP.Text)
    End Sub

    Private Sub BLEFT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BLEFT.Click
        AddKey(BLEFT.Text)
    End Sub

    Private Sub BDOWN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BDOWN.Click
        AddKey(BDOWN.Text)
    End Sub

    Private Sub BRIGHT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BRIGHT.Click
        AddKey(BRIGHT.Text)
    End Sub

    ''' <summary>
    ''' Sends "PGUP" and, in the handler that follows, "PGDN" as fixed names, independent of either
    ''' toggle.
    ''' </summary>
    Private Sub BPGUP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BPGUP.Click
        AddKey("PGUP")
    End Sub

    Private Sub PGDN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PGDN.Click
        AddKey("PGDN")
    End Sub
End Class
