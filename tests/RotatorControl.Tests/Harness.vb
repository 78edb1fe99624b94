<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Every test class belongs here, so the UI thread ends its loop once, after the last test.
''' </summary>
<CollectionDefinition("UI")>
Public Class UICollection
    Implements ICollectionFixture(Of UIEnd)
End Class

Public Class UIEnd
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        Harness.StopUI()
    End Sub
End Class

''' <summary>
''' Runs the program's forms on one UI thread with its own message loop, as the program does, and
''' gives each test a fresh working folder for the settings files.
''' </summary>
Friend Module Harness
    Private Marshal As Control
    Private UIThread As Threading.Thread

    Private Sub EnsureStarted()
        If Marshal IsNot Nothing Then Return
        Dim Ready As New Threading.ManualResetEvent(False)
        UIThread = New Threading.Thread(
            Sub()
                Marshal = New Control()
                Marshal.CreateControl()
                Ready.Set()
                Application.Run()
            End Sub)
        UIThread.SetApartmentState(Threading.ApartmentState.STA)
        UIThread.IsBackground = True
        UIThread.Start()
        Ready.WaitOne()
    End Sub

    ReadOnly Property Main As frmMain
        Get
            Return My.MyProject.Forms.frmMain
        End Get
    End Property

    Sub StopUI()
        If Marshal Is Nothing Then Return
        CloseAll()
        OnUI(Sub() Application.ExitThread())
        UIThread.Join()
    End Sub

    Function OnUI(Of T)(Work As Func(Of T)) As T
        EnsureStarted()
        Return DirectCast(Marshal.Invoke(Work), T)
    End Function

    Sub OnUI(Work As Action)
        EnsureStarted()
        Marshal.Invoke(Work)
    End Sub

    ''' <summary>
    ''' Runs Work on the UI thread, answers each message box it shows with Reply and returns their
    ''' texts; a file dialog is answered by typing FileName and pressing its Open button.
    ''' </summary>
    Function Answering(Work As Action, Optional Reply As DialogResult = DialogResult.OK, Optional FileName As String = Nothing) As List(Of String)
        EnsureStarted()
        Dim Texts As New List(Of String)
        Dim Flags As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        Dim Pending As IAsyncResult = Marshal.BeginInvoke(Work)
        Do Until Pending.IsCompleted
            Threading.Thread.Sleep(50)
            OnUI(Sub()
                     For Each Box As Form In New List(Of Form)(Application.OpenForms.OfType(Of Form)())
                         If Box.GetType().Name = "MessageBoxForm" AndAlso Box.DialogResult = DialogResult.None Then
                             Texts.Add(CStr(Box.GetType().GetField("msgbox_text", Flags).GetValue(Box)))
                             Box.DialogResult = Reply
                         ElseIf Box.GetType().Name = "DialogForm" AndAlso FileName IsNot Nothing AndAlso Box.DialogResult = DialogResult.None Then
                             Dim Dialog As Object = Box.GetType().GetField("owner", Flags).GetValue(Box)
                             DirectCast(GetType(FileDialog).GetField("fileNameComboBox", Flags).GetValue(Dialog), ComboBox).Text = FileName
                             DirectCast(GetType(FileDialog).GetField("openSaveButton", Flags).GetValue(Dialog), Button).PerformClick()
                         End If
                     Next
                 End Sub)
        Loop
        Marshal.EndInvoke(Pending)
        Return Texts
    End Function

    ''' <summary>
    ''' Polls Condition on the UI thread until it holds or Seconds have passed.
    ''' </summary>
    Function WaitFor(Condition As Func(Of Boolean), Optional Seconds As Double = 5) As Boolean
        Dim Deadline As Date = Now.AddSeconds(Seconds)
        Do
            If OnUI(Condition) Then Return True
            Threading.Thread.Sleep(50)
        Loop While Now < Deadline
        Return False
    End Function

    ''' <summary>
    ''' Calls a protected member, as the windowing system would through an event.
    ''' </summary>
    Function CallProtected(Target As Object, Name As String, ParamArray Args As Object()) As Object
        Dim Flags As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        If Args.Length = 0 AndAlso Target.GetType().GetProperty(Name, Flags) IsNot Nothing Then
            Return Target.GetType().GetProperty(Name, Flags).GetValue(Target)
        End If
        Return Target.GetType().GetMethod(Name, Flags, Nothing, Args.Select(Function(Arg) Arg.GetType()).ToArray(), Nothing).Invoke(Target, Args)
    End Function

    Sub CloseAll()
        OnUI(Sub()
                 For Each Open As Form In New List(Of Form)(Application.OpenForms.OfType(Of Form)())
                     Open.Close()
                 Next
                 With My.MyProject.Forms
                     .frmMain = Nothing
                     .frmAzimuth = Nothing
                     .frmSetUp = Nothing
                     .frmAzimuthSetUp = Nothing
                     .frmDXButton = Nothing
                     .frmRelayButton = Nothing
                     .PresetHaeding = Nothing
                 End With
             End Sub)
    End Sub

    ''' <summary>
    ''' Closes every window and drops the default instances, points DirINI at a new empty folder and
    ''' clears the values that are not in the settings files.
    ''' </summary>
    Function NewFolder() As String
        CloseAll()
        DirINI = IO.Path.Combine(IO.Path.GetTempPath(), "rotator-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(DirINI)
        Preset = "" : LastPreSet = "" : KLastPreset = "" : SW_On = ""
        RawPotiData = 0 : DegreesFrom0V = 0 : Azimuth = 0
        FlagCW = False : FlagCCW = False : FlagCWtemp = False : FlagCCWtemp = False
        FlagPortError = False : FlagPreset = False : ReadComPort = True
        Return DirINI
    End Function

    ''' <summary>
    ''' Writes complete settings files with the program's defaults, changed by Change, into a new
    ''' folder, then opens frmMain there; returns the texts of the message boxes it showed.
    ''' </summary>
    Function StartMain(Optional Port As String = Nothing, Optional Change As Action = Nothing) As List(Of String)
        Dim Folder As String = NewFolder()
        OnUI(Sub()
                 DefaultINI()
                 ComPort = If(Port, IO.Path.Combine(Folder, "noport"))
                 If Change IsNot Nothing Then Change()
                 WriteINIFile()
                 DefaultDXButton()
                 DefaultRelayButton()
             End Sub)
        Return Answering(Sub() Main.Show())
    End Function

    Function Setting(File As String, Line As Integer) As String
        Return IO.File.ReadAllLines(IO.Path.Combine(DirINI, File))(Line - 1)
    End Function
End Module

''' <summary>
''' A socat pty pair: the program opens one end, the test reads and writes the other in the
''' controller's place.
''' </summary>
Friend Class SerialLink
    Implements IDisposable

    Public ReadOnly ProgramEnd As String
    Private ReadOnly Socat As Process
    Private ReadOnly Controller As IO.Ports.SerialPort
    Private Received As String = ""

    Public Sub New()
        Dim Folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "pty-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(Folder)
        ProgramEnd = IO.Path.Combine(Folder, "program")
        Dim ControllerEnd As String = IO.Path.Combine(Folder, "controller")
        Socat = Process.Start(New ProcessStartInfo("socat", "pty,link=" & ProgramEnd & ",raw,echo=0 pty,link=" & ControllerEnd & ",raw,echo=0") With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True})
        Do Until IO.File.Exists(ProgramEnd) AndAlso IO.File.Exists(ControllerEnd)
            Threading.Thread.Sleep(20)
        Loop
        Controller = New IO.Ports.SerialPort(ControllerEnd, 9600)
        Controller.Open()
    End Sub

    Public Sub Write(Text As String)
        Controller.Write(Text)
    End Sub

    Public Sub Report(Line As String)
        Controller.Write(Line & vbCrLf)
    End Sub

    ''' <summary>
    ''' The next command the program sent, without its carriage return, or Nothing after Seconds.
    ''' </summary>
    Public Function NextCommand(Optional Seconds As Double = 5) As String
        Dim Deadline As Date = Now.AddSeconds(Seconds)
        Do
            If Controller.BytesToRead > 0 Then Received &= Controller.ReadExisting()
            Dim EndOfCommand As Integer = Received.IndexOf(vbCr)
            If EndOfCommand >= 0 Then
                Dim Command As String = Received.Substring(0, EndOfCommand)
                Received = Received.Substring(EndOfCommand + 1)
                Return Command
            End If
            Threading.Thread.Sleep(20)
        Loop While Now < Deadline
        Return Nothing
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
        Controller.Close()
        Socat.Kill()
    End Sub
End Class
