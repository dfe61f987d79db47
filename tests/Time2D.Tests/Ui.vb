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
    ' An exception that no Try of the program catches while the UI thread handles its messages
    ' ends the program; the test that was running fails with it.
    Private Unhandled As Exception

    ' The UI thread starts at the first Run, outside the module's initializer, which would block it.
    Private Sub Start()
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", ConfigHome)
        ' The Pictures and Desktop folders too are the tests' own.
        Directory.CreateDirectory(ConfigHome)
        File.WriteAllText(Path.Combine(ConfigHome, "user-dirs.dirs"), "XDG_PICTURES_DIR=""" & Path.Combine(ConfigHome, "Pictures") & """" & vbLf & _
                          "XDG_DESKTOP_DIR=""" & Path.Combine(ConfigHome, "Desktop") & """" & vbLf)
        Dim ready As New ManualResetEvent(False)
        Dim made As Control = Nothing
        Dim t As New Thread(Sub()
                                made = New Control()
                                made.CreateControl()
                                AddHandler Application.ThreadException, Sub(sender, e) Unhandled = e.Exception
                                ready.Set()
                                Application.Run()
                            End Sub)
        t.IsBackground = True
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        ready.WaitOne()
        Marshal = made
    End Sub

    ''' <summary>
    ''' Runs the action on the UI thread; its exceptions and failed asserts come back here. A dialog
    ''' that no test answers is closed after a minute, and the test fails with its text.
    ''' </summary>
    Public Sub Run(ByVal action As Action)
        If Marshal Is Nothing Then Start()
        Dim err As ExceptionDispatchInfo = Nothing
        Dim done = Marshal.BeginInvoke(New MethodInvoker(Sub()
                                                             Try
                                                                 action()
                                                             Catch ex As Exception
                                                                 err = ExceptionDispatchInfo.Capture(ex)
                                                             End Try
                                                         End Sub))
        Dim left As String = ""
        If Not done.AsyncWaitHandle.WaitOne(60000) Then
            Marshal.BeginInvoke(New MethodInvoker(Sub()
                                                      For Each d In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToList()
                                                          left &= d.Text & ": " & String.Join(" ", FindAll(Of Label)(d).Select(Function(l) l.Text)) & " "
                                                          d.Close()
                                                      Next
                                                  End Sub))
            done.AsyncWaitHandle.WaitOne()
        End If
        If err IsNot Nothing Then err.Throw()
        If Unhandled IsNot Nothing Then
            Dim ex As Exception = Unhandled
            Unhandled = Nothing
            Throw New Exception("The program would end: " & ex.Message, ex)
        End If
        If left <> "" Then Throw New TimeoutException("A dialog was left open: " & left)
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
    ''' test before; the settings file is missing at the start (made with its defaults) unless
    ''' keepSettings.
    ''' </summary>
    Public Sub Fresh(Optional ByVal keepSettings As Boolean = False)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            f.Dispose()
        Next
        Global.Time2D.My.MyProject.Forms.Form1 = Nothing
        Global.Time2D.My.MyProject.Forms.Form2 = Nothing
        Global.Time2D.My.MyProject.Forms.Form3 = Nothing
        Global.Time2D.My.MyProject.Forms.Form4 = Nothing
        Global.Time2D.My.MyProject.Forms.Preferences1 = Nothing
        If Not keepSettings Then File.Delete(Path.Combine(ConfigHome, "BelteZo", "Time2D", "Settings.xml"))
        Main.Show()
        Pump(300)
    End Sub

    ''' <summary>
    ''' Answers the modal dialogs (message boxes, file, folder or colour dialogs) that the action opens,
    ''' in turn: each answer gets its dialog's form.
    ''' </summary>
    Public Sub Answer(ByVal opens As Action, ByVal ParamArray answers() As Action(Of Form))
        Dim waiting As New Queue(Of Action(Of Form))(answers)
        Dim last As Form = Nothing
        Dim t As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               Dim d = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Modal AndAlso f IsNot last)
                               If d Is Nothing OrElse waiting.Count = 0 Then Return
                               last = d
                               waiting.Dequeue()(d)
                           End Sub
        t.Start()
        Try
            opens()
        Finally
            t.Dispose()
        End Try
    End Sub

    Public ReadOnly Yes As Action(Of Form) = Sub(d) Press(d, "Yes")

    ''' <summary>The answer to a message box: its text, which Mono paints itself, goes into told; then OK.</summary>
    Public Function OkAnswer(ByVal told As List(Of String)) As Action(Of Form)
        Return Sub(d)
                   told.Add(CStr(d.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(d)))
                   Press(d, "OK")
               End Sub
    End Function

    ''' <summary>The answer to a file dialog: the path, then its Open or Save button.</summary>
    Public Function FileAnswer(ByVal file As String) As Action(Of Form)
        Return Sub(d)
                   FindAll(Of ComboBox)(d).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = file
                   FindAll(Of Button)(d).First(Function(b) b.Text = "Open" OrElse b.Text = "Save").PerformClick()
               End Sub
    End Function

    ''' <summary>Clicks the button of a form (or dialog) that shows the text.</summary>
    Public Sub Press(ByVal f As Control, ByVal text As String)
        FindAll(Of Button)(f).First(Function(b) b.Text.Replace("&", "") = text).PerformClick()
    End Sub

    ''' <summary>Lets the UI thread run until ready (the program's timers turn items on and off), five seconds at most.</summary>
    Public Sub PumpUntil(ByVal ready As Func(Of Boolean))
        Dim until As Date = Date.Now.AddSeconds(5)
        Do Until ready() OrElse Date.Now > until
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>Clicks a menu item once the program's timer has turned it on.</summary>
    Public Sub Choose(ByVal item As ToolStripItem)
        PumpUntil(Function() item.Enabled)
        item.PerformClick()
    End Sub

    ''' <summary>Clicks a button once the program's timer has turned it on.</summary>
    Public Sub Push(ByVal b As Button)
        PumpUntil(Function() b.Enabled)
        b.PerformClick()
    End Sub

    Public Function FindAll(Of T As Control)(ByVal c As Control) As List(Of T)
        Dim found As New List(Of T)
        For Each k As Control In c.Controls
            If TypeOf k Is T Then found.Add(DirectCast(k, T))
            found.AddRange(FindAll(Of T)(k))
        Next
        Return found
    End Function

    ''' <summary>Raises a control's event as the user's action does, through its On... method.</summary>
    Public Sub Raise(ByVal c As Control, ByVal onEvent As String, ByVal e As EventArgs)
        c.GetType().GetMethod(onEvent, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(c, New Object() {e})
    End Sub

    ''' <summary>Drags the control with the left button from (5, 5) by dx, dy, as the mouse does.</summary>
    Public Sub Drag(ByVal c As Control, ByVal dx As Integer, ByVal dy As Integer)
        Raise(c, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
        Raise(c, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 5 + dx, 5 + dy, 0))
    End Sub

    Public Sub ClickOn(ByVal c As Control, Optional ByVal button As MouseButtons = MouseButtons.Left)
        Raise(c, "OnMouseClick", New MouseEventArgs(button, 1, 5, 5, 0))
    End Sub

    ''' <summary>The control that the program made under the name, on the work area.</summary>
    Public Function Item(ByVal name As String) As Control
        Return Main.PictureBox1.Controls(name)
    End Function

    ''' <summary>File > New Project, answered in the New dialog with a period ("d", "m", "y") and a start date.</summary>
    Public Sub NewProject(ByVal period As String, ByVal start As Date)
        Main.NewToolStripMenuItem.PerformClick()
        Dim f3 = Global.Time2D.My.MyProject.Forms.Form3
        Select Case period
            Case "d" : f3.RadioButton1a.Checked = True
            Case "m" : f3.RadioButton1b.Checked = True
            Case "y" : f3.RadioButton1c.Checked = True
        End Select
        f3.MonthCalendar1.SetDate(start)
        Push(f3.OkayButton1)
        Pump(100)
    End Sub

    ''' <summary>A picture file of the size, in the tests' folder.</summary>
    Public Function ImageFile(ByVal name As String, ByVal w As Integer, ByVal h As Integer) As String
        Dim file As String = Path.Combine(ConfigHome, "made", name)
        Directory.CreateDirectory(Path.GetDirectoryName(file))
        Using b As New Bitmap(w, h)
            Using g = Graphics.FromImage(b)
                g.Clear(Color.SteelBlue)
            End Using
            b.Save(file, Imaging.ImageFormat.Png)
        End Using
        Return file
    End Function

    ''' <summary>Picture > Open Picture, answered in the file dialog with the file.</summary>
    Public Sub AddPicture(ByVal file As String)
        Answer(Sub() Main.PictureOpenToolStripMenuItem.PerformClick(), FileAnswer(file))
        Pump(50)
    End Sub

    ''' <summary>A path in the tests' folder (whose folder exists) for a file that the test writes.</summary>
    Public Function NewFile(ByVal name As String) As String
        Dim folder As String = Path.Combine(ConfigHome, "files", Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Return Path.Combine(folder, name)
    End Function

    ''' <summary>File > Save As, answered with the file.</summary>
    Public Sub SaveAs(ByVal file As String)
        Answer(Sub() Main.SaveAsToolStripMenuItem.PerformClick(), FileAnswer(file))
    End Sub

    ''' <summary>File > Open Project on a running project: Yes to the question, then the file.</summary>
    Public Sub OpenProject(ByVal file As String)
        Answer(Sub() Main.OpenToolStripMenuItem1.PerformClick(), Yes, FileAnswer(file))
        Pump(50)
    End Sub

    Public ReadOnly Property F2 As Global.Time2D.Form2
        Get
            Return Global.Time2D.My.MyProject.Forms.Form2
        End Get
    End Property

    Public ReadOnly Property F4 As Global.Time2D.Form4
        Get
            Return Global.Time2D.My.MyProject.Forms.Form4
        End Get
    End Property

    Public ReadOnly Property Prefs As Global.Time2D.Preferences1
        Get
            Return Global.Time2D.My.MyProject.Forms.Preferences1
        End Get
    End Property

    ''' <summary>Starts the main window on a settings file that holds the values given as name, value, ...</summary>
    Public Sub FreshWith(ByVal ParamArray settings() As String)
        Fresh()
        Dim doc = Xml.Linq.XDocument.Load(Main.settingsxml0)
        For i As Integer = 0 To settings.Length - 1 Step 2
            doc.Root.Element(settings(i)).Value = settings(i + 1)
        Next
        doc.Save(Main.settingsxml0)
        Fresh(keepSettings:=True)
    End Sub

    Public Function Setting(ByVal name As String) As String
        Return Xml.Linq.XDocument.Load(Main.settingsxml0).Root.Element(name).Value
    End Function

    ''' <summary>Enter in a box of the Properties window, as the user confirms a value.</summary>
    Public Sub Enter(ByVal box As Control, Optional ByVal text As String = Nothing)
        If text IsNot Nothing Then box.Text = text
        Raise(box, "OnKeyDown", New KeyEventArgs(Keys.Enter))
    End Sub

    ''' <summary>The answer to a colour dialog: the colour, then OK.</summary>
    Public Function ColorAnswer(ByVal c As Color) As Action(Of Form)
        Return Sub(d)
                   Dim owner = d.GetType().GetField("owner", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
                   DirectCast(owner.GetValue(d), ColorDialog).Color = c
                   Press(d, "OK")
               End Sub
    End Function

    ''' <summary>The texts of the dates shown on the timeline.</summary>
    Public Function DateLabels() As List(Of String)
        Return Main.PictureBox2.Controls.Cast(Of Control)().Where(Function(l) l.Visible).Select(Function(l) l.Text).ToList()
    End Function

    Public Function Rgb(ByVal c As Color) As Integer
        Return Color.FromArgb(c.R, c.G, c.B).ToArgb()
    End Function

    ''' <summary>Brings the tab page that holds the control to the front, as the user picks it.</summary>
    Public Sub ShowTab(ByVal c As Control)
        Do Until TypeOf c Is TabPage
            c = c.Parent
        Loop
        DirectCast(c.Parent, TabControl).SelectedTab = DirectCast(c, TabPage)
    End Sub
End Module
