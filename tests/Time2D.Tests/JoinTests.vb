''' <summary>
''' Drives the main window and the Properties window through the shared Ui helper to check behaviour
''' that spans several parts of the program. The tests cover the closing fade, the layout after a
''' resize, clearing the selection, adding a rich text field, deleting all pictures and bringing a
''' picture to the front. Each test runs its body inside Ui.Run and starts from Ui.Fresh. Those that
''' need a timeline first create one with Ui.NewProject. Pictures get numbered names (MyPictBox0,
''' MyPictBox1, ...) in the order they are added.
''' </summary>
Public Class JoinTests

    <Fact>
    Public Sub ClosingTheMainWindowFadesItOut()
        Ui.Run(Sub()
                   Ui.Fresh()
                   Dim f = Ui.Main
                   ' The pump lets the window settle before it is closed. The asserts show that
                   ' Close returns only once the fade is done: the form is disposed, fully
                   ' transparent and its fade timer is off.
                   Ui.Pump(300)
                   f.Close()
                   Assert.True(f.IsDisposed)
                   Assert.Equal(0.0, f.Opacity)
                   Assert.False(f.TimerO.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub ResizingTheWindowResizesTheWorkArea()
        Ui.Run(Sub()
                   Ui.Fresh()
                   Dim f = Ui.Main
                   f.Size = New Size(1100, 800)
                   Assert.Equal(f.ClientSize.Width, f.Panel1.Width)
                   Assert.Equal(f.ClientSize.Height, f.Panel1.Bottom)
                   ' At a 1100 by 800 window both drawing areas are 1084 wide. PictureBox1 sits
                   ' directly on top of PictureBox2, which reaches the bottom of Panel1.
                   Assert.Equal(1084, f.PictureBox1.Width)
                   Assert.Equal(1084, f.PictureBox2.Width)
                   Assert.Equal(f.Panel1.Height, f.PictureBox2.Bottom)
                   Assert.Equal(f.PictureBox2.Top, f.PictureBox1.Bottom)
               End Sub)
    End Sub

    <Fact>
    Public Sub AClickOnTheEmptyWorkAreaSelectsNothing()
        Ui.Run(Sub()
                   Ui.Fresh()
                   Ui.NewProject("d", New Date(2020, 1, 1))
                   Ui.AddPicture(Ui.ImageFile("click.png", 40, 30))
                   Ui.ClickOn(Ui.Item("MyPictBox0"))
                   Dim f4 = Global.Time2D.My.MyProject.Forms.Form4
                   ' Selecting the picture puts its index 0 into both the main window and the
                   ' Properties window. A click on bare PictureBox1 then empties both and disables
                   ' the picture page.
                   Assert.Equal("0", Ui.Main.PictBox1.Text)
                   Assert.Equal("0", f4.IndexBoxB1.Text)
                   Ui.Raise(Ui.Main.PictureBox1, "OnClick", EventArgs.Empty)
                   Assert.Equal("", Ui.Main.PictBox1.Text)
                   Assert.Equal("", f4.IndexBoxB1.Text)
                   Assert.Equal("", f4.WBoxB1.Text)
                   Assert.False(f4.TabPage1.Enabled)
                   ' The menu item turns off later than the click's direct effects, so the test
                   ' pumps messages until it is off.
                   Ui.PumpUntil(Function() Not Ui.Main.PictureBring2FrontToolStripMenuItem.Enabled)
                   Assert.False(Ui.Main.PictureBring2FrontToolStripMenuItem.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub AddRichTextAddsAField()
        Ui.Run(Sub()
                   Ui.Fresh()
                   Ui.NewProject("d", New Date(2020, 1, 1))
                   Ui.Main.ToolButton4.PerformClick()
                   ' ToolButton4 adds one row to ListView4 and shows the matching field
                   ' MyRichText0.
                   Assert.Equal(1, Ui.Main.ListView4.Items.Count)
                   Assert.True(Ui.Item("MyRichText0").Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub DeleteAllPicturesRemovesThem()
        Ui.Run(Sub()
                   Ui.Fresh()
                   Ui.NewProject("d", New Date(2020, 1, 1))
                   Ui.AddPicture(Ui.ImageFile("all1.png", 40, 30))
                   Ui.AddPicture(Ui.ImageFile("all2.png", 40, 30))
                   Assert.Equal(2, Ui.Main.ListView2.Items.Count)
                   Ui.ClickOn(Ui.Item("MyPictBox1"))
                   ' Delete All runs with a picture selected, so the Properties page that showed
                   ' it must empty too.
                   Ui.Main.PictureDeleteAllToolStripMenuItem.PerformClick()
                   Assert.Equal(0, Ui.Main.ListView2.Items.Count)
                   Assert.False(Ui.Item("MyPictBox0").Visible)
                   Assert.False(Ui.Item("MyPictBox1").Visible)
                   ' The Properties window no longer shows a picture to edit.
                   Assert.Equal("", Ui.F4.IndexBoxB1.Text)
                   Assert.False(Ui.F4.TabPage1.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub BringToFrontFromAPicturesContextMenu()
        Ui.Run(Sub()
                   Ui.Fresh()
                   Ui.NewProject("d", New Date(2020, 1, 1))
                   Ui.AddPicture(Ui.ImageFile("front1.png", 40, 30))
                   Ui.AddPicture(Ui.ImageFile("front2.png", 40, 30))
                   Dim first = Ui.Item("MyPictBox0")
                   ' The first picture added is not in front once the second exists; child index 0
                   ' is the top of the z-order.
                   Assert.NotEqual(0, Ui.Main.PictureBox1.Controls.GetChildIndex(first))
                   Ui.ClickOn(first, MouseButtons.Right)
                   ' A right-click shows that pictures carry ContextMenuStrip2, and that menu's
                   ' bring-to-front item moves the picture to index 0.
                   Assert.Same(Ui.Main.ContextMenuStrip2, first.ContextMenuStrip)
                   Ui.Choose(first.ContextMenuStrip.Items("cPictureBring2FrontToolStripMenuItem"))
                   Assert.Equal(0, Ui.Main.PictureBox1.Controls.GetChildIndex(first))
               End Sub)
    End Sub

End Class
