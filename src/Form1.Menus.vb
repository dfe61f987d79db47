' Handles the main window's menus and toolbar, and keeps the window's position and size in the
' settings XML file named by settingsxml0. Each move, and each end of a resize or drag, loads that
' file, rewrites the Data/WinLeft, WinTop, WinWidth or WinHeight node and saves it again. Moving
' also repositions Form2 and Form4 beside the window. Two timers poll the current state (the
' focused control, ListView1's item count, eStart, PictBox1) and switch menu items on or off, and
' the edit commands act on whichever TextBox or RichTextBox has focus. MakeDate1, MakeDate2 and
' mDays build date text and month lengths from the set011 order code and the set012 separator.
Imports System.Xml
Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' ResizeEnd fires once when the user releases a drag, not at every step, and it also fires at
    ''' the end of a move-only drag, so the size is written at most once per drag.
    ''' </summary>
    Private Sub Form1_ResizeEnd(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd

        ' Each handler builds its own XmlDocument and reads the file fresh, so whatever the other
        ' handlers last saved is kept.
        Dim xmldoc As New XmlDocument
        Dim xmlnode As XmlNode
        Dim xmlnode2 As XmlNode

        Try
            ' load the file
            xmldoc.Load(settingsxml0)
            xmlnode = xmldoc.SelectSingleNode("Data/WinWidth")
            xmlnode2 = xmldoc.SelectSingleNode("Data/WinHeight")

            ' CType turns the integer pixel size into text, because XML node content is stored as
            ' a string.
            xmlnode.InnerText = CType(Me.Width, String)
            xmlnode2.InnerText = CType(Me.Height, String)

            ' Save rewrites the whole file; all other nodes are written back exactly as they were
            ' loaded.
            xmldoc.Save(settingsxml0)

        Catch excep As FileNotFoundException
            ' Only a missing file is reported to the user. Any other exception, such as a missing
            ' WinWidth node leaving xmlnode as Nothing, falls into the empty catch, so the save is
            ' skipped and nothing is shown.
            MsgBox("Application has encountered an error in reading its file")
        Catch excep As Exception
        Finally
        End Try

    End Sub

    ''' <summary>
    ''' Move fires for every change of position, including each step of a drag, so the settings file
    ''' is loaded and saved many times while the window is being dragged.
    ''' </summary>
    Private Sub Form1_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move
        Dim xmldoc As New XmlDocument
        Dim xmlnode As XmlNode
        Dim xmlnode2 As XmlNode

        Try
            xmldoc.Load(settingsxml0)
            xmlnode = xmldoc.SelectSingleNode("Data/WinLeft")
            xmlnode2 = xmldoc.SelectSingleNode("Data/WinTop")

            ' A left or top below zero, or above 2560 or 1920, is stored as 360 and 240 rather
            ' than the real position. For example, Left -50 stores 360,240, and Left 600 with Top
            ' 300 stores 600,300.
            If Me.Left < 0 Or Me.Top < 0 Then
                xmlnode.InnerText = "360"
                xmlnode2.InnerText = "240"
            ElseIf Me.Left > 2560 Or Me.Top > 1920 Then
                xmlnode.InnerText = "360"
                xmlnode2.InnerText = "240"
            Else
                xmlnode.InnerText = CType(Me.Left, String)
                xmlnode2.InnerText = CType(Me.Top, String)
            End If

            xmldoc.Save(settingsxml0)

        Catch excep As FileNotFoundException
            MsgBox("Application has encountered an error in reading its file")
        Catch excep As Exception
        Finally
        End Try

        ' Form2 follows only when mMediaWin is True and Form2Box1 holds "1". It sits 10 pixels to
        ' the left or right of this window, top edges aligned. For example, Left 500 with
        ' Form2.Width 300 puts Form2 at 190, and Left 500 with Width 800 puts it at 1310.
        If mMediaWin = True AndAlso Form2Box1.Text = "1" AndAlso mMediaLeft = True Then
            Form2.Left = Me.Left - Form2.Width - 10
            Form2.Top = Me.Top
        ElseIf mMediaWin = True AndAlso Form2Box1.Text = "1" AndAlso mMediaLeft = False Then
            Form2.Left = Me.Left + Me.Width + 10
            Form2.Top = Me.Top
        End If

        ' Form4 always goes 10 pixels right of this window. It is top-aligned unless Form2 is also
        ' on the right (mMediaLeft False with Form2Box1 "1"), in which case it stacks 5 pixels
        ' below Form2. Form2 is placed first, so its new Top and Height are already set here.
        If mPropertiesWin = True AndAlso Form2Box1.Text = "1" AndAlso mMediaLeft = True Then
            Form4.Left = Me.Left + Me.Width + 10
            Form4.Top = Me.Top
        ElseIf mPropertiesWin = True AndAlso Form2Box1.Text = "1" AndAlso mMediaLeft = False Then
            Form4.Left = Me.Left + Me.Width + 10
            Form4.Top = Form2.Top + Form2.Height + 5
        ElseIf mPropertiesWin = True AndAlso Form2Box1.Text <> "1" Then
            Form4.Left = Me.Left + Me.Width + 10
            Form4.Top = Me.Top
        End If

    End Sub

    ''' <summary>
    ''' Fades the window in. Starting from 0, four ticks give 0.25, 0.5, 0.75 and 1, and the timer
    ''' then switches itself off.
    ''' </summary>
    Private Sub TimerO_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerO.Tick
        Me.Opacity = Me.Opacity + 0.25
        If Me.Opacity >= 1 Then TimerO.Enabled = False
    End Sub

    Private Sub QuitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        FadeOut()
        ' End after the fade stops the program at once, and no FormClosing handlers run.
        End
    End Sub

    ''' <summary>
    ''' Stops the fade-in and fades the window out, as File > Exit and closing the window do.
    ''' </summary>
    Private Sub FadeOut()
        ' TimerO's tick adds opacity and never lowers it, so it is stopped before the fade-out
        ' starts.
        TimerO.Enabled = False
        ' Opacity goes from 1.00 to 0.00 in 101 steps. Refresh repaints each step because this
        ' loop holds the UI thread, and Sleep(0) only yields the rest of the time slice, so the
        ' fade speed depends on the machine.
        For I As Integer = 100 To 0 Step -1
            Me.Opacity = I / 100
            Me.Refresh()
            System.Threading.Thread.Sleep(0)
        Next
    End Sub

    ''' <summary>
    ''' When set001 is "1", the page opens at once. Any other value asks first, and only Yes opens
    ''' it. Process.Start hands the address to the shell, which opens it in the default browser.
    ''' </summary>
    Private Sub MyAppsWebsiteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyAppsWebsiteToolStripMenuItem.Click
        Dim Result As DialogResult
        If set001 = "1" Then
            Process.Start("http://www.devsite.example/quicktime/eng/time2d.php")
        Else
            Result = MessageBox.Show("Access developer's web site?", _
     "Accessing the web", _
     MessageBoxButtons.YesNo, _
     MessageBoxIcon.Question)

            If Result = System.Windows.Forms.DialogResult.Yes Then
                Process.Start("http://www.devsite.example/quicktime/eng/time2d.php")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Uses the same set001 confirmation rule as the website item, with a different page.
    ''' </summary>
    Private Sub UsersGuideToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UsersGuideToolStripMenuItem.Click
        Dim Result As DialogResult
        If set001 = "1" Then
            Process.Start("http://www.devsite.example/quicktime/eng/time2d/usersguide.php")
        Else
            Result = MessageBox.Show("Access developer's web site?", _
     "Accessing the web", _
     MessageBoxButtons.YesNo, _
     MessageBoxIcon.Question)

            If Result = System.Windows.Forms.DialogResult.Yes Then
                Process.Start("http://www.devsite.example/quicktime/eng/time2d/usersguide.php")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Uses the same set001 confirmation rule, opening the page at its history anchor.
    ''' </summary>
    Private Sub VersionHistoryToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VersionHistoryToolStripMenuItem.Click
        Dim Result As DialogResult
        If set001 = "1" Then
            Process.Start("http://www.devsite.example/quicktime/eng/time2d.php#history")
        Else
            Result = MessageBox.Show("Access developer's web site?", _
     "Accessing the web", _
     MessageBoxButtons.YesNo, _
     MessageBoxIcon.Question)

            If Result = System.Windows.Forms.DialogResult.Yes Then
                Process.Start("http://www.devsite.example/quicktime/eng/time2d.php#history")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Uses the same set001 confirmation rule, opening the support post.
    ''' </summary>
    Private Sub SupportToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SupportToolStripMenuItem.Click
        Dim Result As DialogResult
        If set001 = "1" Then
            Process.Start("http://blog.devsite.example/?p=2497")
        Else
            Result = MessageBox.Show("Access developer's web site?", _
     "Accessing the web", _
     MessageBoxButtons.YesNo, _
     MessageBoxIcon.Question)

            If Result = System.Windows.Forms.DialogResult.Yes Then
                Process.Start("http://blog.devsite.example/?p=2497")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens Preferences1 next to this window and disables this window while it is open.
    ''' </summary>
    Private Sub PreferencesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PreferencesToolStripMenuItem.Click
        Dim xmldoc As New XmlDocument
        Try
            ' Loading the settings file first means that a missing or unreadable file stops here
            ' with the message, before Preferences1 is shown.
            xmldoc.Load(settingsxml0)

            ' Preferences1 is shown before it is positioned, so it can appear briefly at its old
            ' place.
            Preferences1.Show()

            ' An empty FormPLBox1 or FormPTBox1 means there is no saved position, so the window is
            ' centred instead. Saved text that CInt cannot convert throws and shows the general
            ' error message.
            If FormPLBox1.Text = "" Or FormPTBox1.Text = "" Then
                Preferences1.Top = Me.Top
                ' Centres horizontally on this window. A width of 800 with Preferences1 at 400
                ' gives Left + 200, and a width of 300 with 500 gives Left - 100. The Double from
                ' / is rounded when it is stored in Left.
                If Me.Width >= Preferences1.Width Then
                    Preferences1.Left = Me.Left + (((Me.Width) - (Preferences1.Width)) / 2)
                Else
                    Preferences1.Left = Me.Left - (((Preferences1.Width) - (Me.Width)) / 2)
                End If
            Else
                Preferences1.Left = CInt(FormPLBox1.Text)
                Preferences1.Top = CInt(FormPTBox1.Text)
            End If
            ' The window is disabled only after Preferences1 is placed, so a failure above leaves
            ' this window usable.
            Me.Enabled = False
        Catch excep As FileNotFoundException
            MsgBox("An error has occurred reading application's file")
        Catch excep As Exception
            MsgBox("An error has occurred reading application's file")
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Places the about box 100 pixels below this window's top and centred across it. If the box is
    ''' wider, the offset is negative and it still centres. ShowDialog blocks here until the box is
    ''' closed.
    ''' </summary>
    Private Sub AboutMyAppToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutMyAppToolStripMenuItem.Click
        Startup1.Top = Me.Top + 100
        Startup1.Left = Me.Left + (((Me.Width) - (Startup1.Width)) / 2)
        Startup1.ShowDialog()
    End Sub

    ''' <summary>
    ''' RichTextBox does not derive from TextBox, so at most one of the two checks matches. Focus on
    ''' any other control does nothing.
    ''' </summary>
    Private Sub CutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).Cut()
        End If
        If TypeOf Me.ActiveControl Is TextBox Then
            DirectCast(Me.ActiveControl, TextBox).Cut()
        End If
    End Sub

    Private Sub CopyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).Copy()
        End If
        If TypeOf Me.ActiveControl Is TextBox Then
            DirectCast(Me.ActiveControl, TextBox).Copy()
        End If
    End Sub

    Private Sub PasteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).Paste()
        End If
        If TypeOf Me.ActiveControl Is TextBox Then
            DirectCast(Me.ActiveControl, TextBox).Paste()
        End If
    End Sub

    Private Sub SelectAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).SelectAll()
        End If
        If TypeOf Me.ActiveControl Is TextBox Then
            DirectCast(Me.ActiveControl, TextBox).SelectAll()
        End If
    End Sub

    Private Sub UndoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UndoToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).Undo()
        End If
        If TypeOf Me.ActiveControl Is TextBox Then
            DirectCast(Me.ActiveControl, TextBox).Undo()
        End If
    End Sub

    ''' <summary>
    ''' Only RichTextBox offers Redo, so a focused TextBox is ignored here.
    ''' </summary>
    Private Sub RedoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RedoToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).Redo()
        End If
    End Sub

    ''' <summary>
    ''' Items whose names end in 1 act only on a RichTextBox. Timer1 switches them off whenever
    ''' anything else has focus.
    ''' </summary>
    Private Sub CutToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutToolStripMenuItem1.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).Cut()
        End If
    End Sub

    Private Sub CopyToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem1.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).Copy()
        End If
    End Sub

    Private Sub PasteToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem1.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).Paste()
        End If
    End Sub

    Private Sub SelectAllToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllToolStripMenuItem1.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).SelectAll()
        End If
    End Sub

    Private Sub UndoToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UndoToolStripMenuItem1.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).Undo()
        End If
    End Sub

    Private Sub RedoToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RedoToolStripMenuItem1.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).Redo()
        End If
    End Sub

    ''' <summary>
    ''' Polls on each tick, because the edit items' Enabled states depend on the focused control and
    ''' its undo and redo history, and no event here reports those changes.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If TypeOf Me.ActiveControl Is TextBox Then
            Dim textboxsender As TextBox = DirectCast(Me.ActiveControl, TextBox)
            ' In this TextBox branch, the Redo items and the items ending in 1 are left as the
            ' last tick set them.
            If textboxsender.CanUndo Then
                UndoToolStripMenuItem.Enabled = True
            Else : UndoToolStripMenuItem.Enabled = False
            End If
            ' CanSelect reports whether the control can take focus, not whether it holds any text
            ' to select.
            If textboxsender.CanSelect Then
                SelectAllToolStripMenuItem.Enabled = True
            Else : SelectAllToolStripMenuItem.Enabled = False
            End If

            ' Cut, Copy and Paste stay enabled for any focused text box, even with no selection
            ' and an empty clipboard.
            CopyToolStripMenuItem.Enabled = True
            CutToolStripMenuItem.Enabled = True
            PasteToolStripMenuItem.Enabled = True
        ElseIf TypeOf Me.ActiveControl Is RichTextBox Then
            Dim textboxsender As RichTextBox = DirectCast(Me.ActiveControl, RichTextBox)
            If textboxsender.CanUndo Then
                UndoToolStripMenuItem.Enabled = True
                UndoToolStripMenuItem1.Enabled = True
            Else : UndoToolStripMenuItem.Enabled = False
                UndoToolStripMenuItem1.Enabled = False
            End If
            ' The two Redo items are tested separately but follow the same CanRedo value.
            If textboxsender.CanRedo Then
                RedoToolStripMenuItem.Enabled = True
            Else : RedoToolStripMenuItem.Enabled = False
            End If
            If textboxsender.CanRedo Then
                RedoToolStripMenuItem1.Enabled = True
            Else : RedoToolStripMenuItem1.Enabled = False
            End If
            If textboxsender.CanSelect Then
                SelectAllToolStripMenuItem1.Enabled = True
            Else : SelectAllToolStripMenuItem1.Enabled = False
            End If

            CopyToolStripMenuItem.Enabled = True
            CutToolStripMenuItem.Enabled = True
            PasteToolStripMenuItem.Enabled = True
            ' SelectAllToolStripMenuItem is forced on for a RichTextBox, while
            ' SelectAllToolStripMenuItem1 follows CanSelect above.
            SelectAllToolStripMenuItem.Enabled = True

            CutToolStripMenuItem1.Enabled = True
            CopyToolStripMenuItem1.Enabled = True
            PasteToolStripMenuItem1.Enabled = True
        Else
            ' With no text box focused, every edit item in both sets is switched off.
            UndoToolStripMenuItem.Enabled = False
            RedoToolStripMenuItem.Enabled = False
            CopyToolStripMenuItem.Enabled = False
            CutToolStripMenuItem.Enabled = False
            PasteToolStripMenuItem.Enabled = False
            SelectAllToolStripMenuItem.Enabled = False

            UndoToolStripMenuItem1.Enabled = False
            RedoToolStripMenuItem1.Enabled = False
            CutToolStripMenuItem1.Enabled = False
            CopyToolStripMenuItem1.Enabled = False
            PasteToolStripMenuItem1.Enabled = False
            SelectAllToolStripMenuItem1.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' With a Transparent BackColor, a control paints its parent's background. Each button and
    ''' label is therefore made a child of PictureBoxT so that image shows through. Locations become
    ''' relative to PictureBoxT: buttons at y 6, and each label at y 45, 20 pixels left of its
    ''' button.
    ''' </summary>
    Sub ControlsOver()
        ToolButton1.Parent = PictureBoxT
        ToolButton1.BackColor = System.Drawing.Color.Transparent
        ToolButton1.Location = New System.Drawing.Point(20, 6)

        ToolButton2.Parent = PictureBoxT
        ToolButton2.BackColor = System.Drawing.Color.Transparent
        ToolButton2.Location = New System.Drawing.Point(120, 6)

        ToolButton3.Parent = PictureBoxT
        ToolButton3.BackColor = System.Drawing.Color.Transparent
        ToolButton3.Location = New System.Drawing.Point(205, 6)

        ToolButton4.Parent = PictureBoxT
        ToolButton4.BackColor = System.Drawing.Color.Transparent
        ToolButton4.Location = New System.Drawing.Point(290, 6)

        Label30.Parent = PictureBoxT
        Label30.BackColor = System.Drawing.Color.Transparent
        Label30.Location = New System.Drawing.Point(0, 45)

        Label31.Parent = PictureBoxT
        Label31.BackColor = System.Drawing.Color.Transparent
        Label31.Location = New System.Drawing.Point(100, 45)

        Label32.Parent = PictureBoxT
        Label32.BackColor = System.Drawing.Color.Transparent
        Label32.Location = New System.Drawing.Point(185, 45)

        Label33.Parent = PictureBoxT
        Label33.BackColor = System.Drawing.Color.Transparent
        Label33.Location = New System.Drawing.Point(270, 45)

        ' Label0 is placed on PictureBox1 rather than PictureBoxT, 10 pixels in from its corner.
        Label0.Parent = PictureBox1
        Label0.BackColor = System.Drawing.Color.Transparent
        Label0.Location = New System.Drawing.Point(10, 10)

    End Sub

    ''' <summary>
    ''' Another polling timer. It recomputes Enabled for the timeline, media, properties and picture
    ''' items from ListView1's item count, eStart and PictBox1.Text on every tick.
    ''' </summary>
    Private Sub MenuItems1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItems1.Tick
        If ListView1.Items.Count >= 1 Then
            TimelineDeleteDateToolStripMenuItem.Enabled = True
            TimelineDelAllDateToolStripMenuItem.Enabled = True
        Else
            TimelineDeleteDateToolStripMenuItem.Enabled = False
            TimelineDelAllDateToolStripMenuItem.Enabled = False
        End If

        ' While eStart is False, the open, media, properties and add-date items are all off,
        ' whatever ListView1 holds.
        If eStart = False Then
            PictureOpenToolStripMenuItem.Enabled = False
            MediaOpenToolStripMenuItem.Enabled = False
            MediaMoveLeftToolStripMenuItem.Enabled = False
            MediaMoveRightToolStripMenuItem.Enabled = False
            MediaAlongToolStripMenuItem.Enabled = False
            MediaNotAlongToolStripMenuItem.Enabled = False
            PropertiesAlongToolStripMenuItem.Enabled = False
            PropertiesNotAlongToolStripMenuItem.Enabled = False
            TimelineAddDateToolStripMenuItem.Enabled = False
        Else
            PictureOpenToolStripMenuItem.Enabled = True
            MediaOpenToolStripMenuItem.Enabled = True
            MediaMoveLeftToolStripMenuItem.Enabled = True
            MediaMoveRightToolStripMenuItem.Enabled = True
            MediaAlongToolStripMenuItem.Enabled = True
            MediaNotAlongToolStripMenuItem.Enabled = True
            PropertiesAlongToolStripMenuItem.Enabled = True
            PropertiesNotAlongToolStripMenuItem.Enabled = True
            ' Adding a date needs both eStart True and at least one ListView1 item. The delete
            ' items above need only the items.
            If ListView1.Items.Count >= 1 Then
                TimelineAddDateToolStripMenuItem.Enabled = True
            Else
                TimelineAddDateToolStripMenuItem.Enabled = False
            End If
        End If

        ' The bring-to-front items in both menus are enabled only when PictBox1 holds text.
        If PictBox1.Text = "" Then
            PictureBring2FrontToolStripMenuItem.Enabled = False
            cPictureBring2FrontToolStripMenuItem.Enabled = False
        Else
            PictureBring2FrontToolStripMenuItem.Enabled = True
            cPictureBring2FrontToolStripMenuItem.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Each toolbar button swaps to its b or second image while pressed and back to its a or first
    ''' image on release, giving a pressed look.
    ''' </summary>
    Private Sub ToolButton1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ToolButton1.MouseDown
        ToolButton1.BackgroundImage = My.Resources.ToolPrefs2
    End Sub

    Private Sub ToolButton1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ToolButton1.MouseUp
        ToolButton1.BackgroundImage = My.Resources.ToolPrefs1
    End Sub

    Private Sub ToolButton2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ToolButton2.MouseDown
        ToolButton2.BackgroundImage = My.Resources.ToolDate32b
    End Sub

    Private Sub ToolButton2_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ToolButton2.MouseUp
        ToolButton2.BackgroundImage = My.Resources.ToolDate32a
    End Sub

    Private Sub ToolButton3_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ToolButton3.MouseDown
        ToolButton3.BackgroundImage = My.Resources.ToolLabel32b
    End Sub

    Private Sub ToolButton3_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ToolButton3.MouseUp
        ToolButton3.BackgroundImage = My.Resources.ToolLabel32a
    End Sub

    Private Sub ToolButton4_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ToolButton4.MouseDown
        ToolButton4.BackgroundImage = My.Resources.ToolRTF32b
    End Sub

    Private Sub ToolButton4_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ToolButton4.MouseUp
        ToolButton4.BackgroundImage = My.Resources.ToolRTF32a
    End Sub

    ''' <summary>
    ''' Opens Preferences1 with the same placement rules as the Preferences menu item.
    ''' </summary>
    Private Sub ToolButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolButton1.Click

        Dim xmldoc As New XmlDocument
        Try
            ' Focus moves to ListView1 before anything else, so the focused control is no longer
            ' the toolbar button when the window is disabled.
            ListView1.Focus()
            xmldoc.Load(settingsxml0)
            ' Here the window is disabled before Preferences1 is shown and positioned, whereas the
            ' menu item disables it last.
            Me.Enabled = False
            Preferences1.Show()

            If FormPLBox1.Text = "" Or FormPTBox1.Text = "" Then
                Preferences1.Top = Me.Top
                If Me.Width >= Preferences1.Width Then
                    Preferences1.Left = Me.Left + (((Me.Width) - (Preferences1.Width)) / 2)
                Else
                    Preferences1.Left = Me.Left - (((Preferences1.Width) - (Me.Width)) / 2)
                End If
            Else
                Preferences1.Left = CInt(FormPLBox1.Text)
                Preferences1.Top = CInt(FormPTBox1.Text)
            End If

        Catch excep As FileNotFoundException
            MsgBox("An error has occurred reading application's file")
        Catch excep As Exception
            MsgBox("An error has occurred reading application's file")
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Builds a day-month-year string. set011 picks the order and year length, and set012 is put
    ''' between the parts. With a / separator, "0" gives YYYY/MM/DD, "1" YY/MM/DD, "2" MM/DD/YYYY,
    ''' "3" MM/DD/YY, "4" DD/MM/YYYY and "5" DD/MM/YY. Any other set011 returns an empty string.
    ''' </summary>
    Private Function MakeDate1(ByVal y As String, ByVal m As String, ByVal d As String) As String
        Dim i As String = ""
        Dim a As String = set012
        If set011 = "0" Then
            i = y & a & m & a & d
        ElseIf set011 = "1" Then
            ' Right keeps the last two characters; a year shorter than two characters is returned
            ' whole.
            i = Microsoft.VisualBasic.Right(y, 2) & a & m & a & d
        ElseIf set011 = "2" Then
            i = m & a & d & a & y
        ElseIf set011 = "3" Then
            i = m & a & d & a & Microsoft.VisualBasic.Right(y, 2)
        ElseIf set011 = "4" Then
            i = d & a & m & a & y
        ElseIf set011 = "5" Then
            i = d & a & m & a & Microsoft.VisualBasic.Right(y, 2)
        End If

        Return i
    End Function

    ''' <summary>
    ''' The year-and-month version of MakeDate1, using the same set011 codes. Codes "4" and "5" give
    ''' the same month-first text as "2" and "3", because there is no day to put first.
    ''' </summary>
    Private Function MakeDate2(ByVal y As String, ByVal m As String) As String
        Dim i As String = ""
        Dim a As String = set012
        If set011 = "0" Then
            i = y & a & m
        ElseIf set011 = "1" Then
            i = Microsoft.VisualBasic.Right(y, 2) & a & m
        ElseIf set011 = "2" Then
            i = m & a & y
        ElseIf set011 = "3" Then
            i = m & a & Microsoft.VisualBasic.Right(y, 2)
        ElseIf set011 = "4" Then
            i = m & a & y
        ElseIf set011 = "5" Then
            i = m & a & Microsoft.VisualBasic.Right(y, 2)
        End If

        Return i
    End Function

    ''' <summary>
    ''' Returns the number of days in month m of year y. Values of m outside 1 to 12 match no Case,
    ''' so the function returns the Integer default of 0.
    ''' </summary>
    Public Function mDays(ByVal m As Integer, ByVal y As Integer) As Integer
        ' Use the Select Statement to determine the current month being
        'displayed.

        Select Case m
            Case 1
                mDays = 31
            Case 2
                ' Uses the Gregorian leap rule. 2024 gives 29 (divisible by 4 but not by 100),
                ' 1900 gives 28 (divisible by 100 but not by 400), and 2000 gives 29 (divisible by
                ' 400).
                If (y Mod 4 = 0 And y Mod 100 <> 0) Or y Mod 400 = 0 Then
                    mDays = 29
                Else
                    mDays = 28
                End If
            Case 3
                mDays = 31
            Case 4
                mDays = 30
            Case 5
                mDays = 31
            Case 6
                mDays = 30
            Case 7
                mDays = 31
            Case 8
                mDays = 31
            Case 9
                mDays = 30
            Case 10
                mDays = 31
            Case 11
                mDays = 30
            Case 12
                mDays = 31
        End Select
    End Function

End Class
