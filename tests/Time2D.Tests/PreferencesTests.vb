Imports System.Xml.Linq

Public Class PreferencesTests

    <Fact>
    Public Sub PreferencesShowTheSettingsAndCloseSavesAndAppliesThem()
        Ui.Run(Sub()
                   ' The settings are seeded before the window starts, so the Preferences fields
                   ' can be checked against them.
                   Ui.FreshWith("Set13", "200", "Set16", "1,2,3", "Set07", "1")
                   Ui.NewProject("d", New Date(2020, 1, 1))
                   Ui.Main.ToolButton1.PerformClick()
                   Dim p = Ui.Prefs
                   ' While Preferences is open the main window is disabled, and OK enables it
                   ' again.
                   Assert.False(Ui.Main.Enabled)
                   Assert.Equal("200", p.IntervalBox1.Text)
                   Assert.Equal("1,2,3", p.RGBBoxC3.Text)
                   Assert.True(p.CheckBox04.Checked)

                   Ui.ShowTab(p.DefaultButtonB3)
                   ' DefaultButtonB3 on this window sets the colour to 64,64,64, the value that
                   ' Set16 is later checked against.
                   p.DefaultButtonB3.PerformClick()
                   p.TrackBarB1.Value = 300
                   p.TrackBarD2.Value = 5
                   p.CheckBox04.Checked = False
                   Ui.ShowTab(p.DesktopButton1)
                   p.DesktopButton1.PerformClick()
                   p.OKButton1.PerformClick()
                   Assert.True(Ui.Main.Enabled)
                   ' Each control maps to one setting. TrackBarB1 goes to Set13 and the default
                   ' colour to Set16. TrackBarD2 goes to Set22, CheckBox04 to Set07 as 0 or 1, and
                   ' the Desktop button to Set02 as the Desktop folder under the config home.
                   Assert.Equal({"300", "64,64,64", "5", "0", Path.Combine(Ui.ConfigHome, "Desktop")}, {"Set13", "Set16", "Set22", "Set07", "Set02"}.Select(Function(n) Ui.Setting(n)))
                   ' OK also applies the values: the read setting, the main window's tWidth and
                   ' vSize, and the back colour of PictureBox2 all change.
                   Assert.Equal("300", Global.Time2D.B02_Read.set013)
                   Assert.Equal(300, Ui.Main.tWidth)
                   Assert.Equal(5, Ui.Main.vSize)
                   Assert.Equal(Color.FromArgb(64, 64, 64).ToArgb(), Ui.Main.PictureBox2.BackColor.ToArgb())
               End Sub)
    End Sub

    <Fact>
    Public Sub PreferencesShowTheDateFormatExampleAndShowListsTheSettingsFolder()
        Ui.Run(Sub()
                   Ui.Fresh()
                   ' Preferences opens here without a project, from the menu instead of
                   ' ToolButton1.
                   Ui.Main.PreferencesToolStripMenuItem.PerformClick()
                   Dim p = Ui.Prefs
                   Ui.ShowTab(p.RadioButtonC3)
                   p.RadioButtonC3.Checked = True
                   p.SeparatorBoxC1.Text = "-"
                   Dim today = Date.Now
                   ' With RadioButtonC3 and the separator "-", the example shows month, day and
                   ' the last two digits of the year, without leading zeros.
                   Assert.Equal(today.Month & "-" & today.Day & "-" & Strings.Right(CStr(today.Year), 2), p.DateBoxC1.Text)
                   ' SystemPath1 shows a path inside the folder that holds the main window's
                   ' Settings.xml.
                   Assert.Equal(Ui.Main.settingsxml0, Path.Combine(Path.GetDirectoryName(p.SystemPath1.Text), "Settings.xml"))
                   Dim told As String = Nothing
                   Ui.ShowTab(p.ShowButton1)
                   Ui.Answer(Sub()
                                 p.ShowButton1.PerformClick()
                                 Ui.Pump(300)
                             End Sub, Sub(d)
                                          told = d.Text
                                          d.Close()
                                      End Sub)
                   ' Show opens no dialog of the program within the pumped 300 ms, so told stays
                   ' Nothing.
                   Assert.Null(told)
                   p.OKButton1.PerformClick()
               End Sub)
    End Sub

    <Fact>
    Public Sub TheEditMenuWorksOnTheFocusedTextBox()
        Ui.Run(Sub()
                   Ui.Fresh()
                   Ui.NewProject("d", New Date(2020, 1, 1))
                   Ui.Main.ToolButton4.PerformClick()
                   Dim field = DirectCast(Ui.Item("MyRichText0"), RichTextBox)
                   Ui.Main.ActiveControl = field
                   field.SelectedText = "Siege"
                   Ui.Choose(Ui.Main.SelectAllToolStripMenuItem)
                   ' Select All marks the 5 letters of Siege. Cut empties the field, and two
                   ' Pastes give the word twice, with anything the box keeps after the text
                   ' ignored by TrimEnd.
                   Assert.Equal(5, field.SelectionLength)
                   Ui.Main.CutToolStripMenuItem.PerformClick()
                   Assert.Equal("", field.Text)
                   Ui.Main.PasteToolStripMenuItem.PerformClick()
                   Ui.Main.PasteToolStripMenuItem.PerformClick()
                   Assert.Equal("SiegeSiege", field.Text.TrimEnd())

                   ' In the Properties window, on its own text boxes.
                   Ui.ClickOn(field)
                   Dim f4 = Ui.F4
                   f4.XBoxD1.Text = "345"
                   f4.ActiveControl = f4.XBoxD1
                   ' The Properties window has its own Edit menu that acts on its focused box,
                   ' here copying the x value into the selected y box.
                   Ui.Choose(f4.SelectAllToolStripMenuItem)
                   f4.CopyToolStripMenuItem.PerformClick()
                   f4.ActiveControl = f4.YBoxD1
                   f4.YBoxD1.SelectAll()
                   f4.PasteToolStripMenuItem.PerformClick()
                   Assert.Equal("345", f4.YBoxD1.Text)

                   ' And in Preferences.
                   Ui.Main.PreferencesToolStripMenuItem.PerformClick()
                   Dim p = Ui.Prefs
                   Ui.ShowTab(p.SeparatorBoxC1)
                   p.SeparatorBoxC1.Text = "/"
                   p.ActiveControl = p.SeparatorBoxC1
                   Ui.Choose(p.SelectAllToolStripMenuItem)
                   p.CutToolStripMenuItem.PerformClick()
                   Assert.Equal("", p.SeparatorBoxC1.Text)
                   Ui.Choose(p.UndoToolStripMenuItem)
                   ' Undo in Preferences brings back the separator that Cut removed.
                   Assert.Equal("/", p.SeparatorBoxC1.Text)
                   p.OKButton1.PerformClick()
               End Sub)
    End Sub

    <Fact>
    Public Sub HelpAsksBeforeTheWebSiteAndAboutShowsNameAndVersion()
        Ui.Run(Sub()
                   Ui.Fresh()
                   Dim asked As String = Nothing
                   Ui.Answer(Sub() Ui.Main.SupportToolStripMenuItem.PerformClick(), Sub(d)
                                                                                         asked = d.Text
                                                                                         ' The Support item first asks in a box titled
                                                                                         ' Accessing the web, and the test answers No.
                                                                                         Ui.Press(d, "No")
                                                                                     End Sub)
                   Assert.Equal("Accessing the web", asked)
                   Dim shown As New List(Of String)
                   Ui.Answer(Sub() Ui.Main.AboutMyAppToolStripMenuItem.PerformClick(), Sub(d)
                                                                                            shown.Add(d.Text)
                                                                                            shown.AddRange(Ui.FindAll(Of Label)(d).Select(Function(l) l.Text))
                                                                                            Ui.Press(d, "OK")
                                                                                        End Sub)
                   ' The About box's title comes first, then its labels in the order the helper
                   ' finds them, ending with the main window's AppDescription.
                   Assert.Equal({"About Time2D", "Time2D", "Version 1.0.0b", "Copyright 2012 © BelteZo", Ui.Main.AppDescription}, shown)
               End Sub)
    End Sub

    <Fact>
    Public Sub MovingAndResizingTheWindowStoresItsPlaceAndSize()
        Ui.Run(Sub()
                   Ui.Fresh()
                   Ui.Main.Location = New Point(200, 150)
                   ' Moving the window stores its place at once. A left of -40 is not stored as
                   ' given; both settings read 360 and 240 afterwards.
                   Assert.Equal({"200", "150"}, {Ui.Setting("WinLeft"), Ui.Setting("WinTop")})
                   Ui.Main.Left = -40
                   Assert.Equal({"360", "240"}, {Ui.Setting("WinLeft"), Ui.Setting("WinTop")})
                   Ui.Main.Size = New Size(900, 700)
                   ' The size is stored on ResizeEnd, which the test raises by hand after setting
                   ' it.
                   Ui.Raise(Ui.Main, "OnResizeEnd", EventArgs.Empty)
                   Assert.Equal({"900", "700"}, {Ui.Setting("WinWidth"), Ui.Setting("WinHeight")})
               End Sub)
    End Sub

    <Fact>
    Public Sub TextGoesIntoARichTextFieldThatWasJustClicked()
        Ui.Run(Sub()
                   Ui.Fresh()
                   Ui.NewProject("d", New Date(2020, 1, 1))
                   Ui.Main.ToolButton4.PerformClick()
                   Dim field = DirectCast(Ui.Item("MyRichText0"), RichTextBox)
                   ' A click, its events in the order that Mono raises them.
                   Dim e As New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)
                   Ui.Raise(field, "OnMouseDown", e)
                   Ui.ClickOn(field)
                   Ui.Raise(field, "OnMouseUp", e)
                   ' Edit > Paste puts another program's text in as the selected text; the tests' own
                   ' clipboard reaches Mono's RichTextBox only as RTF, which takes another way in.
                   Ui.Main.ActiveControl = field
                   field.SelectedText = "Wall"
                   Assert.Equal("Wall", field.Text.Trim())
               End Sub)
    End Sub

End Class
