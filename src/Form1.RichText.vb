' Manages two sets of movable overlays on PictureBox1: text labels with pop-up delete buttons, and
' a pool of RichTextBox fields whose size, position and RTF content are mirrored row for row into
' ListView3 and ListView4. Each handler finds its control's index by stripping a fixed prefix from
' the control's Name and converting the rest to Integer, so a control's name, its array slot and
' its ListView row must share one index. The pools are built once by dCreate2 and rCreate, sized
' by dNum2 and rNum. rAdd shows a hidden field and claims a blank row or appends one. Clicks and
' selection changes copy row values and formatting into Form4, and RichTextChange and the
' TextChanged handler write the RTF back into column 4. Most handlers swallow every exception, so
' a bad name, a missing row or a failed conversion just leaves the action unfinished.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Delete buttons for the rich text fields, indexed like MyRText; the enter and move handlers
    ''' place them 20 pixels up and left of their field.
    ''' </summary>
    Private MyDelButton3() As PictureBox
    ''' <summary>
    ''' Pool of rich text fields filled by rCreate; slot i is named "MyRichText" &amp; i and matches
    ''' ListView4 row i.
    ''' </summary>
    Private MyRText() As RichTextBox

    Private Sub TextLabel_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' A name such as "TextLabel7" becomes "7" and converts to 7; a suffix that is not a
            ' number throws, and the Catch turns the hover into a no-op.
            Dim c As Integer = Replace(DirectCast(sender, Label).Name, "TextLabel", "") 'MAKE NO SPACE AFTER COMMA!
            ' Offsets the delete button 20 pixels up and left of the label's corner, e.g. a label
            ' at (100,50) gets its button at (80,30).
            MyDelButton2(c).Location = New Point((TextLabel(c).Location.X) - 20, (TextLabel(c).Location.Y) - 20)
            MyDelButton2(c).Visible = True
            MyDelButton2(c).BringToFront()
            Me.Cursor = Cursors.Hand
            TextLabel(c).BackColor = Color.CornflowerBlue
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Only the cursor and colour are restored; the delete button stays visible until its own
    ''' MouseLeave or the DelPictT2 tick hides it.
    ''' </summary>
    Private Sub TextLabel_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim c As Integer = Replace(DirectCast(sender, Label).Name, "TextLabel", "") 'MAKE NO SPACE AFTER COMMA!
            Me.Cursor = Cursors.Default
            TextLabel(c).BackColor = Color.Transparent
        Catch ex As Exception
        End Try
    End Sub
    Private Sub TextLabel_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If (e.Button = Windows.Forms.MouseButtons.Left) Then
            Try
                Dim c As Integer = Replace(DirectCast(sender, Label).Name, "TextLabel", "") 'MAKE NO SPACE AFTER COMMA!
                ' e.X and e.Y are in the label's own coordinates, so after each step the pointer
                ' is again near PanStartPoint2 and only the new difference is added, e.g.
                ' PanStartPoint2 (5,5) and pointer (8,4) move the label by (3,-1).
                Dim xShiftX As Integer = e.X - PanStartPoint2.X
                Dim xShiftY As Integer = e.Y - PanStartPoint2.Y
                TextLabel(c).Location = New Point(TextLabel(c).Left + xShiftX, TextLabel(c).Top + xShiftY)
                ' The label has already moved; a negative coordinate only stops the delete button
                ' and ListView3 from following, so the row keeps the last non-negative position.
                If TextLabel(c).Location.X() < 0 Or TextLabel(c).Location.Y() < 0 Then Exit Sub
                MyDelButton2(c).Location = New Point((TextLabel(c).Location.X) - 20, (TextLabel(c).Location.Y) - 20)
                ' Row c belongs to label c; column 2 stores X and column 3 stores Y, with the
                ' Integer converted to text implicitly.
                ListView3.Items(c).SubItems(2).Text = TextLabel(c).Location.X
                ListView3.Items(c).SubItems(3).Text = TextLabel(c).Location.Y
                If Form4Box1.Text = "1" Then
                    Form4.XBoxC1.Text = TextLabel(c).Location.X
                    Form4.YBoxC1.Text = TextLabel(c).Location.Y
                End If
            Catch ex As Exception
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Sets the position directly, without moving the delete button or updating ListView3.
    ''' </summary>
    Public Sub xTextLabel_MouseMove(ByVal i As Integer, ByVal xPos As Integer, ByVal yPos As Integer)
        TextLabel(i).Location = New Point(xPos, yPos)
    End Sub
    ''' <summary>
    ''' An index outside the array is swallowed here, unlike LabelFieldResize and TextLabelChange,
    ''' which let the exception reach the caller.
    ''' </summary>
    Public Sub lBring2Front(ByVal i As Integer)
        Try
            TextLabel(i).BringToFront()
        Catch ex As Exception
        End Try
    End Sub
    Public Sub LabelFieldResize(ByVal i As Integer, ByVal w1 As Integer, ByVal h1 As Integer)
        TextLabel(i).Width = w1
        TextLabel(i).Height = h1
    End Sub
    Public Sub TextLabelChange(ByVal i As Integer, ByVal f As Font, ByVal t As String, ByVal c As Color)
        TextLabel(i).Font = f
        TextLabel(i).Text = t
        TextLabel(i).ForeColor = c
    End Sub
    '---DELETE BUTTONS---
    Public Sub dCreate2()
        ' ReDim with upper bound n creates slots 0 to n, and the loop fills 0 to n-1.
        Dim n = dNum2
        ReDim MyDelButton2(n)
        For i = 0 To (n - 1)
            MyDelButton2(i) = New PictureBox()
            MyDelButton2(i).Visible = False
            MyDelButton2(i).Name() = "TextDelPict" & i
            AddHandler MyDelButton2(i).MouseClick, AddressOf MyDelButton2_MouseClick
            AddHandler MyDelButton2(i).MouseEnter, AddressOf MyDelButton2_MouseEnter
            AddHandler MyDelButton2(i).MouseLeave, AddressOf MyDelButton2_MouseLeave
            MyDelButton2(i).Width = 26
            MyDelButton2(i).Height = 26
            MyDelButton2(i).Image = My.Resources.delbutton2
            ' Controls.Add below reparents the button, so it ends up in PictureBox1, the
            ' coordinate space the label positions use.
            MyDelButton2(i).Parent = TextLabel(i)
            MyDelButton2(i).BackColor = Color.Transparent
            MyDelButton2(i).BackgroundImageLayout = ImageLayout.Tile
            PictureBox1.Controls.Add(MyDelButton2(i))
        Next
    End Sub
    ''' <summary>
    ''' Hides every delete button on each tick; the loop bound dNum2 must not exceed the count used
    ''' when dCreate2 built the array.
    ''' </summary>
    Private Sub DelPictT2_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles DelPictT2.Tick
        For i = 0 To (dNum2 - 1)
            MyDelButton2(i).Visible = False
        Next
    End Sub
    ''' <summary>
    ''' Keeps the button shown while the pointer is over it, since leaving the label alone does not
    ''' hide it.
    ''' </summary>
    Private Sub MyDelButton2_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim c As Integer = Replace(DirectCast(sender, PictureBox).Name, "TextDelPict", "") 'MAKE NO SPACE AFTER COMMA!
            MyDelButton2(c).Visible = True
        Catch ex As Exception
        End Try
    End Sub
    Private Sub MyDelButton2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim c As Integer = Replace(DirectCast(sender, PictureBox).Name, "TextDelPict", "") 'MAKE NO SPACE AFTER COMMA!
            MyDelButton2(c).Visible = False
        Catch ex As Exception
        End Try
    End Sub
    Private Sub MyDelButton2_MouseClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' Deleting hides the label and blanks its ListView3 row instead of removing the row,
            ' so the row indexes of the other labels stay unchanged.
            Dim c As Integer = Replace(DirectCast(sender, PictureBox).Name, "TextDelPict", "") 'MAKE NO SPACE AFTER COMMA!
            TextLabel(c).Visible = False
            MyDelButton2(c).Visible = False
            ' The column count is used as the subitem count; a row with fewer subitems throws
            ' partway, leaving the remaining columns as they were.
            Dim z = ListView3.Columns.Count
            For i2 = 0 To (z - 1)
                ListView3.Items(c).SubItems(i2).Text = ""
            Next
            If Form4Box1.Text = "1" Then
                Tab1Null()
                Tab1Disabled()
            End If
        Catch ex As Exception
        End Try
    End Sub
    '--RICHTEXT--
    Public Sub rCreate()
        ' As in dCreate2, the array gets n+1 slots and only 0 to n-1 are filled.
        Dim n = rNum
        ReDim MyRText(n)
        For i = 0 To (n - 1)
            MyRText(i) = New RichTextBox()
            MyRText(i).Visible = False
            MyRText(i).Name() = "MyRichText" & i
            AddHandler MyRText(i).MouseClick, AddressOf MyRText_MouseClick
            AddHandler MyRText(i).MouseEnter, AddressOf MyRText_MouseEnter
            AddHandler MyRText(i).MouseLeave, AddressOf MyRText_MouseLeave
            AddHandler MyRText(i).MouseDown, AddressOf MyRText_MouseDown
            AddHandler MyRText(i).MouseMove, AddressOf MyRText_MouseMove
            AddHandler MyRText(i).TextChanged, AddressOf MyRText_TextChanged
            AddHandler MyRText(i).SelectionChanged, AddressOf MyRText_SelectionChanged
            MyRText(i).Font = New Font("Microsoft Sans Serif", 10, FontStyle.Regular)
            ' Caps each field at 32767 characters.
            MyRText(i).MaxLength = 32767
            MyRText(i).Text = ""
            ' 200 by 120 matches the width and height that rAdd writes into columns 0 and 1 of a
            ' new row.
            MyRText(i).Size = New Size(200, 120)
            MyRText(i).Parent = PictureBox1
            PictureBox1.Controls.Add(MyRText(i))
        Next
    End Sub
    Private Sub ToolButton4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolButton4.Click
        ListView1.Focus() 'ALLOWS UNFOCUS TEXTBOX
        ' Keeps the ListView4 row count at or below rNum, so every row index has a MyRText slot.
        If ListView4.Items.Count >= rNum Then
            MsgBox("You have reached the maximum number of RichText fields to paste.")
            Exit Sub
        End If
        rAdd()
    End Sub
    Public Sub rAdd()
        ' 65537 works as a marker meaning no blank row was found.
        Dim n As Integer = &H10001
        ' The loop does not stop at the first match, so the last blank row wins, e.g. blank rows 1
        ' and 3 give n = 3.
        For i = 0 To (ListView4.Items.Count - 1)
            If ListView4.Items(i).SubItems(0).Text = "" Then
                n = i
            End If
        Next
        If n = &H10001 Then
            ' A new row holds width 200, height 120, X 10, Y 10, then "0" in columns 4 to 14; a
            ' "0" in column 4 is read back as empty RTF by RichTextFieldLoad and
            ' MyRText_MouseClick.
            Dim v = ListView4.Items.Add("200")
            v.SubItems.Add("120")
            v.SubItems.Add("10")
            v.SubItems.Add("10")
            v.SubItems.Add("0")
            v.SubItems.Add("0")
            v.SubItems.Add("0")
            v.SubItems.Add("0")
            v.SubItems.Add("0")
            v.SubItems.Add("0")
            v.SubItems.Add("0")
            v.SubItems.Add("0")
            v.SubItems.Add("0")
            v.SubItems.Add("0")
            v.SubItems.Add("0")
            v = Nothing
            ' The appended row is the last one, so its index is the field slot used below.
            n = ListView4.Items.Count - 1
        Else
            ' A reused row gets the same values as a new one, in its columns 0 to 14.
            ListView4.Items(n).SubItems(0).Text = "200"
            ListView4.Items(n).SubItems(1).Text = "120"
            ListView4.Items(n).SubItems(2).Text = "10"
            ListView4.Items(n).SubItems(3).Text = "10"
            ListView4.Items(n).SubItems(4).Text = "0"
            ListView4.Items(n).SubItems(5).Text = "0"
            ListView4.Items(n).SubItems(6).Text = "0"
            ListView4.Items(n).SubItems(7).Text = "0"
            ListView4.Items(n).SubItems(8).Text = "0"
            ListView4.Items(n).SubItems(9).Text = "0"
            ListView4.Items(n).SubItems(10).Text = "0"
            ListView4.Items(n).SubItems(11).Text = "0"
            ListView4.Items(n).SubItems(12).Text = "0"
            ListView4.Items(n).SubItems(13).Text = "0"
            ListView4.Items(n).SubItems(14).Text = "0"
        End If
        MyRText(n).Visible = True
        ' The offset grows by one pixel per index, e.g. n = 3 places the field at (213,23).
        MyRText(n).Location = New Point(200 + n + 10, 10 + n + 10)
    End Sub
    Public Sub RichTextFieldLoad(ByVal i As Integer, ByVal w As Integer, ByVal h As Integer, ByVal x As Integer, ByVal y As Integer, ByVal s As String)
        MyRText(i).Width = w
        MyRText(i).Height = h
        MyRText(i).Location = New Point(x, y)
        MyRText(i).Visible = True
        ' "0" is the stored marker for no content, so it becomes an empty RTF string instead of
        ' being parsed as RTF.
        If s = "0" Then
            MyRText(i).Rtf = ""
        Else
            MyRText(i).Rtf = s
        End If
    End Sub
    Private Sub MyRText_MouseClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim c As Integer = Replace(DirectCast(sender, RichTextBox).Name, "MyRichText", "")
            ' Form4 is shown and placed only when Form4Box1 is not "1": at its saved position when
            ' Form4LBox1 and Form4TBox1 both hold text, otherwise 10 pixels right of this form,
            ' level with this form or 5 pixels below Form2.
            If Form4Box1.Text <> "1" Then
                Form4.Show()
                If Form4LBox1.Text = "" Or Form4TBox1.Text = "" Then
                    If Form2Box1.Text <> "1" Or mMediaLeft = True Then
                        Form4.Left = Me.Left + Me.Width + 10
                        Form4.Top = Me.Top
                    Else
                        Form4.Left = Me.Left + Me.Width + 10
                        Form4.Top = Form2.Top + Form2.Height + 5
                    End If
                Else
                    ' The saved text converts to Integer implicitly; non-numeric text throws and
                    ' the rest of the click is skipped.
                    Form4.Left = Form4LBox1.Text
                    Form4.Top = Form4TBox1.Text
                End If
            End If
            Form4.TabControl1.SelectedIndex = 2
            ' IndexBoxD1 gets the index only after the row has been copied, so an exception midway
            ' leaves it blank.
            Form4.IndexBoxD1.Text = ""
            Form4.WBoxD1.Text = ListView4.Items(c).SubItems(0).Text
            Form4.HBoxD1.Text = ListView4.Items(c).SubItems(1).Text
            Form4.XBoxD1.Text = ListView4.Items(c).SubItems(2).Text
            Form4.YBoxD1.Text = ListView4.Items(c).SubItems(3).Text
            Dim str As String
            ' Reloads the field from column 4; setting Rtf raises TextChanged, whose handler
            ' writes the RTF back into the same column.
            str = ListView4.Items(c).SubItems(4).Text
            If str = "0" Then
                MyRText(c).Rtf = ""
            Else
                MyRText(c).Rtf = str
            End If
            ' Moves the caret to the end with nothing selected, which raises SelectionChanged and,
            ' when Form4Box1 is "1", fills Form4's font controls from the caret position.
            MyRText(c).Select(MyRText(c).TextLength, 0)
            Form4.IndexBoxD1.Text = c
            Tab2Enabled()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub MyRText_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim c As Integer = Replace(DirectCast(sender, RichTextBox).Name, "MyRichText", "") 'MAKE NO SPACE AFTER COMMA!
            MyDelButton3(c).Location = New Point((MyRText(c).Location.X) - 20, (MyRText(c).Location.Y) - 20)
            MyDelButton3(c).Visible = True
            MyDelButton3(c).BringToFront()
            ' With Form4Box1 "1", the field's own cursor is IBeam when RadioButtonC1 is checked
            ' and Hand otherwise.
            If Form4Box1.Text = "1" Then
                If Form4.RadioButtonC1.Checked = True Then
                    MyRText(c).Cursor = Cursors.IBeam
                Else
                    MyRText(c).Cursor = Cursors.Hand
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub MyRText_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Resets only the form's cursor; the field keeps the cursor chosen in MouseEnter.
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub MyRText_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If (e.Button = Windows.Forms.MouseButtons.Left) Then
            Try
                Dim c As Integer = Replace(DirectCast(sender, RichTextBox).Name, "MyRichText", "")
                ' The field moves only when RadioButtonC2 is checked; otherwise a left drag stays
                ' ordinary text selection.
                If Form4.RadioButtonC2.Checked = True Then
                    Dim xShiftX As Integer = e.X - PanStartPoint3.X
                    Dim xShiftY As Integer = e.Y - PanStartPoint3.Y
                    MyRText(c).Location = New Point(MyRText(c).Left + xShiftX, MyRText(c).Top + xShiftY)
                    ' As with the labels, a negative coordinate keeps the delete button and stored
                    ' position from following.
                    If MyRText(c).Location.X() < 0 Or MyRText(c).Location.Y() < 0 Then Exit Sub
                    MyDelButton3(c).Location = New Point((MyRText(c).Location.X) - 20, (MyRText(c).Location.Y) - 20)
                End If
                ' The position columns are written on every left-button move, whether or not the
                ' field was dragged.
                ListView4.Items(c).SubItems(2).Text = MyRText(c).Location.X
                ListView4.Items(c).SubItems(3).Text = MyRText(c).Location.Y
                If Form4Box1.Text = "1" Then
                    Form4.XBoxD1.Text = MyRText(c).Location.X
                    Form4.YBoxD1.Text = MyRText(c).Location.Y
                End If
            Catch ex As Exception
            End Try
        End If
    End Sub
    Public Sub MyRText_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim c As Integer = Replace(DirectCast(sender, RichTextBox).Name, "MyRichText", "")
            ' Copies the full RTF into column 4 on every edit, so later reads of the row get the
            ' current content.
            ListView4.Items(c).SubItems(4).Text = MyRText(c).Rtf
        Catch ex As Exception
        End Try
    End Sub
    Public Sub MyRText_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim c As Integer = Replace(DirectCast(sender, RichTextBox).Name, "MyRichText", "") 'MAKE NO SPACE AFTER COMMA!
            If Form4Box1.Text = "1" Then
                Form4.TabControl1.SelectedIndex = 2
                Dim col As Color
                col = MyRText(c).SelectionColor
                ' Colour is shown as "R,G,B", e.g. red gives "255,0,0".
                Form4.RGBBoxC5.Text = col.R.ToString() + "," + col.G.ToString + "," + col.B.ToString
                Form4.ColorButton5a.BackColor = col
                Form4.ColorButton5b.BackColor = col
                ' SelectionFont is Nothing when the selection spans several fonts; the exception
                ' is caught and the remaining Form4 controls keep their previous values.
                Form4.ComboBoxD1.Text = MyRText(c).SelectionFont.Name
                ' The Single size is converted to text implicitly.
                Form4.ComboBoxD2.Text = MyRText(c).SelectionFont.Size
                If MyRText(c).SelectionFont.Bold = True Then
                    Form4.CheckBoxB5.Checked = True
                Else
                    Form4.CheckBoxB5.Checked = False
                End If
                If MyRText(c).SelectionFont.Italic = True Then
                    Form4.CheckBoxI5.Checked = True
                Else
                    Form4.CheckBoxI5.Checked = False
                End If
                If MyRText(c).SelectionFont.Underline = True Then
                    Form4.CheckBoxU5.Checked = True
                Else
                    Form4.CheckBoxU5.Checked = False
                End If
                If MyRText(c).SelectionFont.Strikeout = True Then
                    Form4.CheckBoxS5.Checked = True
                Else
                    Form4.CheckBoxS5.Checked = False 'STRIKEOUT
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
    Public Sub xMyRText_MouseMove(ByVal i As Integer, ByVal xPos As Integer, ByVal yPos As Integer)
        MyRText(i).Location = New Point(xPos, yPos)
    End Sub
    ''' <summary>
    ''' n is the field index, z the size in points, f the font family name and c the colour; b, i, u
    ''' and s choose bold, italic, underline and strikeout.
    ''' </summary>
    Public Sub RichTextChange(ByVal n As Integer, ByVal z As Integer, ByVal f As String, ByVal b As Boolean, ByVal i As Boolean, ByVal u As Boolean, ByVal s As Boolean, ByVal c As Color)
        Dim fnt As Font
        ' The sixteen branches cover every combination of the four flags, each Or-ing the chosen
        ' FontStyle values, e.g. b and u True with i and s False gives Bold Or Underline.
        If b = True And i = True And u = True And s = True Then
            fnt = New Font(f, z, FontStyle.Bold Or FontStyle.Italic Or FontStyle.Underline Or FontStyle.Strikeout)
        ElseIf b = True And i = True And u = True And s = False Then
            fnt = New Font(f, z, FontStyle.Bold Or FontStyle.Italic Or FontStyle.Underline)
        ElseIf b = True And i = True And u = False And s = True Then
            fnt = New Font(f, z, FontStyle.Bold Or FontStyle.Italic Or FontStyle.Strikeout)
        ElseIf b = True And i = True And u = False And s = False Then
            fnt = New Font(f, z, FontStyle.Bold Or FontStyle.Italic)
        ElseIf b = True And i = False And u = True And s = True Then
            fnt = New Font(f, z, FontStyle.Bold Or FontStyle.Underline Or FontStyle.Strikeout)
        ElseIf b = True And i = False And u = True And s = False Then
            fnt = New Font(f, z, FontStyle.Bold Or FontStyle.Underline)
        ElseIf b = True And i = False And u = False And s = True Then
            fnt = New Font(f, z, FontStyle.Bold Or FontStyle.Strikeout)
        ElseIf b = True And i = False And u = False And s = False Then
            fnt = New Font(f, z, FontStyle.Bold)
        ElseIf b = False And i = True And u = True And s = True Then
            fnt = New Font(f, z, FontStyle.Italic Or FontStyle.Underline Or FontStyle.Strikeout)
        ElseIf b = False And i = True And u = True And s = False Then
            fnt = New Font(f, z, FontStyle.Italic Or FontStyle.Underline)
        ElseIf b = False And i = True And u = False And s = True Then
            fnt = New Font(f, z, FontStyle.Italic Or FontStyle.Strikeout)
        ElseIf b = False And i = True And u = False And s = False Then
            fnt = New Font(f, z, FontStyle.Italic)
        ElseIf b = False And i = False And u = True And s = True Then
            fnt = New Font(f, z, FontStyle.Underline Or FontStyle.Strikeout)
        ElseIf b = False And i = False And u = True And s = False Then
            fnt = New Font(f, z, FontStyle.Underline)
        ElseIf b = False And i = False And u = False And s = True Then
            fnt = New Font(f, z, FontStyle.Strikeout)
        ElseIf b = False And i = False And u = False And s = False Then
            fnt = New Font(f, z, FontStyle.Regular)
        Else
            fnt = New Font(f, z, FontStyle.Regular)
        End If
        ' Applies only to the current selection, or to text typed at the caret when nothing is
        ' selected.
        MyRText(n).SelectionFont = fnt
        MyRText(n).SelectionColor = c
        ' Column 4 is refreshed here so the stored RTF includes the new formatting.
        ListView4.Items(n).SubItems(4).Text = MyRText(n).Rtf
    End Sub
    Public Sub rBring2Front(ByVal i As Integer)
        Try
            MyRText(i).BringToFront()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Has no Catch, unlike rBring2Front, so a bad index throws to the caller.
    ''' </summary>
    Public Sub RichTextFieldResize(ByVal i As Integer, ByVal w1 As Integer, ByVal h1 As Integer)
        MyRText(i).Width = w1
        MyRText(i).Height = h1
    End Sub
End Class
