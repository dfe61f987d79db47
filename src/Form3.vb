''' <summary>
''' Form3 is a dialog where the user picks a start date on a calendar and a period (day, month or
''' year), writes both into text boxes on Form1, and then runs Form1's build routines and enables
''' its commands. It marks its open state in Form1.Form3Box1 ("1" on load, "0" on close). On close
''' it saves its bounds to Form1 and fades out. Two timers run on it: TimerO raises opacity until it
''' reaches 1, and ValidT1 keeps OK enabled only while a period is chosen.
''' </summary>
Public Class Form3

    Private Sub Form3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '-------Make sure form title is shown correctly
        Me.Text = Form1.AppTitle
        TopMost = True
        Form1.Form3Box1.Text = "1"
    End Sub

    Private Sub Form3_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Form1.Form3Box1.Text = "0"
        Form1.Form3LBox1.Text = CStr(Me.Left)
        Form1.Form3TBox1.Text = CStr(Me.Top)
        Form1.Form3WBox1.Text = CStr(Me.Width)
        Form1.Form3HBox1.Text = CStr(Me.Height)
        ' Stops the fade-in so it cannot raise opacity during the fade-out below.
        TimerO.Enabled = False
        ' Steps opacity through ten values from 1.0 down to 0.1, about 5 ms each; Refresh is
        ' needed because Sleep blocks normal painting.
        For i% = 100 To 10 Step -10
            Me.Opacity = i% / 100
            Me.Refresh()
            System.Threading.Thread.Sleep(5)
        Next i
    End Sub

    Private Sub TimerO_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerO.Tick
        ' Starting from 0, four ticks reach 1, and then the timer turns itself off.
        Me.Opacity = Me.Opacity + 0.25
        If Me.Opacity >= 1 Then
            TimerO.Enabled = False
        End If
    End Sub

    Private Sub MenuItems1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItems1.Tick

    End Sub

    Private Sub CancelButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelButton1.Click
        Me.Close()
    End Sub

    Private Sub ValidT1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ValidT1.Tick
        ' The radio buttons are polled by a timer, so the OK button can lag behind a change by up
        ' to one tick.
        If RadioButton1a.Checked = True Or RadioButton1b.Checked = True Or RadioButton1c.Checked = True Then
            OkayButton1.Enabled = True
        Else
            OkayButton1.Enabled = False
        End If
    End Sub

    Private Sub OkayButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkayButton1.Click
        Me.Cursor = Cursors.WaitCursor
        ' Runs the first branch whose test is True; if none is checked, PeriodBox1 keeps its old
        ' value.
        Select Case True
            Case RadioButton1a.Checked = True
                Form1.PeriodBox1.Text = "d"
            Case RadioButton1b.Checked = True
                Form1.PeriodBox1.Text = "m"
            Case RadioButton1c.Checked = True
                Form1.PeriodBox1.Text = "y"
        End Select
        ' Only the start of the calendar selection is used, split into separate day, month and
        ' year boxes.
        Form1.DBox1.Text = CStr(MonthCalendar1.SelectionRange.Start.Day)
        Form1.MBox1.Text = CStr(MonthCalendar1.SelectionRange.Start.Month)
        Form1.YBox1.Text = CStr(MonthCalendar1.SelectionRange.Start.Year)
        Form1.eStart = True
        Form1.PictureBox2.Refresh()
        ' These routines run after the boxes are filled, so they see the new period and date.
        Form1.xTimeline()
        Form1.xCreate()
        Form1.xSet()
        Form1.pCreate()
        Form1.dCreate1()
        Form1.tCreate()
        Form1.dCreate2()
        Form1.rCreate()
        Form1.dCreate3()
        Form1.DelPictT1.Enabled = True
        Form1.DelPictT2.Enabled = True
        Form1.DelPictT3.Enabled = True
        Form1.ToolButton2.Enabled = True
        Form1.ToolButton3.Enabled = True
        Form1.ToolButton4.Enabled = True
        Form1.OpenToolStripMenuItem1.Enabled = True
        Form1.SaveAsToolStripMenuItem.Enabled = True
        Form1.ExportToolStripMenuItem.Enabled = True
        Form1.TimelineAddDateToolStripMenuItem.Enabled = True
        Form1.TimelineDeleteDateToolStripMenuItem.Enabled = True
        Form1.TimelineDelAllDateToolStripMenuItem.Enabled = True
        Form1.PictureOpenToolStripMenuItem.Enabled = True
        Form1.PictureBring2FrontToolStripMenuItem.Enabled = True
        Form1.PictureDeleteAllToolStripMenuItem.Enabled = True
        Me.Cursor = Cursors.Default
        ' Closing raises FormClosed, which saves the bounds and plays the fade-out.
        Me.Close()
    End Sub
End Class
