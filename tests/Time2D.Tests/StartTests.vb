Imports System.Xml.Linq

Public Class StartTests

    <Fact>
    Public Sub StartMakesTheMissingSettingsFileWithItsDefaultsAndASecondStartReadsItBack()
        Ui.Run(Sub()
                   Ui.Fresh()
                   Dim f = Ui.Main
                   ' Fresh removed the settings file before the start, so what is read here is the
                   ' file the program wrote with its defaults.
                   Dim doc = XDocument.Load(f.settingsxml0)
                   Assert.Equal("/", doc.Root.Element("Set12").Value)
                   Assert.Equal("245, 222, 179", doc.Root.Element("Set19").Value)
                   Assert.Equal("0", doc.Root.Element("Set08").Value)
                   Assert.Equal(Color.FromArgb(250, 250, 250).ToArgb(), f.PictureBox1.BackColor.ToArgb())
                   Assert.Equal(Color.FromArgb(64, 64, 64).ToArgb(), f.PictureBox2.BackColor.ToArgb())
                   Assert.Equal(120, f.tWidth)
                   Assert.Equal(New Point(360, 240), f.Location)
                   Assert.Equal(New Size(800, 648), f.Size)
                   Assert.Equal("Time2D", f.Text)
                   Assert.Same(f.PictureBoxT, f.Label33.Parent)

                   ' Changes five values in place and saves them; the second start must read them
                   ' back into tWidth, PictureBox1's colour, the Media menu marks and the window's
                   ' width and left.
                   doc.Root.Element("Set13").Value = "200"
                   doc.Root.Element("Set14").Value = "10, 20, 30"
                   doc.Root.Element("Set08").Value = "1"
                   doc.Root.Element("WinWidth").Value = "900"
                   doc.Root.Element("WinLeft").Value = "100"
                   doc.Save(f.settingsxml0)
                   ' keepSettings leaves the edited file in place instead of deleting it.
                   Ui.Fresh(keepSettings:=True)
                   f = Ui.Main
                   Assert.Equal(200, f.tWidth)
                   Assert.Equal(Color.FromArgb(10, 20, 30).ToArgb(), f.PictureBox1.BackColor.ToArgb())
                   ' With Set08 at 1 the image sits on the along item and none on the not-along
                   ' item.
                   Assert.NotNull(f.MediaAlongToolStripMenuItem.Image)
                   Assert.Null(f.MediaNotAlongToolStripMenuItem.Image)
                   Assert.Equal(900, f.Width)
                   Assert.Equal(100, f.Left)
               End Sub)
    End Sub

End Class
