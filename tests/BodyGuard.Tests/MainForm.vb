Imports System.Drawing
Imports System.IO
Imports System.Reflection
Imports BodyGuard.BodyGuard

''' <summary>
''' frmBodyGuardMain created as Main creates it, in a working folder of its own that holds the
''' placeholder sounds and, when given, a BodyGuardConfig.txt. Its own Load handler, the licence
''' check, is taken off the form, so the test starts behind the check. Private members and the
''' Friend controls are reached by name through reflection.
''' </summary>
Public Class MainForm
    Implements IDisposable

    Private Const AnyMember As BindingFlags = BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance

    Public Shared ReadOnly OutputFolder As String = AppDomain.CurrentDomain.BaseDirectory
    Private Shared iPointerStep As Integer = 0

    Public ReadOnly Form As frmBodyGuardMain
    Public ReadOnly Folder As String

    ''' <summary>The 22 lines of the shipped settings file, with line 13 (the welcome panel) False.</summary>
    Public Shared Function Settings() As String()
        Dim lines As String() = File.ReadAllLines(Path.Combine(OutputFolder, "BodyGuardConfig.txt"))
        lines(12) = "False"
        Return lines
    End Function

    ''' <summary>The settings with a working time of 3 minutes and the given break length and nag interval.</summary>
    Public Shared Function ShortWork(ByVal breakLength As Integer, Optional ByVal nagInterval As Integer = 15) As String()
        Dim lines As String() = Settings()
        lines(0) = "3"
        lines(1) = breakLength.ToString
        lines(2) = nagInterval.ToString
        Return lines
    End Function

    Public Sub New(ByVal settingsLines As String(), Optional ByVal workFolder As String = Nothing)
        Folder = If(workFolder, NewFolder())
        For Each sound As String In Directory.GetFiles(OutputFolder, "*.wav")
            File.Copy(sound, Path.Combine(Folder, Path.GetFileName(sound)), True)
        Next
        If settingsLines IsNot Nothing Then File.WriteAllLines(SettingsFile, settingsLines)
        Environment.CurrentDirectory = Folder
        Form = New frmBodyGuardMain
        GetType(Form).GetEvent("Load").RemoveEventHandler(Form, [Delegate].CreateDelegate(GetType(EventHandler), Form, "frmBodyGuardMain_Load"))
    End Sub

    Public Shared Function NewFolder() As String
        Dim dir As String = Path.Combine(Path.GetTempPath(), "bodyguard-" & Path.GetRandomFileName())
        Directory.CreateDirectory(dir)
        Return dir
    End Function

    Public ReadOnly Property SettingsFile As String
        Get
            Return Path.Combine(Folder, "BodyGuardConfig.txt")
        End Get
    End Property

    ''' <summary>A control (Friend property) or a private field of a form, by name.</summary>
    Public Shared Function Member(ByVal target As Object, ByVal name As String) As Object
        Dim p As PropertyInfo = target.GetType().GetProperty(name, AnyMember)
        If p IsNot Nothing Then Return p.GetValue(target, Nothing)
        Return target.GetType().GetField(name, AnyMember).GetValue(target)
    End Function

    Default Public Property Item(ByVal name As String) As Object
        Get
            Return Member(Form, name)
        End Get
        Set(ByVal value As Object)
            GetType(frmBodyGuardMain).GetField(name, AnyMember).SetValue(Form, value)
        End Set
    End Property

    ''' <summary>Calls a protected On... method, so the event goes through the handlers joined to it.</summary>
    Public Shared Sub Raise(ByVal target As Object, ByVal onMethod As String, ByVal e As EventArgs)
        Try
            target.GetType().GetMethod(onMethod, AnyMember).Invoke(target, New Object() {e})
        Catch ex As TargetInvocationException
            Throw ex.InnerException
        End Try
    End Sub

    Public Sub Tick(ByVal timerName As String)
        Raise(Me(timerName), "OnTick", EventArgs.Empty)
    End Sub

    Public Sub Click(ByVal controlName As String)
        Raise(Me(controlName), "OnClick", EventArgs.Empty)
    End Sub

    Public Sub Scroll(ByVal trackBarName As String, ByVal value As Integer)
        Me(trackBarName).Value = value
        Raise(Me(trackBarName), "OnScroll", EventArgs.Empty)
    End Sub

    ''' <summary>TimerStartup's tick: StartupProcedures, as three seconds after Load.</summary>
    Public Sub Startup()
        Tick("TimerStartup")
    End Sub

    ''' <summary>One minute of the session timer, with the pointer moved before it or left still.</summary>
    Public Sub Minute(ByVal moved As Boolean)
        If moved Then
            iPointerStep = iPointerStep + 1
            Cursor.Position = New Point(100 + iPointerStep Mod 400, 100 + iPointerStep Mod 300)
        End If
        Tick("TimerSessionTime")
    End Sub

    Public Sub Minutes(ByVal count As Integer, ByVal moved As Boolean)
        For i As Integer = 1 To count
            Minute(moved)
        Next
    End Sub

    ''' <summary>Ticks a popup's slide timer until it stops itself, at most 100 times.</summary>
    Public Sub RunUntilStopped(ByVal timerName As String)
        Dim ticks As Integer = 0
        While Me(timerName).Enabled And ticks < 100
            Tick(timerName)
            ticks = ticks + 1
        End While
    End Sub

    ''' <summary>An hours label and a minutes label read together, as "h:mm".</summary>
    Public Function HoursMinutes(ByVal hoursLabel As String, ByVal minutesLabel As String) As String
        Return Me(hoursLabel).Text & ":" & Me(minutesLabel).Text
    End Function

    Public Shared Sub Pump(ByVal until As Func(Of Boolean), Optional ByVal seconds As Integer = 10)
        Dim deadline As Date = Now.AddSeconds(seconds)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop Until until() Or Now > deadline
    End Sub

    ''' <summary>Startup while a timer closes each message box it opens; returns the last one's title, or Nothing.</summary>
    Public Function StartupMessageTitle() As String
        Dim title As String = Nothing
        Dim closer As New Timer()
        closer.Interval = 200
        AddHandler closer.Tick, Sub()
                                    For Each open As System.Windows.Forms.Form In Application.OpenForms
                                        If TypeOf open Is frmBodyGuardMain Then Continue For
                                        title = open.Text
                                        open.Close()
                                        Return
                                    Next
                                End Sub
        closer.Start()
        Try
            Startup()
        Finally
            closer.Dispose()
        End Try
        Return title
    End Function

    ''' <summary>Shows a form and waits until the window manager has made it the active form.</summary>
    Public Shared Sub Activate(ByVal target As System.Windows.Forms.Form)
        target.Show()
        target.Activate()
        Pump(Function() System.Windows.Forms.Form.ActiveForm Is target)
    End Sub

    ''' <summary>Sets the sound file's last access time back to 2020, so the next read of it moves the time on.</summary>
    Public Function SoundMarked(ByVal fileName As String) As String
        Dim soundFile As String = Path.Combine(Folder, fileName)
        File.SetLastAccessTime(soundFile, New Date(2020, 1, 1))
        Return soundFile
    End Function

    Public Shared Function WasRead(ByVal soundFile As String, Optional ByVal seconds As Integer = 10) As Boolean
        Pump(Function() File.GetLastAccessTime(soundFile).Year > 2020, seconds)
        Return File.GetLastAccessTime(soundFile).Year > 2020
    End Function

    ''' <summary>A popup's rest place: at the screen's right edge, 30 pixels above its bottom.</summary>
    Public Shared Function RestPlace(ByVal popup As System.Windows.Forms.Form) As Point
        Dim bounds As Rectangle = System.Windows.Forms.Screen.PrimaryScreen.Bounds
        Return New Point(bounds.Width - popup.Width, bounds.Height - popup.Height - 30)
    End Function

    ''' <summary>
    ''' A popup whose slide has been started: it rises from the screen's bottom to its rest place at
    ''' the right edge, plays its sound, holds, then slides down and hides.
    ''' </summary>
    Public Sub AssertPopupSlides(ByVal popupName As String, ByVal timerPrefix As String, ByVal soundFile As String)
        Dim popup As System.Windows.Forms.Form = Me(popupName)
        Dim sound As String = SoundMarked(soundFile)
        Dim restTop As Integer = RestPlace(popup).Y

        Tick(timerPrefix & "Up")
        Assert.True(popup.Visible)
        Assert.InRange(popup.Top, restTop + 1, System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height - 1)
        RunUntilStopped(timerPrefix & "Up")
        Assert.Equal(RestPlace(popup), popup.Location)
        Assert.True(WasRead(sound))

        Tick(timerPrefix & "Hold")
        Assert.True(Me(timerPrefix & "Down").Enabled)
        Tick(timerPrefix & "Down")
        Assert.True(popup.Top > restTop)
        RunUntilStopped(timerPrefix & "Down")
        Assert.False(popup.Visible)
    End Sub

    ''' <summary>A popup at rest, made the active form: its Close hides it, and the hold does not slide it down.</summary>
    Public Sub AssertCloseHidesPopup(ByVal popupName As String, ByVal closeButton As String, ByVal timerPrefix As String)
        Dim popup As System.Windows.Forms.Form = Me(popupName)
        RunUntilStopped(timerPrefix & "Up")
        Activate(popup)

        Raise(Member(popup, closeButton), "OnClick", EventArgs.Empty)

        Assert.False(popup.Visible)
        Tick(timerPrefix & "Hold")
        Assert.False(Me(timerPrefix & "Down").Enabled)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each popup As String In New String() {"objBreakPopup", "objBreakEndedPopup", "objNaggingPopup", "objWaterPopup", "objNagPopup"}
            Me(popup).Dispose()
        Next
        Me("NotifyIconBodyGuard").Visible = False
        Form.Dispose()
        Environment.CurrentDirectory = OutputFolder
    End Sub

End Class
