<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program's forms in the test: each test starts in a new working folder (the program's
''' home c:\temp\Simple File Encryptor lands under it), with the exe copied there as the user
''' starts it, and pumps the window messages while the workers run.
''' </summary>
Friend Module TestHost
    Public ReadOnly Property Forms As SimpleFileEncryptor.My.MyProject.MyForms
        Get
            Return SimpleFileEncryptor.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>
    ''' The titles of the message boxes that the flows opened (export?, Incorrect Password, ...).
    ''' Each is answered by closing it, which reads as No.
    ''' </summary>
    Public ReadOnly DialogsSeen As New List(Of String)
    Private closer As Timer

    ''' <summary>
    ''' A new working folder holding the exe; returns it.
    ''' </summary>
    Public Function NewHome() As String
        Dim dir = Path.Combine(Path.GetTempPath(), "sfe-test-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        File.Copy(GetType(Crypto).Assembly.Location, Path.Combine(dir, "SimpleFileEncryptor.exe"))
        Environment.CurrentDirectory = dir
        Threading.SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
        If closer Is Nothing Then
            Threading.ThreadPool.SetMinThreads(64, 64) 'the workers start at once
            closer = New Timer With {.Interval = 200}
            AddHandler closer.Tick, Sub() CloseDialogs()
            closer.Start()
        End If
        Return dir
    End Function

    Private Sub CloseDialogs()
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If f.GetType().Name.Contains("MessageBox") Then
                DialogsSeen.Add(f.Text)
                f.Close()
            ElseIf f.GetType().Name = "DialogForm" Then
                'a file or folder dialog whose choice the test has set: its Open, Save or OK button
                DialogsSeen.Add(f.Text)
                AllControls(f).OfType(Of Button)().First(Function(b) {"Open", "Save", "OK"}.Contains(b.Text)).PerformClick()
            End If
        Next
    End Sub

    Private Function AllControls(ByVal c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control)().SelectMany(Function(x) {x}.Concat(AllControls(x)))
    End Function

    ''' <summary>
    ''' Pumps messages until the condition holds; fails the test after the timeout.
    ''' </summary>
    Public Sub WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Integer = 90)
        Dim until = Date.Now.AddSeconds(seconds)
        Do Until condition()
            If Date.Now > until Then Assert.True(condition(), "timed out; Program out: " & Forms.Main.rtxtSystemout.Text)
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
    End Sub

    ''' <summary>
    ''' The main window shown and its home build finished, as after a start with no arguments.
    ''' </summary>
    Public Function StartMain() As Main
        NewHome()
        boolCheckforUpdateStartup = False 'no update check at start-up: the machine has no internet
        Forms.Main = Nothing 'a new window, as at a new start
        Dim m = Forms.Main
        m.Show()
        WaitFor(Function() Not m.BWHomeBuild.IsBusy AndAlso File.Exists(Home("settings.ini")))
        Return m
    End Function

    ''' <summary>
    ''' A file of the program's home folder, c:\temp\Simple File Encryptor, as Mono lays it out
    ''' under the working folder.
    ''' </summary>
    Public Function Home(ByVal name As String) As String
        Return Path.Combine(Environment.CurrentDirectory, "c:", "temp", "Simple File Encryptor", name)
    End Function

    ''' <summary>
    ''' Types the password into the open Password form and clicks OK.
    ''' </summary>
    Public Sub EnterPassword(ByVal strPass As String, Optional ByVal strAgain As String = Nothing)
        Dim p = Forms.Password
        WaitFor(Function() p.Visible)
        p.txtPassword1.Text = strPass
        p.txtPassword2.Text = If(strAgain, strPass)
        p.OK.PerformClick()
    End Sub

    Public Function RandomBytes(ByVal n As Integer) As Byte()
        Dim data(n - 1) As Byte
        Dim rnd As New Random(n)
        rnd.NextBytes(data)
        Return data
    End Function
End Module
