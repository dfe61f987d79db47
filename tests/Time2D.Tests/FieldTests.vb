''' <summary>
''' Drives the main window and the Properties window through the Ui helpers to check the items
''' placed on a project: labels added by ToolButton3, rich text fields added by ToolButton4 and
''' pictures added by Ui.AddPicture. Each test starts with Ui.Fresh and a new project, then acts on
''' the items and checks their position, size, font, colour and z-order. It also checks the
''' ListView3 or ListView4 row that mirrors each item's values, and the delete button shown at each
''' item's corner. The later tests check which Properties page is enabled for the clicked item,
''' including after that item is deleted.
''' </summary>
Public Class FieldTests

    ''' <summary>
    ''' Returns the first of the two named serif families that ComboBox1 lists, so the expected font
    ''' name fits the machine; First throws when neither is listed, and the calling test then fails.
    ''' </summary>
    Private Shared Function Family() As String
        Return Ui.F4.ComboBox1.Items.Cast(Of String)().First(Function(n) n = "Liberation Serif" OrElse n = "DejaVu Serif")
    End Function

    <Fact>
    Public Sub ALabelIsAddedDraggedAndDeleted()
        Ui.Run(Sub()
                   Ui.Fresh()
                   Ui.NewProject("d", New Date(2020, 1, 1))
                   Ui.Main.ToolButton3.PerformClick()
                   Dim label = Ui.Item("TextLabel0")
                   Assert.True(label.Visible)
                   Assert.Equal("Untitled", label.Text)
                   ' A new label starts at (20, 20), so the drag by (10, 20) below should put it
                   ' at (30, 40).
                   Assert.Equal(New Point(20, 20), label.Location)
                   Ui.Drag(label, 10, 20)
                   Assert.Equal(New Point(30, 40), label.Location)
                   ' Sub-item 3 of the label's row holds its Y, so it reads 40 after the drag.
                   Assert.Equal("40", Ui.Main.ListView3.Items(0).SubItems(3).Text)
                   ' The delete button sits 20 pixels up and left of the item: label (30, 40)
                   ' gives (10, 20), the same offset checked at the end of the later tests.
                   Assert.Equal(New Point(10, 20), Ui.Item("TextDelPict0").Location)
                   Ui.Raise(label, "OnMouseEnter", EventArgs.Empty)
                   Assert.True(Ui.Item("TextDelPict0").Visible)
                   Ui.ClickOn(Ui.Item("TextDelPict0"))
                   Assert.False(label.Visible)
                   ' Deleting the label also empties the text column, sub-item 11 of its row.
                   Assert.Equal("", Ui.Main.ListView3.Items(0).SubItems(11).Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub ThePropertiesLabelPageSetsSizePlaceFontStyleColourAndText()
        Ui.Run(Sub()
                   Ui.Fresh()
                   Ui.NewProject("d", New Date(2020, 1, 1))
                   Ui.Main.ToolButton3.PerformClick()
                   ' Two labels are added, and clicking the first still shows index 0 with the
                   ' default width of 100.
                   Ui.Main.ToolButton3.PerformClick()
                   Dim label = Ui.Item("TextLabel0")
                   Ui.ClickOn(label)
                   Dim f4 = Ui.F4
                   ' Tab index 0 is the picture page, 1 the label page and 2 the rich text page,
                   ' as the later tests confirm.
                   Assert.Equal(1, f4.TabControl1.SelectedIndex)
                   Assert.Equal("0", f4.IndexBoxC1.Text)
                   Assert.Equal("100", f4.WBoxC1.Text)

                   ' Only the width changes, so the size becomes 150 by 20.
                   Ui.Enter(f4.WBoxC1, "150")
                   Assert.Equal(New Size(150, 20), label.Size)
                   ' X is set by its text alone and Y through Ui.Enter, after which the location
                   ' reads (40, 60).
                   f4.XBoxC1.Text = "40"
                   Ui.Enter(f4.YBoxC1, "60")
                   Assert.Equal(New Point(40, 60), label.Location)
                   f4.ComboBox1.SelectedItem = Family()
                   f4.ComboBox2.SelectedItem = "14"
                   f4.CheckBoxB1.Checked = True
                   f4.CheckBoxS1.Checked = True
                   ' Ui.Answer clicks the colour button and supplies (200, 10, 20) as the colour
                   ' dialog's choice.
                   Ui.Answer(Sub() f4.ColorButton4a.PerformClick(), Ui.ColorAnswer(Color.FromArgb(200, 10, 20)))
                   f4.TextBoxC1.Text = "Battle"
                   Assert.Equal(Family(), label.Font.Name)
                   Assert.Equal(14.0F, label.Font.Size)
                   Assert.Equal(FontStyle.Bold Or FontStyle.Strikeout, label.Font.Style)
                   Assert.Equal(Color.FromArgb(200, 10, 20).ToArgb(), label.ForeColor.ToArgb())
                   Assert.Equal("Battle", label.Text)
                   Dim row = Ui.Main.ListView3.Items(0)
                   ' The row holds width, height, X, Y, font, colour as "r,g,b", size, then four
                   ' style flags and the text. Bold and strikeout were checked, giving "1", "0",
                   ' "0", "1".
                   Assert.Equal({"150", "20", "40", "60", Family(), "200,10,20", "14", "1", "0", "0", "1", "Battle"}, Enumerable.Range(0, 12).Select(Function(i) row.SubItems(i).Text))
                   ' A typed size that is no number changes nothing.
                   f4.ComboBox2.Text = "1x"
                   ' After the non-numeric "1x" the label keeps size 14, and sub-item 6 of its row
                   ' still reads "14".
                   Assert.Equal(14.0F, label.Font.Size)
                   Assert.Equal("14", row.SubItems(6).Text)

                   f4.BringButtonC1.PerformClick()
                   ' Index 0 among PictureBox1's child controls is the top of the z-order, so the
                   ' label is now drawn in front.
                   Assert.Equal(0, Ui.Main.PictureBox1.Controls.GetChildIndex(label))
               End Sub)
    End Sub

    <Fact>
    Public Sub ARichTextFieldKeepsItsTextAndThePropertiesPageStylesTheSelection()
        Ui.Run(Sub()
                   Ui.Fresh()
                   Ui.NewProject("d", New Date(2020, 1, 1))
                   Ui.Main.ToolButton4.PerformClick()
                   Dim field = DirectCast(Ui.Item("MyRichText0"), RichTextBox)
                   ' A new rich text field starts at (210, 20), to the right of where labels
                   ' start.
                   Assert.Equal(New Point(210, 20), field.Location)
                   field.SelectedText = "Hello"
                   Assert.Contains("Hello", Ui.Main.ListView4.Items(0).SubItems(4).Text)
                   ' Sub-item 4 of the field's row holds the whole Rtf string, not only the plain
                   ' text.
                   Assert.Equal(field.Rtf, Ui.Main.ListView4.Items(0).SubItems(4).Text)

                   Ui.ClickOn(field)
                   Dim f4 = Ui.F4
                   Assert.Equal(2, f4.TabControl1.SelectedIndex)
                   Assert.Equal("200", f4.WBoxD1.Text)
                   ' The whole text is selected because the font, size, italic and colour controls
                   ' style the selection.
                   field.SelectAll()
                   f4.ComboBoxD1.SelectedItem = Family()
                   f4.ComboBoxD2.SelectedItem = "18"
                   f4.CheckBoxI5.Checked = True
                   Ui.Answer(Sub() f4.ColorButton5a.PerformClick(), Ui.ColorAnswer(Color.FromArgb(0, 0, 255)))
                   field.SelectAll()
                   Assert.Equal(Family(), field.SelectionFont.Name)
                   Assert.Equal(18.0F, field.SelectionFont.Size)
                   Assert.True(field.SelectionFont.Italic)
                   Assert.Equal(Color.FromArgb(0, 0, 255).ToArgb(), field.SelectionColor.ToArgb())
                   ' Styling the selection also rewrites the stored Rtf in the field's row.
                   Assert.Equal(field.Rtf, Ui.Main.ListView4.Items(0).SubItems(4).Text)

                   Ui.Enter(f4.WBoxD1, "300")
                   Assert.Equal(300, field.Width)
                   f4.XBoxD1.Text = "400"
                   Ui.Enter(f4.YBoxD1, "50")
                   Assert.Equal(New Point(400, 50), field.Location)
                   ' The row now reads width 300, height 120, X 400 and Y 50.
                   Assert.Equal({"300", "120", "400", "50"}, Enumerable.Range(0, 4).Select(Function(i) Ui.Main.ListView4.Items(0).SubItems(i).Text))

                   ' In text mode a drag selects text and leaves the field in place.
                   f4.RadioButtonC1.Checked = True
                   Ui.Drag(field, 20, 10)
                   Assert.Equal(New Point(400, 50), field.Location)

                   ' With a second field added, index 0 after BringButtonD1 shows the first field
                   ' is in front.
                   Ui.Main.ToolButton4.PerformClick()
                   f4.BringButtonD1.PerformClick()
                   Assert.Equal(0, Ui.Main.PictureBox1.Controls.GetChildIndex(field))
                   Ui.Raise(field, "OnMouseEnter", EventArgs.Empty)
                   ' Field (400, 50) minus the 20-pixel offset gives the delete button at (380,
                   ' 30).
                   Assert.Equal(New Point(380, 30), Ui.Item("RTextDelPict0").Location)
                   Assert.True(Ui.Item("RTextDelPict0").Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub ThePropertiesWindowShowsTheClickedItemsPageAndOnlyThatPageCanBeEdited()
        Ui.Run(Sub()
                   Ui.Fresh()
                   Ui.NewProject("d", New Date(2020, 1, 1))
                   Ui.Main.PropertiesOpenToolStripMenuItem.PerformClick()
                   Dim f4 = Ui.F4
                   ' Form4Box1 reads "1" while the Properties window is open.
                   Assert.Equal("1", Ui.Main.Form4Box1.Text)
                   ' The window opens 10 pixels right of the main window, with the top edges
                   ' level.
                   Assert.Equal(New Point(Ui.Main.Right + 10, Ui.Main.Top), f4.Location)

                   Ui.AddPicture(Ui.ImageFile("page.png", 40, 30))
                   Ui.Main.ToolButton3.PerformClick()
                   Ui.ClickOn(Ui.Item("MyPictBox0"))
                   Assert.Equal(0, f4.TabControl1.SelectedIndex)
                   Assert.True(f4.TabPage1.Enabled)
                   Ui.ClickOn(Ui.Item("TextLabel0"))
                   Assert.Equal(1, f4.TabControl1.SelectedIndex)
                   Assert.True(f4.TabPage2.Enabled)
                   Assert.False(f4.TabPage1.Enabled)
                   ' Clicking the label clears the picture page's boxes as well as disabling that
                   ' page.
                   Assert.Equal("", f4.IndexBoxB1.Text)
                   Assert.Equal("", f4.PathBoxB1.Text)
                   ' Choosing the rich text tab by hand leaves it disabled and its index box
                   ' empty, since no rich text item was clicked.
                   f4.TabControl1.SelectedIndex = 2
                   Assert.False(f4.TabPage2.Enabled)
                   Assert.Equal("", f4.IndexBoxC1.Text)

                   Ui.Main.PropertiesAlongToolStripMenuItem.PerformClick()
                   Ui.Main.Left += 30
                   ' With the along option on, moving the main window 30 pixels keeps the 10-pixel
                   ' gap.
                   Assert.Equal(Ui.Main.Right + 10, f4.Left)
               End Sub)
    End Sub

    <Fact>
    Public Sub PropertiesOpenedFromTheMenuOrShowingADeletedItemLeaveNoPageToEdit()
        Ui.Run(Sub()
                   Ui.Fresh()
                   Ui.NewProject("d", New Date(2020, 1, 1))
                   Ui.Main.PropertiesOpenToolStripMenuItem.PerformClick()
                   Dim f4 = Ui.F4
                   ' Opened from the menu with no item clicked, none of the three pages is
                   ' enabled.
                   Assert.False(f4.TabPage1.Enabled Or f4.TabPage2.Enabled Or f4.TabPage3.Enabled)
                   ' Bring to front with no item shown must finish without an error.
                   f4.BringButtonB1.PerformClick()

                   ' The shown item's delete button leaves its page empty and off.
                   Dim delete = Sub(item As String, button As String, page As TabPage, box As TextBox, bring As Button)
                                    Ui.ClickOn(Ui.Item(item))
                                    Ui.ClickOn(Ui.Item(button))
                                    Assert.False(page.Enabled)
                                    Assert.Equal("", box.Text)
                                    ' Bring to front is pressed again after the delete, with the
                                    ' page showing no item.
                                    bring.PerformClick()
                                End Sub
                   Ui.AddPicture(Ui.ImageFile("gone.png", 40, 30))
                   delete("MyPictBox0", "MyDelPict0", f4.TabPage1, f4.WBoxB1, f4.BringButtonB1)
                   Ui.Main.ToolButton3.PerformClick()
                   delete("TextLabel0", "TextDelPict0", f4.TabPage2, f4.TextBoxC1, f4.BringButtonC1)
                   Ui.Main.ToolButton4.PerformClick()
                   delete("MyRichText0", "RTextDelPict0", f4.TabPage3, f4.WBoxD1, f4.BringButtonD1)
               End Sub)
    End Sub

    <Fact>
    Public Sub DeleteButtonsShowAtTheCornerOfItemsPlacedFromProperties()
        Ui.Run(Sub()
                   Ui.Fresh()
                   Ui.NewProject("d", New Date(2020, 1, 1))
                   Ui.Main.ToolButton3.PerformClick()
                   Dim label = Ui.Item("TextLabel0")
                   Ui.ClickOn(label)
                   Ui.F4.XBoxC1.Text = "40"
                   Ui.Enter(Ui.F4.YBoxC1, "60")
                   Ui.Raise(label, "OnMouseEnter", EventArgs.Empty)
                   ' The label at (40, 60) gives its delete button (20, 40).
                   Assert.Equal(New Point(20, 40), Ui.Item("TextDelPict0").Location)

                   Ui.AddPicture(Ui.ImageFile("placed.png", 40, 30))
                   Ui.ClickOn(Ui.Item("MyPictBox0"))
                   Ui.F4.XBoxB1.Text = "300"
                   Ui.Enter(Ui.F4.YBoxB1, "120")
                   ' The picture at (300, 120) gives its delete button (280, 100).
                   Assert.Equal(New Point(280, 100), Ui.Item("MyDelPict0").Location)
               End Sub)
    End Sub

    <Fact>
    Public Sub StylingASelectionKeepsItsOwnColour()
        Ui.Run(Sub()
                   Ui.Fresh()
                   Ui.NewProject("d", New Date(2020, 1, 1))
                   Ui.Main.ToolButton4.PerformClick()
                   Dim field = DirectCast(Ui.Item("MyRichText0"), RichTextBox)
                   field.SelectedText = "Red Black"
                   Ui.ClickOn(field)
                   ' Characters 0 to 2 ("Red") are coloured red; characters 4 to 8 ("Black") are
                   ' then made bold.
                   field.Select(0, 3)
                   Ui.Answer(Sub() Ui.F4.ColorButton5a.PerformClick(), Ui.ColorAnswer(Color.FromArgb(255, 0, 0)))
                   field.Select(4, 5)
                   Ui.F4.CheckBoxB5.Checked = True
                   field.Select(4, 5)
                   Assert.True(field.SelectionFont.Bold)
                   ' Bolding "Black" keeps its own black colour and does not take the red applied
                   ' to "Red".
                   Assert.Equal(Color.Black.ToArgb(), field.SelectionColor.ToArgb())
               End Sub)
    End Sub

End Class
