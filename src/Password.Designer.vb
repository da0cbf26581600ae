<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Password
    Inherits System.Windows.Forms.Form

    Friend WithEvents LogoPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents lblPass1 As System.Windows.Forms.Label
    Friend WithEvents lblPassAgain As System.Windows.Forms.Label
    Friend WithEvents txtPassword1 As System.Windows.Forms.TextBox
    Friend WithEvents txtPassword2 As System.Windows.Forms.TextBox
    Private components As System.ComponentModel.IContainer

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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Password))
        Me.lblPass1 = New System.Windows.Forms.Label()
        Me.lblPassAgain = New System.Windows.Forms.Label()
        Me.txtPassword1 = New System.Windows.Forms.TextBox()
        Me.txtPassword2 = New System.Windows.Forms.TextBox()
        Me.lblErrDetail = New System.Windows.Forms.Label()
        Me.lblStar6 = New System.Windows.Forms.Label()
        Me.lblStar5 = New System.Windows.Forms.Label()
        Me.GBMain = New System.Windows.Forms.GroupBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.OK = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Cancel = New System.Windows.Forms.Button()
        Me.GBTOP = New System.Windows.Forms.GroupBox()
        Me.btnKeyboard = New System.Windows.Forms.Button()
        Me.LogoPictureBox = New System.Windows.Forms.PictureBox()
        Me.TimerMainHide = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GBMain.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.GBTOP.SuspendLayout()
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblPass1
        '
        Me.lblPass1.Location = New System.Drawing.Point(161, 24)
        Me.lblPass1.Name = "lblPass1"
        Me.lblPass1.Size = New System.Drawing.Size(309, 23)
        Me.lblPass1.TabIndex = 0
        Me.lblPass1.Text = "&Password"
        Me.lblPass1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPassAgain
        '
        Me.lblPassAgain.Location = New System.Drawing.Point(161, 81)
        Me.lblPassAgain.Name = "lblPassAgain"
        Me.lblPassAgain.Size = New System.Drawing.Size(309, 23)
        Me.lblPassAgain.TabIndex = 2
        Me.lblPassAgain.Text = "Password &again"
        Me.lblPassAgain.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPassword1
        '
        Me.txtPassword1.Location = New System.Drawing.Point(163, 49)
        Me.txtPassword1.Name = "txtPassword1"
        Me.txtPassword1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword1.Size = New System.Drawing.Size(397, 20)
        Me.txtPassword1.TabIndex = 1
        '
        'txtPassword2
        '
        Me.txtPassword2.Location = New System.Drawing.Point(163, 107)
        Me.txtPassword2.Name = "txtPassword2"
        Me.txtPassword2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword2.Size = New System.Drawing.Size(397, 20)
        Me.txtPassword2.TabIndex = 3
        '
        'lblErrDetail
        '
        Me.lblErrDetail.AutoSize = True
        Me.lblErrDetail.ForeColor = System.Drawing.Color.Red
        Me.lblErrDetail.Location = New System.Drawing.Point(6, 16)
        Me.lblErrDetail.Name = "lblErrDetail"
        Me.lblErrDetail.Size = New System.Drawing.Size(57, 13)
        Me.lblErrDetail.TabIndex = 20
        Me.lblErrDetail.Text = "lblErrDetail"
        '
        'lblStar6
        '
        Me.lblStar6.AutoSize = True
        Me.lblStar6.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStar6.ForeColor = System.Drawing.Color.Red
        Me.lblStar6.Location = New System.Drawing.Point(566, 107)
        Me.lblStar6.Name = "lblStar6"
        Me.lblStar6.Size = New System.Drawing.Size(17, 24)
        Me.lblStar6.TabIndex = 22
        Me.lblStar6.Text = "*"
        Me.lblStar6.Visible = False
        '
        'lblStar5
        '
        Me.lblStar5.AutoSize = True
        Me.lblStar5.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStar5.ForeColor = System.Drawing.Color.Red
        Me.lblStar5.Location = New System.Drawing.Point(566, 49)
        Me.lblStar5.Name = "lblStar5"
        Me.lblStar5.Size = New System.Drawing.Size(17, 24)
        Me.lblStar5.TabIndex = 21
        Me.lblStar5.Text = "*"
        Me.lblStar5.Visible = False
        '
        'GBMain
        '
        Me.GBMain.Controls.Add(Me.GroupBox1)
        Me.GBMain.Controls.Add(Me.GBTOP)
        Me.GBMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GBMain.Location = New System.Drawing.Point(0, 0)
        Me.GBMain.Name = "GBMain"
        Me.GBMain.Size = New System.Drawing.Size(591, 210)
        Me.GBMain.TabIndex = 23
        Me.GBMain.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.AutoSize = True
        Me.GroupBox1.Controls.Add(Me.lblErrDetail)
        Me.GroupBox1.Controls.Add(Me.Panel1)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(3, 160)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(585, 47)
        Me.GroupBox1.TabIndex = 21
        Me.GroupBox1.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel5)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel1.Location = New System.Drawing.Point(382, 16)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(200, 28)
        Me.Panel1.TabIndex = 0
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Panel3)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(100, 28)
        Me.Panel5.TabIndex = 7
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.OK)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 1)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(100, 27)
        Me.Panel3.TabIndex = 6
        '
        'OK
        '
        Me.OK.Dock = System.Windows.Forms.DockStyle.Fill
        Me.OK.Location = New System.Drawing.Point(0, 0)
        Me.OK.Name = "OK"
        Me.OK.Size = New System.Drawing.Size(100, 27)
        Me.OK.TabIndex = 4
        Me.OK.Text = "&OK"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Panel4)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel2.Location = New System.Drawing.Point(100, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(100, 28)
        Me.Panel2.TabIndex = 0
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Cancel)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(0, 1)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(100, 27)
        Me.Panel4.TabIndex = 7
        '
        'Cancel
        '
        Me.Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Cancel.Location = New System.Drawing.Point(0, 0)
        Me.Cancel.Name = "Cancel"
        Me.Cancel.Size = New System.Drawing.Size(100, 27)
        Me.Cancel.TabIndex = 5
        Me.Cancel.Text = "&Cancel"
        '
        'GBTOP
        '
        Me.GBTOP.Controls.Add(Me.btnKeyboard)
        Me.GBTOP.Controls.Add(Me.txtPassword2)
        Me.GBTOP.Controls.Add(Me.txtPassword1)
        Me.GBTOP.Controls.Add(Me.LogoPictureBox)
        Me.GBTOP.Controls.Add(Me.lblStar6)
        Me.GBTOP.Controls.Add(Me.lblPass1)
        Me.GBTOP.Controls.Add(Me.lblStar5)
        Me.GBTOP.Controls.Add(Me.lblPassAgain)
        Me.GBTOP.Dock = System.Windows.Forms.DockStyle.Top
        Me.GBTOP.Location = New System.Drawing.Point(3, 16)
        Me.GBTOP.Name = "GBTOP"
        Me.GBTOP.Size = New System.Drawing.Size(585, 144)
        Me.GBTOP.TabIndex = 1
        Me.GBTOP.TabStop = False
        Me.GBTOP.Text = "Enter Password"
        '
        'btnKeyboard
        '
        Me.btnKeyboard.Image = Global.SimpleFileEncryptor.My.Resources.Resources.Keyboard_ico10
        Me.btnKeyboard.Location = New System.Drawing.Point(521, 15)
        Me.btnKeyboard.Name = "btnKeyboard"
        Me.btnKeyboard.Size = New System.Drawing.Size(39, 28)
        Me.btnKeyboard.TabIndex = 23
        Me.ToolTip1.SetToolTip(Me.btnKeyboard, "On screen keyboard to secure password entry")
        Me.btnKeyboard.UseVisualStyleBackColor = True
        '
        'LogoPictureBox
        '
        Me.LogoPictureBox.BackColor = System.Drawing.SystemColors.Control
        Me.LogoPictureBox.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.LogoPictureBox.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LogoPictureBox.Image = Global.SimpleFileEncryptor.My.Resources.Resources._1t
        Me.LogoPictureBox.Location = New System.Drawing.Point(21, 24)
        Me.LogoPictureBox.Name = "LogoPictureBox"
        Me.LogoPictureBox.Size = New System.Drawing.Size(119, 114)
        Me.LogoPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.LogoPictureBox.TabIndex = 0
        Me.LogoPictureBox.TabStop = False
        '
        'TimerMainHide
        '
        Me.TimerMainHide.Interval = 1
        '
        'Password
        '
        Me.AcceptButton = Me.OK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.CancelButton = Me.Cancel
        Me.ClientSize = New System.Drawing.Size(591, 210)
        Me.Controls.Add(Me.GBMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Password"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Simple File Encryptor - Enter Password"
        Me.GBMain.ResumeLayout(False)
        Me.GBMain.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.GBTOP.ResumeLayout(False)
        Me.GBTOP.PerformLayout()
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblErrDetail As System.Windows.Forms.Label
    Friend WithEvents lblStar6 As System.Windows.Forms.Label
    Friend WithEvents lblStar5 As System.Windows.Forms.Label
    Friend WithEvents GBMain As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents OK As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Cancel As System.Windows.Forms.Button
    Friend WithEvents GBTOP As System.Windows.Forms.GroupBox
    Friend WithEvents TimerMainHide As System.Windows.Forms.Timer
    Friend WithEvents btnKeyboard As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
