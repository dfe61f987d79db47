''' <summary>
''' Drives the main window through saving and reopening projects, re-adding a deleted rich text
''' field, dragging one, keeping picture frame colours, placing a picture's delete button and
''' exporting. Each test runs its steps inside Ui.Run on the UI thread and starts from Ui.Fresh and
''' a day-period New Project, so state left by an earlier test is dropped first. Dialogs opened by a
''' menu click are answered through Ui.Answer in the order they appear, and every written file goes
''' into its own new folder from Ui.NewFile.
''' </summary>
Public Class SlipTests

    <Fact>
    Public Sub SaveAsThenOpenKeepsTheDatesAndAProjectWithoutDatesOpens()
        Ui.Run(Sub()
                   Ui.Fresh()
                   ' Starting on 30 January, the first row is 31 January and the two clicks below
                   ' add 1 and 2 February, so row 2's month column reads 2.
                   Ui.NewProject("d", New Date(2020, 1, 30))
                   Ui.Main.ToolButton2.PerformClick()
                   Ui.Main.ToolButton2.PerformClick()
                   Dim file = Ui.NewFile("three.t2d")
                   Ui.SaveAs(file)
                   ' Opening the saved file replaces the running project, so the asserts read rows
                   ' rebuilt from the file, not the ones made above.
                   Ui.OpenProject(file)
                   Assert.Equal(3, Ui.Main.ListView1.Items.Count)
                   Assert.Equal("2", Ui.Main.ListView1.Items(2).SubItems(1).Text)

                   ' Yes confirms Delete All Dates, so the next save writes a project with no
                   ' dates at all; opening it must still succeed and report the load in Label0.
                   Ui.Answer(Sub() Ui.Main.TimelineDelAllDateToolStripMenuItem.PerformClick(), Ui.Yes)
                   Dim empty = Ui.NewFile("none.t2d")
                   Ui.SaveAs(empty)
                   Ui.OpenProject(empty)
                   Assert.Equal(0, Ui.Main.ListView1.Items.Count)
                   Assert.Equal("none.t2d is successfully loaded...", Ui.Main.Label0.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub ARichTextFieldCanBeAddedAgainAfterOneWasDeleted()
        Ui.Run(Sub()
                   Ui.Fresh()
                   Ui.NewProject("d", New Date(2020, 1, 1))
                   Ui.Main.ToolButton4.PerformClick()
                   ' Clicking the field's delete picture hides the field but keeps its ListView4
                   ' row, with blank text, which the next add fills again.
                   Ui.ClickOn(Ui.Item("RTextDelPict0"))
                   Assert.False(Ui.Item("MyRichText0").Visible)
                   Assert.Equal("", Ui.Main.ListView4.Items(0).Text)
                   ' The second add reuses index 0: the same control becomes visible and the list
                   ' keeps one row instead of gaining a second.
                   Ui.Main.ToolButton4.PerformClick()
                   Assert.True(Ui.Item("MyRichText0").Visible)
                   Assert.Equal(1, Ui.Main.ListView4.Items.Count)
                   Assert.Equal("200", Ui.Main.ListView4.Items(0).Text)
                   Assert.Equal("0", Ui.Main.ListView4.Items(0).SubItems(14).Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub DraggingARichTextFieldShowsItsPlaceOnTheRichTextPage()
        Ui.Run(Sub()
                   Ui.Fresh()
                   Ui.NewProject("d", New Date(2020, 1, 1))
                   Ui.Main.PropertiesOpenToolStripMenuItem.PerformClick()
                   ' The Properties window is opened and RadioButtonC2 checked before the field is
                   ' added; the test expects the drag to update XBoxD1 and YBoxD1 there.
                   F4.RadioButtonC2.Checked = True
                   Ui.Main.ToolButton4.PerformClick()
                   Dim field = Ui.Item("MyRichText0")
                   ' Ui.Drag raises a mouse-down at (5, 5) and a move to (25, 15); the field, its
                   ' Properties boxes and ListView4 column 2 must all agree on the new place.
                   Ui.Drag(field, 20, 10)
                   Assert.Equal(New Point(230, 30), field.Location)
                   Assert.Equal("230", F4.XBoxD1.Text)
                   Assert.Equal("30", F4.YBoxD1.Text)
                   Assert.Equal("230", Ui.Main.ListView4.Items(0).SubItems(2).Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub TheDefaultFrameColoursSurviveSaveAndOpen()
        Ui.Run(Sub()
                   Ui.Fresh()
                   Ui.NewProject("d", New Date(2020, 1, 1))
                   Ui.AddPicture(Ui.ImageFile("frame.png", 40, 30))
                   Ui.ClickOn(Ui.Item("MyPictBox0"))
                   ' Both default buttons act on the picture the click above selected; the first
                   ' stores 128,128,128, the RGB of Color.Gray, in ListView2 column 8.
                   F4.DefaultButtonB1.PerformClick()
                   F4.DefaultButtonB2.PerformClick()
                   Assert.Equal("128,128,128", Ui.Main.ListView2.Items(0).SubItems(8).Text)
                   Dim file = Ui.NewFile("frame.t2d")
                   Ui.SaveAs(file)
                   Ui.OpenProject(file)
                   ' After the reopen the picture is clicked again so the Properties colour
                   ' buttons show the values read from the file.
                   Ui.ClickOn(Ui.Item("MyPictBox0"))
                   Assert.Equal(Color.Gray.ToArgb(), F4.ColorButton1a.BackColor.ToArgb())
                   Assert.Equal(Color.FromArgb(250, 250, 250).ToArgb(), F4.ColorButton2a.BackColor.ToArgb())
               End Sub)
    End Sub

    <Fact>
    Public Sub ASecondPicturesDeleteButtonSitsAtItsCorner()
        Ui.Run(Sub()
                   Ui.Fresh()
                   Ui.NewProject("d", New Date(2020, 1, 1))
                   Ui.AddPicture(Ui.ImageFile("corner1.png", 40, 30))
                   Ui.AddPicture(Ui.ImageFile("corner2.png", 40, 30))
                   Dim pict = Ui.Item("MyPictBox1")
                   ' The delete button sits 20 pixels left of and above the second picture's
                   ' top-left corner.
                   Assert.Equal(New Point(pict.Left - 20, pict.Top - 20), Ui.Item("MyDelPict1").Location)
               End Sub)
    End Sub

    <Fact>
    Public Sub ExportWritesTheResizedPicturesIntoImages()
        Ui.Run(Sub()
                   Ui.Fresh()
                   Ui.NewProject("d", New Date(2020, 1, 1))
                   ' A 400 by 200 picture comes out at 192 by 96 in the export, still twice as
                   ' wide as high.
                   Ui.AddPicture(Ui.ImageFile("wide.png", 400, 200))
                   ' A deleted picture leaves a blank row, which the export passes over.
                   Ui.AddPicture(Ui.ImageFile("gone.png", 40, 30))
                   Ui.ClickOn(Ui.Item("MyDelPict1"))
                   Dim export = Ui.NewFile("trip.t2r")
                   Ui.Answer(Sub() Ui.Main.ExportToolStripMenuItem.PerformClick(), Ui.FileAnswer(export))
                   ' Exporting to trip.t2r writes a folder named trip beside it, holding trip.t2v
                   ' and an images subfolder.
                   Dim folder = Path.Combine(Path.GetDirectoryName(export), "trip")
                   Assert.True(File.Exists(Path.Combine(folder, "trip.t2v")))
                   Using img = Image.FromFile(Path.Combine(folder, "images", "wide.png"))
                       Assert.Equal(New Size(192, 96), img.Size)
                   End Using
                   ' The .t2v holds two LView2 entries although one of the two added pictures was
                   ' deleted.
                   Assert.Equal(2, System.Xml.Linq.XDocument.Load(Path.Combine(folder, "trip.t2v")).Root.Elements("LView2").Count())
                   ' Where a file stands in the way of the folder, the program says so.
                   Dim blocked = Ui.NewFile("plan.t2r")
                   ' An empty file named plan takes the path of the export folder, so this export
                   ' must fail with a message box, whose text OkAnswer records.
                   File.WriteAllText(Path.Combine(Path.GetDirectoryName(blocked), "plan"), "")
                   Dim told As New List(Of String)
                   Ui.Answer(Sub() Ui.Main.ExportToolStripMenuItem.PerformClick(), Ui.FileAnswer(blocked), Ui.OkAnswer(told))
                   Assert.Equal({"An error occured while Time2D was writing data to a file."}, told)
               End Sub)
    End Sub

End Class
