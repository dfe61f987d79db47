' Manages up to bNum user-added pictures that float over PictureBox1. Each picture is a PictureBox
' in MyPictBox whose index equals its row in ListView2, and that row holds the picture's size,
' position, source path and style columns. OpenPict picks an image and claims a row, then EditPict
' loads the image, frames it and shows the box. Mouse handlers recover the index from the box's
' Name and use it to drag the box, open Form4 or reveal the matching MyDelButton1 entry. pCreate
' must run before any picture is added, because it fills MyPictBox.
Imports System.IO
Imports System.Math
Imports System.Drawing.Imaging
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Picture boxes created by pCreate and indexed in step with the ListView2 rows; the index is
    ''' also encoded in each box's Name.
    ''' </summary>
    Private MyPictBox() As PictureBox
    ''' <summary>
    ''' Companion boxes indexed like MyPictBox; the mouse handlers show and move entry i next to
    ''' picture box i.
    ''' </summary>
    Private MyDelButton1() As PictureBox

    ''' <summary>
    ''' Lets the user choose an image file and stores it in a ListView2 row, reusing a row whose
    ''' path column is empty or appending a new one, then hands that row index to EditPict. Any
    ''' exception from loading, from filling the row or from EditPict is caught here and reported
    ''' with a message box.
    ''' </summary>
    Public Sub OpenPict()
        ' The row count includes emptied rows, so a full list blocks new pictures even when some
        ' rows could be reused.
        If ListView2.Items.Count >= bNum Then
            MsgBox("You have reached the maximum number of pictures to paste.")
            Exit Sub
        End If

        Dim FD As New OpenFileDialog()
        FD.Filter = "Image Files (bmp, jpg, png, tif)" & "|*.bmp;*.jpg; *.jpeg; *.png; *.tif; *.tiff"

        ' Falls back to the desktop when the saved folder in set002 is missing, so the dialog
        ' never opens on a nonexistent path.
        If System.IO.Directory.Exists(set002) = False Then
            FD.InitialDirectory = System.Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
        Else
            FD.InitialDirectory = set002
        End If

        If FD.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Try
                Dim MultiRow As Integer
                Dim LoadPix As Image
                Dim bm1 As Bitmap
                Dim myUniqueFileSame1 As Integer
                Dim pFile As String
                pFile = FD.FileName


                myUniqueFileSame1 = 0
                For MultiRow = 0 To ListView2.Items.Count - 1
                    ' Duplicates are found by comparing xGetFName1 of column 6 for each row
                    ' against the new path, so a file with the same name from another folder is
                    ' also rejected.
                    If xGetFName1(ListView2.Items(MultiRow).SubItems(6).Text) = xGetFName1(pFile) Then
                        myUniqueFileSame1 = myUniqueFileSame1 + 1
                    End If
                Next
                If myUniqueFileSame1 >= 1 Then
                    MsgBox("There already exists an image with the same file name.")
                    Exit Sub
                End If

                ' Copying into a new Bitmap and disposing the loaded Image releases the file
                ' handle that Image.FromFile keeps open.
                LoadPix = Image.FromFile(pFile)
                bm1 = New Bitmap(LoadPix)
                LoadPix.Dispose()

                Dim w As Integer = bm1.Width
                Dim h As Integer = bm1.Height
                Dim X1 As Integer = 0
                Dim Y1 As Integer = 0
                Dim oWidth3 As String = ""
                Dim oHeight3 As String = ""
                ' 65537 is a sentinel meaning no free row was found. The loop does not stop at the
                ' first match, so the highest-indexed row with an empty path wins; with rows 1 and
                ' 3 empty, mCounter ends at 3.
                Dim mCounter As Integer = 65537
                For MultiRow = 0 To ListView2.Items.Count - 1

                    If ListView2.Items(MultiRow).SubItems(6).Text = "" Then
                        mCounter = MultiRow
                    End If
                Next
                If mCounter = 65537 Then
                    ' Builds a 26-column row (0 to 25). Columns 0 to 5 are width, height, X, Y and
                    ' original width and height; 6 is the path; 7 is the border size; 8 and 9 are
                    ' colour strings where "0" means use the defaults; 10 is the line flag; 11 is
                    ' vSize; 12 is an "r,g,b" colour; 15 holds notes.
                    Dim lvwItem2 As ListViewItem
                    lvwItem2 = ListView2.Items.Add(w)
                    lvwItem2.SubItems.Add(h)
                    lvwItem2.SubItems.Add(X1)
                    lvwItem2.SubItems.Add(Y1)
                    lvwItem2.SubItems.Add(oWidth3)
                    lvwItem2.SubItems.Add(oHeight3)
                    lvwItem2.SubItems.Add(pFile)
                    lvwItem2.SubItems.Add(bSize)
                    lvwItem2.SubItems.Add("0")
                    lvwItem2.SubItems.Add("0")
                    lvwItem2.SubItems.Add("1")
                    lvwItem2.SubItems.Add(vSize)
                    lvwItem2.SubItems.Add(set018)
                    lvwItem2.SubItems.Add("0")
                    lvwItem2.SubItems.Add("0")
                    lvwItem2.SubItems.Add("0")
                    lvwItem2.SubItems.Add("0")
                    lvwItem2.SubItems.Add("0")
                    lvwItem2.SubItems.Add("0")
                    lvwItem2.SubItems.Add("0")
                    lvwItem2.SubItems.Add("0")
                    lvwItem2.SubItems.Add("0")
                    lvwItem2.SubItems.Add("0")
                    lvwItem2.SubItems.Add("0")
                    lvwItem2.SubItems.Add("0")
                    lvwItem2.SubItems.Add("0")
                    lvwItem2 = Nothing

                    ' The new row is the last one, and its index becomes the MyPictBox slot that
                    ' EditPict fills.
                    mCounter = ListView2.Items.Count - 1
                Else
                    ' Reuses the free row by overwriting every column with the same defaults an
                    ' appended row would get, so earlier values do not survive.
                    ListView2.Items(mCounter).SubItems(0).Text = w
                    ListView2.Items(mCounter).SubItems(1).Text = h
                    ListView2.Items(mCounter).SubItems(2).Text = X1
                    ListView2.Items(mCounter).SubItems(3).Text = Y1
                    ListView2.Items(mCounter).SubItems(4).Text = oWidth3
                    ListView2.Items(mCounter).SubItems(5).Text = oHeight3
                    ListView2.Items(mCounter).SubItems(6).Text = pFile
                    ListView2.Items(mCounter).SubItems(7).Text = bSize
                    ListView2.Items(mCounter).SubItems(8).Text = "0"
                    ListView2.Items(mCounter).SubItems(9).Text = "0"
                    ListView2.Items(mCounter).SubItems(10).Text = "1"
                    ListView2.Items(mCounter).SubItems(11).Text = vSize
                    ListView2.Items(mCounter).SubItems(12).Text = set018
                    ListView2.Items(mCounter).SubItems(13).Text = "0"
                    ListView2.Items(mCounter).SubItems(14).Text = "0"
                    ListView2.Items(mCounter).SubItems(15).Text = "0"
                    ListView2.Items(mCounter).SubItems(16).Text = "0"
                    ListView2.Items(mCounter).SubItems(17).Text = "0"
                    ListView2.Items(mCounter).SubItems(18).Text = "0"
                    ListView2.Items(mCounter).SubItems(19).Text = "0"
                    ListView2.Items(mCounter).SubItems(20).Text = "0"
                    ListView2.Items(mCounter).SubItems(21).Text = "0"
                    ListView2.Items(mCounter).SubItems(22).Text = "0"
                    ListView2.Items(mCounter).SubItems(23).Text = "0"
                    ListView2.Items(mCounter).SubItems(24).Text = "0"
                    ListView2.Items(mCounter).SubItems(25).Text = "0"

                End If

                ' Columns 0 to 5 written above are placeholders; EditPict replaces them with the
                ' framed size, the 50,50 position and the source dimensions.
                EditPict(pFile, mCounter)

            Catch Ex As FileNotFoundException
                MsgBox(AppTitle & " cannot locate the selected file.")
            Catch Ex As FileLoadException
                MsgBox(AppTitle & " cannot load the selected file.")
            Catch Ex As Exception
                MsgBox(AppTitle & " cannot load the selected file.")
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Must run before EditPict, EditPict2 or any handler below, since they all index MyPictBox
    ''' directly.
    ''' </summary>
    Public Sub pCreate()
        ' ReDim with bNum gives bNum + 1 slots. Only 0 to bNum - 1 are filled, and the last slot
        ' stays Nothing.
        ReDim MyPictBox(bNum)
        For i = 0 To bNum - 1
            MyPictBox(i) = New PictureBox
            MyPictBox(i).Visible = False
            ' The handlers strip the "MyPictBox" prefix from this Name to get the index, so the
            ' Name and the array slot must stay in step.
            MyPictBox(i).Name = "MyPictBox" & i
            AddHandler MyPictBox(i).MouseClick, AddressOf MyPictBox_MouseClick
            AddHandler MyPictBox(i).MouseEnter, AddressOf MyPictBox_MouseEnter
            AddHandler MyPictBox(i).MouseLeave, AddressOf MyPictBox_MouseLeave
            AddHandler MyPictBox(i).MouseDown, AddressOf MyPictBox_MouseDown
            AddHandler MyPictBox(i).MouseMove, AddressOf MyPictBox_MouseMove
            ' Parenting the boxes to PictureBox1 makes their Location relative to it. A
            ' Transparent BackColor then shows PictureBox1 behind the box.
            MyPictBox(i).Parent = PictureBox1
            MyPictBox(i).BackColor = Color.Transparent
            MyPictBox(i).ContextMenuStrip = ContextMenuStrip2
            PictureBox1.Controls.Add(MyPictBox(i))
        Next
    End Sub


    ''' <summary>
    ''' Loads file f into slot k and its ListView2 row. The image is scaled toward 192 by 144 with
    ''' Rescale and framed by RectFrame using bSize, pColor2 and Color1. The box is placed at 50,50
    ''' and sized to the framed image. If the file is missing, a message is shown and neither the
    ''' box nor the row changes.
    ''' </summary>
    Public Sub EditPict(ByVal f As String, ByVal k As Integer)
        Dim LoadPix As Image
        Dim bm1 As Bitmap
        Dim w, h As Integer
        If Not System.IO.File.Exists(f) Then
            MsgBox("The selected picture cannot be found.")
            Exit Sub
        End If
        w = 192 : h = 144
        LoadPix = Image.FromFile(f)
        bm1 = New Bitmap(LoadPix)
        LoadPix.Dispose()

        MyPictBox(k).Location = New Point(50, 50)
        ' The previous image is kept until the new one is assigned, then disposed, so the box
        ' never points to a disposed image.
        Dim OldPix As Image = MyPictBox(k).Image
        Dim FitPix As Image = Rescale(bm1, w, h)
        MyPictBox(k).Image = RectFrame(FitPix, bSize, pColor2, Color1)
        FitPix.Dispose()
        If OldPix IsNot Nothing Then OldPix.Dispose()

        Dim myW As Integer = MyPictBox(k).Image.Width
        Dim myH As Integer = MyPictBox(k).Image.Height
        MyPictBox(k).Width = myW
        MyPictBox(k).Height = myH

        ' Columns 0 and 1 get the framed size minus the border on both sides. A 202-wide framed
        ' image with bSize 5 stores 192.
        ListView2.Items(k).SubItems(0).Text = myW - (bSize * 2)
        ListView2.Items(k).SubItems(1).Text = myH - (bSize * 2)
        ListView2.Items(k).SubItems(2).Text = 50
        ListView2.Items(k).SubItems(3).Text = 50
        ' Columns 4 and 5 keep the full source dimensions, not the scaled ones.
        ListView2.Items(k).SubItems(4).Text = bm1.Width
        ListView2.Items(k).SubItems(5).Text = bm1.Height
        bm1.Dispose()

        ' BringToFront runs before Visible is set, so the new picture appears above the others
        ' already on PictureBox1.
        MyPictBox(k).BringToFront()
        MyPictBox(k).Visible = True

        ' Passes the box's new top-left to dVisible1 with the same index.
        dVisible1(k, MyPictBox(k).Left, MyPictBox(k).Top)
        PictureBox1.Refresh()
    End Sub

    ''' <summary>
    ''' This works like EditPict, but places the box at x, y and stores LineOn in column 10.
    ''' Columns 2 and 3 are not written here.
    ''' </summary>
    Public Sub EditPict2(k As Integer, x As Integer, y As Integer, f As String, LineOn As String, LineSize As String)

        Dim LoadPix As Image
        Dim bm1 As Bitmap
        Dim w, h As Integer
        If Not System.IO.File.Exists(f) Then
            MsgBox("The selected picture cannot be found.")
            Exit Sub
        End If
        w = 192 : h = 144
        LoadPix = Image.FromFile(f)
        bm1 = New Bitmap(LoadPix)
        LoadPix.Dispose()

        ' The position comes from the caller and the row's columns 2 and 3 stay as they were, so
        ' the caller is expected to store x and y itself.
        MyPictBox(k).Location = New Point(x, y)
        Dim OldPix As Image = MyPictBox(k).Image
        Dim FitPix As Image = Rescale(bm1, w, h)
        MyPictBox(k).Image = RectFrame(FitPix, bSize, pColor2, Color1)
        FitPix.Dispose()
        If OldPix IsNot Nothing Then OldPix.Dispose()

        Dim myW As Integer = MyPictBox(k).Image.Width
        Dim myH As Integer = MyPictBox(k).Image.Height
        MyPictBox(k).Width = myW
        MyPictBox(k).Height = myH

        ListView2.Items(k).SubItems(0).Text = myW - (bSize * 2)
        ListView2.Items(k).SubItems(1).Text = myH - (bSize * 2)

        ListView2.Items(k).SubItems(4).Text = bm1.Width
        ListView2.Items(k).SubItems(5).Text = bm1.Height
        ListView2.Items(k).SubItems(10).Text = LineOn
        bm1.Dispose()

        MyPictBox(k).BringToFront()
        MyPictBox(k).Visible = True

        dVisible1(k, MyPictBox(k).Left, MyPictBox(k).Top)
        PictureBox1.Refresh()
    End Sub

    ''' <summary>
    ''' Reframes slot i with RectFrame2 using the given size, border s and colours, then stores the
    ''' framed size minus 2*s in columns 0 and 1. There is no existence check, and Image.FromFile
    ''' throws if f is missing.
    ''' </summary>
    Public Sub xEditPictSize(i As Integer, f As String, w As Integer, h As Integer, s As Integer, c1 As Color, c2 As Color)
        Dim LoadPix As Image = Image.FromFile(f)
        Dim bm1 As New Bitmap(LoadPix)
        LoadPix.Dispose()

        ' Unlike EditPict, the previous image is not disposed before being replaced here.
        MyPictBox(i).Image = RectFrame2(bm1, w, h, s, c1, c2)

        Dim myW As Integer = MyPictBox(i).Image.Width
        Dim myH As Integer = MyPictBox(i).Image.Height
        MyPictBox(i).Width = myW
        MyPictBox(i).Height = myH
        ListView2.Items(i).SubItems(0).Text = myW - (s * 2)
        ListView2.Items(i).SubItems(1).Text = myH - (s * 2)
        PictureBox1.Refresh()
    End Sub


    ''' <summary>
    ''' Selects the clicked picture. It stores its index in PictBox1.Text, opens Form4 if needed and
    ''' loads the row's columns and a preview into Form4's controls. On any exception PictBox1.Text
    ''' is cleared, so the menu handlers below find no selection.
    ''' </summary>
    Private Sub MyPictBox_MouseClick(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim PictIndex As Integer
            Dim FPath As String
            PictIndex = Replace(CType(sender, PictureBox).Name, "MyPictBox", "")
            PictBox1.Text = PictIndex
            ' When Form4Box1 is not "1", Form4 is shown and placed. Saved coordinates in
            ' Form4LBox1 and Form4TBox1 are used if both are filled. Otherwise it sits 10 pixels
            ' right of this form, top-aligned with it, or 5 pixels below Form2 when Form2Box1 is
            ' "1" and mMediaLeft is False.
            If Form4Box1.Text <> "1" Then
                Form4.Show()
                If Form4LBox1.Text = "" Or Form4TBox1.Text = "" Then
                    If Form2Box1.Text <> "1" Or mMediaLeft = True Then
                        Form4.Left = Left + Width + 10
                        Form4.Top = Top
                    Else
                        Form4.Left = Left + Width + 10
                        Form4.Top = Form2.Top + Form2.Height + 5
                    End If

                Else
                    Form4.Left = CInt(Form4LBox1.Text)
                    Form4.Top = CInt(Form4TBox1.Text)
                End If
            End If
            Form4.TabControl1.SelectedIndex = 0
            ' IndexBoxB1 is blanked first and set only at the end, so it holds an index only after
            ' every field below loaded without an exception.
            Form4.IndexBoxB1.Text = ""
            Form4.PathBoxB1.Text = ListView2.Items(PictIndex).SubItems(6).Text
            Form4.WBoxB1.Text = ListView2.Items(PictIndex).SubItems(0).Text
            Form4.HBoxB1.Text = ListView2.Items(PictIndex).SubItems(1).Text
            Form4.XBoxB1.Text = ListView2.Items(PictIndex).SubItems(2).Text
            Form4.YBoxB1.Text = ListView2.Items(PictIndex).SubItems(3).Text
            Form4.WoBoxB1.Text = ListView2.Items(PictIndex).SubItems(4).Text
            Form4.HoBoxB1.Text = ListView2.Items(PictIndex).SubItems(5).Text
            Form4.VSizBox1.Text = ListView2.Items(PictIndex).SubItems(11).Text

            Dim myColor1 As Color
            Dim myColor2 As Color
            ' Both colour columns at "0" mark a picture with no custom style, so the global
            ' pColor2, Color1 and bSize are shown instead of columns 7 to 9.
            If ListView2.Items(PictIndex).SubItems(8).Text = "0" And ListView2.Items(PictIndex).SubItems(9).Text = "0" Then
                Form4.ColorButton1a.BackColor = pColor2
                Form4.ColorButton1b.BackColor = pColor2
                Form4.RGBBoxC1.Text = pColor2.R.ToString & "," & pColor2.G.ToString & "," & pColor2.B.ToString
                Form4.ColorButton2a.BackColor = Color1
                Form4.ColorButton2b.BackColor = Color1
                Form4.RGBBoxC2.Text = Color1.R.ToString & "," & Color1.G.ToString & "," & Color1.B.ToString
                Form4.gSizeBox1.Text = bSize
            Else
                Form4.gSizeBox1.Text = ListView2.Items(PictIndex).SubItems(7).Text
                Dim xBorderSize1 As Integer = CInt(Form4.gSizeBox1.Text)


                Dim Str1 As String = ListView2.Items(PictIndex).SubItems(8).Text
                ' Colour columns hold "r,g,b" text. NthField picks each part, so "255,0,0" gives
                ' red. A value without three numeric parts throws and ends in the catch block.
                myColor1 = Drawing.Color.FromArgb(NthField(Str1, ",", 1), NthField(Str1, ",", 2), NthField(Str1, ",", 3))
                Form4.ColorButton1a.BackColor = myColor1
                Form4.ColorButton1b.BackColor = myColor1
                Form4.RGBBoxC1.Text = myColor1.R.ToString & "," & myColor1.G.ToString & "," & myColor1.B.ToString

                Dim Str2 As String = ListView2.Items(PictIndex).SubItems(9).Text
                myColor2 = Drawing.Color.FromArgb(NthField(Str2, ",", 1), NthField(Str2, ",", 2), NthField(Str2, ",", 3))
                Form4.ColorButton2a.BackColor = myColor2
                Form4.ColorButton2b.BackColor = myColor2
                Form4.RGBBoxC2.Text = myColor2.R.ToString & "," & myColor2.G.ToString & "," & myColor2.B.ToString
            End If

            Dim myColorF As Color
            Dim myColorSF As String = ListView2.Items(PictIndex).SubItems(12).Text
            Form4.RGBBoxC3.Text = myColorSF
            ' Column 12 is parsed without the "0" check used for columns 8 and 9, so it must
            ' always hold an "r,g,b" string; set018 supplies it for new rows.
            myColorF = Drawing.Color.FromArgb(NthField(myColorSF, ",", 1), NthField(myColorSF, ",", 2), NthField(myColorSF, ",", 3))
            Form4.ColorButton3a.BackColor = myColorF
            Form4.ColorButton3b.BackColor = myColorF

            Dim LineOn As String
            LineOn = ListView2.Items(PictIndex).SubItems(10).Text
            If LineOn = "1" Then
                Form4.CheckBox2.Checked = True
            Else
                Form4.CheckBox2.Checked = False
            End If

            Dim Notes As String
            Notes = ListView2.Items(PictIndex).SubItems(15).Text
            ' A fresh row stores "0" in column 15, so "0" is treated the same as empty notes.
            If Notes = "" Or Notes = "0" Then
                Form4.TextBoxB1.Text = ""
            Else
                Form4.TextBoxB1.Text = Notes
            End If

            FPath = ListView2.Items(PictIndex).SubItems(6).Text
            If System.IO.File.Exists(FPath) Then

                Dim Pix3 As Image = Image.FromFile(FPath)
                Dim bm1 As New Bitmap(Pix3)
                Pix3.Dispose()

                Dim OldPix As Image = Form4.PictureBoxB1.Image
                ' The preview is scaled into 94 by 94 and given a 1-pixel white frame. The old
                ' preview image is disposed only after the new one is assigned.
                Dim FitPix As Image = Rescale(bm1, 94, 94)
                Form4.PictureBoxB1.Image = RectFrame3(FitPix, 1, Color.White)
                FitPix.Dispose()
                bm1.Dispose()
                If OldPix IsNot Nothing Then OldPix.Dispose()

            Else

                Form4.PictureBoxB1.Image = Nothing
            End If
            Form4.IndexBoxB1.Text = PictIndex
            Tab0Enabled()

        Catch ex As Exception
            PictBox1.Text = ""
        End Try
    End Sub

    ''' <summary>
    ''' Reveals the delete box with the same index above the other controls and switches to a hand
    ''' cursor. Any exception is ignored.
    ''' </summary>
    Private Sub MyPictBox_MouseEnter(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim PictIndex As Integer
            PictIndex = Replace(CType(sender, PictureBox).Name, "MyPictBox", "")
            MyDelButton1(PictIndex).Visible = True
            MyDelButton1(PictIndex).BringToFront()
            Me.Cursor = Cursors.Hand
        Catch ex As Exception

        End Try

    End Sub

    Private Sub MyPictBox_MouseLeave(ByVal sender As Object, ByVal e As EventArgs)
        Me.Cursor = Cursors.Default
    End Sub



    ''' <summary>
    ''' Drags a picture while the left button is held. e.X and e.Y are relative to the box, so
    ''' moving the box by their offset from PanStartPoint keeps the grab point under the cursor.
    ''' Grabbed at 10,10 with the cursor now at 15,12, the box shifts 5 right and 2 down.
    ''' </summary>
    Private Sub MyPictBox_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs)


        If e.Button = Windows.Forms.MouseButtons.Left Then
            Try


                Dim PictIndex As Integer
                Dim SingXpos, SingYpos As Integer
                PictIndex = Replace(CType(sender, PictureBox).Name, "MyPictBox", "")

                SingXpos = e.X - PanStartPoint.X
                SingYpos = e.Y - PanStartPoint.Y

                MyPictBox(PictIndex).Location = New Point(MyPictBox(PictIndex).Left + SingXpos, MyPictBox(PictIndex).Top + SingYpos)

                ' The box has already moved at this point. A negative coordinate leaves the sub
                ' before the delete box, ListView2 and Form4 are updated, and the Refresh at the
                ' end is skipped too.
                If MyPictBox(PictIndex).Location.X < 0 Or MyPictBox(PictIndex).Location.Y < 0 Then Exit Sub
                ' The delete box sits 20 pixels up and left of the picture's corner.
                MyDelButton1(PictIndex).Location = New Point(MyPictBox(PictIndex).Location.X - 20, MyPictBox(PictIndex).Location.Y - 20)
                ListView2.Items(PictIndex).SubItems(2).Text = MyPictBox(PictIndex).Location.X
                ListView2.Items(PictIndex).SubItems(3).Text = MyPictBox(PictIndex).Location.Y
                ' Form4's X and Y boxes follow the drag only when Form4Box1 is "1".
                If Form4Box1.Text = "1" Then
                    Form4.XBoxB1.Text = MyPictBox(PictIndex).Location.X
                    Form4.YBoxB1.Text = MyPictBox(PictIndex).Location.Y
                End If

            Catch ex As Exception
            End Try
        End If
        PictureBox1.Refresh()
    End Sub

    ''' <summary>
    ''' This moves the box and its delete button. ListView2 is not updated.
    ''' </summary>
    Public Sub xMyPictBox_MouseMove(ByVal i As Integer, ByVal xPos As Integer, ByVal yPos As Integer)
        MyPictBox(i).Location = New Point(xPos, yPos)
        dVisible1(i, xPos, yPos)
    End Sub


    ''' <summary>
    ''' Acts on the picture last selected by MyPictBox_MouseClick through PictBox1.Text. If that
    ''' text is empty the conversion fails and the exception is ignored.
    ''' </summary>
    Private Sub PictureBring2FrontToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBring2FrontToolStripMenuItem.Click
        Try
            Dim PictIndex As Integer
            PictIndex = PictBox1.Text
            MyPictBox(PictIndex).BringToFront()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Does the same as PictureBring2FrontToolStripMenuItem_Click, but for the menu item wired as
    ''' cPictureBring2FrontToolStripMenuItem.
    ''' </summary>
    Private Sub cPictureBring2FrontToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cPictureBring2FrontToolStripMenuItem.Click
        Try
            Dim PictIndex As Integer
            PictIndex = PictBox1.Text
            MyPictBox(PictIndex).BringToFront()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Raises picture i by index without using the selection. An index outside the array raises an
    ''' exception that is ignored.
    ''' </summary>
    Public Sub pBring2Front(ByVal i As Integer)
        Try
            MyPictBox(i).BringToFront()
        Catch ex As Exception
        End Try

    End Sub


End Class
