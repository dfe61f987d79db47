' Keeps the preferences form's edit menus and option pages in step with user input. A timer tick
' checks which control has focus and enables or disables two sets of edit menu items to match it.
' Folder buttons fill the open and export path boxes from a folder dialog or the desktop path.
' Colour buttons pair each swatch with an RGB text box, and track bars copy their value into
' matching text boxes. The date-format radio buttons and the separator box all call xDate, which,
' when eDate is True, rebuilds a preview of today's date with MakeDate and stores the chosen
' format code and separator in B02_Read.
Partial Public Class Preferences1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on each Timer0 tick and sets menu enablement from the current ActiveControl, so menu
    ''' state follows focus only as often as the timer fires; the items without a suffix form one
    ''' set and the items ending in 1 form a second set.
    ''' </summary>
    Private Sub Timer0_Tick(sender As Object, e As EventArgs) Handles Timer0.Tick
        ' A RichTextBox is not a TextBox, so the two branches never overlap; this branch updates
        ' only the first menu set, and the items ending in 1 keep whatever state they had before.
        If TypeOf Me.ActiveControl Is TextBox Then
            If DirectCast(Me.ActiveControl, TextBox).CanUndo Then
                UndoToolStripMenuItem.Enabled = True
            Else
                UndoToolStripMenuItem.Enabled = False
            End If
            If DirectCast(Me.ActiveControl, TextBox).CanSelect Then
                SelectAllToolStripMenuItem.Enabled = True
            Else
                SelectAllToolStripMenuItem.Enabled = False
            End If
            ' Copy, cut and paste are enabled whenever a text box has focus, regardless of the
            ' selection or clipboard contents.
            CopyToolStripMenuItem.Enabled = True
            CutToolStripMenuItem.Enabled = True
            PasteToolStripMenuItem.Enabled = True
        ElseIf TypeOf Me.ActiveControl Is RichTextBox Then
            If DirectCast(Me.ActiveControl, RichTextBox).CanUndo Then
                UndoToolStripMenuItem.Enabled = True
                UndoToolStripMenuItem1.Enabled = True
            Else
                UndoToolStripMenuItem.Enabled = False
                UndoToolStripMenuItem1.Enabled = False
            End If
            If DirectCast(Me.ActiveControl, RichTextBox).CanRedo Then
                RedoToolStripMenuItem1.Enabled = True
            Else
                RedoToolStripMenuItem1.Enabled = False
            End If
            If DirectCast(Me.ActiveControl, RichTextBox).CanSelect Then
                SelectAllToolStripMenuItem1.Enabled = True
            Else
                SelectAllToolStripMenuItem1.Enabled = False
            End If
            CopyToolStripMenuItem.Enabled = True
            CutToolStripMenuItem.Enabled = True
            PasteToolStripMenuItem.Enabled = True
            ' Select All in the first set is enabled unconditionally here, while the second set
            ' follows CanSelect.
            SelectAllToolStripMenuItem.Enabled = True
            CutToolStripMenuItem1.Enabled = True
            CopyToolStripMenuItem1.Enabled = True
            PasteToolStripMenuItem1.Enabled = True
        Else
            UndoToolStripMenuItem.Enabled = False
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
    ''' Opens a folder picker seeded with the current open-path text and writes the chosen folder
    ''' back only when the user confirms.
    ''' </summary>
    Private Sub OpenButton1_Click(sender As Object, e As EventArgs) Handles OpenButton1.Click
        Dim FolderBrowserDialog1 As New FolderBrowserDialog
        With FolderBrowserDialog1
            If PathBox1.Text <> "" Then
                ' If assigning the typed path throws, the dialog falls back to the desktop as its
                ' root instead of failing the click.
                Try
                    .SelectedPath = PathBox1.Text
                Catch ex As Exception
                    .RootFolder = Environment.SpecialFolder.Desktop
                    .SelectedPath = 0
                End Try
            Else
                .RootFolder = Environment.SpecialFolder.Desktop
                .SelectedPath = 0
            End If
            .Description = "Please choose a default open folder"
            ' vbOK and DialogResult.OK share the value 1, so this comparison detects the OK
            ' button.
            If .ShowDialog() = vbOK Then
                PathBox1.Text = .SelectedPath
            End If
        End With
    End Sub

    ''' <summary>
    ''' Overwrites the open path with the current user's desktop folder without showing a dialog.
    ''' </summary>
    Private Sub DesktopButton1_Click(sender As Object, e As EventArgs) Handles DesktopButton1.Click
        PathBox1.Text = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
    End Sub

    ''' <summary>
    ''' Same flow as OpenButton1_Click, but reads and writes the export path box.
    ''' </summary>
    Private Sub SelectButtonB1_Click(sender As Object, e As EventArgs) Handles SelectButtonB1.Click
        Dim FolderBrowserDialog1 As New FolderBrowserDialog
        With FolderBrowserDialog1
            If PathBoxB1.Text <> "" Then
                Try
                    .SelectedPath = PathBoxB1.Text
                Catch ex As Exception
                    .RootFolder = Environment.SpecialFolder.Desktop
                    .SelectedPath = 0
                End Try
            Else
                .RootFolder = Environment.SpecialFolder.Desktop
                .SelectedPath = 0
            End If
            .Description = "Please choose a default export folder"
            If .ShowDialog() = vbOK Then
                PathBoxB1.Text = .SelectedPath
            End If
        End With
    End Sub

    Private Sub DesktopButton2_Click(sender As Object, e As EventArgs) Handles DesktopButton2.Click
        PathBoxB1.Text = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
    End Sub

    ''' <summary>
    ''' Builds a date string from already-formatted parts. As a side effect, it stores the chosen
    ''' format code in B02_Read.set011 and the separator in B02_Read.set012, so the preview and the
    ''' stored setting always match.
    ''' </summary>
    Private Function MakeDate(y As String, m As String, d As String) As String
        If RadioButtonC0.Checked = True Then
            B02_Read.set011 = "0"
        ElseIf RadioButtonC1.Checked = True Then
            B02_Read.set011 = "1"
        ElseIf RadioButtonC2.Checked = True Then
            B02_Read.set011 = "2"
        ElseIf RadioButtonC3.Checked = True Then
            B02_Read.set011 = "3"
        ElseIf RadioButtonC4.Checked = True Then
            B02_Read.set011 = "4"
        ElseIf RadioButtonC5.Checked = True Then
            B02_Read.set011 = "5"
        Else
            B02_Read.set011 = "0"
        End If
        ' An empty separator box means "/" is both stored and used.
        If SeparatorBoxC1.Text = "" Then
            B02_Read.set012 = "/"
        Else
            B02_Read.set012 = SeparatorBoxC1.Text
        End If
        Dim s As String
        Dim z As String = ""
        s = B02_Read.set012
        ' Codes 0 and 1 put the year first, 2 and 3 the month first, and 4 and 5 the day first;
        ' odd codes keep only the last two characters of y. Example: code 3, separator "-", y
        ' "1234", m "5" and d "6" give "5-6-34".
        If B02_Read.set011 = "0" Then
            z = y & s & m & s & d
        ElseIf B02_Read.set011 = "1" Then
            ' Strings.Right returns the whole string when it is shorter than two characters.
            z = Strings.Right(y, 2) & s & m & s & d
        ElseIf B02_Read.set011 = "2" Then
            z = m & s & d & s & y
        ElseIf B02_Read.set011 = "3" Then
            z = m & s & d & s & Strings.Right(y, 2)
        ElseIf B02_Read.set011 = "4" Then
            z = d & s & m & s & y
        ElseIf B02_Read.set011 = "5" Then
            z = d & s & m & s & Strings.Right(y, 2)
        End If
        MakeDate = z
    End Function

    ''' <summary>
    ''' Does nothing unless eDate is True; otherwise refreshes DateBoxC1 with today's date in the
    ''' selected format.
    ''' </summary>
    Public Sub xDate()
        If eDate = True Then
            Dim mDate As DateTime = DateTime.Now
            ' The Integer parts convert implicitly to strings with no zero padding, so month 5
            ' becomes "5", not "05".
            DateBoxC1.Text = MakeDate(mDate.Year, mDate.Month, mDate.Day)
        End If
    End Sub

    ''' <summary>
    ''' Switching radio buttons raises CheckedChanged on both the old and the new button, so xDate
    ''' runs twice with the same final result; any exception is discarded so a failed preview never
    ''' interrupts the event.
    ''' </summary>
    Private Sub RadioButtonC0_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonC0.CheckedChanged
        Try : xDate() : Catch ex As Exception : End Try
    End Sub

    Private Sub RadioButtonC1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonC1.CheckedChanged
        Try : xDate() : Catch ex As Exception : End Try
    End Sub

    Private Sub RadioButtonC2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonC2.CheckedChanged
        Try : xDate() : Catch ex As Exception : End Try
    End Sub

    Private Sub RadioButtonC3_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonC3.CheckedChanged
        Try : xDate() : Catch ex As Exception : End Try
    End Sub

    Private Sub RadioButtonC4_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonC4.CheckedChanged
        Try : xDate() : Catch ex As Exception : End Try
    End Sub

    Private Sub RadioButtonC5_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonC5.CheckedChanged
        Try : xDate() : Catch ex As Exception : End Try
    End Sub

    ''' <summary>
    ''' Each edit of the separator text refreshes the preview; an empty box previews with "/".
    ''' </summary>
    Private Sub SeparatorBoxC1_TextChanged(sender As Object, e As EventArgs) Handles SeparatorBoxC1.TextChanged
        Try : xDate() : Catch ex As Exception : End Try
    End Sub

    ''' <summary>
    ''' Scroll is raised by user movement of the track bar, so setting Value in code does not update
    ''' IntervalBox1; the Integer is converted to text implicitly.
    ''' </summary>
    Private Sub TrackBarB1_Scroll(sender As Object, e As EventArgs) Handles TrackBarB1.Scroll
        IntervalBox1.Text = TrackBarB1.Value
    End Sub

    ''' <summary>
    ''' The dialog starts from the colour of the b button; on OK, both paired buttons and the RGB
    ''' box are updated, with the text written as R,G,B and no spaces.
    ''' </summary>
    Private Sub ColorButton1a_Click(sender As Object, e As EventArgs) Handles ColorButton1a.Click
        Dim colorDialog As New ColorDialog
        With colorDialog
            .Color = ColorButton1b.BackColor
            If .ShowDialog() = vbOK Then
                ColorButton1a.BackColor = .Color
                ColorButton1b.BackColor = .Color
                RGBBoxC1.Text = (.Color.R.ToString & "," & .Color.G.ToString & "," & .Color.B.ToString)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Repeats the ColorButton1a_Click flow for the second swatch pair and RGBBoxC2; the third to
    ''' sixth pairs follow the same pattern.
    ''' </summary>
    Private Sub ColorButton2a_Click(sender As Object, e As EventArgs) Handles ColorButton2a.Click
        Dim colorDialog As New ColorDialog
        With colorDialog
            .Color = ColorButton2b.BackColor
            If .ShowDialog() = vbOK Then
                ColorButton2a.BackColor = .Color
                ColorButton2b.BackColor = .Color
                RGBBoxC2.Text = (.Color.R.ToString & "," & .Color.G.ToString & "," & .Color.B.ToString)
            End If
        End With
    End Sub

    Private Sub ColorButton3a_Click(sender As Object, e As EventArgs) Handles ColorButton3a.Click
        Dim colorDialog As New ColorDialog
        With colorDialog
            .Color = ColorButton3b.BackColor
            If .ShowDialog() = vbOK Then
                ColorButton3a.BackColor = .Color
                ColorButton3b.BackColor = .Color
                RGBBoxC3.Text = (.Color.R.ToString & "," & .Color.G.ToString & "," & .Color.B.ToString)
            End If
        End With
    End Sub

    Private Sub ColorButton4a_Click(sender As Object, e As EventArgs) Handles ColorButton4a.Click
        Dim colorDialog As New ColorDialog
        With colorDialog
            .Color = ColorButton4b.BackColor
            If .ShowDialog() = vbOK Then
                ColorButton4a.BackColor = .Color
                ColorButton4b.BackColor = .Color
                RGBBoxC4.Text = (.Color.R.ToString & "," & .Color.G.ToString & "," & .Color.B.ToString)
            End If
        End With
    End Sub

    Private Sub ColorButton5a_Click(sender As Object, e As EventArgs) Handles ColorButton5a.Click
        Dim colorDialog As New ColorDialog
        With colorDialog
            .Color = ColorButton5b.BackColor
            If .ShowDialog() = vbOK Then
                ColorButton5a.BackColor = .Color
                ColorButton5b.BackColor = .Color
                RGBBoxC5.Text = (.Color.R.ToString & "," & .Color.G.ToString & "," & .Color.B.ToString)
            End If
        End With
    End Sub

    Private Sub ColorButton6a_Click(sender As Object, e As EventArgs) Handles ColorButton6a.Click
        Dim colorDialog As New ColorDialog
        With colorDialog
            .Color = ColorButton6b.BackColor
            If .ShowDialog() = vbOK Then
                ColorButton6a.BackColor = .Color
                ColorButton6b.BackColor = .Color
                RGBBoxC6.Text = (.Color.R.ToString & "," & .Color.G.ToString & "," & .Color.B.ToString)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Restores the first swatch pair to a fixed colour and writes the matching RGB text as a
    ''' literal rather than deriving it from mColor, so the two must be kept equal by hand.
    ''' </summary>
    Private Sub DefaultButtonB1_Click(sender As Object, e As EventArgs) Handles DefaultButtonB1.Click
        Dim mColor As System.Drawing.Color = Color.FromArgb(250, 250, 250)
        ColorButton1a.BackColor = mColor
        ColorButton1b.BackColor = mColor
        RGBBoxC1.Text = "250, 250, 250"
    End Sub

    ''' <summary>
    ''' Each default button repeats this pattern for its own swatch pair and RGB box.
    ''' </summary>
    Private Sub DefaultButtonB2_Click(sender As Object, e As EventArgs) Handles DefaultButtonB2.Click
        Dim mColor As System.Drawing.Color = Color.FromArgb(255, 128, 0)
        ColorButton2a.BackColor = mColor
        ColorButton2b.BackColor = mColor
        RGBBoxC2.Text = "255, 128, 0"
    End Sub

    Private Sub DefaultButtonB3_Click(sender As Object, e As EventArgs) Handles DefaultButtonB3.Click
        Dim mColor As System.Drawing.Color = Color.FromArgb(64, 64, 64)
        ColorButton3a.BackColor = mColor
        ColorButton3b.BackColor = mColor
        RGBBoxC3.Text = "64,64,64"
    End Sub

    Private Sub DefaultButtonB4_Click(sender As Object, e As EventArgs) Handles DefaultButtonB4.Click
        Dim mColor As System.Drawing.Color = Color.FromArgb(204, 255, 0)
        ColorButton4a.BackColor = mColor
        ColorButton4b.BackColor = mColor
        RGBBoxC4.Text = "204, 255, 0"
    End Sub

    Private Sub DefaultButtonB5_Click(sender As Object, e As EventArgs) Handles DefaultButtonB5.Click
        Dim mColor As System.Drawing.Color = Color.FromArgb(245, 222, 179)
        ColorButton5a.BackColor = mColor
        ColorButton5b.BackColor = mColor
        RGBBoxC5.Text = "245, 222, 179"
    End Sub

    Private Sub DefaultButtonB6_Click(sender As Object, e As EventArgs) Handles DefaultButtonB6.Click
        Dim mColor As System.Drawing.Color = Color.FromArgb(255, 255, 255)
        ColorButton6a.BackColor = mColor
        ColorButton6b.BackColor = mColor
        RGBBoxC6.Text = "255, 255, 255"
    End Sub

    ''' <summary>
    ''' Like TrackBarB1_Scroll, copies the value into TSizeBox1 only when the user moves the bar.
    ''' </summary>
    Private Sub TrackBarB2_Scroll(sender As Object, e As EventArgs) Handles TrackBarB2.Scroll
        TSizeBox1.Text = TrackBarB2.Value
    End Sub

    ''' <summary>
    ''' Copies the track bar value into BorderBoxD1 on user scroll; TrackBarD2 does the same for
    ''' VlineBoxD2.
    ''' </summary>
    Private Sub TrackBarD1_Scroll(sender As Object, e As EventArgs) Handles TrackBarD1.Scroll
        BorderBoxD1.Text = TrackBarD1.Value
    End Sub

    Private Sub TrackBarD2_Scroll(sender As Object, e As EventArgs) Handles TrackBarD2.Scroll
        VlineBoxD2.Text = TrackBarD2.Value
    End Sub

End Class
