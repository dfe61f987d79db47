''' <summary>
''' A media browser window that lists pictures of one chosen format as thumbnails on two tabs and
''' hands a double-clicked picture to Form1. The first tab always scans the user's Pictures folder,
''' and the second scans the folder held in FolderBox2. Both fill a ListView whose item text is the
''' full path and whose image index equals the item index. Selecting an item copies that path into
''' the tab's path box; double-clicking writes a 26-column row into Form1.ListView2, reusing an
''' empty row if there is one, then calls Form1.EditPict with the path and the row index. Form1's
''' text boxes serve as shared state: Form2Box1 holds "1" while this form is open and "0" after it
''' closes, and the L/T/W/H boxes receive its last bounds.
''' </summary>
Public Class Form2

#Region "Load Form"
    ''' <summary>
    ''' Sizes the controls from TabControl1 with the same offsets as the Resize handler, so the two
    ''' must be changed together.
    ''' </summary>
    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Text = "Media Browser"
        ListView1.Width = TabControl1.Width - 28
        ListView1.Height = TabControl1.Height - 194
        ListView2.Width = TabControl1.Width - 28
        ListView2.Height = TabControl1.Height - 194
        FolderBox1.Width = TabControl1.Width - 28
        FolderBox2.Width = TabControl1.Width - 104
        PathBox1.Width = TabControl1.Width - 74
        PathBox2.Width = TabControl1.Width - 74
        ' Centers the button over the tab control. The / gives a Double that is rounded to even
        ' when assigned to Left: with Left 10, width 600 and a 75-wide button, 10 + 525 / 2 =
        ' 272.5, which becomes 272.
        ReloadButton1.Left = TabControl1.Left + (TabControl1.Width - ReloadButton1.Width) / 2
        ReloadButton2.Left = TabControl1.Left + (TabControl1.Width - ReloadButton2.Width) / 2
        ' Keeps the browser above Form1 while pictures are double-clicked into Form1's list.
        TopMost = True

        ' Marks the browser as open in Form1; the closing handler sets this back to "0".
        Form1.Form2Box1.Text = "1"
        ' FolderBox1 only displays the Pictures folder; ReloadButton1 reads that folder itself,
        ' not this text.
        FolderBox1.Text = IO.Path.GetFullPath(Environment.GetFolderPath( _
         Environment.SpecialFolder.MyPictures))
        ' The second tab starts at the folder stored in set002; ReloadButton2 and SelectButton2
        ' read the folder back from this box.
        FolderBox2.Text = B02_Read.set002

    End Sub
#End Region

#Region "Closing Form"
    ''' <summary>
    ''' Reports the closed state and the last position and size to Form1's boxes before fading out,
    ''' so those boxes hold the bounds from before the fade.
    ''' </summary>
    Private Sub Form2_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Form1.Form2Box1.Text = "0"
        Form1.Form2LBox1.Text = Me.Left
        Form1.Form2TBox1.Text = Me.Top
        Form1.Form2WBox1.Text = Me.Width
        Form1.Form2HBox1.Text = Me.Height
        ' Stops any fade-in still running, which would otherwise keep adding 0.25 per tick against
        ' the fade-out.
        TimerO.Enabled = False
        ' Ten steps from 100 down to 10 set Opacity to 1.0, 0.9 and so on down to 0.1; each step
        ' repaints and waits 5 ms, so the fade blocks the UI thread for at least about 50 ms.
        For i = 100 To 10 Step -10
            Opacity = i / 100
            Me.Refresh()
            Threading.Thread.Sleep(5)
        Next i
    End Sub
#End Region

#Region "Resize Form"
    ''' <summary>
    ''' Repeats the load-time layout on every resize; the offsets are fixed margins subtracted from
    ''' the tab control's size, so a 600 by 500 tab control gives 572 by 306 list views.
    ''' </summary>
    Private Sub Form2_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ListView1.Width = TabControl1.Width - 28
        ListView1.Height = TabControl1.Height - 194
        ListView2.Width = TabControl1.Width - 28
        ListView2.Height = TabControl1.Height - 194
        FolderBox1.Width = TabControl1.Width - 28
        FolderBox2.Width = TabControl1.Width - 104
        PathBox1.Width = TabControl1.Width - 74
        PathBox2.Width = TabControl1.Width - 74
        ReloadButton1.Left = TabControl1.Left + (TabControl1.Width - ReloadButton1.Width) / 2
        ReloadButton2.Left = TabControl1.Left + (TabControl1.Width - ReloadButton2.Width) / 2
    End Sub
#End Region

#Region "Timers"
    ''' <summary>
    ''' Fade-in step: each tick adds 0.25 and the timer stops once Opacity reaches 1, so going from
    ''' 0 to fully opaque takes four ticks.
    ''' </summary>
    Private Sub TimerO_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerO.Tick
        Opacity = Opacity + 0.25
        If Opacity >= 1 Then TimerO.Enabled = False
    End Sub

    Private Sub MenuItems1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItems1.Tick
    End Sub
#End Region

#Region "Functions"
    ''' <summary>
    ''' Draws the image scaled to fit inside a w by h box, keeping its aspect ratio, centered on
    ''' white; the smaller of the two ratios decides the scale. A 1200 by 600 picture in a 60 by 48
    ''' box has ratios 0.05 and 0.08, so it is drawn 60 by 30 at (0, 9). The caller keeps ownership
    ''' of both the source image and the returned bitmap.
    ''' </summary>
    Function CreateThumbnail(ByVal image As Image, ByVal w As Integer, ByVal h As Integer) As Image
        Dim bitmap As New Bitmap(w, h)
        Dim g As Graphics = Graphics.FromImage(bitmap)

        Dim horz_ratio As Double = w / image.Width
        Dim vert_ratio As Double = h / image.Height
        Dim ratio As Double = Math.Min(horz_ratio, vert_ratio)

        Dim iWidth As Integer = CInt(image.Width * ratio)
        Dim iHeight As Integer = CInt(image.Height * ratio)

        ' The white fill shows as bars on whichever side the scaled picture does not reach.
        g.FillRectangle(Brushes.White, 0, 0, w, h)
        ' Integer division centers the picture, and an odd leftover pixel goes to the right or
        ' bottom: a 9-pixel gap gives an offset of 4.
        g.DrawImage(image, (w - iWidth) \ 2, (h - iHeight) \ 2, _
          iWidth, iHeight)

        g.Dispose()

        Return bitmap

    End Function
    ''' <summary>
    ''' Returns the full paths matching the pattern in d, and also in all its subfolders when
    ''' recursiveOpt is True. With a three-letter extension pattern such as "*.tif",
    ''' Directory.GetFiles also matches longer extensions that begin with it, such as .tiff. A
    ''' missing or unreadable folder throws out to the caller.
    ''' </summary>
    Function GetFiles(ByVal d As String, ByVal ext As String, ByVal recursiveOpt As Boolean) As String()
        If recursiveOpt = True Then
            Return IO.Directory.GetFiles(d, ext, IO.SearchOption.AllDirectories)
        Else
            Return IO.Directory.GetFiles(d, ext)
        End If

    End Function
#End Region

#Region "Reload Button Click"
    ''' <summary>
    ''' Rebuilds the first tab from the Pictures folder in the format of the checked radio button,
    ''' searching subfolders too when CheckBoxR1 is checked.
    ''' </summary>
    Private Sub ReloadButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReloadButton1.Click

        'Efface les deux listes
        ListView1.Items.Clear()
        ' Both lists are emptied together so that each new thumbnail index matches its item index,
        ' which the loops rely on when they add item i with image i.
        ImageList1.Images.Clear()

        'Construction du niveau de qualité
        Dim oneFilePaths() As String
        ' Thumbnail box size, used both for the image list and for CreateThumbnail, so the bitmaps
        ' already fit the list.
        Dim w As Integer = 60
        Dim h As Integer = 48

        Dim s As String = IO.Path.GetFullPath(Environment.GetFolderPath( _
         Environment.SpecialFolder.MyPictures))

        If IO.Directory.Exists(s) = False _
         Then
            ' The lists were already cleared above, so a missing folder leaves the tab empty; this
            ' exit comes before the wait cursor is set.
            MsgBox("The selected directory cannot be found.")
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor

        ' A file of the format that is no picture, or a subfolder that cannot be read, stops the
        ' listing with a message; the pictures listed so far stay.
        Try
            ' The four branches differ only in the search pattern; if no format is checked, the
            ' list stays empty and the count shows 0.
            If RadioButton1a.Checked = True Then
                If CheckBoxR1.Checked = True Then
                    oneFilePaths = GetFiles(s, "*.bmp", True)
                Else
                    oneFilePaths = GetFiles(s, "*.bmp", False)
                End If
                ' The image size is set while the image list is still empty, right after the clear
                ' above.
                ImageList1.ImageSize = New Size(w, h)

                ListView1.LargeImageList = ImageList1

                For i = 0 To oneFilePaths.Length - 1
                    ' FromFile keeps the file open until the image is disposed, which happens once
                    ' the thumbnail has been drawn from it.
                    Dim original As Image = Image.FromFile(oneFilePaths(i))
                    Dim thumbnail As Image = CreateThumbnail(original, w, h)
                    ImageList1.Images.Add(thumbnail)
                    ' The item text is the full path, which the selection and double-click
                    ' handlers read back as SubItems(0).
                    ListView1.Items.Add(oneFilePaths(i), i)
                    original.Dispose()
                Next i

            ElseIf RadioButton1b.Checked = True Then
                If CheckBoxR1.Checked = True Then
                    oneFilePaths = GetFiles(s, "*.jpg", True)
                Else
                    oneFilePaths = GetFiles(s, "*.jpg", False)
                End If
                ImageList1.ImageSize = New Size(w, h)

                ListView1.LargeImageList = ImageList1

                For i = 0 To oneFilePaths.Length - 1
                    Dim original As Image = Image.FromFile(oneFilePaths(i))
                    Dim thumbnail As Image = CreateThumbnail(original, w, h)
                    ImageList1.Images.Add(thumbnail)
                    ListView1.Items.Add(oneFilePaths(i), i)
                    original.Dispose()
                Next i

            ElseIf RadioButton1c.Checked = True Then
                If CheckBoxR1.Checked = True Then
                    oneFilePaths = GetFiles(s, "*.png", True)
                Else
                    oneFilePaths = GetFiles(s, "*.png", False)
                End If
                ImageList1.ImageSize = New Size(w, h)

                ListView1.LargeImageList = ImageList1

                For i = 0 To oneFilePaths.Length - 1
                    Dim original As Image = Image.FromFile(oneFilePaths(i))
                    Dim thumbnail As Image = CreateThumbnail(original, w, h)
                    ImageList1.Images.Add(thumbnail)
                    ListView1.Items.Add(oneFilePaths(i), i)
                    original.Dispose()
                Next i

            ElseIf RadioButton1d.Checked = True Then
                If CheckBoxR1.Checked = True Then
                    oneFilePaths = GetFiles(s, "*.tif", True)
                Else
                    oneFilePaths = GetFiles(s, "*.tif", False)
                End If
                ImageList1.ImageSize = New Size(w, h)

                ListView1.LargeImageList = ImageList1

                For i = 0 To oneFilePaths.Length - 1
                    Dim original As Image = Image.FromFile(oneFilePaths(i))
                    Dim thumbnail As Image = CreateThumbnail(original, w, h)
                    ImageList1.Images.Add(thumbnail)
                    ListView1.Items.Add(oneFilePaths(i), i)
                    original.Dispose()
                Next i

            End If
        Catch ex As Exception
            MsgBox(Form1.AppTitle & " cannot load the pictures of the selected directory.")
        End Try

        ' Reached after success or after the caught error, so the cursor is always restored and
        ' the count includes the items added before any failure.
        Me.Cursor = Cursors.Default
        NumBox1.Text = ListView1.Items.Count


    End Sub
    ''' <summary>
    ''' Lists pictures for the second tab the same way as ReloadButton1_Click, but from the folder
    ''' in FolderBox2, with extra checks before a recursive scan that starts at the Desktop.
    ''' </summary>
    Private Sub ReloadButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReloadButton2.Click

        'Efface les deux listes
        ListView2.Items.Clear()
        ImageList2.Images.Clear()

        'Construction du niveau de qualité
        Dim oneFilePaths() As String
        Dim w As Integer = 60
        Dim h As Integer = 48

        ' An empty or malformed folder text has no full path and counts as not found.
        Dim s As String = ""
        Try
            s = IO.Path.GetFullPath(FolderBox2.Text)
        Catch ex As Exception
        End Try

        If IO.Directory.Exists(s) = False Then
            ' As on the first tab, the lists are already cleared at this point, so the tab is left
            ' empty.
            MsgBox("The selected directory cannot be found.")
            Exit Sub
        End If

        Dim desktoppath As String = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
        ' This is an exact string comparison with the Desktop path, so a trailing separator or
        ' another spelling of the same folder skips these checks.
        If FolderBox2.Text = desktoppath Then
            ' A recursive PNG scan from the Desktop is refused outright; a recursive scan in any
            ' other format asks for confirmation unless set006 is "1".
            If CheckBoxR2.Checked = True Then
                If RadioButton2c.Checked = True Then
                    MsgBox(Form1.AppTitle & " cannot load pictures recursively starting at Desktop with the PNG format selected because the process will never end.")
                    Exit Sub
                Else
                    If B02_Read.set006 <> "1" Then
                        Dim confirm As DialogResult
                        confirm = MessageBox.Show("Are you sure you want to search files recursively, starting at Desktop?", "Confirm Closing", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                        ' Answering No returns before the cursor changes, and Yes falls through to
                        ' the scan.
                        If confirm = DialogResult.No Then
                            Exit Sub
                        End If
                    End If
                End If
            End If
        End If

        Me.Cursor = Cursors.WaitCursor

        ' A file of the format that is no picture, or a subfolder that cannot be read, stops the
        ' listing with a message; the pictures listed so far stay.
        Try
            ' Each format branch repeats the first tab's loop against ImageList2 and ListView2,
            ' keeping each image index equal to its item index.
            If RadioButton2a.Checked = True Then
                If CheckBoxR2.Checked = True Then
                    oneFilePaths = GetFiles(s, "*.bmp", True)
                Else
                    oneFilePaths = GetFiles(s, "*.bmp", False)
                End If
                ImageList2.ImageSize = New Size(w, h)

                ListView2.LargeImageList = ImageList2

                For i = 0 To oneFilePaths.Length - 1
                    Dim original As Image = Image.FromFile(oneFilePaths(i))
                    Dim thumbnail As Image = CreateThumbnail(original, w, h)
                    ImageList2.Images.Add(thumbnail)
                    ListView2.Items.Add(oneFilePaths(i), i)
                    original.Dispose()
                Next i

            ElseIf RadioButton2b.Checked = True Then
                If CheckBoxR2.Checked = True Then
                    oneFilePaths = GetFiles(s, "*.jpg", True)
                Else
                    oneFilePaths = GetFiles(s, "*.jpg", False)
                End If
                ImageList2.ImageSize = New Size(w, h)

                ListView2.LargeImageList = ImageList2

                For i = 0 To oneFilePaths.Length - 1
                    Dim original As Image = Image.FromFile(oneFilePaths(i))
                    Dim thumbnail As Image = CreateThumbnail(original, w, h)
                    ImageList2.Images.Add(thumbnail)
                    ListView2.Items.Add(oneFilePaths(i), i)
                    original.Dispose()
                Next i

            ElseIf RadioButton2c.Checked = True Then
                If CheckBoxR2.Checked = True Then
                    oneFilePaths = GetFiles(s, "*.png", True)
                Else
                    oneFilePaths = GetFiles(s, "*.png", False)
                End If

                ImageList2.ImageSize = New Size(w, h)
                ListView2.LargeImageList = ImageList2

                For i = 0 To oneFilePaths.Length - 1
                    Dim original As Image = Image.FromFile(oneFilePaths(i))
                    Dim thumbnail As Image = CreateThumbnail(original, w, h)
                    ImageList2.Images.Add(thumbnail)
                    ListView2.Items.Add(oneFilePaths(i), i)
                    original.Dispose()
                Next i

            ElseIf RadioButton2d.Checked = True Then
                If CheckBoxR2.Checked = True Then
                    oneFilePaths = GetFiles(s, "*.tif", True)
                Else
                    oneFilePaths = GetFiles(s, "*.tif", False)
                End If
                ImageList2.ImageSize = New Size(w, h)

                ListView2.LargeImageList = ImageList2
                For i = 0 To oneFilePaths.Length - 1
                    Dim original As Image = Image.FromFile(oneFilePaths(i))
                    Dim thumbnail As Image = CreateThumbnail(original, w, h)
                    ImageList2.Images.Add(thumbnail)
                    ListView2.Items.Add(oneFilePaths(i), i)
                    original.Dispose()
                Next i

            End If
        Catch ex As Exception
            MsgBox(Form1.AppTitle & " cannot load the pictures of the selected directory.")
        End Try

        Me.Cursor = Cursors.Default
        ' Shows how many pictures were listed, including a partial list left after an error.
        NumBox2.Text = ListView2.Items.Count


    End Sub
#End Region

#Region "Changes in Group Selection"
    ''' <summary>
    ''' Shows the full path of the first selected item in PathBox1, or clears the box when nothing
    ''' is selected or reading the item fails.
    ''' </summary>
    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
        If ListView1.SelectedItems.Count >= 1 Then
            Dim firstFile As String
            Try
                firstFile = ListView1.Items(ListView1.SelectedItems(0).Index).SubItems(0).Text
                PathBox1.Text = firstFile
            Catch ex As Exception
                PathBox1.Text = ""
            End Try
        Else
            PathBox1.Text = ""
        End If


    End Sub
    ''' <summary>
    ''' Second-tab counterpart of the handler above, filling PathBox2 from ListView2.
    ''' </summary>
    Private Sub ListView2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView2.SelectedIndexChanged
        If ListView2.SelectedItems.Count >= 1 Then
            Dim firstFile As String
            Try
                firstFile = ListView2.Items(ListView2.SelectedItems(0).Index).SubItems(0).Text
                PathBox2.Text = firstFile
            Catch ex As Exception
                PathBox2.Text = ""
            End Try
        Else
            PathBox2.Text = ""
        End If


    End Sub
#End Region

#Region "Select a Directory"
    ''' <summary>
    ''' Opens a folder picker that starts at the FolderBox2 text, or under the Desktop when that
    ''' text is empty or is rejected. The chosen folder is written back only when the dialog returns
    ''' OK.
    ''' </summary>
    Private Sub SelectButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectButton2.Click
        Dim myFolder As New FolderBrowserDialog, myD As Integer
        With myFolder
            If FolderBox2.Text <> "" Then
                Try
                    .SelectedPath = FolderBox2.Text
                Catch ex As Exception
                    .RootFolder = Environment.SpecialFolder.Desktop
                    .SelectedPath = myD
                End Try
            Else
                .RootFolder = Environment.SpecialFolder.Desktop
                .SelectedPath = myD
            End If
            .Description = "Please choose a default open folder"
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                FolderBox2.Text = .SelectedPath
            End If
        End With
        ' The dialog is created on every click and released here once the choice has been read.
        myFolder.Dispose()
    End Sub
#End Region

#Region "Validations"
    ''' <summary>
    ''' Runs on every tick so that the controls follow the current choices: each reload button is
    ''' enabled exactly when one of its tab's four format buttons is checked.
    ''' </summary>
    Private Sub ValidT1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ValidT1.Tick
        'Picture list
        If RadioButton1a.Checked = True _
         Or RadioButton1b.Checked = True _
         Or RadioButton1c.Checked = True _
         Or RadioButton1d.Checked = True Then
            ReloadButton1.Enabled = True
        Else
            ReloadButton1.Enabled = False
        End If

        ' GetFullPath returns the text unchanged only when it is already a full, normalized path.
        ' In that case recursion on the second tab is switched off on every tick unless set005 is
        ' "1". A relative or unnormalized path leaves the check box alone, and so does an empty or
        ' malformed one, for which GetFullPath throws.
        Try
            Dim defpath As String = IO.Path.GetFullPath(FolderBox2.Text)
            If FolderBox2.Text = defpath _
             AndAlso B02_Read.set005 <> "1" Then
                CheckBoxR2.Checked = False
            End If
        Catch ex As Exception
        End Try

        If RadioButton2a.Checked = True _
         Or RadioButton2b.Checked = True _
         Or RadioButton2c.Checked = True _
         Or RadioButton2d.Checked = True Then
            ReloadButton2.Enabled = True
        Else
            ReloadButton2.Enabled = False
        End If

    End Sub

#End Region

#Region "More Functions"

    ''' <summary>
    ''' Returns only the file name part, so the duplicate check compares names whatever their
    ''' folder; an empty path gives an empty name.
    ''' </summary>
    Function xGetFName1(ByVal f As String) As String
        Return IO.Path.GetFileName(f)
    End Function

#End Region

#Region "Select Element in List View 1"
    ''' <summary>
    ''' Adds the double-clicked picture to Form1's list of pictures to paste, then passes its path
    ''' and row index to Form1.EditPict.
    ''' </summary>
    Private Sub ListView1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.DoubleClick
        ' The limit counts every row in Form1.ListView2, including empty rows that could be
        ' reused, so a full list is refused even when some of its rows are free.
        If Form1.ListView2.Items.Count >= Form1.bNum Then
            MsgBox("You have reached the maximum number of pictures to paste.")
            Exit Sub
        End If
        If ListView1.SelectedItems.Count >= 1 Then
            Dim firstFile As String, i As Integer
            Dim myPicture As System.Drawing.Bitmap
            Dim myImage As System.Drawing.Bitmap
            Dim myWidth As Integer, myXPos As Integer
            Dim myHeight As Integer, myYPos As Integer
            Dim oWidthTxt As String, oHeightTxt As String
            Dim FreeRow As Integer

            Try
                'Récupère le nom du fichier sélectionné
                firstFile = ListView1.Items(ListView1.SelectedItems(0).Index).SubItems(0).Text
                'Vérifie l'existence du fichier
                If IO.File.Exists(firstFile) = False Then
                    MsgBox("The selected file cannot be found.")
                    Exit Sub
                End If

                'Rejet de la saisie s'il existe déjà un fichier au même nom
                Dim SameNameCount As Integer
                SameNameCount = 0
                For i = 0 To Form1.ListView2.Items.Count - 1
                    ' Column 6 of each row holds a picture path. A name already used by any row,
                    ' from any folder, blocks the add; empty rows give an empty name and never
                    ' match.
                    If xGetFName1(Form1.ListView2.Items(i).SubItems(6).Text) = xGetFName1(firstFile) Then
                        SameNameCount = SameNameCount + 1
                    End If
                Next
                If SameNameCount >= 1 Then
                    MsgBox("There already exists an image with the same file name.")
                    Exit Sub
                End If

                'Obtient la taille de l'image
                myPicture = New System.Drawing.Bitmap(firstFile)
                ' The file is opened only to read its width and height, and both bitmaps are
                ' disposed right away so the file is not kept open.
                myImage = New System.Drawing.Bitmap(myPicture)
                myPicture.Dispose()
                myWidth = myImage.Width
                myHeight = myImage.Height
                myImage.Dispose()
                ' A new picture starts at position 50, 50, with empty size overrides in columns 4
                ' and 5.
                myXPos = 50
                myYPos = 50
                oWidthTxt = ""
                oHeightTxt = ""
                'Cherche si une valeur de points nulle existe
                FreeRow = 65537
                ' FreeRow starts at 65537 as a "no free row" marker. The loop leaves it at the
                ' last row whose path column (index 6) is empty, so a later empty row wins over an
                ' earlier one.
                For i = 0 To Form1.ListView2.Items.Count - 1
                    If Form1.ListView2.Items(i).SubItems(6).Text = "" Then
                        FreeRow = i
                    End If
                Next
                ' With no empty row, a new 26-column row is appended. Otherwise every column of
                ' the free row is overwritten, so no value from its old picture remains. Both
                ' branches must write the same values to the same columns.
                If FreeRow = 65537 _
                        Then
                    'Et insère l'information dans la liste
                    With Form1.ListView2.Items.Add(myWidth)
                        .SubItems.Add(myHeight)
                        .SubItems.Add(myXPos)
                        .SubItems.Add(myYPos)
                        .SubItems.Add(oWidthTxt)
                        .SubItems.Add(oHeightTxt)
                        .SubItems.Add(firstFile)
                        .SubItems.Add(Form1.bSize)
                        .SubItems.Add("0")
                        .SubItems.Add("0")
                        .SubItems.Add("1")
                        .SubItems.Add(Form1.vSize)
                        .SubItems.Add(B02_Read.set018)
                        .SubItems.Add("0")
                        .SubItems.Add("0")
                        .SubItems.Add("0")
                        .SubItems.Add("0")
                        .SubItems.Add("0")
                        .SubItems.Add("0")
                        .SubItems.Add("0")
                        .SubItems.Add("0")
                        .SubItems.Add("0")
                        .SubItems.Add("0")
                        .SubItems.Add("0")
                        .SubItems.Add("0")
                        .SubItems.Add("0")
                    End With
                    ' The appended row is the last one, so its index is passed on just as a reused
                    ' row's index would be.
                    FreeRow = Form1.ListView2.Items.Count - 1
                Else
                    'Et insère l'information dans la liste
                    Form1.ListView2.Items(FreeRow).SubItems(0).Text = myWidth
                    Form1.ListView2.Items(FreeRow).SubItems(1).Text = myHeight
                    Form1.ListView2.Items(FreeRow).SubItems(2).Text = myXPos
                    Form1.ListView2.Items(FreeRow).SubItems(3).Text = myYPos
                    Form1.ListView2.Items(FreeRow).SubItems(4).Text = oWidthTxt
                    Form1.ListView2.Items(FreeRow).SubItems(5).Text = oHeightTxt
                    Form1.ListView2.Items(FreeRow).SubItems(6).Text = firstFile
                    Form1.ListView2.Items(FreeRow).SubItems(7).Text = Form1.bSize
                    Form1.ListView2.Items(FreeRow).SubItems(8).Text = "0"
                    Form1.ListView2.Items(FreeRow).SubItems(9).Text = "0"
                    Form1.ListView2.Items(FreeRow).SubItems(10).Text = "1"
                    Form1.ListView2.Items(FreeRow).SubItems(11).Text = Form1.vSize
                    Form1.ListView2.Items(FreeRow).SubItems(12).Text = B02_Read.set018
                    Form1.ListView2.Items(FreeRow).SubItems(13).Text = "0"
                    Form1.ListView2.Items(FreeRow).SubItems(14).Text = "0"
                    Form1.ListView2.Items(FreeRow).SubItems(15).Text = "0"
                    Form1.ListView2.Items(FreeRow).SubItems(16).Text = "0"
                    Form1.ListView2.Items(FreeRow).SubItems(17).Text = "0"
                    Form1.ListView2.Items(FreeRow).SubItems(18).Text = "0"
                    Form1.ListView2.Items(FreeRow).SubItems(19).Text = "0"
                    Form1.ListView2.Items(FreeRow).SubItems(20).Text = "0"
                    Form1.ListView2.Items(FreeRow).SubItems(21).Text = "0"
                    Form1.ListView2.Items(FreeRow).SubItems(22).Text = "0"
                    Form1.ListView2.Items(FreeRow).SubItems(23).Text = "0"
                    Form1.ListView2.Items(FreeRow).SubItems(24).Text = "0"
                    Form1.ListView2.Items(FreeRow).SubItems(25).Text = "0"
                End If

                'MàJ l'animation
                Form1.EditPict(firstFile, FreeRow)
            Catch ex As Exception
                ' Any failure while reading, opening or adding the file ends here; a row already
                ' written before the failure stays in Form1's list.
                MsgBox("An error has occured.")
            End Try

        End If
    End Sub
#End Region

#Region "Select Element in List View 2"
    ''' <summary>
    ''' Same as ListView1_DoubleClick, but takes the path from the second tab's list. Both handlers
    ''' add to Form1.ListView2, so the limit and the name check cover pictures from both tabs.
    ''' </summary>
    Private Sub ListView2_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView2.DoubleClick
        If Form1.ListView2.Items.Count >= Form1.bNum Then
            MsgBox("You have reached the maximum number of pictures to paste.")
            Exit Sub
        End If
        If ListView2.SelectedItems.Count >= 1 Then
            Dim firstFile As String, i As Integer
            Dim myPicture As System.Drawing.Bitmap
            Dim myImage As System.Drawing.Bitmap
            Dim myWidth As Integer, myXPos As Integer
            Dim myHeight As Integer, myYPos As Integer
            Dim oWidthTxt As String, oHeightTxt As String
            Dim FreeRow As Integer

            Try
                'Récupère le nom du fichier sélectionné
                firstFile = ListView2.Items(ListView2.SelectedItems(0).Index).SubItems(0).Text
                'Vérifie l'existence du fichier
                If IO.File.Exists(firstFile) = False Then
                    MsgBox("The selected file cannot be found.")
                    Exit Sub
                End If

                'Rejet de la saisie s'il existe déjà un fichier au même nom
                Dim SameNameCount As Integer
                SameNameCount = 0
                For i = 0 To Form1.ListView2.Items.Count - 1
                    If xGetFName1(Form1.ListView2.Items(i).SubItems(6).Text) = xGetFName1(firstFile) Then
                        SameNameCount = SameNameCount + 1
                    End If
                Next
                If SameNameCount >= 1 Then
                    MsgBox("There already exists an image with the same file name.")
                    Exit Sub
                End If

                'Obtient la taille de l'image
                myPicture = New System.Drawing.Bitmap(firstFile)
                myImage = New System.Drawing.Bitmap(myPicture)
                myPicture.Dispose()
                myWidth = myImage.Width
                myHeight = myImage.Height
                myImage.Dispose()
                myXPos = 50
                myYPos = 50
                oWidthTxt = ""
                oHeightTxt = ""
                'Cherche si une valeur de points nulle existe
                FreeRow = 65537
                ' As in the first tab's handler, the last empty row found is the one reused.
                For i = 0 To Form1.ListView2.Items.Count - 1
                    If Form1.ListView2.Items(i).SubItems(6).Text = "" Then
                        FreeRow = i
                    End If
                Next
                If FreeRow = 65537 Then
                    'Et insère l'information dans la liste
                    With Form1.ListView2.Items.Add(myWidth)
                        .SubItems.Add(myHeight)
                        .SubItems.Add(myXPos)
                        .SubItems.Add(myYPos)
                        .SubItems.Add(oWidthTxt)
                        .SubItems.Add(oHeightTxt)
                        .SubItems.Add(firstFile)
                        .SubItems.Add(Form1.bSize)
                        .SubItems.Add("0")
                        .SubItems.Add("0")
                        .SubItems.Add("1")
                        .SubItems.Add(Form1.vSize)
                        .SubItems.Add(B02_Read.set018)
                        .SubItems.Add("0")
                        .SubItems.Add("0")
                        .SubItems.Add("0")
                        .SubItems.Add("0")
                        .SubItems.Add("0")
                        .SubItems.Add("0")
                        .SubItems.Add("0")
                        .SubItems.Add("0")
                        .SubItems.Add("0")
                        .SubItems.Add("0")
                        .SubItems.Add("0")
                        .SubItems.Add("0")
                        .SubItems.Add("0")
                    End With
                    FreeRow = Form1.ListView2.Items.Count - 1
                Else
                    'Et insère l'information dans la liste
                    Form1.ListView2.Items(FreeRow).SubItems(0).Text = myWidth
                    Form1.ListView2.Items(FreeRow).SubItems(1).Text = myHeight
                    Form1.ListView2.Items(FreeRow).SubItems(2).Text = myXPos
                    Form1.ListView2.Items(FreeRow).SubItems(3).Text = myYPos
                    Form1.ListView2.Items(FreeRow).SubItems(4).Text = oWidthTxt
                    Form1.ListView2.Items(FreeRow).SubItems(5).Text = oHeightTxt
                    Form1.ListView2.Items(FreeRow).SubItems(6).Text = firstFile
                    Form1.ListView2.Items(FreeRow).SubItems(7).Text = Form1.bSize
                    Form1.ListView2.Items(FreeRow).SubItems(8).Text = "0"
                    Form1.ListView2.Items(FreeRow).SubItems(9).Text = "0"
                    Form1.ListView2.Items(FreeRow).SubItems(10).Text = "1"
                    Form1.ListView2.Items(FreeRow).SubItems(11).Text = Form1.vSize
                    Form1.ListView2.Items(FreeRow).SubItems(12).Text = B02_Read.set018
                    Form1.ListView2.Items(FreeRow).SubItems(13).Text = "0"
                    Form1.ListView2.Items(FreeRow).SubItems(14).Text = "0"
                    Form1.ListView2.Items(FreeRow).SubItems(15).Text = "0"
                    Form1.ListView2.Items(FreeRow).SubItems(16).Text = "0"
                    Form1.ListView2.Items(FreeRow).SubItems(17).Text = "0"
                    Form1.ListView2.Items(FreeRow).SubItems(18).Text = "0"
                    Form1.ListView2.Items(FreeRow).SubItems(19).Text = "0"
                    Form1.ListView2.Items(FreeRow).SubItems(20).Text = "0"
                    Form1.ListView2.Items(FreeRow).SubItems(21).Text = "0"
                    Form1.ListView2.Items(FreeRow).SubItems(22).Text = "0"
                    Form1.ListView2.Items(FreeRow).SubItems(23).Text = "0"
                    Form1.ListView2.Items(FreeRow).SubItems(24).Text = "0"
                    Form1.ListView2.Items(FreeRow).SubItems(25).Text = "0"
                End If

                'MàJ l'animation
                Form1.EditPict(firstFile, FreeRow)
            Catch ex As Exception
                MsgBox("An error has occured.")
            End Try

        End If
    End Sub
#End Region

End Class
