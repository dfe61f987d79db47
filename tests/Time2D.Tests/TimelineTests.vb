''' <summary>
''' Checks how the timeline's dates are created, added, deleted, labelled and saved. Each test
''' starts with Ui.Fresh and usually Ui.NewProject; the assertions show that the first date is one
''' period after the day picked in the New dialog, and each ToolButton2 click appends one more.
''' Work-area widths are checked against 30 plus 120 per date, 120 being the default tWidth. Some
''' tests set the B02_Read preference fields directly to skip the Preferences dialog.
''' </summary>
Public Class TimelineTests

    <Fact>
    Public Sub NewProjectMakesTheTimelineWithItsFirstDate()
        Ui.Run(Sub()
                   Ui.Fresh()
                   ' 14 May 2021 with the month period gives the single label 2021/6.
                   Ui.NewProject("m", New Date(2021, 5, 14))
                   Assert.Equal("m", Ui.Main.PeriodBox1.Text)
                   Assert.True(Ui.Main.eStart)
                   Assert.Equal(New String() {"2021/6"}, Ui.DateLabels())
                   Assert.True(Ui.Main.ToolButton2.Enabled)
                   ' A second New Project asks first, then starts over.
                   Ui.Answer(Sub() Ui.NewProject("y", New Date(1999, 1, 1)), Ui.Yes)
                   Assert.Equal("y", Ui.Main.PeriodBox1.Text)
                   Assert.Equal(New String() {"2000"}, Ui.DateLabels())
               End Sub)
    End Sub

    <Fact>
    Public Sub AddDateAppendsTheNextDateAndWidensTheWorkArea()
        Ui.Run(Sub()
                   Ui.Fresh()
                   Ui.NewProject("d", New Date(2020, 1, 29))
                   Ui.Main.ToolButton2.PerformClick()
                   ' From 29 January the first date is 30 January; ToolButton2 and the menu item
                   ' each append one day, rolling into February.
                   Ui.Main.TimelineAddDateToolStripMenuItem.PerformClick()
                   Assert.Equal(New String() {"2020/1/30", "2020/1/31", "2020/2/1"}, Ui.DateLabels())
                   For i As Integer = 1 To 5
                       Ui.Main.ToolButton2.PerformClick()
                   Next
                   ' Eight dates in all (3 plus 5): 30 + 8 × 120 = 990 pixels for both picture
                   ' boxes.
                   Assert.Equal(30 + 8 * 120, Ui.Main.PictureBox1.Width)
                   Assert.Equal(30 + 8 * 120, Ui.Main.PictureBox2.Width)
                   ' A project has a label for each of its tNum dates, which its file keeps; one more is refused.
                   Dim file = Ui.NewFile("eight.t2d")
                   Ui.SaveAs(file)
                   Dim doc = Xml.Linq.XDocument.Load(file)
                   ' The sixth LBox1 entry's Value is overwritten with 8 before reopening; with
                   ' that file the next Add Date is refused and the 8 rows stay.
                   doc.Root.Elements("LBox1").ElementAt(5).Element("Value").Value = "8"
                   doc.Save(file)
                   Ui.OpenProject(file)
                   Dim told As New List(Of String)
                   Ui.Answer(Sub() Ui.Main.TimelineAddDateToolStripMenuItem.PerformClick(), Ui.OkAnswer(told))
                   Assert.Equal({"You have reached the maximum number of dates to add."}, told)
                   Assert.Equal(8, Ui.Main.ListView1.Items.Count)
               End Sub)
    End Sub

    ''' <summary>Sets a one-period timeline's first date from the New dialog's boxes and appends the next.</summary>
    Private Function NextDate(ByVal period As String, ByVal d As Integer, ByVal m As Integer, ByVal y As Integer) As String
        Dim f = Ui.Main
        ' Clearing first makes the two xCreate calls produce rows 0 and 1, so row 1 is the date
        ' after the first one.
        f.ListView1.Items.Clear()
        f.PeriodBox1.Text = period
        f.DBox1.Text = CStr(d) : f.MBox1.Text = CStr(m) : f.YBox1.Text = CStr(y)
        f.xCreate()
        f.xCreate()
        Dim row = f.ListView1.Items(1)
        ' Joins columns 0, 1 and 2 as day.month.year; months leave the day empty and years leave
        ' day and month empty, giving .1.2022 and ..2001.
        Return row.SubItems(0).Text & "." & row.SubItems(1).Text & "." & row.SubItems(2).Text
    End Function

    <Fact>
    Public Sub DatesRollOverMonthEndsYearEndsAndLeapYears()
        Ui.Run(Sub()
                   Ui.Fresh()
                   ' Each first row is one period after the boxes' date and the returned row the
                   ' period after that: 29.4.2021 gives 30.4, then 1.5.
                   Assert.Equal("1.5.2021", NextDate("d", 29, 4, 2021))
                   Assert.Equal("1.1.2020", NextDate("d", 30, 12, 2019))
                   Assert.Equal("29.2.2020", NextDate("d", 27, 2, 2020))
                   ' 2000 is a leap year, divisible by 400, but 1900 is not, divisible by 100
                   ' only, so 28.2.1900 rolls to 1.3.
                   Assert.Equal("29.2.2000", NextDate("d", 27, 2, 2000))
                   Assert.Equal("1.3.1900", NextDate("d", 27, 2, 1900))
                   Assert.Equal(".1.2022", NextDate("m", 1, 11, 2021))
                   Assert.Equal("..2001", NextDate("y", 1, 1, 1999))
               End Sub)
    End Sub

    <Fact>
    Public Sub TheDateLabelFollowsEachDateFormatOfPreferences()
        Ui.Run(Sub()
                   Ui.Fresh()
                   Ui.NewProject("d", New Date(2021, 3, 6))
                   Ui.Main.ToolButton1.PerformClick()
                   Ui.Prefs.RadioButtonC5.Checked = True
                   Ui.Prefs.SeparatorBoxC1.Text = "."
                   Ui.Prefs.OKButton1.PerformClick()
                   Ui.Main.ToolButton2.PerformClick()
                   ' From 6 March the first label is 7 March and the click adds 8 March, shown by
                   ' RadioButtonC5 with the dot separator as 8.3.21.
                   Assert.Equal("8.3.21", Ui.DateLabels().Last())
                   Dim expected As String() = {"2021-3-9", "21-3-10", "3-11-2021", "3-12-21", "13-3-2021"}
                   ' Each click below appends the next day, 9 to 13 March, under format codes 0 to
                   ' 4; code 2, for one, orders month, day, year as 3-11-2021.
                   Global.Time2D.B02_Read.set012 = "-"
                   For code As Integer = 0 To 4
                       Global.Time2D.B02_Read.set011 = CStr(code)
                       Ui.Main.ToolButton2.PerformClick()
                       Assert.Equal(expected(code), Ui.DateLabels().Last())
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub DeleteLastDateAsksFirstAndDeleteAllDateAsksNotWhenPreferencesSaySo()
        Ui.Run(Sub()
                   Ui.Fresh()
                   Ui.NewProject("y", New Date(2000, 1, 1))
                   For i As Integer = 1 To 8
                       Ui.Main.ToolButton2.PerformClick()
                   Next
                   ' Answering No keeps all nine labels: the first plus the eight added.
                   Ui.Answer(Sub() Ui.Main.TimelineDeleteDateToolStripMenuItem.PerformClick(), Sub(d) Ui.Press(d, "No"))
                   Assert.Equal(9, Ui.DateLabels().Count)
                   Ui.Answer(Sub() Ui.Main.TimelineDeleteDateToolStripMenuItem.PerformClick(), Ui.Yes)
                   Assert.Equal(8, Ui.DateLabels().Count)
                   ' Year labels from 2000 start at 2001, so nine dates end at 2009 and the delete
                   ' leaves 2008.
                   Assert.Equal("2008", Ui.DateLabels().Last())
                   Assert.Equal(30 + 8 * 120, Ui.Main.PictureBox1.Width)
                   ' A resize keeps the work area that a delete leaves.
                   Ui.Main.Width += 20
                   Assert.Equal(30 + 8 * 120, Ui.Main.PictureBox1.Width)

                   ' set007 at 1 turns the question off; no Answer wraps the click, so a dialog
                   ' here would only close at Run's one-minute timeout and fail the test.
                   Global.Time2D.B02_Read.set007 = "1"
                   Ui.Main.TimelineDelAllDateToolStripMenuItem.PerformClick()
                   Assert.Empty(Ui.DateLabels())
                   Assert.Equal(0, Ui.Main.ListView1.Items.Count)
                   ' With no dates left the work area follows the window, 16 pixels narrower, and
                   ' keeps doing so on a resize.
                   Assert.Equal(Ui.Main.Width - 16, Ui.Main.PictureBox1.Width)
                   Ui.Main.Width += 20
                   Assert.Equal(Ui.Main.Width - 16, Ui.Main.PictureBox1.Width)
                   ' Delete Last Date, chosen before the menu turns it off, finds no date and deletes nothing.
                   Ui.Main.TimelineDeleteDateToolStripMenuItem.PerformClick()
                   Assert.Equal(0, Ui.Main.ListView1.Items.Count)
               End Sub)
    End Sub

    Private Shared Function NewestDate() As Control
        ' Last throws when no label is visible, so this is called only while the timeline has
        ' dates.
        Return Ui.Main.PictureBox2.Controls.Cast(Of Control)().Last(Function(l) l.Visible)
    End Function

    <Fact>
    Public Sub TheNewestDateLiesInsideTheWorkArea()
        Ui.Run(Sub()
                   Ui.Fresh()
                   Ui.NewProject("d", New Date(2020, 1, 1))
                   For i As Integer = 1 To 8
                       Ui.Main.ToolButton2.PerformClick()
                   Next
                   ' After adding, after deleting and after a save and reopen, the newest label's
                   ' right edge must stay between 0 and the work area's width.
                   Assert.InRange(NewestDate().Right, 0, Ui.Main.PictureBox1.Width)
                   Ui.Answer(Sub() Ui.Main.TimelineDeleteDateToolStripMenuItem.PerformClick(), Ui.Yes)
                   Assert.InRange(NewestDate().Right, 0, Ui.Main.PictureBox1.Width)
                   Dim file = Ui.NewFile("long.t2d")
                   Ui.SaveAs(file)
                   Ui.OpenProject(file)
                   Assert.InRange(NewestDate().Right, 0, Ui.Main.PictureBox1.Width)
               End Sub)
    End Sub

    <Fact>
    Public Sub AnEmptySeparatorInPreferencesGivesSlashes()
        Ui.Run(Sub()
                   Ui.Fresh()
                   Ui.NewProject("d", New Date(2021, 3, 6))
                   Ui.Main.ToolButton1.PerformClick()
                   Ui.Prefs.SeparatorBoxC1.Text = ""
                   Ui.Prefs.OKButton1.PerformClick()
                   Ui.Main.ToolButton2.PerformClick()
                   ' An empty separator falls back to slashes: 6 March gives 7 March first, then
                   ' the added 8 March, written 2021/3/8.
                   Assert.Equal("2021/3/8", Ui.DateLabels().Last())
               End Sub)
    End Sub

End Class
