<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Keyboard
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Keyboard))
        Me.GBKeyB = New System.Windows.Forms.GroupBox
        Me.BCTRL2 = New System.Windows.Forms.Button
        Me.BSHIFTRIGHT = New System.Windows.Forms.Button
        Me.BWIN2 = New System.Windows.Forms.Button
        Me.BENTER = New System.Windows.Forms.Button
        Me.BALTGR = New System.Windows.Forms.Button
        Me.BBACKSPACE = New System.Windows.Forms.Button
        Me.BSPACE = New System.Windows.Forms.Button
        Me.BBRACKETS1 = New System.Windows.Forms.Button
        Me.BALT = New System.Windows.Forms.Button
        Me.BBRACKETS2 = New System.Windows.Forms.Button
        Me.BWIN = New System.Windows.Forms.Button
        Me.BLINEBACKSLASH = New System.Windows.Forms.Button
        Me.BCTRL = New System.Windows.Forms.Button
        Me.BCOLONSEMICOLON = New System.Windows.Forms.Button
        Me.BM = New System.Windows.Forms.Button
        Me.BINVERTEDCOMMERHIPHEN = New System.Windows.Forms.Button
        Me.BN = New System.Windows.Forms.Button
        Me.BLTCOMMER = New System.Windows.Forms.Button
        Me.BB = New System.Windows.Forms.Button
        Me.BGTSTOP = New System.Windows.Forms.Button
        Me.BV = New System.Windows.Forms.Button
        Me.BQUESTIONMARKFORWARDSLASH = New System.Windows.Forms.Button
        Me.BC = New System.Windows.Forms.Button
        Me.BTILDHIGHCOM = New System.Windows.Forms.Button
        Me.BX = New System.Windows.Forms.Button
        Me.BEXCLAMATION1 = New System.Windows.Forms.Button
        Me.BZ = New System.Windows.Forms.Button
        Me.BAT2 = New System.Windows.Forms.Button
        Me.BSHIFT = New System.Windows.Forms.Button
        Me.BHASH3 = New System.Windows.Forms.Button
        Me.BL = New System.Windows.Forms.Button
        Me.BDOLL4 = New System.Windows.Forms.Button
        Me.BK = New System.Windows.Forms.Button
        Me.BPERC5 = New System.Windows.Forms.Button
        Me.BJ = New System.Windows.Forms.Button
        Me.BUPARROW6 = New System.Windows.Forms.Button
        Me.BH = New System.Windows.Forms.Button
        Me.BAMP7 = New System.Windows.Forms.Button
        Me.BG = New System.Windows.Forms.Button
        Me.BSTAR8 = New System.Windows.Forms.Button
        Me.BF = New System.Windows.Forms.Button
        Me.BBRACKETLEFT9 = New System.Windows.Forms.Button
        Me.BD = New System.Windows.Forms.Button
        Me.BBRACKETRIGHT0 = New System.Windows.Forms.Button
        Me.BS = New System.Windows.Forms.Button
        Me.BUNDERLINEDASH = New System.Windows.Forms.Button
        Me.BA = New System.Windows.Forms.Button
        Me.BPLUSEQUELS = New System.Windows.Forms.Button
        Me.BCAPSLOCK = New System.Windows.Forms.Button
        Me.BTAB = New System.Windows.Forms.Button
        Me.BP = New System.Windows.Forms.Button
        Me.BO = New System.Windows.Forms.Button
        Me.BI = New System.Windows.Forms.Button
        Me.BLEFT = New System.Windows.Forms.Button
        Me.BU = New System.Windows.Forms.Button
        Me.BUP = New System.Windows.Forms.Button
        Me.BY = New System.Windows.Forms.Button
        Me.BRIGHT = New System.Windows.Forms.Button
        Me.BT = New System.Windows.Forms.Button
        Me.BDOWN = New System.Windows.Forms.Button
        Me.BR = New System.Windows.Forms.Button
        Me.BE = New System.Windows.Forms.Button
        Me.BW = New System.Windows.Forms.Button
        Me.BPRINTSCR = New System.Windows.Forms.Button
        Me.BQ = New System.Windows.Forms.Button
        Me.btnCharactor = New System.Windows.Forms.Button
        Me.btnCase = New System.Windows.Forms.Button
        Me.BPGUP = New System.Windows.Forms.Button
        Me.BESC = New System.Windows.Forms.Button
        Me.PGDN = New System.Windows.Forms.Button
        Me.GBKeyB.SuspendLayout()
        Me.SuspendLayout()
        '
        'GBKeyB
        '
        Me.GBKeyB.Controls.Add(Me.PGDN)
        Me.GBKeyB.Controls.Add(Me.BESC)
        Me.GBKeyB.Controls.Add(Me.BPGUP)
        Me.GBKeyB.Controls.Add(Me.btnCase)
        Me.GBKeyB.Controls.Add(Me.btnCharactor)
        Me.GBKeyB.Controls.Add(Me.BQ)
        Me.GBKeyB.Controls.Add(Me.BPRINTSCR)
        Me.GBKeyB.Controls.Add(Me.BW)
        Me.GBKeyB.Controls.Add(Me.BE)
        Me.GBKeyB.Controls.Add(Me.BR)
        Me.GBKeyB.Controls.Add(Me.BDOWN)
        Me.GBKeyB.Controls.Add(Me.BT)
        Me.GBKeyB.Controls.Add(Me.BRIGHT)
        Me.GBKeyB.Controls.Add(Me.BY)
        Me.GBKeyB.Controls.Add(Me.BUP)
        Me.GBKeyB.Controls.Add(Me.BU)
        Me.GBKeyB.Controls.Add(Me.BLEFT)
        Me.GBKeyB.Controls.Add(Me.BI)
        Me.GBKeyB.Controls.Add(Me.BO)
        Me.GBKeyB.Controls.Add(Me.BP)
        Me.GBKeyB.Controls.Add(Me.BTAB)
        Me.GBKeyB.Controls.Add(Me.BCAPSLOCK)
        Me.GBKeyB.Controls.Add(Me.BPLUSEQUELS)
        Me.GBKeyB.Controls.Add(Me.BA)
        Me.GBKeyB.Controls.Add(Me.BUNDERLINEDASH)
        Me.GBKeyB.Controls.Add(Me.BS)
        Me.GBKeyB.Controls.Add(Me.BBRACKETRIGHT0)
        Me.GBKeyB.Controls.Add(Me.BD)
        Me.GBKeyB.Controls.Add(Me.BBRACKETLEFT9)
        Me.GBKeyB.Controls.Add(Me.BF)
        Me.GBKeyB.Controls.Add(Me.BSTAR8)
        Me.GBKeyB.Controls.Add(Me.BG)
        Me.GBKeyB.Controls.Add(Me.BAMP7)
        Me.GBKeyB.Controls.Add(Me.BH)
        Me.GBKeyB.Controls.Add(Me.BUPARROW6)
        Me.GBKeyB.Controls.Add(Me.BJ)
        Me.GBKeyB.Controls.Add(Me.BPERC5)
        Me.GBKeyB.Controls.Add(Me.BK)
        Me.GBKeyB.Controls.Add(Me.BDOLL4)
        Me.GBKeyB.Controls.Add(Me.BL)
        Me.GBKeyB.Controls.Add(Me.BHASH3)
        Me.GBKeyB.Controls.Add(Me.BSHIFT)
        Me.GBKeyB.Controls.Add(Me.BAT2)
        Me.GBKeyB.Controls.Add(Me.BZ)
        Me.GBKeyB.Controls.Add(Me.BEXCLAMATION1)
        Me.GBKeyB.Controls.Add(Me.BX)
        Me.GBKeyB.Controls.Add(Me.BTILDHIGHCOM)
        Me.GBKeyB.Controls.Add(Me.BC)
        Me.GBKeyB.Controls.Add(Me.BQUESTIONMARKFORWARDSLASH)
        Me.GBKeyB.Controls.Add(Me.BV)
        Me.GBKeyB.Controls.Add(Me.BGTSTOP)
        Me.GBKeyB.Controls.Add(Me.BB)
        Me.GBKeyB.Controls.Add(Me.BLTCOMMER)
        Me.GBKeyB.Controls.Add(Me.BN)
        Me.GBKeyB.Controls.Add(Me.BINVERTEDCOMMERHIPHEN)
        Me.GBKeyB.Controls.Add(Me.BM)
        Me.GBKeyB.Controls.Add(Me.BCOLONSEMICOLON)
        Me.GBKeyB.Controls.Add(Me.BCTRL)
        Me.GBKeyB.Controls.Add(Me.BLINEBACKSLASH)
        Me.GBKeyB.Controls.Add(Me.BWIN)
        Me.GBKeyB.Controls.Add(Me.BBRACKETS2)
        Me.GBKeyB.Controls.Add(Me.BALT)
        Me.GBKeyB.Controls.Add(Me.BBRACKETS1)
        Me.GBKeyB.Controls.Add(Me.BSPACE)
        Me.GBKeyB.Controls.Add(Me.BBACKSPACE)
        Me.GBKeyB.Controls.Add(Me.BALTGR)
        Me.GBKeyB.Controls.Add(Me.BENTER)
        Me.GBKeyB.Controls.Add(Me.BWIN2)
        Me.GBKeyB.Controls.Add(Me.BSHIFTRIGHT)
        Me.GBKeyB.Controls.Add(Me.BCTRL2)
        Me.GBKeyB.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GBKeyB.Location = New System.Drawing.Point(0, 0)
        Me.GBKeyB.Name = "GBKeyB"
        Me.GBKeyB.Size = New System.Drawing.Size(788, 268)
        Me.GBKeyB.TabIndex = 0
        Me.GBKeyB.TabStop = False
        '
        'BCTRL2
        '
        Me.BCTRL2.BackColor = System.Drawing.SystemColors.Control
        Me.BCTRL2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BCTRL2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BCTRL2.Location = New System.Drawing.Point(542, 223)
        Me.BCTRL2.Name = "BCTRL2"
        Me.BCTRL2.Size = New System.Drawing.Size(93, 36)
        Me.BCTRL2.TabIndex = 42
        Me.BCTRL2.Text = "CTRL"
        Me.BCTRL2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.BCTRL2.UseVisualStyleBackColor = False
        '
        'BSHIFTRIGHT
        '
        Me.BSHIFTRIGHT.BackColor = System.Drawing.SystemColors.Control
        Me.BSHIFTRIGHT.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BSHIFTRIGHT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BSHIFTRIGHT.Location = New System.Drawing.Point(522, 181)
        Me.BSHIFTRIGHT.Name = "BSHIFTRIGHT"
        Me.BSHIFTRIGHT.Size = New System.Drawing.Size(113, 36)
        Me.BSHIFTRIGHT.TabIndex = 43
        Me.BSHIFTRIGHT.Text = "SHIFT"
        Me.BSHIFTRIGHT.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.BSHIFTRIGHT.UseVisualStyleBackColor = False
        '
        'BWIN2
        '
        Me.BWIN2.BackColor = System.Drawing.SystemColors.Control
        Me.BWIN2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BWIN2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BWIN2.Location = New System.Drawing.Point(500, 223)
        Me.BWIN2.Name = "BWIN2"
        Me.BWIN2.Size = New System.Drawing.Size(36, 36)
        Me.BWIN2.TabIndex = 40
        Me.BWIN2.Text = "win"
        Me.BWIN2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.BWIN2.UseVisualStyleBackColor = False
        '
        'BENTER
        '
        Me.BENTER.BackColor = System.Drawing.SystemColors.Control
        Me.BENTER.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BENTER.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BENTER.Location = New System.Drawing.Point(548, 139)
        Me.BENTER.Name = "BENTER"
        Me.BENTER.Size = New System.Drawing.Size(87, 36)
        Me.BENTER.TabIndex = 44
        Me.BENTER.Text = "ENTER"
        Me.BENTER.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.BENTER.UseVisualStyleBackColor = False
        '
        'BALTGR
        '
        Me.BALTGR.BackColor = System.Drawing.SystemColors.Control
        Me.BALTGR.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BALTGR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BALTGR.Location = New System.Drawing.Point(441, 223)
        Me.BALTGR.Name = "BALTGR"
        Me.BALTGR.Size = New System.Drawing.Size(53, 36)
        Me.BALTGR.TabIndex = 39
        Me.BALTGR.Text = "ALT GR"
        Me.BALTGR.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.BALTGR.UseVisualStyleBackColor = False
        '
        'BBACKSPACE
        '
        Me.BBACKSPACE.BackColor = System.Drawing.SystemColors.Control
        Me.BBACKSPACE.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BBACKSPACE.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BBACKSPACE.Location = New System.Drawing.Point(565, 54)
        Me.BBACKSPACE.Name = "BBACKSPACE"
        Me.BBACKSPACE.Size = New System.Drawing.Size(70, 36)
        Me.BBACKSPACE.TabIndex = 45
        Me.BBACKSPACE.Text = "BACKSPACE"
        Me.BBACKSPACE.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.BBACKSPACE.UseVisualStyleBackColor = False
        '
        'BSPACE
        '
        Me.BSPACE.BackColor = System.Drawing.SystemColors.Control
        Me.BSPACE.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BSPACE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BSPACE.Location = New System.Drawing.Point(168, 223)
        Me.BSPACE.Name = "BSPACE"
        Me.BSPACE.Size = New System.Drawing.Size(267, 36)
        Me.BSPACE.TabIndex = 38
        Me.BSPACE.Text = "SPACE"
        Me.BSPACE.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.BSPACE.UseVisualStyleBackColor = False
        '
        'BBRACKETS1
        '
        Me.BBRACKETS1.BackColor = System.Drawing.SystemColors.Control
        Me.BBRACKETS1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BBRACKETS1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BBRACKETS1.Location = New System.Drawing.Point(496, 97)
        Me.BBRACKETS1.Name = "BBRACKETS1"
        Me.BBRACKETS1.Size = New System.Drawing.Size(37, 36)
        Me.BBRACKETS1.TabIndex = 46
        Me.BBRACKETS1.Text = "{" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.BBRACKETS1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.BBRACKETS1.UseVisualStyleBackColor = False
        '
        'BALT
        '
        Me.BALT.BackColor = System.Drawing.SystemColors.Control
        Me.BALT.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BALT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BALT.Location = New System.Drawing.Point(109, 223)
        Me.BALT.Name = "BALT"
        Me.BALT.Size = New System.Drawing.Size(53, 36)
        Me.BALT.TabIndex = 37
        Me.BALT.Text = "ALT"
        Me.BALT.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.BALT.UseVisualStyleBackColor = False
        '
        'BBRACKETS2
        '
        Me.BBRACKETS2.BackColor = System.Drawing.SystemColors.Control
        Me.BBRACKETS2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BBRACKETS2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BBRACKETS2.Location = New System.Drawing.Point(539, 97)
        Me.BBRACKETS2.Name = "BBRACKETS2"
        Me.BBRACKETS2.Size = New System.Drawing.Size(37, 36)
        Me.BBRACKETS2.TabIndex = 47
        Me.BBRACKETS2.Text = "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "]" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.BBRACKETS2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.BBRACKETS2.UseVisualStyleBackColor = False
        '
        'BWIN
        '
        Me.BWIN.BackColor = System.Drawing.SystemColors.Control
        Me.BWIN.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BWIN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BWIN.Location = New System.Drawing.Point(67, 223)
        Me.BWIN.Name = "BWIN"
        Me.BWIN.Size = New System.Drawing.Size(36, 36)
        Me.BWIN.TabIndex = 36
        Me.BWIN.Text = "win"
        Me.BWIN.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.BWIN.UseVisualStyleBackColor = False
        '
        'BLINEBACKSLASH
        '
        Me.BLINEBACKSLASH.BackColor = System.Drawing.SystemColors.Control
        Me.BLINEBACKSLASH.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BLINEBACKSLASH.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BLINEBACKSLASH.Location = New System.Drawing.Point(582, 97)
        Me.BLINEBACKSLASH.Name = "BLINEBACKSLASH"
        Me.BLINEBACKSLASH.Size = New System.Drawing.Size(53, 36)
        Me.BLINEBACKSLASH.TabIndex = 48
        Me.BLINEBACKSLASH.Text = "|" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.BLINEBACKSLASH.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.BLINEBACKSLASH.UseVisualStyleBackColor = False
        '
        'BCTRL
        '
        Me.BCTRL.BackColor = System.Drawing.SystemColors.Control
        Me.BCTRL.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BCTRL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BCTRL.Location = New System.Drawing.Point(6, 223)
        Me.BCTRL.Name = "BCTRL"
        Me.BCTRL.Size = New System.Drawing.Size(53, 36)
        Me.BCTRL.TabIndex = 35
        Me.BCTRL.Text = "CTRL"
        Me.BCTRL.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.BCTRL.UseVisualStyleBackColor = False
        '
        'BCOLONSEMICOLON
        '
        Me.BCOLONSEMICOLON.BackColor = System.Drawing.SystemColors.Control
        Me.BCOLONSEMICOLON.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BCOLONSEMICOLON.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BCOLONSEMICOLON.Location = New System.Drawing.Point(462, 139)
        Me.BCOLONSEMICOLON.Name = "BCOLONSEMICOLON"
        Me.BCOLONSEMICOLON.Size = New System.Drawing.Size(37, 36)
        Me.BCOLONSEMICOLON.TabIndex = 49
        Me.BCOLONSEMICOLON.Text = ":" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & ";"
        Me.BCOLONSEMICOLON.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.BCOLONSEMICOLON.UseVisualStyleBackColor = False
        '
        'BM
        '
        Me.BM.BackColor = System.Drawing.SystemColors.Control
        Me.BM.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BM.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BM.Location = New System.Drawing.Point(350, 181)
        Me.BM.Name = "BM"
        Me.BM.Size = New System.Drawing.Size(37, 36)
        Me.BM.TabIndex = 34
        Me.BM.Text = "M"
        Me.BM.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.BM.UseVisualStyleBackColor = False
        '
        'BINVERTEDCOMMERHIPHEN
        '
        Me.BINVERTEDCOMMERHIPHEN.BackColor = System.Drawing.SystemColors.Control
        Me.BINVERTEDCOMMERHIPHEN.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BINVERTEDCOMMERHIPHEN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BINVERTEDCOMMERHIPHEN.Location = New System.Drawing.Point(505, 139)
        Me.BINVERTEDCOMMERHIPHEN.Name = "BINVERTEDCOMMERHIPHEN"
        Me.BINVERTEDCOMMERHIPHEN.Size = New System.Drawing.Size(37, 36)
        Me.BINVERTEDCOMMERHIPHEN.TabIndex = 50
        Me.BINVERTEDCOMMERHIPHEN.Text = """" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "'"
        Me.BINVERTEDCOMMERHIPHEN.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.BINVERTEDCOMMERHIPHEN.UseVisualStyleBackColor = False
        '
        'BN
        '
        Me.BN.BackColor = System.Drawing.SystemColors.Control
        Me.BN.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BN.Location = New System.Drawing.Point(307, 181)
        Me.BN.Name = "BN"
        Me.BN.Size = New System.Drawing.Size(37, 36)
        Me.BN.TabIndex = 33
        Me.BN.Text = "N"
        Me.BN.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.BN.UseVisualStyleBackColor = False
        '
        'BLTCOMMER
        '
        Me.BLTCOMMER.BackColor = System.Drawing.SystemColors.Control
        Me.BLTCOMMER.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BLTCOMMER.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BLTCOMMER.Location = New System.Drawing.Point(393, 181)
        Me.BLTCOMMER.Name = "BLTCOMMER"
        Me.BLTCOMMER.Size = New System.Drawing.Size(37, 36)
        Me.BLTCOMMER.TabIndex = 51
        Me.BLTCOMMER.Text = "<" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.BLTCOMMER.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.BLTCOMMER.UseVisualStyleBackColor = False
        '
        'BB
        '
        Me.BB.BackColor = System.Drawing.SystemColors.Control
        Me.BB.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BB.Location = New System.Drawing.Point(264, 181)
        Me.BB.Name = "BB"
        Me.BB.Size = New System.Drawing.Size(37, 36)
        Me.BB.TabIndex = 32
        Me.BB.Text = "B"
        Me.BB.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.BB.UseVisualStyleBackColor = False
        '
        'BGTSTOP
        '
        Me.BGTSTOP.BackColor = System.Drawing.SystemColors.Control
        Me.BGTSTOP.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BGTSTOP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BGTSTOP.Location = New System.Drawing.Point(436, 181)
        Me.BGTSTOP.Name = "BGTSTOP"
        Me.BGTSTOP.Size = New System.Drawing.Size(37, 36)
        Me.BGTSTOP.TabIndex = 52
        Me.BGTSTOP.Text = ">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.BGTSTOP.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.BGTSTOP.UseVisualStyleBackColor = False
        '
        'BV
        '
        Me.BV.BackColor = System.Drawing.SystemColors.Control
        Me.BV.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BV.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BV.Location = New System.Drawing.Point(221, 181)
        Me.BV.Name = "BV"
        Me.BV.Size = New System.Drawing.Size(37, 36)
        Me.BV.TabIndex = 31
        Me.BV.Text = "V"
        Me.BV.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.BV.UseVisualStyleBackColor = False
        '
        'BQUESTIONMARKFORWARDSLASH
        '
        Me.BQUESTIONMARKFORWARDSLASH.BackColor = System.Drawing.SystemColors.Control
        Me.BQUESTIONMARKFORWARDSLASH.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BQUESTIONMARKFORWARDSLASH.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BQUESTIONMARKFORWARDSLASH.Location = New System.Drawing.Point(479, 181)
        Me.BQUESTIONMARKFORWARDSLASH.Name = "BQUESTIONMARKFORWARDSLASH"
        Me.BQUESTIONMARKFORWARDSLASH.Size = New System.Drawing.Size(37, 36)
        Me.BQUESTIONMARKFORWARDSLASH.TabIndex = 53
        Me.BQUESTIONMARKFORWARDSLASH.Text = "?" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "/"
        Me.BQUESTIONMARKFORWARDSLASH.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.BQUESTIONMARKFORWARDSLASH.UseVisualStyleBackColor = False
        '
        'BC
        '
        Me.BC.BackColor = System.Drawing.SystemColors.Control
        Me.BC.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BC.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BC.Location = New System.Drawing.Point(178, 181)
        Me.BC.Name = "BC"
        Me.BC.Size = New System.Drawing.Size(37, 36)
        Me.BC.TabIndex = 30
        Me.BC.Text = "C"
        Me.BC.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.BC.UseVisualStyleBackColor = False
        '
        'BTILDHIGHCOM
        '
        Me.BTILDHIGHCOM.BackColor = System.Drawing.SystemColors.Control
        Me.BTILDHIGHCOM.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BTILDHIGHCOM.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTILDHIGHCOM.Location = New System.Drawing.Point(6, 54)
        Me.BTILDHIGHCOM.Name = "BTILDHIGHCOM"
        Me.BTILDHIGHCOM.Size = New System.Drawing.Size(37, 36)
        Me.BTILDHIGHCOM.TabIndex = 54
        Me.BTILDHIGHCOM.Text = "~" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "`"
        Me.BTILDHIGHCOM.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.BTILDHIGHCOM.UseVisualStyleBackColor = False
        '
        'BX
        '
        Me.BX.BackColor = System.Drawing.SystemColors.Control
        Me.BX.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BX.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BX.Location = New System.Drawing.Point(135, 181)
        Me.BX.Name = "BX"
        Me.BX.Size = New System.Drawing.Size(37, 36)
        Me.BX.TabIndex = 29
        Me.BX.Text = "X"
        Me.BX.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.BX.UseVisualStyleBackColor = False
        '
        'BEXCLAMATION1
        '
        Me.BEXCLAMATION1.BackColor = System.Drawing.SystemColors.Control
        Me.BEXCLAMATION1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BEXCLAMATION1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BEXCLAMATION1.Location = New System.Drawing.Point(49, 54)
        Me.BEXCLAMATION1.Name = "BEXCLAMATION1"
        Me.BEXCLAMATION1.Size = New System.Drawing.Size(37, 36)
        Me.BEXCLAMATION1.TabIndex = 55
        Me.BEXCLAMATION1.Text = "!" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "1"
        Me.BEXCLAMATION1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.BEXCLAMATION1.UseVisualStyleBackColor = False
        '
        'BZ
        '
        Me.BZ.BackColor = System.Drawing.SystemColors.Control
        Me.BZ.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BZ.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BZ.Location = New System.Drawing.Point(92, 181)
        Me.BZ.Name = "BZ"
        Me.BZ.Size = New System.Drawing.Size(37, 36)
        Me.BZ.TabIndex = 28
        Me.BZ.Text = "Z"
        Me.BZ.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.BZ.UseVisualStyleBackColor = False
        '
        'BAT2
        '
        Me.BAT2.BackColor = System.Drawing.SystemColors.Control
        Me.BAT2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BAT2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BAT2.Location = New System.Drawing.Point(92, 54)
        Me.BAT2.Name = "BAT2"
        Me.BAT2.Size = New System.Drawing.Size(37, 36)
        Me.BAT2.TabIndex = 56
        Me.BAT2.Text = "@" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "2"
        Me.BAT2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.BAT2.UseVisualStyleBackColor = False
        '
        'BSHIFT
        '
        Me.BSHIFT.BackColor = System.Drawing.SystemColors.Control
        Me.BSHIFT.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BSHIFT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BSHIFT.Location = New System.Drawing.Point(6, 181)
        Me.BSHIFT.Name = "BSHIFT"
        Me.BSHIFT.Size = New System.Drawing.Size(80, 36)
        Me.BSHIFT.TabIndex = 27
        Me.BSHIFT.Text = "SHIFT"
        Me.BSHIFT.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.BSHIFT.UseVisualStyleBackColor = False
        '
        'BHASH3
        '
        Me.BHASH3.BackColor = System.Drawing.SystemColors.Control
        Me.BHASH3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BHASH3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BHASH3.Location = New System.Drawing.Point(134, 54)
        Me.BHASH3.Name = "BHASH3"
        Me.BHASH3.Size = New System.Drawing.Size(37, 36)
        Me.BHASH3.TabIndex = 57
        Me.BHASH3.Text = "#" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "3"
        Me.BHASH3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.BHASH3.UseVisualStyleBackColor = False
        '
        'BL
        '
        Me.BL.BackColor = System.Drawing.SystemColors.Control
        Me.BL.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BL.Location = New System.Drawing.Point(419, 139)
        Me.BL.Name = "BL"
        Me.BL.Size = New System.Drawing.Size(37, 36)
        Me.BL.TabIndex = 26
        Me.BL.Text = "L"
        Me.BL.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.BL.UseVisualStyleBackColor = False
        '
        'BDOLL4
        '
        Me.BDOLL4.BackColor = System.Drawing.SystemColors.Control
        Me.BDOLL4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BDOLL4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BDOLL4.Location = New System.Drawing.Point(178, 54)
        Me.BDOLL4.Name = "BDOLL4"
        Me.BDOLL4.Size = New System.Drawing.Size(37, 36)
        Me.BDOLL4.TabIndex = 58
        Me.BDOLL4.Text = "$" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "4"
        Me.BDOLL4.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.BDOLL4.UseVisualStyleBackColor = False
        '
        'BK
        '
        Me.BK.BackColor = System.Drawing.SystemColors.Control
        Me.BK.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BK.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BK.Location = New System.Drawing.Point(376, 139)
        Me.BK.Name = "BK"
        Me.BK.Size = New System.Drawing.Size(37, 36)
        Me.BK.TabIndex = 25
        Me.BK.Text = "K"
        Me.BK.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.BK.UseVisualStyleBackColor = False
        '
        'BPERC5
        '
        Me.BPERC5.BackColor = System.Drawing.SystemColors.Control
        Me.BPERC5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BPERC5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BPERC5.Location = New System.Drawing.Point(221, 54)
        Me.BPERC5.Name = "BPERC5"
        Me.BPERC5.Size = New System.Drawing.Size(37, 36)
        Me.BPERC5.TabIndex = 59
        Me.BPERC5.Text = "%" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "5"
        Me.BPERC5.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.BPERC5.UseVisualStyleBackColor = False
        '
        'BJ
        '
        Me.BJ.BackColor = System.Drawing.SystemColors.Control
        Me.BJ.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BJ.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BJ.Location = New System.Drawing.Point(333, 139)
        Me.BJ.Name = "BJ"
        Me.BJ.Size = New System.Drawing.Size(37, 36)
        Me.BJ.TabIndex = 24
        Me.BJ.Text = "J"
        Me.BJ.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.BJ.UseVisualStyleBackColor = False
        '
        'BUPARROW6
        '
        Me.BUPARROW6.BackColor = System.Drawing.SystemColors.Control
        Me.BUPARROW6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BUPARROW6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BUPARROW6.Location = New System.Drawing.Point(264, 54)
        Me.BUPARROW6.Name = "BUPARROW6"
        Me.BUPARROW6.Size = New System.Drawing.Size(37, 36)
        Me.BUPARROW6.TabIndex = 60
        Me.BUPARROW6.Text = "^" & Global.Microsoft.VisualBasic.ChrW(13) & "6"
        Me.BUPARROW6.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.BUPARROW6.UseVisualStyleBackColor = False
        '
        'BH
        '
        Me.BH.BackColor = System.Drawing.SystemColors.Control
        Me.BH.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BH.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BH.Location = New System.Drawing.Point(290, 139)
        Me.BH.Name = "BH"
        Me.BH.Size = New System.Drawing.Size(37, 36)
        Me.BH.TabIndex = 23
        Me.BH.Text = "H"
        Me.BH.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.BH.UseVisualStyleBackColor = False
        '
        'BAMP7
        '
        Me.BAMP7.BackColor = System.Drawing.SystemColors.Control
        Me.BAMP7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BAMP7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BAMP7.Location = New System.Drawing.Point(307, 54)
        Me.BAMP7.Name = "BAMP7"
        Me.BAMP7.Size = New System.Drawing.Size(37, 36)
        Me.BAMP7.TabIndex = 61
        Me.BAMP7.Text = "&&" & Global.Microsoft.VisualBasic.ChrW(13) & "7"
        Me.BAMP7.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.BAMP7.UseVisualStyleBackColor = False
        '
        'BG
        '
        Me.BG.BackColor = System.Drawing.SystemColors.Control
        Me.BG.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BG.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BG.Location = New System.Drawing.Point(247, 139)
        Me.BG.Name = "BG"
        Me.BG.Size = New System.Drawing.Size(37, 36)
        Me.BG.TabIndex = 22
        Me.BG.Text = "G"
        Me.BG.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.BG.UseVisualStyleBackColor = False
        '
        'BSTAR8
        '
        Me.BSTAR8.BackColor = System.Drawing.SystemColors.Control
        Me.BSTAR8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BSTAR8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BSTAR8.Location = New System.Drawing.Point(350, 54)
        Me.BSTAR8.Name = "BSTAR8"
        Me.BSTAR8.Size = New System.Drawing.Size(37, 36)
        Me.BSTAR8.TabIndex = 62
        Me.BSTAR8.Text = "*" & Global.Microsoft.VisualBasic.ChrW(13) & "8"
        Me.BSTAR8.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.BSTAR8.UseVisualStyleBackColor = False
        '
        'BF
        '
        Me.BF.BackColor = System.Drawing.SystemColors.Control
        Me.BF.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BF.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BF.Location = New System.Drawing.Point(204, 139)
        Me.BF.Name = "BF"
        Me.BF.Size = New System.Drawing.Size(37, 36)
        Me.BF.TabIndex = 21
        Me.BF.Text = "F"
        Me.BF.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.BF.UseVisualStyleBackColor = False
        '
        'BBRACKETLEFT9
        '
        Me.BBRACKETLEFT9.BackColor = System.Drawing.SystemColors.Control
        Me.BBRACKETLEFT9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BBRACKETLEFT9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BBRACKETLEFT9.Location = New System.Drawing.Point(393, 54)
        Me.BBRACKETLEFT9.Name = "BBRACKETLEFT9"
        Me.BBRACKETLEFT9.Size = New System.Drawing.Size(37, 36)
        Me.BBRACKETLEFT9.TabIndex = 63
        Me.BBRACKETLEFT9.Text = "(" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "9"
        Me.BBRACKETLEFT9.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.BBRACKETLEFT9.UseVisualStyleBackColor = False
        '
        'BD
        '
        Me.BD.BackColor = System.Drawing.SystemColors.Control
        Me.BD.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BD.Location = New System.Drawing.Point(161, 139)
        Me.BD.Name = "BD"
        Me.BD.Size = New System.Drawing.Size(37, 36)
        Me.BD.TabIndex = 20
        Me.BD.Text = "D"
        Me.BD.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.BD.UseVisualStyleBackColor = False
        '
        'BBRACKETRIGHT0
        '
        Me.BBRACKETRIGHT0.BackColor = System.Drawing.SystemColors.Control
        Me.BBRACKETRIGHT0.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BBRACKETRIGHT0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BBRACKETRIGHT0.Location = New System.Drawing.Point(436, 54)
        Me.BBRACKETRIGHT0.Name = "BBRACKETRIGHT0"
        Me.BBRACKETRIGHT0.Size = New System.Drawing.Size(37, 36)
        Me.BBRACKETRIGHT0.TabIndex = 64
        Me.BBRACKETRIGHT0.Text = ")" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "0"
        Me.BBRACKETRIGHT0.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.BBRACKETRIGHT0.UseVisualStyleBackColor = False
        '
        'BS
        '
        Me.BS.BackColor = System.Drawing.SystemColors.Control
        Me.BS.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BS.Location = New System.Drawing.Point(118, 139)
        Me.BS.Name = "BS"
        Me.BS.Size = New System.Drawing.Size(37, 36)
        Me.BS.TabIndex = 19
        Me.BS.Text = "S"
        Me.BS.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.BS.UseVisualStyleBackColor = False
        '
        'BUNDERLINEDASH
        '
        Me.BUNDERLINEDASH.BackColor = System.Drawing.SystemColors.Control
        Me.BUNDERLINEDASH.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BUNDERLINEDASH.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BUNDERLINEDASH.Location = New System.Drawing.Point(479, 54)
        Me.BUNDERLINEDASH.Name = "BUNDERLINEDASH"
        Me.BUNDERLINEDASH.Size = New System.Drawing.Size(37, 36)
        Me.BUNDERLINEDASH.TabIndex = 65
        Me.BUNDERLINEDASH.Text = "_" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "-"
        Me.BUNDERLINEDASH.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.BUNDERLINEDASH.UseVisualStyleBackColor = False
        '
        'BA
        '
        Me.BA.BackColor = System.Drawing.SystemColors.Control
        Me.BA.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BA.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BA.Location = New System.Drawing.Point(75, 139)
        Me.BA.Name = "BA"
        Me.BA.Size = New System.Drawing.Size(37, 36)
        Me.BA.TabIndex = 18
        Me.BA.Text = "A"
        Me.BA.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.BA.UseVisualStyleBackColor = False
        '
        'BPLUSEQUELS
        '
        Me.BPLUSEQUELS.BackColor = System.Drawing.SystemColors.Control
        Me.BPLUSEQUELS.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BPLUSEQUELS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BPLUSEQUELS.Location = New System.Drawing.Point(522, 54)
        Me.BPLUSEQUELS.Name = "BPLUSEQUELS"
        Me.BPLUSEQUELS.Size = New System.Drawing.Size(37, 36)
        Me.BPLUSEQUELS.TabIndex = 66
        Me.BPLUSEQUELS.Text = "+" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "="
        Me.BPLUSEQUELS.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.BPLUSEQUELS.UseVisualStyleBackColor = False
        '
        'BCAPSLOCK
        '
        Me.BCAPSLOCK.BackColor = System.Drawing.SystemColors.Control
        Me.BCAPSLOCK.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BCAPSLOCK.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BCAPSLOCK.Location = New System.Drawing.Point(6, 139)
        Me.BCAPSLOCK.Name = "BCAPSLOCK"
        Me.BCAPSLOCK.Size = New System.Drawing.Size(63, 36)
        Me.BCAPSLOCK.TabIndex = 17
        Me.BCAPSLOCK.Text = "CAPS LOCK"
        Me.BCAPSLOCK.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.BCAPSLOCK.UseVisualStyleBackColor = False
        '
        'BTAB
        '
        Me.BTAB.BackColor = System.Drawing.SystemColors.Control
        Me.BTAB.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BTAB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTAB.Location = New System.Drawing.Point(6, 97)
        Me.BTAB.Name = "BTAB"
        Me.BTAB.Size = New System.Drawing.Size(54, 36)
        Me.BTAB.TabIndex = 16
        Me.BTAB.Text = "TAB"
        Me.BTAB.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.BTAB.UseVisualStyleBackColor = False
        '
        'BP
        '
        Me.BP.BackColor = System.Drawing.SystemColors.Control
        Me.BP.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BP.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BP.Location = New System.Drawing.Point(453, 97)
        Me.BP.Name = "BP"
        Me.BP.Size = New System.Drawing.Size(37, 36)
        Me.BP.TabIndex = 15
        Me.BP.Text = "P"
        Me.BP.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.BP.UseVisualStyleBackColor = False
        '
        'BO
        '
        Me.BO.BackColor = System.Drawing.SystemColors.Control
        Me.BO.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BO.Location = New System.Drawing.Point(410, 97)
        Me.BO.Name = "BO"
        Me.BO.Size = New System.Drawing.Size(37, 36)
        Me.BO.TabIndex = 14
        Me.BO.Text = "O"
        Me.BO.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.BO.UseVisualStyleBackColor = False
        '
        'BI
        '
        Me.BI.BackColor = System.Drawing.SystemColors.Control
        Me.BI.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BI.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BI.Location = New System.Drawing.Point(367, 97)
        Me.BI.Name = "BI"
        Me.BI.Size = New System.Drawing.Size(37, 36)
        Me.BI.TabIndex = 13
        Me.BI.Text = "I"
        Me.BI.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.BI.UseVisualStyleBackColor = False
        '
        'BLEFT
        '
        Me.BLEFT.BackColor = System.Drawing.SystemColors.Control
        Me.BLEFT.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BLEFT.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BLEFT.Location = New System.Drawing.Point(639, 241)
        Me.BLEFT.Name = "BLEFT"
        Me.BLEFT.Size = New System.Drawing.Size(44, 18)
        Me.BLEFT.TabIndex = 71
        Me.BLEFT.Text = "LEFT"
        Me.BLEFT.UseVisualStyleBackColor = False
        '
        'BU
        '
        Me.BU.BackColor = System.Drawing.SystemColors.Control
        Me.BU.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BU.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BU.Location = New System.Drawing.Point(324, 97)
        Me.BU.Name = "BU"
        Me.BU.Size = New System.Drawing.Size(37, 36)
        Me.BU.TabIndex = 12
        Me.BU.Text = "U"
        Me.BU.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.BU.UseVisualStyleBackColor = False
        '
        'BUP
        '
        Me.BUP.BackColor = System.Drawing.SystemColors.Control
        Me.BUP.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BUP.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BUP.Location = New System.Drawing.Point(689, 217)
        Me.BUP.Name = "BUP"
        Me.BUP.Size = New System.Drawing.Size(44, 18)
        Me.BUP.TabIndex = 72
        Me.BUP.Text = "UP"
        Me.BUP.UseVisualStyleBackColor = False
        '
        'BY
        '
        Me.BY.BackColor = System.Drawing.SystemColors.Control
        Me.BY.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BY.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BY.Location = New System.Drawing.Point(281, 97)
        Me.BY.Name = "BY"
        Me.BY.Size = New System.Drawing.Size(37, 36)
        Me.BY.TabIndex = 11
        Me.BY.Text = "Y"
        Me.BY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.BY.UseVisualStyleBackColor = False
        '
        'BRIGHT
        '
        Me.BRIGHT.BackColor = System.Drawing.SystemColors.Control
        Me.BRIGHT.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BRIGHT.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BRIGHT.Location = New System.Drawing.Point(739, 241)
        Me.BRIGHT.Name = "BRIGHT"
        Me.BRIGHT.Size = New System.Drawing.Size(44, 18)
        Me.BRIGHT.TabIndex = 73
        Me.BRIGHT.Text = "RIGHT"
        Me.BRIGHT.UseVisualStyleBackColor = False
        '
        'BT
        '
        Me.BT.BackColor = System.Drawing.SystemColors.Control
        Me.BT.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BT.Location = New System.Drawing.Point(238, 97)
        Me.BT.Name = "BT"
        Me.BT.Size = New System.Drawing.Size(37, 36)
        Me.BT.TabIndex = 10
        Me.BT.Text = "T"
        Me.BT.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.BT.UseVisualStyleBackColor = False
        '
        'BDOWN
        '
        Me.BDOWN.BackColor = System.Drawing.SystemColors.Control
        Me.BDOWN.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BDOWN.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BDOWN.Location = New System.Drawing.Point(689, 241)
        Me.BDOWN.Name = "BDOWN"
        Me.BDOWN.Size = New System.Drawing.Size(44, 18)
        Me.BDOWN.TabIndex = 74
        Me.BDOWN.Text = "DOWN"
        Me.BDOWN.UseVisualStyleBackColor = False
        '
        'BR
        '
        Me.BR.BackColor = System.Drawing.SystemColors.Control
        Me.BR.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BR.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BR.Location = New System.Drawing.Point(195, 97)
        Me.BR.Name = "BR"
        Me.BR.Size = New System.Drawing.Size(37, 36)
        Me.BR.TabIndex = 9
        Me.BR.Text = "R"
        Me.BR.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.BR.UseVisualStyleBackColor = False
        '
        'BE
        '
        Me.BE.BackColor = System.Drawing.SystemColors.Control
        Me.BE.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BE.Location = New System.Drawing.Point(152, 97)
        Me.BE.Name = "BE"
        Me.BE.Size = New System.Drawing.Size(37, 36)
        Me.BE.TabIndex = 8
        Me.BE.Text = "E"
        Me.BE.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.BE.UseVisualStyleBackColor = False
        '
        'BW
        '
        Me.BW.BackColor = System.Drawing.SystemColors.Control
        Me.BW.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BW.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BW.Location = New System.Drawing.Point(109, 97)
        Me.BW.Name = "BW"
        Me.BW.Size = New System.Drawing.Size(37, 36)
        Me.BW.TabIndex = 7
        Me.BW.Text = "W"
        Me.BW.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.BW.UseVisualStyleBackColor = False
        '
        'BPRINTSCR
        '
        Me.BPRINTSCR.BackColor = System.Drawing.SystemColors.Control
        Me.BPRINTSCR.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BPRINTSCR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BPRINTSCR.Location = New System.Drawing.Point(573, 12)
        Me.BPRINTSCR.Name = "BPRINTSCR"
        Me.BPRINTSCR.Size = New System.Drawing.Size(62, 36)
        Me.BPRINTSCR.TabIndex = 78
        Me.BPRINTSCR.Text = "PrintScr"
        Me.BPRINTSCR.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.BPRINTSCR.UseVisualStyleBackColor = False
        '
        'BQ
        '
        Me.BQ.BackColor = System.Drawing.SystemColors.Control
        Me.BQ.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BQ.Location = New System.Drawing.Point(66, 97)
        Me.BQ.Name = "BQ"
        Me.BQ.Size = New System.Drawing.Size(37, 36)
        Me.BQ.TabIndex = 6
        Me.BQ.Text = "Q"
        Me.BQ.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.BQ.UseVisualStyleBackColor = False
        '
        'btnCharactor
        '
        Me.btnCharactor.BackColor = System.Drawing.SystemColors.ControlLight
        Me.btnCharactor.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnCharactor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCharactor.Location = New System.Drawing.Point(641, 54)
        Me.btnCharactor.Name = "btnCharactor"
        Me.btnCharactor.Size = New System.Drawing.Size(142, 46)
        Me.btnCharactor.TabIndex = 1
        Me.btnCharactor.Text = "Toggle Charactor" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(to special chars)"
        Me.btnCharactor.UseVisualStyleBackColor = False
        '
        'btnCase
        '
        Me.btnCase.BackColor = System.Drawing.SystemColors.ControlLight
        Me.btnCase.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnCase.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCase.Location = New System.Drawing.Point(641, 106)
        Me.btnCase.Name = "btnCase"
        Me.btnCase.Size = New System.Drawing.Size(142, 45)
        Me.btnCase.TabIndex = 0
        Me.btnCase.Text = "Toggle Case" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(to lower case)"
        Me.btnCase.UseVisualStyleBackColor = False
        '
        'BPGUP
        '
        Me.BPGUP.BackColor = System.Drawing.SystemColors.Control
        Me.BPGUP.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BPGUP.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BPGUP.Location = New System.Drawing.Point(639, 217)
        Me.BPGUP.Name = "BPGUP"
        Me.BPGUP.Size = New System.Drawing.Size(44, 18)
        Me.BPGUP.TabIndex = 79
        Me.BPGUP.TabStop = False
        Me.BPGUP.Text = "PG UP"
        Me.BPGUP.UseVisualStyleBackColor = False
        '
        'BESC
        '
        Me.BESC.BackColor = System.Drawing.SystemColors.Control
        Me.BESC.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BESC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BESC.Location = New System.Drawing.Point(6, 12)
        Me.BESC.Name = "BESC"
        Me.BESC.Size = New System.Drawing.Size(37, 36)
        Me.BESC.TabIndex = 70
        Me.BESC.Text = "Esc"
        Me.BESC.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.BESC.UseVisualStyleBackColor = False
        '
        'PGDN
        '
        Me.PGDN.BackColor = System.Drawing.SystemColors.Control
        Me.PGDN.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PGDN.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PGDN.Location = New System.Drawing.Point(739, 217)
        Me.PGDN.Name = "PGDN"
        Me.PGDN.Size = New System.Drawing.Size(44, 18)
        Me.PGDN.TabIndex = 80
        Me.PGDN.TabStop = False
        Me.PGDN.Text = "PG DN"
        Me.PGDN.UseVisualStyleBackColor = False
        '
        'Keyboard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CausesValidation = False
        Me.ClientSize = New System.Drawing.Size(788, 268)
        Me.Controls.Add(Me.GBKeyB)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Keyboard"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Simple File Encryptor - Keyboard Entry"
        Me.GBKeyB.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GBKeyB As System.Windows.Forms.GroupBox
    Friend WithEvents PGDN As System.Windows.Forms.Button
    Friend WithEvents BESC As System.Windows.Forms.Button
    Friend WithEvents BPGUP As System.Windows.Forms.Button
    Friend WithEvents btnCase As System.Windows.Forms.Button
    Friend WithEvents btnCharactor As System.Windows.Forms.Button
    Friend WithEvents BQ As System.Windows.Forms.Button
    Friend WithEvents BPRINTSCR As System.Windows.Forms.Button
    Friend WithEvents BW As System.Windows.Forms.Button
    Friend WithEvents BE As System.Windows.Forms.Button
    Friend WithEvents BR As System.Windows.Forms.Button
    Friend WithEvents BDOWN As System.Windows.Forms.Button
    Friend WithEvents BT As System.Windows.Forms.Button
    Friend WithEvents BRIGHT As System.Windows.Forms.Button
    Friend WithEvents BY As System.Windows.Forms.Button
    Friend WithEvents BUP As System.Windows.Forms.Button
    Friend WithEvents BU As System.Windows.Forms.Button
    Friend WithEvents BLEFT As System.Windows.Forms.Button
    Friend WithEvents BI As System.Windows.Forms.Button
    Friend WithEvents BO As System.Windows.Forms.Button
    Friend WithEvents BP As System.Windows.Forms.Button
    Friend WithEvents BTAB As System.Windows.Forms.Button
    Friend WithEvents BCAPSLOCK As System.Windows.Forms.Button
    Friend WithEvents BPLUSEQUELS As System.Windows.Forms.Button
    Friend WithEvents BA As System.Windows.Forms.Button
    Friend WithEvents BUNDERLINEDASH As System.Windows.Forms.Button
    Friend WithEvents BS As System.Windows.Forms.Button
    Friend WithEvents BBRACKETRIGHT0 As System.Windows.Forms.Button
    Friend WithEvents BD As System.Windows.Forms.Button
    Friend WithEvents BBRACKETLEFT9 As System.Windows.Forms.Button
    Friend WithEvents BF As System.Windows.Forms.Button
    Friend WithEvents BSTAR8 As System.Windows.Forms.Button
    Friend WithEvents BG As System.Windows.Forms.Button
    Friend WithEvents BAMP7 As System.Windows.Forms.Button
    Friend WithEvents BH As System.Windows.Forms.Button
    Friend WithEvents BUPARROW6 As System.Windows.Forms.Button
    Friend WithEvents BJ As System.Windows.Forms.Button
    Friend WithEvents BPERC5 As System.Windows.Forms.Button
    Friend WithEvents BK As System.Windows.Forms.Button
    Friend WithEvents BDOLL4 As System.Windows.Forms.Button
    Friend WithEvents BL As System.Windows.Forms.Button
    Friend WithEvents BHASH3 As System.Windows.Forms.Button
    Friend WithEvents BSHIFT As System.Windows.Forms.Button
    Friend WithEvents BAT2 As System.Windows.Forms.Button
    Friend WithEvents BZ As System.Windows.Forms.Button
    Friend WithEvents BEXCLAMATION1 As System.Windows.Forms.Button
    Friend WithEvents BX As System.Windows.Forms.Button
    Friend WithEvents BTILDHIGHCOM As System.Windows.Forms.Button
    Friend WithEvents BC As System.Windows.Forms.Button
    Friend WithEvents BQUESTIONMARKFORWARDSLASH As System.Windows.Forms.Button
    Friend WithEvents BV As System.Windows.Forms.Button
    Friend WithEvents BGTSTOP As System.Windows.Forms.Button
    Friend WithEvents BB As System.Windows.Forms.Button
    Friend WithEvents BLTCOMMER As System.Windows.Forms.Button
    Friend WithEvents BN As System.Windows.Forms.Button
    Friend WithEvents BINVERTEDCOMMERHIPHEN As System.Windows.Forms.Button
    Friend WithEvents BM As System.Windows.Forms.Button
    Friend WithEvents BCOLONSEMICOLON As System.Windows.Forms.Button
    Friend WithEvents BCTRL As System.Windows.Forms.Button
    Friend WithEvents BLINEBACKSLASH As System.Windows.Forms.Button
    Friend WithEvents BWIN As System.Windows.Forms.Button
    Friend WithEvents BBRACKETS2 As System.Windows.Forms.Button
    Friend WithEvents BALT As System.Windows.Forms.Button
    Friend WithEvents BBRACKETS1 As System.Windows.Forms.Button
    Friend WithEvents BSPACE As System.Windows.Forms.Button
    Friend WithEvents BBACKSPACE As System.Windows.Forms.Button
    Friend WithEvents BALTGR As System.Windows.Forms.Button
    Friend WithEvents BENTER As System.Windows.Forms.Button
    Friend WithEvents BWIN2 As System.Windows.Forms.Button
    Friend WithEvents BSHIFTRIGHT As System.Windows.Forms.Button
    Friend WithEvents BCTRL2 As System.Windows.Forms.Button
End Class
