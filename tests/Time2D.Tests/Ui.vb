Imports System.Runtime.ExceptionServices
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program's forms on one UI thread, as the program does, with the settings folder in a
''' temporary folder, and lets the tests act on them there.
''' </summary>
Public Module Ui

    Public ReadOnly ConfigHome As String = Path.Combine(Path.GetTempPath(), "time2d-tests-" & Guid.NewGuid().ToString("N"))
    Private Marshal As Control

    ' The UI thread starts at the first Run, outside the module's initializer, which would block it.
    Private Sub Start()
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", ConfigHome)
        Dim ready As New ManualResetEvent(False)
        Dim made As Control = Nothing
        Dim t As New Thread(Sub()
                                made = New Control()
                                made.CreateControl()
                                ready.Set()
                                Application.Run()
                            End Sub)
        t.IsBackground = True
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        ready.WaitOne()
        Marshal = made
    End Sub

    ''' <summary>Runs the action on the UI thread; its exceptions and failed asserts come back here.</summary>
    Public Sub Run(ByVal action As Action)
        If Marshal Is Nothing Then Start()
        Dim err As ExceptionDispatchInfo = Nothing
        Marshal.Invoke(New MethodInvoker(Sub()
                                             Try
                                                 action()
                                             Catch ex As Exception
                                                 err = ExceptionDispatchInfo.Capture(ex)
                                             End Try
                                         End Sub))
        If err IsNot Nothing Then err.Throw()
    End Sub

    Public ReadOnly Property Main As Global.Time2D.Form1
        Get
            Return Global.Time2D.My.MyProject.Forms.Form1
        End Get
    End Property

    ''' <summary>Lets the UI thread handle its messages and timers for a while.</summary>
    Public Sub Pump(ByVal ms As Integer)
        Dim until As Date = Date.Now.AddMilliseconds(ms)
        Do
            Application.DoEvents()
            Thread.Sleep(10)
        Loop While Date.Now < until
    End Sub

    ''' <summary>
    ''' Starts the main window anew, as the program starts it, after dropping every window of the
    ''' run before; with deleteSettings the settings file is missing at the start.
    ''' </summary>
    Public Sub Fresh(Optional ByVal deleteSettings As Boolean = False)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            f.Dispose()
        Next
        Global.Time2D.My.MyProject.Forms.Form1 = Nothing
        Global.Time2D.My.MyProject.Forms.Form2 = Nothing
        Global.Time2D.My.MyProject.Forms.Form3 = Nothing
        Global.Time2D.My.MyProject.Forms.Form4 = Nothing
        Global.Time2D.My.MyProject.Forms.Preferences1 = Nothing
        If deleteSettings Then File.Delete(Path.Combine(ConfigHome, "BelteZo", "Time2D", "Settings.xml"))
        Main.Show()
        Pump(300)
    End Sub

End Module
