' Manages the canvas PictureBox1: vertical lines painted from rows of ListView2, delete buttons
' over the picture boxes, and text labels whose settings are stored as rows of ListView3. Each row
' index matches the index of its control in the arrays, and each control's name ends in that
' index, so handlers turn the sender's name back into a row number. Deleting one picture blanks
' its row instead of removing it, which keeps later rows aligned with their controls; tAdd reuses
' blank label rows in the same way. Clicking a label shows Form4, loads the label's row into its
' second page and enables that page.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Default label text colour. tCreate reads it when the labels are built, so it must be set
    ''' before tCreate to take effect; it also replaces a stored colour of "0" when a label is
    ''' clicked.
    ''' </summary>
    Public Color5 As Color

    Private MyDelButton2() As PictureBox
    Private TextLabel() As Label

    ''' <summary>
    ''' Each row of ListView2 whose cell 10 is "1" gives one line. It runs from (X + W, Y) down to
    ''' the bottom of the canvas, using cells 2, 3 and 7. Cell 11 sets the thickness and cell 12
    ''' holds the colour as "r,g,b". For example, X=40, W=60, Y=15 draws from (100,15) down to (100,
    ''' Height). A non-numeric cell makes CInt throw inside the paint handler.
    ''' </summary>
    Private Sub PictureBox1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox1.Paint
        e.Graphics.Clear(PictureBox1.BackColor)

        For n As Integer = 0 To ListView2.Items.Count - 1
            If ListView2.Items(n).SubItems(10).Text = "1" Then
                Dim LineX As String = ListView2.Items(n).SubItems(2).Text
                Dim LineY As String = ListView2.Items(n).SubItems(3).Text
                Dim LineW As String = ListView2.Items(n).SubItems(7).Text
                Dim LineT As String = ListView2.Items(n).SubItems(11).Text
                Dim LineC As String = ListView2.Items(n).SubItems(12).Text
                Dim LineColor As Color = Color.FromArgb(CInt(NthField(LineC, ",", 1)), CInt(NthField(LineC, ",", 2)), CInt(NthField(LineC, ",", 3)))
                ' A new pen is made for each line and disposed right after drawing it.
                Dim LinePen As New Pen(LineColor, CSng(LineT))
                e.Graphics.DrawLine(LinePen, CInt(LineX) + CInt(LineW), CInt(LineY), CInt(LineX) + CInt(LineW), PictureBox1.Height)
                LinePen.Dispose()
            End If
        Next
    End Sub

    Public Sub dCreate1()

        ' ReDim with dNum1 gives dNum1 + 1 slots, but only 0 to dNum1 - 1 are filled. MyPictBox
        ' must hold at least dNum1 entries.
        ReDim MyDelButton1(dNum1)

        For n As Integer = 0 To dNum1 - 1 Step 1 'create buttons
            Me.MyDelButton1(n) = New PictureBox
            Me.MyDelButton1(n).Visible = False
            ' The numeric suffix is how MyDelButton1_MouseClick finds the index again.
            Me.MyDelButton1(n).Name = "MyDelPict" & n
            AddHandler MyDelButton1(n).MouseClick, AddressOf Me.MyDelButton1_MouseClick
            AddHandler MyDelButton1(n).MouseEnter, AddressOf Me.MyDelButton1_MouseEnter
            AddHandler MyDelButton1(n).MouseLeave, AddressOf Me.MyDelButton1_MouseLeave
            Me.MyDelButton1(n).Width = 26
            Me.MyDelButton1(n).Height = 26
            Me.MyDelButton1(n).Image = My.Resources.delbutton
            ' Controls.Add on the next line reparents the button, so its final parent is
            ' PictureBox1, not the picture box.
            Me.MyDelButton1(n).Parent = Me.MyPictBox(n)
            Me.MyDelButton1(n).BackColor = Color.Transparent
            Me.MyDelButton1(n).BackgroundImageLayout = ImageLayout.Tile
            Me.PictureBox1.Controls.Add(Me.MyDelButton1(n))
        Next
    End Sub

    ''' <summary>
    ''' Only moves button k to 20 px above and left of (x, y); visibility is left unchanged. For
    ''' example, (100, 50) puts it at (80, 30).
    ''' </summary>
    Public Sub dVisible1(ByVal k As Integer, ByVal x As Integer, ByVal y As Integer)
        Me.MyDelButton1(k).Location = New Point(x - 20, y - 20)

    End Sub

    ''' <summary>
    ''' Each tick hides every delete button, so a button shown elsewhere stays visible only until
    ''' the next tick.
    ''' </summary>
    Private Sub DelPictT1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles DelPictT1.Tick
        For n As Integer = 0 To dNum1 - 1 Step 1
            Me.MyDelButton1(n).Visible = False
        Next

    End Sub
    Private Sub MyDelButton1_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
        Catch ex As Exception
        End Try

    End Sub
    Private Sub MyDelButton1_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Turns the sender's name back into an index, for example "MyDelPict3" gives 3. It then hides
    ''' that picture and its button and blanks every cell of row 3 in ListView2. The blank cell 10
    ''' drops the row's line at the next repaint. Any exception, such as a name without a number, is
    ''' swallowed.
    ''' </summary>
    Private Sub MyDelButton1_MouseClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim X As Integer
            Dim CellNum As Integer
            Dim CellCount As Integer
            X = CInt(Replace(CType(sender, PictureBox).Name, "MyDelPict", ""))
            MyPictBox(X).Visible = False
            MyDelButton1(X).Visible = False
            CellCount = ListView2.Columns.Count
            ' Loops over the column count, so a row with fewer cells than columns throws part way;
            ' the error is swallowed and the Refresh is skipped.
            For CellNum = 0 To CellCount - 1
                ListView2.Items(X).SubItems(CellNum).Text = ""

            Next
            PictureBox1.Refresh()
            ' When Form4Box1 holds "1", the picture page in Form4 is cleared and disabled, since
            ' its picture no longer exists.
            If Form4Box1.Text = "1" Then
                Tab0Null()
                Tab0Disabled()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Does nothing when Form4Box1 already holds "1". Otherwise it shows Form4 with all three pages
    ''' disabled. A saved position is used only when both Form4LBox1 and Form4TBox1 are non-empty.
    ''' Without one, Form4 goes 10 px right of this form, top-aligned with this form. The exception
    ''' is when Form2Box1 is "1" and mMediaLeft is False; then it goes 5 px below Form2.
    ''' </summary>
    Private Sub PropertiesOpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PropertiesOpenToolStripMenuItem.Click
        If Form4Box1.Text <> "1" Then
            Form4.Show()
            ' Only a clicked item's page becomes editable.
            Tab0Disabled()
            Tab1Disabled()
            Tab2Disabled()
            ' Or does not short-circuit, so both boxes are always read. CInt below throws if a
            ' saved value is not numeric.
            If Form4LBox1.Text = "" Or Form4TBox1.Text = "" Then
                If Form2Box1.Text <> "1" Or mMediaLeft Then
                    Form4.Left = Me.Left + Me.Width + 10
                    Form4.Top = Me.Top
                Else
                    Form4.Left = Me.Left + Me.Width + 10
                    Form4.Top = Form2.Top + Form2.Height + 5
                End If
            Else
                Form4.Left = CInt(Form4LBox1.Text)
                Form4.Top = CInt(Form4TBox1.Text)
            End If
        End If
    End Sub

    Private Sub PropertiesAlongToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PropertiesAlongToolStripMenuItem.Click
        ' mPropertiesWin and the two menu checkmarks are kept mutually exclusive by this handler
        ' and the next one.
        mPropertiesWin = True
        PropertiesAlongToolStripMenuItem.Image = My.Resources.Checkmark16
        PropertiesNotAlongToolStripMenuItem.Image = Nothing
    End Sub

    Private Sub PropertiesNotAlongToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PropertiesNotAlongToolStripMenuItem.Click
        mPropertiesWin = False
        PropertiesNotAlongToolStripMenuItem.Image = My.Resources.Checkmark16
        PropertiesAlongToolStripMenuItem.Image = Nothing
    End Sub


    Private Sub PictureDeleteAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureDeleteAllToolStripMenuItem.Click
        DelAllPictures()

    End Sub

    ''' <summary>
    ''' Unlike a single delete, this removes every row of ListView2 rather than blanking them, so
    ''' rows added later start again at index 0. It then hides the first bNum picture boxes and
    ''' repaints, which draws no lines.
    ''' </summary>
    Public Sub DelAllPictures()
        ListView2.Items.Clear()
        For n As Integer = 0 To bNum - 1
            MyPictBox(n).Visible = False
        Next
        PictureBox1.Refresh()
        ' As for a single delete, the Picture page shows no picture.
        If Form4Box1.Text = "1" Then
            Tab0Null()
            Tab0Disabled()
        End If
    End Sub

    Public Sub tCreate()

        ' Gives lNum + 1 slots; labels 0 to lNum - 1 are created. Each starts hidden, 100x20, with
        ' the text "Untitled" and colour Color5.
        ReDim TextLabel(lNum)

        For n As Integer = 0 To lNum - 1 Step 1
            Me.TextLabel(n) = New Label
            Me.TextLabel(n).Visible = False
            ' The suffix after "TextLabel" is parsed back into the row index in
            ' TextLabel_MouseClick.
            Me.TextLabel(n).Name = "TextLabel" & n
            AddHandler TextLabel(n).MouseClick, AddressOf Me.TextLabel_MouseClick
            AddHandler TextLabel(n).MouseEnter, AddressOf Me.TextLabel_MouseEnter
            AddHandler TextLabel(n).MouseLeave, AddressOf Me.TextLabel_MouseLeave
            AddHandler TextLabel(n).MouseDown, AddressOf Me.TextLabel_MouseDown
            AddHandler TextLabel(n).MouseMove, AddressOf Me.TextLabel_MouseMove
            Me.TextLabel(n).ForeColor = Me.Color5
            Me.TextLabel(n).Text = "Untitled"
            Me.TextLabel(n).AutoSize = False
            Me.TextLabel(n).Size = New Size(100, 20)
            Me.TextLabel(n).TextAlign = System.Drawing.ContentAlignment.TopLeft
            Me.TextLabel(n).Parent = Me.PictureBox1
            Me.TextLabel(n).BackColor = Color.Transparent
            Me.PictureBox1.Controls.Add(Me.TextLabel(n))
        Next
    End Sub


    Private Sub ToolButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolButton3.Click
        ListView1.Focus()
        ' The count includes blanked rows, which tAdd reuses. So the limit is on rows in
        ' ListView3, not on visible labels. Passing the check keeps the new row index at or below
        ' lNum - 1, within the created labels.
        If ListView3.Items.Count >= lNum Then 'check if any label available
            MsgBox("You have reached the maximum number of labels to paste.")
            Exit Sub
        Else 'ADD
            tAdd()
        End If
    End Sub

    Public Sub tAdd()

        ' 65537 is a sentinel meaning no blank row was found.
        Dim RowIndex As Integer = 65537

        ' The loop does not stop at the first match, so the blank row with the highest index is
        ' the one reused.
        For n As Integer = 0 To ListView3.Items.Count - 1
            If ListView3.Items(n).SubItems(0).Text = "" Then
                RowIndex = n

            End If
        Next

        If RowIndex = 65537 Then
            ' The new row has 23 cells, 0 to 22. The defaults are width 100, height 20, X 10, Y
            ' 10, and "Untitled" in cell 11; every other cell is "0", which TextLabel_MouseClick
            ' treats as "use the default".
            Dim NewItem As ListViewItem = ListView3.Items.Add("100")
            NewItem.SubItems.Add("20")
            NewItem.SubItems.Add("10")
            NewItem.SubItems.Add("10")
            NewItem.SubItems.Add("0")
            NewItem.SubItems.Add("0")
            NewItem.SubItems.Add("0")
            NewItem.SubItems.Add("0")
            NewItem.SubItems.Add("0")
            NewItem.SubItems.Add("0")
            NewItem.SubItems.Add("0")
            NewItem.SubItems.Add("Untitled")
            NewItem.SubItems.Add("0")
            NewItem.SubItems.Add("0")
            NewItem.SubItems.Add("0")
            NewItem.SubItems.Add("0")
            NewItem.SubItems.Add("0")
            NewItem.SubItems.Add("0")
            NewItem.SubItems.Add("0")
            NewItem.SubItems.Add("0")
            NewItem.SubItems.Add("0")
            NewItem.SubItems.Add("0")
            NewItem.SubItems.Add("0")
            NewItem = Nothing
            RowIndex = ListView3.Items.Count - 1
        Else
            ' Resets a reused row to the same 23 defaults as a new row.
            ListView3.Items(RowIndex).SubItems(0).Text = "100"
            ListView3.Items(RowIndex).SubItems(1).Text = "20"
            ListView3.Items(RowIndex).SubItems(2).Text = "10"
            ListView3.Items(RowIndex).SubItems(3).Text = "10"
            ListView3.Items(RowIndex).SubItems(4).Text = "0"
            ListView3.Items(RowIndex).SubItems(5).Text = "0"
            ListView3.Items(RowIndex).SubItems(6).Text = "0"
            ListView3.Items(RowIndex).SubItems(7).Text = "0"
            ListView3.Items(RowIndex).SubItems(8).Text = "0"
            ListView3.Items(RowIndex).SubItems(9).Text = "0"
            ListView3.Items(RowIndex).SubItems(10).Text = "0"
            ListView3.Items(RowIndex).SubItems(11).Text = "Untitled"
            ListView3.Items(RowIndex).SubItems(12).Text = "0"
            ListView3.Items(RowIndex).SubItems(13).Text = "0"
            ListView3.Items(RowIndex).SubItems(14).Text = "0"
            ListView3.Items(RowIndex).SubItems(15).Text = "0"
            ListView3.Items(RowIndex).SubItems(16).Text = "0"
            ListView3.Items(RowIndex).SubItems(17).Text = "0"
            ListView3.Items(RowIndex).SubItems(18).Text = "0"
            ListView3.Items(RowIndex).SubItems(19).Text = "0"
            ListView3.Items(RowIndex).SubItems(20).Text = "0"
            ListView3.Items(RowIndex).SubItems(21).Text = "0"
            ListView3.Items(RowIndex).SubItems(22).Text = "0"
        End If
        TextLabel(RowIndex).Visible = True
        ' Offsets each label by its row index so new labels do not stack exactly. Row 3 appears at
        ' (23, 23), which does not follow the X and Y stored in the row.
        TextLabel(RowIndex).Location = New Point(10 + RowIndex + 10, 10 + RowIndex + 10)
    End Sub
    ''' <summary>
    ''' Applies one stored label: size, position, font, text and colour, then shows it. Each of b,
    ''' i, u and s must be exactly "0" or "1". Any other value in any flag, for example b="1" with
    ''' i="", falls to the last branch and gives a Regular font with no styles at all.
    ''' MyDelButton2(n) must already exist, or the last step throws.
    ''' </summary>
    Public Sub TextLabelLoad(ByVal n As Integer, ByVal w As Integer, ByVal h As Integer, ByVal x As Integer, ByVal y As Integer, ByVal Font0 As String, ByVal tSize As Integer, ByVal b As String, ByVal i As String, ByVal u As String, ByVal s As String, ByVal t As String, ByVal c As Color)
        Dim LabelFont As Font
        If b = "1" And i = "1" And u = "1" And s = "1" Then
            LabelFont = New Font(Font0, tSize, FontStyle.Bold Or FontStyle.Italic Or FontStyle.Underline Or FontStyle.Strikeout)
        ElseIf b = "1" And i = "1" And u = "1" And s = "0" Then
            LabelFont = New Font(Font0, tSize, FontStyle.Bold Or FontStyle.Italic Or FontStyle.Underline)
        ElseIf b = "1" And i = "1" And u = "0" And s = "1" Then
            LabelFont = New Font(Font0, tSize, FontStyle.Bold Or FontStyle.Italic Or FontStyle.Strikeout)
        ElseIf b = "1" And i = "1" And u = "0" And s = "0" Then
            LabelFont = New Font(Font0, tSize, FontStyle.Bold Or FontStyle.Italic)

        ElseIf b = "1" And i = "0" And u = "1" And s = "1" Then
            LabelFont = New Font(Font0, tSize, FontStyle.Bold Or FontStyle.Underline Or FontStyle.Strikeout)
        ElseIf b = "1" And i = "0" And u = "1" And s = "0" Then
            LabelFont = New Font(Font0, tSize, FontStyle.Bold Or FontStyle.Underline)
        ElseIf b = "1" And i = "0" And u = "0" And s = "1" Then
            LabelFont = New Font(Font0, tSize, FontStyle.Bold Or FontStyle.Strikeout)
        ElseIf b = "1" And i = "0" And u = "0" And s = "0" Then
            LabelFont = New Font(Font0, tSize, FontStyle.Bold)

        ElseIf b = "0" And i = "1" And u = "1" And s = "1" Then
            LabelFont = New Font(Font0, tSize, FontStyle.Italic Or FontStyle.Underline Or FontStyle.Strikeout)
        ElseIf b = "0" And i = "1" And u = "1" And s = "0" Then
            LabelFont = New Font(Font0, tSize, FontStyle.Italic Or FontStyle.Underline)
        ElseIf b = "0" And i = "1" And u = "0" And s = "1" Then
            LabelFont = New Font(Font0, tSize, FontStyle.Italic Or FontStyle.Strikeout)
        ElseIf b = "0" And i = "1" And u = "0" And s = "0" Then
            LabelFont = New Font(Font0, tSize, FontStyle.Italic)

        ElseIf b = "0" And i = "0" And u = "1" And s = "1" Then
            LabelFont = New Font(Font0, tSize, FontStyle.Underline Or FontStyle.Strikeout)
        ElseIf b = "0" And i = "0" And u = "1" And s = "0" Then
            LabelFont = New Font(Font0, tSize, FontStyle.Underline)
        ElseIf b = "0" And i = "0" And u = "0" And s = "1" Then
            LabelFont = New Font(Font0, tSize, FontStyle.Strikeout)
        ElseIf b = "0" And i = "0" And u = "0" And s = "0" Then
            LabelFont = New Font(Font0, tSize, FontStyle.Regular)
        Else
            LabelFont = New Font(Font0, tSize, FontStyle.Regular)
        End If


        Me.TextLabel(n).Width = w
        Me.TextLabel(n).Height = h
        Me.TextLabel(n).Location = New Point(x, y)
        Me.TextLabel(n).Font = LabelFont
        Me.TextLabel(n).Text = t
        Me.TextLabel(n).ForeColor = c
        Me.TextLabel(n).Visible = True
        ' Keeps the label's delete button 20 px above and left of the label, the same offset
        ' dVisible1 uses.
        Me.MyDelButton2(n).Location = New Point(Me.TextLabel(n).Location.X - 20, Me.TextLabel(n).Location.Y - 20)

    End Sub
    ''' <summary>
    ''' The label index comes from the sender's name, for example "TextLabel5" gives row 5 of
    ''' ListView3. Form4 is opened and placed with the same rules as the Properties menu, and its
    ''' second page is selected. That page is then filled from the row, and any exception ends the
    ''' handler silently.
    ''' </summary>
    Private Sub TextLabel_MouseClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim n As Integer
            Dim bold As String
            Dim italic As String
            Dim underline As String
            Dim strikeOut As String

            n = CInt(Replace(CType(sender, Label).Name, "TextLabel", ""))
            If Form4Box1.Text <> "1" Then
                Form4.Show()
                If Form4LBox1.Text = "" Or Form4TBox1.Text = "" Then
                    If Form2Box1.Text <> "1" Or mMediaLeft Then
                        Form4.Left = Me.Left + Me.Width + 10
                        Form4.Top = Me.Top
                    Else
                        Form4.Left = Me.Left + Me.Width + 10
                        Form4.Top = Form2.Top + Form2.Height + 5
                    End If
                Else
                    Form4.Left = CInt(Form4LBox1.Text)
                    Form4.Top = CInt(Form4TBox1.Text)
                End If
            End If
            Form4.TabControl1.SelectedIndex = 1
            ' The index box is blanked before the fields are loaded and set to n only at the end.
            ' While the fields change, it names no label.
            Form4.IndexBoxC1.Text = ""
            Form4.WBoxC1.Text = ListView3.Items(n).SubItems(0).Text
            Form4.HBoxC1.Text = ListView3.Items(n).SubItems(1).Text
            Form4.XBoxC1.Text = ListView3.Items(n).SubItems(2).Text
            Form4.YBoxC1.Text = ListView3.Items(n).SubItems(3).Text
            ' A font cell of "0" selects the first font entry; any other value is set as the combo
            ' text.
            If ListView3.Items(n).SubItems(4).Text = "0" Then
                Form4.ComboBox1.SelectedIndex = 0
            Else
                Form4.ComboBox1.Text = ListView3.Items(n).SubItems(4).Text
            End If
            Dim mForeColor As String = ListView3.Items(n).SubItems(5).Text
            ' A colour of "0" means Color5. Otherwise the cell is parsed as "r,g,b", so "255,0,0"
            ' gives red, and is echoed in the same format.
            If ListView3.Items(n).SubItems(5).Text = "0" Then
                Form4.ColorButton4a.BackColor = Color5
                Form4.ColorButton4b.BackColor = Color5
                Form4.RGBBoxC4.Text = Color5.R.ToString & "," & Color5.G.ToString & "," & Color5.B.ToString
            Else
                Dim mmColor As Color = Color.FromArgb(CInt(NthField(mForeColor, ",", 1)), CInt(NthField(mForeColor, ",", 2)), CInt(NthField(mForeColor, ",", 3)))
                Form4.ColorButton4a.BackColor = mmColor
                Form4.ColorButton4b.BackColor = mmColor
                Form4.RGBBoxC4.Text = mmColor.R.ToString & "," & mmColor.G.ToString & "," & mmColor.B.ToString
            End If
            ' A size cell of "0" selects the fourth entry of ComboBox2.
            If ListView3.Items(n).SubItems(6).Text = "0" Then
                Form4.ComboBox2.SelectedIndex = 3
            Else
                Form4.ComboBox2.Text = ListView3.Items(n).SubItems(6).Text
            End If
            bold = ListView3.Items(n).SubItems(7).Text
            italic = ListView3.Items(n).SubItems(8).Text
            underline = ListView3.Items(n).SubItems(9).Text
            strikeOut = ListView3.Items(n).SubItems(10).Text
            ' Only exactly "1" checks a style box. Any other value unchecks it, which differs from
            ' TextLabelLoad, where such a value drops every style.
            If bold = "1" Then
                Form4.CheckBoxB1.Checked = True
            Else
                Form4.CheckBoxB1.Checked = False
            End If
            If italic = "1" Then
                Form4.CheckBoxI1.Checked = True
            Else
                Form4.CheckBoxI1.Checked = False
            End If
            If underline = "1" Then
                Form4.CheckBoxU1.Checked = True
            Else
                Form4.CheckBoxU1.Checked = False
            End If
            If strikeOut = "1" Then
                Form4.CheckBoxS1.Checked = True
            Else
                Form4.CheckBoxS1.Checked = False
            End If
            Form4.TextBoxC1.Text = ListView3.Items(n).SubItems(11).Text
            Form4.IndexBoxC1.Text = CStr(n)
            ' Enabled last, once every field holds this label's values.
            Tab1Enabled()
        Catch ex As Exception
        End Try
    End Sub


End Class
