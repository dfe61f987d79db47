''' <summary>
''' Checks how pictures appear on the work area. It covers loading from a file with scaling, a
''' border and a hanging line, and the media browser window that lists files of one format and adds
''' one on double-click. It also covers moving that browser with the main window, dragging, deleting
''' and z-order, and editing a picture's values in the Properties window. A picture's values live in
''' a row of ListView2 on the main window. Each test checks that this row, the PictureBox on screen
''' and the Properties fields agree. A newly added picture lands at 50,50.
''' </summary>
Public Class PictureTests

    <Fact>
    Public Sub APictureFromAFileIsFramedScaledAndHangsOnItsLine()
        Ui.Run(Sub()
                   Ui.Fresh()
                   Ui.NewProject("d", New Date(2020, 1, 1))
                   Ui.AddPicture(Ui.ImageFile("wide.png", 400, 200))
                   Dim wide = Ui.Item("MyPictBox0")
                   Assert.True(wide.Visible)
                   ' The 400 by 200 file is scaled by 0.48 to 192 by 96. The default border of 10
                   ' on each side adds 20 to both dimensions of the frame.
                   Assert.Equal(New Size(192 + 20, 96 + 20), wide.Size)
                   Dim row = Ui.Main.ListView2.Items(0)
                   ' The row holds, in order, the shown width and height, the place x and y, and
                   ' the file's own width and height.
                   Assert.Equal({"192", "96", "50", "50", "400", "200"}, Enumerable.Range(0, 6).Select(Function(i) row.SubItems(i).Text))
                   ' The drawing of PictureBox1 is captured so that one pixel of the hanging line
                   ' can be read.
                   Using shot As New Bitmap(Ui.Main.PictureBox1.Width, Ui.Main.PictureBox1.Height)
                       Ui.Main.PictureBox1.DrawToBitmap(shot, New Rectangle(Point.Empty, shot.Size))
                       ' The line hangs from the picture's place plus its border size, in the line colour.
                       Assert.Equal(Color.FromArgb(204, 255, 0).ToArgb(), shot.GetPixel(50 + 10, 300).ToArgb())
                   End Using

                   Ui.AddPicture(Ui.ImageFile("tall.png", 100, 300))
                   ' The tall 100 by 300 file comes out at 48 by 144, the same 0.48 factor, plus
                   ' the 20 of border.
                   Assert.Equal(New Size(48 + 20, 144 + 20), Ui.Item("MyPictBox1").Size)

                   ' A second file of the same name is refused.
                   Dim same = Path.Combine(Ui.ConfigHome, "other", "wide.png")
                   Directory.CreateDirectory(Path.GetDirectoryName(same))
                   File.Copy(Ui.ImageFile("wide.png", 400, 200), same, True)
                   Dim told As String = ""
                   ' Ui.Answer runs the menu click and answers each dialog it opens in turn. First
                   ' it fills the file dialog with the copy's path. Then it handles the message
                   ' box, keeping its title before pressing OK.
                   Ui.Answer(Sub() Ui.Main.PictureOpenToolStripMenuItem.PerformClick(), Ui.FileAnswer(same), Sub(d)
                                                                                                                     told = d.Text
                                                                                                                     Ui.Press(d, "OK")
                                                                                                                 End Sub)
                   Assert.Equal("Time2D", told)
                   ' The refused file leaves the list at two rows, and no third picture is shown.
                   Assert.Equal(2, Ui.Main.ListView2.Items.Count)
                   Assert.False(Ui.Item("MyPictBox2").Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub TheMediaBrowserListsOneFormatAndADoubleClickAddsThePicture()
        Ui.Run(Sub()
                   Ui.FreshWith("Set05", "1")
                   Ui.NewProject("d", New Date(2020, 1, 1))
                   Dim folder = Path.Combine(Ui.ConfigHome, "media")
                   Directory.CreateDirectory(Path.Combine(folder, "sub"))
                   ' Two files sit in the folder itself and one in its sub folder. d.bmp has
                   ' another extension and must not be counted.
                   For Each name In {"a.png", "b.png", Path.Combine("sub", "c.png")}
                       File.Copy(Ui.ImageFile("m.png", 60, 40), Path.Combine(folder, name), True)
                   Next
                   File.Copy(Ui.ImageFile("m.png", 60, 40), Path.Combine(folder, "d.bmp"), True)
                   Ui.Main.MediaOpenToolStripMenuItem.PerformClick()
                   ' The seeded Set05 of 1 shows in Form2Box1 once the browser opens, and the
                   ' browser opens 10 pixels left of the main window.
                   Assert.Equal("1", Ui.Main.Form2Box1.Text)
                   Assert.Equal(Ui.Main.Left - Ui.F2.Width - 10, Ui.F2.Left)

                   Ui.F2.TabControl1.SelectedIndex = 1
                   Ui.F2.FolderBox2.Text = folder
                   Ui.F2.RadioButton2c.Checked = True
                   Ui.Push(Ui.F2.ReloadButton2)
                   ' With RadioButton2c chosen, only a.png and b.png count, so NumBox2 reads 2.
                   ' Once CheckBoxR2 is on, the sub folder's c.png is counted as well and the
                   ' count becomes 3.
                   Assert.Equal("2", Ui.F2.NumBox2.Text)
                   Ui.F2.ListView2.Refresh()
                   Ui.Pump(300)
                   Ui.F2.CheckBoxR2.Checked = True
                   Ui.F2.ReloadButton2.PerformClick()
                   Assert.Equal("3", Ui.F2.NumBox2.Text)

                   ' A file of the format that is no picture, or an empty folder box, is told.
                   Dim told As New List(Of String)
                   ' OkAnswer gathers each message's text into told, so the test can check which
                   ' errors were reported and in what order.
                   Dim ok = Ui.OkAnswer(told)
                   File.WriteAllText(Path.Combine(folder, "sub", "bad.png"), "no picture")
                   Ui.Answer(Sub() Ui.F2.ReloadButton2.PerformClick(), ok)
                   File.Delete(Path.Combine(folder, "sub", "bad.png"))
                   ' After a failed load the browser's cursor is back to the default.
                   Assert.Same(Cursors.Default, Ui.F2.Cursor)
                   Ui.F2.FolderBox2.Text = ""
                   Ui.Pump(300)
                   Ui.Answer(Sub() Ui.F2.ReloadButton2.PerformClick(), ok)
                   Assert.Equal({"Time2D cannot load the pictures of the selected directory.", "The selected directory cannot be found."}, told)
                   Ui.F2.FolderBox2.Text = folder
                   ' The folder is put back and reloaded so that the list holds the pictures again
                   ' for the double-click below.
                   Ui.F2.ReloadButton2.PerformClick()

                   ' The My Pictures tab lists its own folder.
                   Directory.CreateDirectory(Path.Combine(Ui.ConfigHome, "Pictures"))
                   File.Copy(Path.Combine(folder, "d.bmp"), Path.Combine(Ui.ConfigHome, "Pictures", "e.bmp"), True)
                   Ui.F2.TabControl1.SelectedIndex = 0
                   Ui.F2.RadioButton1a.Checked = True
                   Ui.Push(Ui.F2.ReloadButton1)
                   ' The My Pictures tab reads the Pictures folder under the config home, where
                   ' e.bmp counts with RadioButton1a. A bad.bmp there gives the third message.
                   Assert.Equal("1", Ui.F2.NumBox1.Text)
                   File.WriteAllText(Path.Combine(Ui.ConfigHome, "Pictures", "bad.bmp"), "no picture")
                   Ui.Answer(Sub() Ui.F2.ReloadButton1.PerformClick(), ok)
                   File.Delete(Path.Combine(Ui.ConfigHome, "Pictures", "bad.bmp"))
                   Assert.Equal(3, told.Count)
                   Assert.Same(Cursors.Default, Ui.F2.Cursor)

                   Ui.F2.TabControl1.SelectedIndex = 1
                   Dim item = Ui.F2.ListView2.Items.Cast(Of ListViewItem)().First(Function(i) i.Text.EndsWith("b.png"))
                   item.Selected = True
                   Ui.Raise(Ui.F2.ListView2, "OnDoubleClick", EventArgs.Empty)
                   Assert.Equal(1, Ui.Main.ListView2.Items.Count)
                   ' A double-click adds the selected file as a new picture, and its listed text
                   ' lands in column 6 of the row.
                   Assert.Equal(item.Text, Ui.Main.ListView2.Items(0).SubItems(6).Text)
                   Assert.True(Ui.Item("MyPictBox0").Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub TheMediaBrowserMovesRightAndAlongWithTheMainWindow()
        Ui.Run(Sub()
                   Ui.Fresh()
                   Ui.NewProject("d", New Date(2020, 1, 1))
                   Ui.Main.MediaOpenToolStripMenuItem.PerformClick()
                   Ui.Main.MediaMoveRightToolStripMenuItem.PerformClick()
                   ' Move Right puts the browser 10 pixels right of the main window.
                   Assert.Equal(Ui.Main.Right + 10, Ui.F2.Left)
                   Ui.Main.MediaAlongToolStripMenuItem.PerformClick()
                   Ui.Main.Left += 40
                   Assert.Equal(Ui.Main.Right + 10, Ui.F2.Left)
                   Ui.Main.MediaNotAlongToolStripMenuItem.PerformClick()
                   Ui.Main.Left -= 40
                   ' While Along is on, the browser follows the main window's move of 40. After
                   ' Not Along the main window moves back alone, so the gap grows from 10 to 50.
                   Assert.Equal(Ui.Main.Right + 50, Ui.F2.Left)
               End Sub)
    End Sub

    <Fact>
    Public Sub APictureIsDraggedDeletedAndBroughtToFront()
        Ui.Run(Sub()
                   Ui.Fresh()
                   Ui.NewProject("d", New Date(2020, 1, 1))
                   Ui.AddPicture(Ui.ImageFile("p1.png", 40, 30))
                   Ui.AddPicture(Ui.ImageFile("p2.png", 40, 30))
                   Dim first = Ui.Item("MyPictBox0")
                   Ui.Drag(first, 30, 20)
                   ' The first picture starts at 50,50, so a drag of 30 by 20 ends at 80,70, and
                   ' the row's x column follows.
                   Assert.Equal(New Point(80, 70), first.Location)
                   Assert.Equal("80", Ui.Main.ListView2.Items(0).SubItems(2).Text)
                   ' The delete marker sits 20 to the left of and 20 above the picture's place.
                   Assert.Equal(New Point(60, 50), Ui.Item("MyDelPict0").Location)

                   Ui.ClickOn(first)
                   ' Bring to front works from the main menu and from the Properties button, and
                   ' each moves its picture to child index 0.
                   Ui.Choose(Ui.Main.PictureBring2FrontToolStripMenuItem)
                   Assert.Equal(0, Ui.Main.PictureBox1.Controls.GetChildIndex(first))
                   Ui.ClickOn(Ui.Item("MyPictBox1"))
                   Ui.F4.BringButtonB1.PerformClick()
                   Assert.Equal(0, Ui.Main.PictureBox1.Controls.GetChildIndex(Ui.Item("MyPictBox1")))
                   ' The RichText and Label pages, which show nothing yet, bring nothing to the front.
                   Ui.ShowTab(Ui.F4.BringButtonD1)
                   Ui.F4.BringButtonD1.PerformClick()
                   Ui.F4.Close()
                   ' The picture is selected again after the Properties window is closed. The
                   ' Label page's button then leaves MyPictBox1 in front.
                   Ui.ClickOn(Ui.Item("MyPictBox1"))
                   Ui.ShowTab(Ui.F4.BringButtonC1)
                   Ui.F4.BringButtonC1.PerformClick()
                   Assert.Equal(0, Ui.Main.PictureBox1.Controls.GetChildIndex(Ui.Item("MyPictBox1")))

                   Ui.Raise(first, "OnMouseEnter", EventArgs.Empty)
                   ' The delete marker appears when the mouse enters the picture. Clicking it
                   ' hides the picture and blanks the row's file column instead of removing the
                   ' row.
                   Assert.True(Ui.Item("MyDelPict0").Visible)
                   Ui.ClickOn(Ui.Item("MyDelPict0"))
                   Assert.False(first.Visible)
                   Assert.Equal("", Ui.Main.ListView2.Items(0).SubItems(6).Text)
                   ' The blanked row is used again by the next picture.
                   Ui.AddPicture(Ui.ImageFile("p3.png", 40, 30))
                   Assert.Equal(2, Ui.Main.ListView2.Items.Count)
                   ' The next picture reuses both the blanked row and the hidden box, so the row
                   ' count stays at 2 and the first box shows again.
                   Assert.True(first.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub ThePropertiesPicturePageSetsSizePlaceBorderLineAndNotes()
        Ui.Run(Sub()
                   Ui.Fresh()
                   Ui.NewProject("d", New Date(2020, 1, 1))
                   Ui.AddPicture(Ui.ImageFile("prop.png", 400, 200))
                   Dim pict = Ui.Item("MyPictBox0")
                   Ui.ClickOn(pict)
                   Dim f4 = Ui.F4
                   ' Selecting a picture opens the Properties window on its first page, showing
                   ' its shown width and its file width.
                   Assert.Equal(0, f4.TabControl1.SelectedIndex)
                   Assert.Equal("192", f4.WBoxB1.Text)
                   Assert.Equal("400", f4.WoBoxB1.Text)

                   f4.CheckBox1.Checked = True
                   Ui.Enter(f4.WBoxB1, "100")
                   ' With CheckBox1 on, the sides keep the 192 by 96 ratio, so width 100 gives
                   ' height 50 and a frame of 120 by 70. With it off, height 80 keeps the width
                   ' and gives 120 by 100.
                   Assert.Equal("50", f4.HBoxB1.Text)
                   Assert.Equal(New Size(120, 70), pict.Size)
                   f4.CheckBox1.Checked = False
                   Ui.Enter(f4.HBoxB1, "80")
                   Assert.Equal(New Size(120, 100), pict.Size)
                   Assert.Equal("80", Ui.Main.ListView2.Items(0).SubItems(1).Text)

                   f4.XBoxB1.Text = "300"
                   Ui.Enter(f4.YBoxB1, "120")
                   ' X is typed without Enter and Y with it. The place changes once Y is entered,
                   ' taking both values.
                   Assert.Equal(New Point(300, 120), pict.Location)
                   Assert.Equal("300", Ui.Main.ListView2.Items(0).SubItems(2).Text)

                   Ui.Enter(f4.gSizeBox1, "4")
                   ' A border of 4 adds 8 per dimension instead of 20, so 100 by 80 becomes 108 by
                   ' 88. The border size goes to column 7 and the border colour to column 8 as
                   ' r,g,b.
                   Assert.Equal(New Size(108, 88), pict.Size)
                   Assert.Equal("4", Ui.Main.ListView2.Items(0).SubItems(7).Text)
                   Ui.Answer(Sub() f4.ColorButton1a.PerformClick(), Ui.ColorAnswer(Color.FromArgb(1, 2, 3)))
                   Assert.Equal("1,2,3", Ui.Main.ListView2.Items(0).SubItems(8).Text)

                   f4.CheckBox2.Checked = False
                   ' Turning CheckBox2 off writes 0 to column 10. The line's size goes to column
                   ' 11 and its colour to column 12, which DefaultButtonB3 resets to white.
                   Assert.Equal("0", Ui.Main.ListView2.Items(0).SubItems(10).Text)
                   Ui.Enter(f4.VSizBox1, "5")
                   Assert.Equal("5", Ui.Main.ListView2.Items(0).SubItems(11).Text)
                   Ui.Answer(Sub() f4.ColorButton3a.PerformClick(), Ui.ColorAnswer(Color.FromArgb(9, 8, 7)))
                   Assert.Equal("9,8,7", Ui.Main.ListView2.Items(0).SubItems(12).Text)
                   f4.DefaultButtonB3.PerformClick()
                   Assert.Equal("255,255,255", Ui.Main.ListView2.Items(0).SubItems(12).Text)
                   f4.TextBoxB1.Text = "Harbour in 1900"
                   ' Notes typed in TextBoxB1 reach column 15 without Enter.
                   Assert.Equal("Harbour in 1900", Ui.Main.ListView2.Items(0).SubItems(15).Text)
               End Sub)
    End Sub

End Class
