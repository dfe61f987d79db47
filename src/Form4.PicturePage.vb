Partial Public Class Form4
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Polls ActiveControl on every tick so the edit menu items follow whichever text box has
    ''' focus. RichTextBox does not derive from TextBox, so the two TypeOf tests never both match.
    ''' </summary>
    Private Sub Timer0_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer0.Tick
        If TypeOf Me.ActiveControl Is TextBox Then
            If CType(ActiveControl, TextBox).CanUndo = True Then
                UndoToolStripMenuItem.Enabled = True
            Else
                UndoToolStripMenuItem.Enabled = False
            End If

            If CType(ActiveControl, TextBox).CanSelect = True Then
                SelectAllToolStripMenuItem.Enabled = True
            Else
                SelectAllToolStripMenuItem.Enabled = False
            End If

            ' In this branch only the main menu items change. The items ending in 1 keep whatever
            ' state an earlier tick left them in.
            CopyToolStripMenuItem.Enabled = True
            CutToolStripMenuItem.Enabled = True
            PasteToolStripMenuItem.Enabled = True
        ElseIf TypeOf Me.ActiveControl Is RichTextBox Then
            If CType(ActiveControl, RichTextBox).CanUndo = True Then
                UndoToolStripMenuItem.Enabled = True
                UndoToolStripMenuItem1.Enabled = True
            Else
                UndoToolStripMenuItem.Enabled = False
                UndoToolStripMenuItem1.Enabled = False
            End If

            If CType(ActiveControl, RichTextBox).CanRedo = True Then
                RedoToolStripMenuItem1.Enabled = True
            Else
                RedoToolStripMenuItem1.Enabled = False
            End If

            If CType(ActiveControl, RichTextBox).CanSelect = True Then
                SelectAllToolStripMenuItem1.Enabled = True
            Else
                SelectAllToolStripMenuItem1.Enabled = False
            End If

            ' For a RichTextBox both sets of items are enabled, whatever the selection or
            ' clipboard holds.
            CopyToolStripMenuItem.Enabled = True
            CutToolStripMenuItem.Enabled = True
            PasteToolStripMenuItem.Enabled = True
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

    Private Sub MenuItems1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItems1.Tick

    End Sub

    ''' <summary>
    ''' Enter applies the width. Every Integer here is filled from text by implicit conversion, so
    ''' an empty or non-numeric box throws. The empty Catch then drops the whole edit and nothing is
    ''' sent to Form1. Fractions are rounded to even, so "120.5" becomes 120.
    ''' </summary>
    Private Sub WBoxB1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles WBoxB1.KeyDown 'Change the width of a particular picture.
        If e.KeyCode = Keys.Enter Then
            Try
                Dim FilePath As String
                Dim BorderSize, pY, pX As Integer
                Dim Index As Integer
                FilePath = PathBoxB1.Text
                BorderSize = gSizeBox1.Text
                Dim BackGroundColor1 As System.Drawing.Color
                Dim BackGroundColor2 As System.Drawing.Color
                BackGroundColor1 = ColorButton1b.BackColor
                BackGroundColor2 = ColorButton2b.BackColor


                ' Checked first, so a missing file stops the edit before Form1 or the list is
                ' touched.
                If IO.File.Exists(FilePath) = False Then MsgBox("The selected file cannot be found.") : Exit Sub  'Check if file exists.

                If CheckBox1.Checked = True Then 'If the check box is checked, then edit the value of widht and proportionally scale the Heigt. Otherwise, Keep the old Height size.
                    Dim X1, Y1, X2, ScaleH As Integer
                    X1 = WoBoxB1.Text
                    Y1 = HoBoxB1.Text
                    X2 = WBoxB1.Text
                    ' X1 / Y1 is floating-point division and the result is rounded when stored. A
                    ' 400x300 original with new width 200 gives 200 / 1.333 = 150. A 300x200
                    ' original with width 100 gives 66.67, stored as 67. A zero original height
                    ' makes the ratio infinite, so the height becomes 0.
                    ScaleH = X2 / (X1 / Y1)
                    ' The height box is rewritten before xEditPictSize, so it shows the new value
                    ' even if the later call throws.
                    HBoxB1.Text = ScaleH
                    pY = ScaleH 'Height value.
                    pX = X2
                Else
                    pX = WBoxB1.Text 'Width value.
                    pY = HBoxB1.Text 'Height value.
                End If
                Form1.xEditPictSize(IndexBoxB1.Text, FilePath, pX, pY, BorderSize, BackGroundColor1, BackGroundColor2) 'Send values to the main label field, on the other form.

                'Save the data to the listview.
                Index = IndexBoxB1.Text 'Get the current index.
                ' Written only after xEditPictSize returns. If it throws, the list keeps its old
                ' values. The colours are stored as the RGB box text, not as the Color values.
                Form1.ListView2.Items(Index).SubItems(7).Text = gSizeBox1.Text 'Save the data to the Index of the Selected Control.
                Form1.ListView2.Items(Index).SubItems(8).Text = RGBBoxC1.Text 'Background Color #1.
                Form1.ListView2.Items(Index).SubItems(9).Text = RGBBoxC2.Text 'Background Color #2.
            Catch ex As Exception

            End Try
        End If
    End Sub

    Private Sub HBoxB1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles HBoxB1.KeyDown 'Change the Height of a particular picture.
        If e.KeyCode = Keys.Enter Then
            Try
                Dim FilePath As String
                Dim BorderSize, pY, pX As Integer
                Dim Index As Integer
                FilePath = PathBoxB1.Text
                BorderSize = gSizeBox1.Text
                Dim BackGroundColor1 As System.Drawing.Color
                Dim BackGroundColor2 As System.Drawing.Color
                BackGroundColor1 = ColorButton1b.BackColor
                BackGroundColor2 = ColorButton2b.BackColor


                If IO.File.Exists(FilePath) = False Then MsgBox("The selected file cannot be found.") : Exit Sub  'Check if file exists.

                If CheckBox1.Checked = True Then 'If the check box is checked, then edit the Height and proportionally scale the Width. Otherwise, Keep the old Width size.
                    Dim X1, Y1, Y2, ScaleW As Integer
                    X1 = WoBoxB1.Text
                    Y1 = HoBoxB1.Text
                    Y2 = HBoxB1.Text
                    ' A 400x300 original with new height 150 gives 150 * 1.333 = 200. A zero
                    ' original height makes the product infinite, which an Integer cannot hold, so
                    ' the conversion throws and the edit is dropped.
                    ScaleW = Y2 * (X1 / Y1)
                    WBoxB1.Text = ScaleW
                    pX = ScaleW 'Width value.
                    pY = Y2 'Height value.
                Else
                    pX = WBoxB1.Text 'Width value.
                    pY = HBoxB1.Text 'Height value. 
                End If
                Form1.xEditPictSize(IndexBoxB1.Text, FilePath, pX, pY, BorderSize, BackGroundColor1, BackGroundColor2)

                'Save the data to the listview.
                Index = IndexBoxB1.Text 'Get the current index.
                Form1.ListView2.Items(Index).SubItems(7).Text = gSizeBox1.Text 'Save the data to the Index of the Selected Control.
                Form1.ListView2.Items(Index).SubItems(8).Text = RGBBoxC1.Text 'Background Color #1.
                Form1.ListView2.Items(Index).SubItems(9).Text = RGBBoxC2.Text 'Background Color #2.
            Catch ex As Exception

            End Try
        End If
    End Sub

    Private Sub XBoxB1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles XBoxB1.KeyDown 'Change the X position of a particular picture.
        If e.KeyCode = Keys.Enter Then
            Try
                Dim xLoc, yLoc, Index As Integer
                ' Both boxes are read, so Enter in either the X or the Y box sends the full
                ' position. Fractional entries are rounded, so the list only gets whole numbers.
                Index = IndexBoxB1.Text
                xLoc = XBoxB1.Text
                yLoc = YBoxB1.Text

                Form1.xMyPictBox_MouseMove(Index, xLoc, yLoc) 'Update the listview data.

                'Save the data to the listview.
                Form1.ListView2.Items(Index).SubItems(2).Text = xLoc
                Form1.ListView2.Items(Index).SubItems(3).Text = yLoc
            Catch ex As Exception

            End Try
        End If
    End Sub

    Private Sub YBoxB1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles YBoxB1.KeyDown 'Change the Y position of a particular picture.
        If e.KeyCode = Keys.Enter Then
            Try
                Dim xLoc, yLoc, Index As Integer
                ' Both boxes are read, so Enter in either the X or the Y box sends the full
                ' position.
                Index = IndexBoxB1.Text
                xLoc = XBoxB1.Text
                yLoc = YBoxB1.Text

                Form1.xMyPictBox_MouseMove(Index, xLoc, yLoc) 'Update the listview data.

                'Save the data to the listview.
                Form1.ListView2.Items(Index).SubItems(2).Text = xLoc
                Form1.ListView2.Items(Index).SubItems(3).Text = yLoc
            Catch ex As Exception

            End Try
        End If
    End Sub

    ''' <summary>
    ''' The update below runs even when the dialog is cancelled. In that case it resends the
    ''' unchanged values.
    ''' </summary>
    Private Sub ColorButton1a_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColorButton1a.Click
        Dim ColorPicker As New ColorDialog
        ColorPicker.Color = ColorButton1b.BackColor
        'Select the last background color, when the color picker opens.

        If ColorPicker.ShowDialog = DialogResult.OK Then 'Open the Color Picker.
            ColorButton1a.BackColor = ColorPicker.Color 'Set the background color of the button.
            ColorButton1b.BackColor = ColorPicker.Color 'Set the background color of the other button.
            ' The picker, DefaultButtonB1 and DefaultButtonB2 all write "R,G,B" with no spaces.
            RGBBoxC1.Text = ColorPicker.Color.R.ToString & "," & ColorPicker.Color.G.ToString & "," & ColorPicker.Color.B.ToString 'Display the RGB value.
        End If

        'Update the label according to the selected changes.
        Try
            Dim BackGroundColor1, BackGroundColor2 As System.Drawing.Color
            Dim PhotoLocation As String
            Dim BorderSize, pY, pX, Index As Integer
            PhotoLocation = PathBoxB1.Text
            BorderSize = gSizeBox1.Text
            BackGroundColor1 = ColorButton1b.BackColor
            BackGroundColor2 = ColorButton2b.BackColor

            If IO.File.Exists(PhotoLocation) = False Then MsgBox("The selected file cannot be found.") : Exit Sub  'Check if file exists.

            pX = WBoxB1.Text
            pY = HBoxB1.Text

            Form1.xEditPictSize(IndexBoxB1.Text, PhotoLocation, pX, pY, BorderSize, BackGroundColor1, BackGroundColor2) 'Edit the label field on the MainForm.

            'Save the data to the listview.
            Index = IndexBoxB1.Text 'Get the current index.
            Form1.ListView2.Items(Index).SubItems(7).Text = gSizeBox1.Text 'Save the data to the Index of the Selected Control.
            Form1.ListView2.Items(Index).SubItems(8).Text = RGBBoxC1.Text 'Background Color #1.
            Form1.ListView2.Items(Index).SubItems(9).Text = RGBBoxC2.Text 'Background Color #2.
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The update below runs even when the dialog is cancelled. In that case it resends the
    ''' unchanged values.
    ''' </summary>
    Private Sub ColorButton2a_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColorButton2a.Click
        Dim ColorPicker As New ColorDialog
        ColorPicker.Color = ColorButton2b.BackColor
        'Select the last background color, when the color picker opens.

        If ColorPicker.ShowDialog = DialogResult.OK Then 'Open the Color Picker.
            ColorButton2a.BackColor = ColorPicker.Color 'Set the background color of the button.
            ColorButton2b.BackColor = ColorPicker.Color 'Set the background color of the other button.
            RGBBoxC2.Text = ColorPicker.Color.R.ToString & "," & ColorPicker.Color.G.ToString & "," & ColorPicker.Color.B.ToString 'Display the RGB value.
        End If

        'Update the label according to the selected changes.
        Try
            Dim BackGroundColor1, BackGroundColor2 As System.Drawing.Color
            Dim PhotoLocation As String
            Dim BorderSize, pY, pX, Index As Integer
            PhotoLocation = PathBoxB1.Text
            BorderSize = gSizeBox1.Text
            BackGroundColor1 = ColorButton1b.BackColor
            BackGroundColor2 = ColorButton2b.BackColor

            If IO.File.Exists(PhotoLocation) = False Then MsgBox("The selected file cannot be found.") : Exit Sub  'Check if file exists.

            pX = WBoxB1.Text
            pY = HBoxB1.Text

            Form1.xEditPictSize(IndexBoxB1.Text, PhotoLocation, pX, pY, BorderSize, BackGroundColor1, BackGroundColor2) 'Edit the label field on the MainForm.

            'Save the data to the listview.
            Index = IndexBoxB1.Text 'Get the current index.
            Form1.ListView2.Items(Index).SubItems(7).Text = gSizeBox1.Text 'Save the data to the Index of the Selected Control.
            Form1.ListView2.Items(Index).SubItems(8).Text = RGBBoxC1.Text 'Background Color #1.
            Form1.ListView2.Items(Index).SubItems(9).Text = RGBBoxC2.Text 'Background Color #2.
        Catch ex As Exception

        End Try
    End Sub

    Private Sub DefaultButtonB1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DefaultButtonB1.Click
        Dim DefaultColor As System.Drawing.Color
        DefaultColor = Form1.pColor2
        ColorButton1a.BackColor = DefaultColor
        ColorButton1b.BackColor = DefaultColor
        RGBBoxC1.Text = DefaultColor.R.ToString & "," & DefaultColor.G.ToString & "," & DefaultColor.B.ToString


        Try
            Dim BackGroundColor1, BackGroundColor2 As System.Drawing.Color
            Dim PhotoLocation As String
            Dim BorderSize, Index As Integer
            PhotoLocation = PathBoxB1.Text
            BorderSize = gSizeBox1.Text
            BackGroundColor1 = ColorButton1b.BackColor
            BackGroundColor2 = ColorButton2b.BackColor

            If IO.File.Exists(PhotoLocation) = False Then MsgBox("The selected file cannot be found.") : Exit Sub  'Check if file exists.

            Dim pX, pY As Integer
            pX = WBoxB1.Text
            pY = HBoxB1.Text

            Form1.xEditPictSize(IndexBoxB1.Text, PhotoLocation, pX, pY, BorderSize, BackGroundColor1, BackGroundColor2)

            'Save the data to the listview.
            Index = IndexBoxB1.Text 'Get the current index.
            Form1.ListView2.Items(Index).SubItems(7).Text = gSizeBox1.Text 'Save the data to the Index of the Selected Control.
            Form1.ListView2.Items(Index).SubItems(8).Text = RGBBoxC1.Text 'Background Color #1.
            Form1.ListView2.Items(Index).SubItems(9).Text = RGBBoxC2.Text 'Background Color #2.
        Catch ex As Exception

        End Try
    End Sub

    Private Sub DefaultButtonB2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DefaultButtonB2.Click
        Dim DefaultColor As System.Drawing.Color
        DefaultColor = Form1.Color1
        ColorButton2a.BackColor = DefaultColor
        ColorButton2b.BackColor = DefaultColor
        RGBBoxC2.Text = DefaultColor.R.ToString & "," & DefaultColor.G.ToString & "," & DefaultColor.B.ToString

        Try
            Dim BackGroundColor1, BackGroundColor2 As System.Drawing.Color
            Dim PhotoLocation As String
            Dim BorderSize, Index As Integer
            PhotoLocation = PathBoxB1.Text
            BorderSize = gSizeBox1.Text
            BackGroundColor1 = ColorButton1b.BackColor
            BackGroundColor2 = ColorButton2b.BackColor

            If IO.File.Exists(PhotoLocation) = False Then MsgBox("The selected file cannot be found.") : Exit Sub  'Check if file exists.

            Dim pX, pY As Integer
            pX = WBoxB1.Text
            pY = HBoxB1.Text
            Form1.xEditPictSize(IndexBoxB1.Text, PhotoLocation, pX, pY, BorderSize, BackGroundColor1, BackGroundColor2)

            'Save the data to the listview.
            Index = IndexBoxB1.Text 'Get the current index.
            Form1.ListView2.Items(Index).SubItems(7).Text = gSizeBox1.Text 'Save the data to the Index of the Selected Control.
            Form1.ListView2.Items(Index).SubItems(8).Text = RGBBoxC1.Text 'Background Color #1.
            Form1.ListView2.Items(Index).SubItems(9).Text = RGBBoxC2.Text 'Background Color #2.
        Catch ex As Exception

        End Try
    End Sub

    Private Sub gSizeBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles gSizeBox1.KeyDown
        If e.KeyCode = Keys.Enter Then
            Try
                ' Only an upper bound of 200 is enforced. CInt throws on non-numeric text, and the
                ' Catch ignores it.
                If CInt(gSizeBox1.Text) > 200 Then
                    MsgBox("Please set it to a value smaller than or equal to 200.") : Exit Sub
                End If
                Dim FilePath As String
                Dim BorderSize, pY, pX As Integer
                Dim Index As Integer
                FilePath = PathBoxB1.Text
                BorderSize = gSizeBox1.Text
                Dim BackGroundColor1 As System.Drawing.Color
                Dim BackGroundColor2 As System.Drawing.Color
                BackGroundColor1 = ColorButton1b.BackColor
                BackGroundColor2 = ColorButton2b.BackColor


                If IO.File.Exists(FilePath) = False Then MsgBox("The selected file cannot be found.") : Exit Sub  'Check if file exists.

                ' In proportional mode a scale change also recomputes the width from the current
                ' height, overwriting the width box.
                If CheckBox1.Checked = True Then 'If the check box is checked, then keep the Height and proportionally scale the Width. Otherwise, Keep the old Width size.
                    Dim X1, Y1, Y2, ScaleW As Integer
                    X1 = WoBoxB1.Text
                    Y1 = HoBoxB1.Text
                    Y2 = HBoxB1.Text
                    ScaleW = Y2 * (X1 / Y1)
                    WBoxB1.Text = ScaleW
                    pX = ScaleW 'Width value.
                    pY = Y2 'Height value.
                Else
                    pX = WBoxB1.Text 'Width value.
                    pY = HBoxB1.Text 'Height value.
                End If
                Form1.xEditPictSize(IndexBoxB1.Text, FilePath, pX, pY, BorderSize, BackGroundColor1, BackGroundColor2) 'Send values to the main label field, on the other form.


                'Save the data to the listview.
                Index = IndexBoxB1.Text 'Get the current index.
                Form1.ListView2.Items(Index).SubItems(7).Text = gSizeBox1.Text 'Save the data to the Index of the Selected Control.
                Form1.ListView2.Items(Index).SubItems(8).Text = RGBBoxC1.Text 'Background Color #1.
                Form1.ListView2.Items(Index).SubItems(9).Text = RGBBoxC2.Text 'Background Color #2.
            Catch ex As Exception

            End Try
        End If
    End Sub

    ''' <summary>
    ''' Subitem 12 is written whether or not the dialog was accepted. This handler has no Try, so
    ''' IndexBoxB1 must be empty, with no picture shown, or hold a valid row index of ListView2.
    ''' </summary>
    Private Sub ColorButton3a_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColorButton3a.Click
        Dim ColorPicker As New ColorDialog
        ColorPicker.Color = ColorButton3b.BackColor
        'Select the last background color, when the color picker opens.
        Dim Index As Integer

        If ColorPicker.ShowDialog = DialogResult.OK Then 'Open the Color Picker.
            ColorButton3a.BackColor = ColorPicker.Color 'Set the background color of the button.
            ColorButton3b.BackColor = ColorPicker.Color 'Set the background color of the other button.
            RGBBoxC3.Text = ColorPicker.Color.R.ToString & "," & ColorPicker.Color.G.ToString & "," & ColorPicker.Color.B.ToString 'Display the RGB value.
        End If

        If IndexBoxB1.Text = "" Then Exit Sub
        Index = IndexBoxB1.Text 'Get the Index.
        Form1.ListView2.Items(Index).SubItems(12).Text = RGBBoxC3.Text 'Overlay color makes the PictureBox1 invisible.
        ' Refresh invalidates and repaints at once, so the change shows without waiting for the
        ' next paint.
        Form1.PictureBox1.Refresh() 'Empty it.

    End Sub

    Private Sub DefaultButtonB3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DefaultButtonB3.Click
        Dim DefaultTransparentColor As System.Drawing.Color
        DefaultTransparentColor = Drawing.Color.FromArgb(255, 255, 255)
        ColorButton3a.BackColor = DefaultTransparentColor
        ColorButton3b.BackColor = DefaultTransparentColor
        RGBBoxC3.Text = "255,255,255"

        Dim Index As Integer
        If IndexBoxB1.Text = "" Then Exit Sub
        Index = IndexBoxB1.Text
        Form1.ListView2.Items(Index).SubItems(12).Text = RGBBoxC3.Text
        Form1.PictureBox1.Refresh()
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        ' CheckedChanged also fires when Checked is set from code, so an empty index box is
        ' skipped. Other non-numeric text still throws, since there is no Try.
        If IndexBoxB1.Text <> "" Then
            Dim Index As Integer
            Index = IndexBoxB1.Text
            If CheckBox2.Checked = True Then
                ' The flag is stored as the text "1" or "0".
                Form1.ListView2.Items(Index).SubItems(10).Text = "1"
            Else
                Form1.ListView2.Items(Index).SubItems(10).Text = "0"
            End If
            Form1.PictureBox1.Refresh() 'Empty it.
        End If
    End Sub


    Private Sub VSizBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles VSizBox1.KeyDown 'Adjust Velcro size
        If e.KeyCode = Keys.Enter Then
            Try
                ' The text is stored as typed. Only emptiness is checked, not whether it is a
                ' number.
                If VSizBox1.Text <> "" Then
                    Dim Index As Integer
                    Index = IndexBoxB1.Text
                    Form1.ListView2.Items(Index).SubItems(11).Text = VSizBox1.Text
                    Form1.PictureBox1.Refresh() 'Empty it.
                End If
            Catch ex As Exception

            End Try
        End If
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = True Then
            PictureBox1.Visible = True
        Else
            PictureBox1.Visible = False
        End If
    End Sub


    ''' <summary>
    ''' Runs on every keystroke and on any change of Text from code, writing the whole text to
    ''' subitem 15 each time. A missing or invalid index is ignored.
    ''' </summary>
    Private Sub TextBoxB1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxB1.TextChanged
        Try
            Dim Index As Integer
            Index = IndexBoxB1.Text
            Form1.ListView2.Items(Index).SubItems(15).Text = TextBoxB1.Text
        Catch ex As Exception

        End Try

    End Sub

    Private Sub TextBoxB1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBoxB1.KeyDown


    End Sub

    ''' <summary>
    ''' No Try here, so IndexBoxB1 must be empty, with no picture shown, or hold a valid index.
    ''' </summary>
    Private Sub BringButtonB1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BringButtonB1.Click 'Brings the Current Control in Tab 2, to the front of all other controls.
        Dim Index As Integer
        If IndexBoxB1.Text = "" Then Exit Sub
        Index = IndexBoxB1.Text 'Get the current index.
        Form1.pBring2Front(Index) 'Bring to the front.
    End Sub

    Private Sub WBoxC1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles WBoxC1.KeyDown 'Enter a new value for the width of the label field.
        If e.KeyCode = Keys.Enter Then
            Try
                Dim Index, X1, Y1 As Integer
                ' The index comes from IndexBoxC1 and refers to ListView3, not ListView2.
                Index = IndexBoxC1.Text
                X1 = WBoxC1.Text
                Y1 = HBoxC1.Text
                Form1.LabelFieldResize(Index, X1, Y1)

                'Save the data to the listview.
                Form1.ListView3.Items(Index).SubItems(0).Text = X1
                Form1.ListView3.Items(Index).SubItems(1).Text = Y1
            Catch ex As Exception

            End Try
        End If
    End Sub

End Class
