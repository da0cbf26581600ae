<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class main2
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(main2))
        Me.PBMain2 = New System.Windows.Forms.ProgressBar
        Me.rtxtMain2out = New System.Windows.Forms.RichTextBox
        Me.BWEncryptFile = New System.ComponentModel.BackgroundWorker
        Me.TimerEnd = New System.Windows.Forms.Timer(Me.components)
        Me.BWDecryptFile = New System.ComponentModel.BackgroundWorker
        Me.BWEncryptFolderRun = New System.ComponentModel.BackgroundWorker
        Me.BWFoldEncTextOut = New System.ComponentModel.BackgroundWorker
        Me.FSWFoldEncOut = New System.IO.FileSystemWatcher
        Me.BWDecryptFolderRun = New System.ComponentModel.BackgroundWorker
        CType(Me.FSWFoldEncOut, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PBMain2
        '
        Me.PBMain2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PBMain2.Location = New System.Drawing.Point(0, 96)
        Me.PBMain2.Name = "PBMain2"
        Me.PBMain2.Size = New System.Drawing.Size(659, 30)
        Me.PBMain2.TabIndex = 0
        '
        'rtxtMain2out
        '
        Me.rtxtMain2out.BackColor = System.Drawing.SystemColors.Control
        Me.rtxtMain2out.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.rtxtMain2out.DetectUrls = False
        Me.rtxtMain2out.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtxtMain2out.Location = New System.Drawing.Point(0, 0)
        Me.rtxtMain2out.Name = "rtxtMain2out"
        Me.rtxtMain2out.Size = New System.Drawing.Size(659, 96)
        Me.rtxtMain2out.TabIndex = 99
        Me.rtxtMain2out.TabStop = False
        Me.rtxtMain2out.Text = ""
        '
        'BWEncryptFile
        '
        '
        'TimerEnd
        '
        Me.TimerEnd.Interval = 4000
        '
        'BWDecryptFile
        '
        '
        'BWEncryptFolderRun
        '
        '
        'FSWFoldEncOut
        '
        Me.FSWFoldEncOut.EnableRaisingEvents = True
        Me.FSWFoldEncOut.Filter = "*.sfe"
        Me.FSWFoldEncOut.NotifyFilter = CType(System.IO.NotifyFilters.FileName, System.IO.NotifyFilters)
        Me.FSWFoldEncOut.SynchronizingObject = Me
        '
        'BWDecryptFolderRun
        '
        '
        'main2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(659, 126)
        Me.Controls.Add(Me.rtxtMain2out)
        Me.Controls.Add(Me.PBMain2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimumSize = New System.Drawing.Size(425, 164)
        Me.Name = "main2"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "Simple File Encryptor"
        CType(Me.FSWFoldEncOut, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PBMain2 As System.Windows.Forms.ProgressBar
    Friend WithEvents rtxtMain2out As System.Windows.Forms.RichTextBox
    Friend WithEvents BWEncryptFile As System.ComponentModel.BackgroundWorker
    Friend WithEvents TimerEnd As System.Windows.Forms.Timer
    Friend WithEvents BWDecryptFile As System.ComponentModel.BackgroundWorker
    Friend WithEvents BWEncryptFolderRun As System.ComponentModel.BackgroundWorker
    Friend WithEvents BWFoldEncTextOut As System.ComponentModel.BackgroundWorker
    Friend WithEvents FSWFoldEncOut As System.IO.FileSystemWatcher
    Friend WithEvents BWDecryptFolderRun As System.ComponentModel.BackgroundWorker
End Class
