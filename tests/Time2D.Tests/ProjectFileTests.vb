''' <summary>
''' Checks saving and opening of project files. Save As followed by Open restores pictures, labels,
''' rich text and tWidth, and Save writes back to the file last opened or saved. A file that is no
''' project is refused and leaves empty lists, and Cancel in the open dialog changes nothing. A file
''' held by another program is reported on both Save and Save As. Files come from Ui.NewFile and go
''' through Ui.SaveAs and Ui.OpenProject.
''' </summary>
Public Class ProjectFileTests

    <Fact>
    Public Sub SaveAsAndOpenBringTheProjectBackAndSaveWritesTheOpenedFile()
        Ui.Run(Sub()
                   Ui.Fresh()
                   Ui.NewProject("m", New Date(2021, 1, 1))
                   Ui.Main.ToolButton2.PerformClick()
                   Ui.AddPicture(Ui.ImageFile("saved.png", 400, 200))
                   Dim pict = Ui.Item("MyPictBox0")
                   ' The picture starts at 50,50, so a drag of 100 by 20 puts it at 150,70, the
                   ' place checked after opening.
                   Ui.Drag(pict, 100, 20)
                   Ui.Main.ToolButton3.PerformClick()
                   Ui.ClickOn(Ui.Item("TextLabel0"))
                   Ui.F4.TextBoxC1.Text = "Treaty"
                   Ui.F4.CheckBoxI1.Checked = True
                   Ui.Main.ToolButton4.PerformClick()
                   DirectCast(Ui.Item("MyRichText0"), RichTextBox).SelectedText = "Notes on 1921"
                   Ui.Main.tWidth = 150
                   Dim file = Ui.NewFile("project.t2d")
                   Ui.SaveAs(file)
                   Assert.Equal("Data successfully saved to project.t2d", Ui.Main.Label0.Text)

                   Ui.Main.PictureDeleteAllToolStripMenuItem.PerformClick()
                   ' Deleting the pictures and changing tWidth after saving proves that the values
                   ' checked below come from the file.
                   Ui.Main.tWidth = 120
                   Ui.OpenProject(file)
                   Assert.Equal("Time2D " & file, Ui.Main.Text)
                   Assert.Equal("m", Ui.Main.PeriodBox1.Text)
                   Assert.Equal(150, Ui.Main.tWidth)
                   ' Two date labels come back from the file.
                   Assert.Equal(New String() {"2021/2", "2021/3"}, Ui.DateLabels())
                   Assert.Equal(New Point(150, 70), Ui.Item("MyPictBox0").Location)
                   Assert.True(Ui.Item("MyPictBox0").Visible)
                   Dim label = Ui.Item("TextLabel0")
                   Assert.Equal("Treaty", label.Text)
                   ' CheckBoxI1 made the label italic, and this survives the round trip.
                   Assert.True(label.Font.Italic)
                   Assert.Equal("Notes on 1921", Ui.Item("MyRichText0").Text.Trim())

                   ' Save writes the opened file again.
                   Ui.ClickOn(label)
                   Ui.F4.TextBoxC1.Text = "Peace"
                   ' Save writes to the opened file without a dialog, which the second open shows
                   ' by the changed label text.
                   Ui.Main.SaveToolStripMenuItem.PerformClick()
                   Ui.OpenProject(file)
                   Assert.Equal("Peace", Ui.Item("TextLabel0").Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub OpeningAFileThatIsNoProjectSaysSoAndEmptiesTheLists()
        Ui.Run(Sub()
                   Ui.Fresh()
                   Ui.NewProject("d", New Date(2020, 1, 1))
                   Ui.Main.ToolButton3.PerformClick()
                   Dim file = Ui.NewFile("notes.t2d")
                   IO.File.WriteAllText(file, "<Time2D><LView1><Day>1</Day></LView1></Time2D>")
                   Dim told As Boolean = False
                   ' Open first asks whether to leave the running project, then takes the file,
                   ' then shows a message. The test answers Yes, the path and OK.
                   Ui.Answer(Sub() Ui.Main.OpenToolStripMenuItem1.PerformClick(), Ui.Yes, Ui.FileAnswer(file), Sub(d)
                                                                                                                  told = True
                                                                                                                  Ui.Press(d, "OK")
                                                                                                              End Sub)
                   Assert.True(told)
                   Assert.Equal(0, Ui.Main.ListView1.Items.Count)
                   Assert.Equal(0, Ui.Main.ListView3.Items.Count)
                   ' After the failed open both lists are empty and Save As is off.
                   Assert.False(Ui.Main.SaveAsToolStripMenuItem.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub OpenOverARunningProjectShowsItWithItsMenusDatesStatusLineAndFormattedText()
        Ui.Run(Sub()
                   ' Set20 gives the colour that the first visible date label is checked against
                   ' at the end.
                   Ui.FreshWith("Set20", "200,10,20")
                   Ui.NewProject("d", New Date(2020, 1, 1))
                   Ui.Main.ToolButton4.PerformClick()
                   Dim field = DirectCast(Ui.Item("MyRichText0"), RichTextBox)
                   field.SelectionFont = New Font(field.Font, FontStyle.Bold)
                   field.SelectedText = "Siege"
                   ' Cancel in the file dialog leaves the running project as it was.
                   Ui.Answer(Sub() Ui.Main.OpenToolStripMenuItem1.PerformClick(), Ui.Yes, Sub(d) Ui.Press(d, "Cancel"))
                   ' The single row, the date label and the very same field remain, and the
                   ' Timeline menu stays on.
                   Assert.Equal(1, Ui.Main.ListView1.Items.Count)
                   Assert.Equal(1, Ui.DateLabels().Count)
                   Assert.Same(field, Ui.Item("MyRichText0"))
                   Assert.True(Ui.Main.TimelineToolStripMenuItem.Enabled)
                   Dim file = Ui.NewFile("over.t2d")
                   Ui.SaveAs(file)
                   Ui.OpenProject(file)
                   Ui.Pump(300)
                   Assert.True(Ui.Main.Visible)
                   field = DirectCast(Ui.Item("MyRichText0"), RichTextBox)
                   field.Select(1, 0)
                   ' Select(1, 0) puts the caret inside the word so that SelectionFont reads its
                   ' font, showing that bold survived the file.
                   Assert.True(field.SelectionFont.Bold)
                   Assert.True(Ui.Main.TimelineToolStripMenuItem.Enabled)
                   Assert.True(Ui.Main.PictureToolStripMenuItem.Enabled)
                   Dim firstDate = Ui.Main.PictureBox2.Controls.Cast(Of Control)().First(Function(l) l.Visible)
                   Assert.Equal(Color.FromArgb(200, 10, 20).ToArgb(), firstDate.ForeColor.ToArgb())
                   ' After opening, Label0 is back on PictureBox1 as the status line.
                   Assert.Same(Ui.Main.PictureBox1, Ui.Main.Label0.Parent)
               End Sub)
    End Sub

    <Fact>
    Public Sub SaveAfterSaveAsWritesThatFileAndASecondProjectShowsItsStatusLine()
        Ui.Run(Sub()
                   Ui.Fresh()
                   Ui.NewProject("d", New Date(2020, 1, 1))
                   ' A second new project over the first asks first, and Yes lets it replace the
                   ' running one.
                   Ui.Answer(Sub() Ui.NewProject("y", New Date(1999, 1, 1)), Ui.Yes)
                   Ui.Main.ToolButton3.PerformClick()
                   Dim file = Ui.NewFile("later.t2d")
                   Ui.SaveAs(file)
                   Assert.Same(Ui.Main.PictureBox1, Ui.Main.Label0.Parent)
                   Assert.Equal("Time2D " & file, Ui.Main.Text)
                   Ui.Main.ToolButton3.PerformClick()
                   Ui.Choose(Ui.Main.SaveToolStripMenuItem)
                   Ui.OpenProject(file)
                   ' One label was added before Save As and one before Save, so two rows show that
                   ' Save wrote the later change.
                   Assert.Equal(2, Ui.Main.ListView3.Items.Count)

                   ' A file that another program holds is not written, and the program says so.
                   Dim told As New List(Of String)
                   Dim ok = Ui.OkAnswer(told)
                   ' FileShare.None keeps the program from opening the file while this stream
                   ' holds it.
                   Using held As New FileStream(file, FileMode.Open, FileAccess.Read, FileShare.None)
                       Ui.Answer(Sub() Ui.Main.SaveToolStripMenuItem.PerformClick(), ok)
                       ' Save is pressed after the answer returns, so that the question whether to replace the file can be answered too.
                       Dim replace = Sub(d As Form)
                                         ' The editable combo box of the save dialog takes the
                                         ' path.
                                         Ui.FindAll(Of ComboBox)(d).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = file
                                         d.BeginInvoke(New MethodInvoker(Sub() Ui.Press(d, "Save")))
                                     End Sub
                       Ui.Answer(Sub() Ui.Main.SaveAsToolStripMenuItem.PerformClick(), replace, Sub(d) Ui.Press(d, "OK"), ok)
                   End Using
                   ' Save and Save As each report the same write error, and the cursor is back to
                   ' the default afterwards.
                   Assert.Equal({"An error occured while Time2D was writing data to a file.", "An error occured while Time2D was writing data to a file."}, told)
                   Assert.Same(Cursors.Default, Ui.Main.Cursor)
               End Sub)
    End Sub

End Class
