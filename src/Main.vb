Imports System.IO
Imports Microsoft.Win32

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Main
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each Friend WithEvents field below holds a control or component of the form. WithEvents lets
    ''' any method with a matching Handles clause receive its events. Assigning a different object
    ''' to such a field detaches those handlers from the old object and attaches them to the new
    ''' one, so a control replaced at run time keeps its handlers.
    ''' </summary>
    Friend WithEvents TOP_Main_MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CloseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Read or change the RichTextBox text and selection only on the thread that created the form.
    ''' This matters for the BackgroundWorker fields declared below.
    ''' </summary>
    Friend WithEvents rtxtDisplay As System.Windows.Forms.RichTextBox
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' SaveFileDialog and OpenFileDialog block in ShowDialog until they are closed. FileName holds
    ''' a usable path only when the returned DialogResult is OK, so no file access should follow a
    ''' cancelled dialog.
    ''' </summary>
    Friend WithEvents SaveFileDialogEncrypt As System.Windows.Forms.SaveFileDialog
    Friend WithEvents SaveFileDialogDecrypt As System.Windows.Forms.SaveFileDialog
    ''' <summary>
    ''' DoWork of a BackgroundWorker runs on a thread-pool thread, so it may not touch controls.
    ''' ProgressChanged and RunWorkerCompleted are raised on the UI thread when RunWorkerAsync was
    ''' called from it. RunWorkerAsync throws InvalidOperationException while the same worker is
    ''' busy, so check IsBusy before starting a worker again.
    ''' </summary>
    Friend WithEvents BWEncrypt As System.ComponentModel.BackgroundWorker
    Friend WithEvents BWDecrypt As System.ComponentModel.BackgroundWorker
    Friend WithEvents BWLoadfile As System.ComponentModel.BackgroundWorker
    Friend WithEvents GBTOP As System.Windows.Forms.GroupBox
    Friend WithEvents BGDisplaytext As System.Windows.Forms.GroupBox
    Friend WithEvents ToolTipMain As System.Windows.Forms.ToolTip
    Friend WithEvents OFDEncDecFiles As System.Windows.Forms.OpenFileDialog
    Friend WithEvents TabControlEncText As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents BGEncrypttext As System.Windows.Forms.GroupBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnLoad As System.Windows.Forms.Button
    Friend WithEvents btnDecrypt As System.Windows.Forms.Button
    Friend WithEvents btnEncrypt As System.Windows.Forms.Button
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GBEncryptafile As System.Windows.Forms.GroupBox
    Friend WithEvents btnDecryptFile As System.Windows.Forms.Button
    Friend WithEvents btnEncryptfile As System.Windows.Forms.Button
    Friend WithEvents GBProgramout As System.Windows.Forms.GroupBox
    Friend WithEvents rtxtSystemout As System.Windows.Forms.RichTextBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents picLoadcirc As System.Windows.Forms.PictureBox
    Friend WithEvents OFDPublickey As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SFDNewKeyPair As System.Windows.Forms.SaveFileDialog
    Friend WithEvents lnkPassword As System.Windows.Forms.LinkLabel
    Friend WithEvents txtEncryptfile As System.Windows.Forms.TextBox
    Friend WithEvents txtDecryptfile As System.Windows.Forms.TextBox
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents PBUpDw As System.Windows.Forms.PictureBox
    Friend WithEvents RadioFolders As System.Windows.Forms.RadioButton
    Friend WithEvents RadioFiles As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' A FolderBrowserDialog returns its folder in SelectedPath, and that value means something
    ''' only when ShowDialog returns OK.
    ''' </summary>
    Friend WithEvents FBDEncDecFolders As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents SSUpDwn As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents BWCompress As System.ComponentModel.BackgroundWorker
    Friend WithEvents lblPBTotalperc As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' A ToolStripProgressBar rejects any Value outside Minimum to Maximum (0 to 100 unless
    ''' changed) with ArgumentOutOfRangeException. For example, 3 of 4 files done gives 75, and a
    ''' computed value must be kept within the range before it is assigned.
    ''' </summary>
    Friend WithEvents PBTotal As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents BWHomeBuild As System.ComponentModel.BackgroundWorker
    Friend WithEvents UpdateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LaunchTheWebsiteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread every Interval milliseconds while Enabled
    ''' is True. Its handlers may touch controls directly, but the form does not respond while they
    ''' run.
    ''' </summary>
    Friend WithEvents TimerRC As System.Windows.Forms.Timer
    Friend WithEvents BWKillBatch As System.ComponentModel.BackgroundWorker
    Friend WithEvents lblOutput As System.Windows.Forms.LinkLabel
    Friend WithEvents lblInput As System.Windows.Forms.LinkLabel
    Friend WithEvents OFDLoad As System.Windows.Forms.OpenFileDialog
    ''' <summary>
    ''' Radio buttons that share a parent container uncheck each other automatically. Putting each
    ''' pair in its own panel lets the file/folder, keep/remove and compress yes/no choices be made
    ''' independently of one another.
    ''' </summary>
    Friend WithEvents PanelEncFile_Radios As System.Windows.Forms.Panel
    Friend WithEvents PanelEncFile_Radios_FileFolder As System.Windows.Forms.Panel
    Friend WithEvents PanelEncFile_Radios_KeepRemove As System.Windows.Forms.Panel
    Friend WithEvents RadioRemoveOriginalFiles As System.Windows.Forms.RadioButton
    Friend WithEvents RadioKeepOriginalFiles As System.Windows.Forms.RadioButton
    Friend WithEvents PanelEncFile_Radios_CompressYN As System.Windows.Forms.Panel
    Friend WithEvents RadioCompressNO As System.Windows.Forms.RadioButton
    Friend WithEvents RadioCompressYes As System.Windows.Forms.RadioButton
    Friend WithEvents btnEncryptfileCompress As System.Windows.Forms.Button
    Friend WithEvents CybetorAtFacebookToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CybetorAtYoutubeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabEncryptBox As System.Windows.Forms.TabPage
    Friend WithEvents btnEncryptboxDisable As System.Windows.Forms.Button
    Friend WithEvents txtEncryptboxlocation As System.Windows.Forms.TextBox
    Friend WithEvents btnEncryptboxEnable As System.Windows.Forms.Button
    Friend WithEvents txtEncryptBox_Filter As System.Windows.Forms.TextBox
    Friend WithEvents chkSubdirectories As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Unless SynchronizingObject is set, FileSystemWatcher raises Created, Changed, Renamed and
    ''' Deleted on thread-pool threads. A single file write can raise several events. It watches
    ''' nothing until EnableRaisingEvents is True, and Path must name an existing directory.
    ''' </summary>
    Friend WithEvents FSWEncryptBox As System.IO.FileSystemWatcher
    Friend WithEvents FBDEncryptbox_Encrypt_Source As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents btnEncryptBox_Path As System.Windows.Forms.Button
    ''' <summary>
    ''' Items of a ListBox, like any control state, may only be added or removed on the UI thread.
    ''' Worker or watcher threads have to pass new entries back through Invoke or a worker's
    ''' progress events.
    ''' </summary>
    Friend WithEvents lstEncryptbox_Queue As System.Windows.Forms.ListBox
    Friend WithEvents TimerEncryptBox As System.Windows.Forms.Timer
    Friend WithEvents chkPassword As System.Windows.Forms.CheckBox
    Friend WithEvents chkOutput As System.Windows.Forms.CheckBox
    Friend WithEvents chkDelorg As System.Windows.Forms.CheckBox
    Friend WithEvents lnkHelpFilter As System.Windows.Forms.LinkLabel
    Friend WithEvents lblPathEncyptbox As System.Windows.Forms.Label
    Friend WithEvents lblFilterEncryptbox As System.Windows.Forms.Label
    Friend WithEvents btnEncryptboxPause As System.Windows.Forms.Button
    Friend WithEvents PanelEB_Checks As System.Windows.Forms.Panel
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents FlowLayoutPanel_EBChecks As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents chkSound_EB As System.Windows.Forms.CheckBox
    Friend WithEvents BWEncryptBox As System.ComponentModel.BackgroundWorker
    Friend WithEvents FAQToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A NotifyIcon shows in the notification area only while Visible is True and an Icon is set.
    ''' It stays there until it is hidden or disposed.
    ''' </summary>
    Friend WithEvents NI_SFEMain As System.Windows.Forms.NotifyIcon
    Friend WithEvents CMS_SFEMain As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents BWCheckforUpdateStartup As System.ComponentModel.BackgroundWorker
    Friend WithEvents TimerMinme As System.Windows.Forms.Timer
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EncryptToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StartToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PauseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StopToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SettingsToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EncryptToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DecryptToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FolderToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FolderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CybetorAtTwitterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BWEncrypt_NotifyIcon As System.ComponentModel.BackgroundWorker
    Friend WithEvents BWDecrypt_NotifyIcon As System.ComponentModel.BackgroundWorker
    Friend WithEvents RadioRecursive As System.Windows.Forms.RadioButton
    Friend WithEvents DonateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    'Encryption strings
    Dim strDecodedtext As String
    ''' <summary>
    ''' Dim at class level declares a Private field that is visible to every part of this Partial
    ''' class. String fields hold Nothing, not an empty string, until they are assigned.
    ''' </summary>
    Dim strDecrypttext As String

    'Other Variables
    Dim boolFirstchangeofRadioKeep As Boolean = False
    ''' <summary>
    ''' Flags without an initializer start False, and Integer counters start at 0. Field
    ''' initializers such as these run on every construction, after the base Form constructor and
    ''' before the body of New, so InitializeComponent already sees them set.
    ''' </summary>
    Dim boolFirstchangeofRadioCompress As Boolean = False
    Dim boolErrorEncDec As Boolean
    Dim boolErrorCompress As Boolean
    Dim boolUpDwn_isdown As Boolean = True 'to tell if the arrow on main is up or down
    Dim boolRadioFiles_isselected As Boolean
    Dim boolEncrFileorFolder As Boolean
    Dim boolIsEncryptedIN As Boolean
    Dim boolFromDecryptedIN As Boolean
    Dim boolFromCompressclick As Boolean
    Dim boolIsCompressed As Boolean = False
    Dim intCompressionfilecounter As Integer
    Dim intCompressionfilecounteri As Integer
    Dim strEncryptboxFile_OUT As String ' For encryptbox muilti file ...
    Dim boolUpdateAvailiable As Boolean
    Dim boolLatestVersion As Boolean
    Dim boolNoInternetConnection As Boolean
    Dim boolNoConnection As Boolean
    ''' <summary>
    ''' Unlike the other flags, boolFirstmin starts True, so the first read sees True until some
    ''' code clears it.
    ''' </summary>
    Dim boolFirstmin As Boolean = True
    Dim boolLoadMIN As Boolean
    Dim boolEncryptboxSettingsin As Boolean

    ''' <summary>
    ''' InitializeComponent creates the controls and assigns the WithEvents fields above, so none of
    ''' them can be used before it returns. Code added to New belongs after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes MyBase.Dispose run even when disposing the container throws, so the form's
        ' window handle and child controls are still released.
        Try
            ' disposing is False on the finalizer path, where other managed objects may already be
            ' finalized, so the container is disposed only on an explicit Dispose. components may
            ' be Nothing, which is why it is checked first.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
