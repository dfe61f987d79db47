' Runs the timeline strip (PictureBox2) and the work area (PictureBox1) of the main form: it
' resets a project, paints the axis, adds and removes dates, places the media window and holds
' several image helpers. xTimeline builds a fixed pool of tNum hidden labels once. Each added date
' goes through xCreate, which appends the next date to ListView1, and then xSet, which shows the
' label at the same index and widens both boxes. MyLabel indices therefore always match ListView1
' row indices, and PeriodBox1 ("d", "m" or "y") decides how dates advance and display. xTimeline
' must run before xSet, TimelineReload, xDateColor or any delete, because they all index MyLabel.
Option Explicit On
Option Infer Off

Imports System.Drawing.Drawing2D
Imports System.Drawing
Imports System.Math
Imports System.IO
Imports FocusedTBox

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ' form 1 global variables
    Public Color1 As Color   'Form 2, Form3 and Form4 window background color, time and media background color
    Public Color2 As Color   'timeline and media line color
    Public Color6 As Color   'Textbox, label and progress bar front color

    'form 1 private variables 
    Private MyLabel() As Label
    ''' <summary>
    ''' Pen width for the axis and ticks in PictureBox2_Paint; tick length also grows by this value.
    ''' </summary>
    Private LSize As Integer   'line size
    ''' <summary>
    ''' Width the timeline content currently needs: the label span from xSet, the shrunken box width
    ''' after a delete, or the form's inner width (Width - 16) when the dates fit.
    ''' </summary>
    Private cWidth As Integer

    Friend WithEvents ListView4 As System.Windows.Forms.ListView
    Friend WithEvents ToolButton4 As System.Windows.Forms.Button
    Friend WithEvents PictureDeleteAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Clears anything only when a project is running (eStart) and the user confirms. With no
    ''' running project Bool1 stays False, so only the Form3 step below runs.
    ''' </summary>
    Private Sub NewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolStripMenuItem.Click
        Dim Bool1 As Boolean = False
        Dim Graph1, Graph2 As Graphics

        If eStart = True Then
            If MessageBox.Show("You already have a project currently running.  Are sure you want to start a new project?", "Confirm Closing", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub Else Bool1 = True
        End If

        If Bool1 Then
            'Clear list, delete labels, delete pics

            'clear list
            Me.ListView1.Items.Clear()
            Me.ListView2.Items.Clear()
            Me.ListView3.Items.Clear()
            Me.ListView4.Items.Clear()

            'clear picturebox1 controls
            Dim i As Integer
            ' Controls.Clear empties PictureBox1 on the first pass, and later passes find nothing
            ' to remove.
            For i = 0 To bNum - 1
                Me.PictureBox1.Controls.Clear()
            Next
            ' The status line goes back on the work area.
            Me.PictureBox1.Controls.Add(Me.Label0)

            'clear picturebox2 controls
            Dim y As Integer
            ' This also takes every MyLabel out of PictureBox2, although the MyLabel array still
            ' refers to them.
            For y = 0 To tNum - 1
                Me.PictureBox2.Controls.Clear()
            Next

            'clear pic1
            Graph1 = Me.PictureBox1.CreateGraphics
            Graph1.Clear(Me.PictureBox1.BackColor)
            Graph1.Dispose()

            'clear pic2
            Graph2 = Me.PictureBox2.CreateGraphics
            Graph2.Clear(Me.PictureBox2.BackColor)
            Graph2.Dispose()

            'disable button
            Me.ToolButton2.Enabled = False
            Me.ToolButton3.Enabled = False
            Me.ToolButton4.Enabled = False
            Me.SaveToolStripMenuItem.Enabled = False
            Me.TimelineAddDateToolStripMenuItem.Enabled = False
            Me.TimelineDeleteDateToolStripMenuItem.Enabled = False
            Me.TimelineDelAllDateToolStripMenuItem.Enabled = False
            Me.PictureOpenToolStripMenuItem.Enabled = False
            Me.PictureBring2FrontToolStripMenuItem.Enabled = False
            Me.PictureDeleteAllToolStripMenuItem.Enabled = False

            'close form 4
            If Me.Form4Box1.Text = "1" Then
                Form4.IndexBoxB1.Text = ""
                Form4.IndexBoxC1.Text = ""
                Form4.IndexBoxD1.Text = ""
                Form4.Close()
            End If

        End If

        ' Form3 is shown only when Form3Box1 is not "1". It goes back to its saved Left/Top if
        ' both boxes hold text, otherwise it is centred over this form 100 px below its top.
        ' Example: Left 100, Width 800, Form3.Width 400 gives Form3.Left 300.
        If Me.Form3Box1.Text <> "1" Then
            Form3.Show()
            'retrieve position
            If Me.Form3LBox1.Text = "" Or Me.Form3TBox1.Text = "" Then
                Form3.Left = Me.Left + (Me.Width - Form3.Width) / 2
                Form3.Top = Me.Top + 100
            Else
                Form3.Left = CInt(Form3LBox1.Text)
                Form3.Top = CInt(Form3TBox1.Text)
            End If
        End If

    End Sub

    ''' <summary>
    ''' The axis runs along y = 0 for 2560 px whatever the box width. Ticks start at x = 50 and
    ''' repeat every tWidth px, each 5 + LSize long. With tWidth 100 they fall at 50, 150, ... 2550,
    ''' which is 20 px right of each label's left edge (30 + I * tWidth).
    ''' </summary>
    Private Sub PictureBox2_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox2.Paint
        If eStart = True Then
            Dim NewPen As New Pen(Color2, LSize)
            e.Graphics.DrawLine(NewPen, 0, 0, 2560, 0)

            Dim I As Integer
            Dim D As Integer = 2560 'ending position of timeline

            For I = 50 To D Step tWidth
                e.Graphics.DrawLine(NewPen, I, 0, I, 5 + LSize)
            Next
            NewPen.Dispose()

        End If
    End Sub

    ''' <summary>
    ''' Builds the label pool. ReDim MyLabel(tNum) gives slots 0..tNum, but only 0..tNum-1 are
    ''' filled, so the last slot stays Nothing. Labels start hidden and white; xSet later shows them
    ''' one by one in Color6.
    ''' </summary>
    Public Sub xTimeline()
        'Labels will be created depending on the amounts of dates set
        Dim I As Integer
        Dim mStart As Boolean

        'create new labels
        ReDim MyLabel(tNum)

        For I = 0 To tNum - 1

            'cycle through days
            If I = 0 Then
                mStart = False
            ElseIf (I Mod 2) = 0 Then
                mStart = False
            Else
                mStart = True
            End If

            'create label
            MyLabel(I) = New Label
            MyLabel(I).Visible = False
            MyLabel(I).Name = "MyLabel" & I.ToString

            'locate labels
            If set010 = "1" Then
                Me.MyLabel(I).Location = New Point(30 + (I * tWidth), 20)
            Else
                If mStart = False Then
                    Me.MyLabel(I).Location = New Point(30 + (I * tWidth), 20)
                Else
                    Me.MyLabel(I).Location = New Point(30 + (I * tWidth), 45)
                End If
            End If

            'change font color
            MyLabel(I).ForeColor = Color.White
            PictureBox2.Controls.Add(MyLabel(I))
        Next I

    End Sub

    ''' <summary>
    ''' Moves the existing labels using the current tWidth and set010 with the same rule as
    ''' xTimeline, but creates nothing, so MyLabel must already hold tNum labels.
    ''' </summary>
    Public Sub TimelineReload()
        'Labels will be created depending on the amounts of dates set
        Dim I As Integer
        Dim mStart As Boolean

        For I = 0 To tNum - 1
            'cycle through days
            If I = 0 Then
                mStart = False
            ElseIf (I Mod 2) = 0 Then
                mStart = False
            Else
                mStart = True
            End If

            'move label
            If set010 = "1" Then 'place in order from left to right in a straight line
                Me.MyLabel(I).Location = New Point(30 + (I * tWidth), 20)
            Else 'place alternately
                If mStart = False Then
                    Me.MyLabel(I).Location = New Point(30 + (I * tWidth), 20)
                Else
                    Me.MyLabel(I).Location = New Point(30 + (I * tWidth), 45)
                End If
            End If

        Next I

    End Sub

    ''' <summary>
    ''' Appends one row: column 0 is the day, 1 the month and 2 the year. The new date is one period
    ''' after the last row, or one period after the DBox1/MBox1/YBox1 start values when the list is
    ''' empty, so the start value itself is never listed. Every value read goes through CInt and
    ''' must be numeric text. Any PeriodBox1 text other than "d", "m" or "y" adds no row.
    ''' </summary>
    Public Sub xCreate()
        Dim b, aDaysInMonth, d, e, f, i As Integer
        Dim mMonth, mYear, mDay As Integer

        ' xTimeline makes tNum labels, one for each row, so there are at most tNum rows.
        If ListView1.Items.Count >= tNum Then
            MsgBox("You have reached the maximum number of dates to add.")
            Exit Sub
        End If

        Select Case Me.PeriodBox1.Text
            Case "d"
                If ListView1.Items.Count = 0 Then
                    mDay = CInt(DBox1.Text)
                    mMonth = CInt(Me.MBox1.Text)
                    mYear = CInt(Me.YBox1.Text)
                Else
                    mDay = CInt(ListView1.Items(ListView1.Items.Count - 1).SubItems(0).Text)
                    mMonth = CInt(ListView1.Items(ListView1.Items.Count - 1).SubItems(1).Text)
                    mYear = CInt(ListView1.Items(ListView1.Items.Count - 1).SubItems(2).Text)
                End If
                ' The month length comes from mDays for the month and year being advanced from.
                aDaysInMonth = mDays(mMonth, mYear)

                'increase day, month, year
                If (mDay + 1) > aDaysInMonth Then
                    d = 1
                    If mMonth >= 12 Then
                        e = 1
                        f = mYear + 1
                    Else
                        e = mMonth + 1
                        f = mYear
                    End If
                Else 'increase day
                    d = mDay + 1
                    e = mMonth
                    f = mYear
                End If

                With Me.ListView1.Items.Add(CStr(d))
                    .SubItems.Add(CStr(e))
                    .SubItems.Add(CStr(f))
                End With

            Case "m"
                If ListView1.Items.Count = 0 Then
                    b = CInt(Me.MBox1.Text)
                    e = CInt(Me.YBox1.Text)
                Else
                    b = CInt(ListView1.Items(ListView1.Items.Count - 1).SubItems(1).Text)
                    e = CInt(ListView1.Items(ListView1.Items.Count - 1).SubItems(2).Text)
                End If

                'increase month, year
                If (b) <= 11 Then
                    d = b + 1
                    f = e
                Else 'increase year
                    d = 1
                    f = e + 1
                End If

                With Me.ListView1.Items.Add("")
                    .SubItems.Add(CStr(d))
                    .SubItems.Add(CStr(f))
                End With

            ' Year mode leaves the day and month columns empty and only adds 1 to the year.
            Case "y"
                If ListView1.Items.Count = 0 Then
                    i = CInt(Me.YBox1.Text)
                Else
                    i = CInt(ListView1.Items(ListView1.Items.Count - 1).SubItems(2).Text)
                End If

                'increase year
                d = i + 1

                With Me.ListView1.Items.Add("")
                    .SubItems.Add("")
                    .SubItems.Add(CStr(d))
                End With

        End Select

    End Sub

    ''' <summary>
    ''' Works only on the last ListView1 row, so it must follow xCreate. The label at that same
    ''' index gets its text from the row's columns (year, month, day order for the MakeDate helpers)
    ''' and a width of 80, 60 or 50 px depending on the period.
    ''' </summary>
    Public Sub xSet()
        Dim I As Integer = Me.ListView1.Items.Count - 1 'set
        Dim InnerWidth As Integer

        'retrieve dates to be displayed
        Select Case Me.PeriodBox1.Text
            Case "d"
                Me.MyLabel(I).Text = MakeDate1(Me.ListView1.Items(I).SubItems(2).Text, Me.ListView1.Items(I).SubItems(1).Text, Me.ListView1.Items(I).SubItems(0).Text)
                Me.MyLabel(I).Width = 80
            Case "m"
                Me.MyLabel(I).Text = MakeDate2(Me.ListView1.Items(I).SubItems(2).Text, Me.ListView1.Items(I).SubItems(1).Text)
                Me.MyLabel(I).Width = 60
            Case "y"
                Me.MyLabel(I).Text = Me.ListView1.Items(I).SubItems(2).Text
                Me.MyLabel(I).Width = 50
        End Select

        'Decide whether to stretch the pictureboxes in the non-visible part
        InnerWidth = Me.Width - 16
        ' The width takes in the newest label. With tWidth 100 and I = 12 that is 1330, so
        ' both boxes grow past the form's inner width (Width - 16) and can scroll while staying
        ' aligned.
        If (30 + ((I + 1) * tWidth)) > InnerWidth Then
            Me.PictureBox1.Width = 30 + ((I + 1) * tWidth)
            Me.PictureBox2.Width = 30 + ((I + 1) * tWidth)
            cWidth = 30 + ((I + 1) * tWidth)
        Else 'form's length
            ' The dates still fit, so the boxes keep their current width and only cWidth is set to
            ' the inner width.
            cWidth = Me.Width - 16
        End If

        ' Color6 replaces the white set in xTimeline at the moment the label first becomes
        ' visible.
        Me.MyLabel(I).ForeColor = Color6
        Me.MyLabel(I).Visible = True

    End Sub

    ''' <summary>
    ''' Applies the current Color6 to the labels that have rows (indices 0 to Count - 1). Hidden
    ''' pool labels keep their old colour until xSet shows them.
    ''' </summary>
    Public Sub xDateColor()
        Dim I As Integer

        'change color
        For I = 0 To Me.ListView1.Items.Count - 1
            Me.MyLabel(I).ForeColor = Color6
        Next I
    End Sub

    Private Sub TimelineAddDateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimelineAddDateToolStripMenuItem.Click
        xCreate()
        xSet()
    End Sub

    ''' <summary>
    ''' Same add sequence as the menu item; ListView1 takes focus first.
    ''' </summary>
    Private Sub ToolButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolButton2.Click
        Me.ListView1.Focus()
        xCreate()
        xSet()
    End Sub

    ''' <summary>
    ''' Removes only the last date and hides its label, keeping the label in the pool for the next
    ''' add. With set007 "1" no confirmation is asked.
    ''' </summary>
    Private Sub TimelineDeleteDateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimelineDeleteDateToolStripMenuItem.Click
        Dim Bool1 As Boolean = False
        Dim C As Integer

        ' With no date there is nothing to delete.
        If ListView1.Items.Count = 0 Then Exit Sub
        If set007 <> "1" Then
            If MessageBox.Show("Are you sure you want to delete the last date?", "Confirm Closing", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub Else Bool1 = True
        Else
            Bool1 = True
        End If

        If Bool1 Then
            ' C is the last index before removal, so after RemoveAt it equals the remaining count.
            ' 30 + C * tWidth is then the span the remaining labels need. Example: 13 rows with
            ' tWidth 100 gives C 12 and a width of 1230.
            C = ListView1.Items.Count - 1
            ListView1.Items.RemoveAt(C)
            MyLabel(C).Visible = False

            'Decide whether to shrink the pictureboxes and timeline
            Dim InnerWidth As Integer = Me.Width - 16
            If (30 + (C * tWidth)) > InnerWidth Then 'shrink if possible
                Me.PictureBox1.Width = 30 + (C * tWidth)
                Me.PictureBox2.Width = 30 + (C * tWidth)
            Else 'stop at original size
                Me.PictureBox1.Width = Me.Width - 16
                Me.PictureBox2.Width = Me.Width - 16
            End If
            ' cWidth follows the box width that was just chosen, whichever branch ran.
            cWidth = Me.PictureBox1.Width
        End If

    End Sub

    Private Sub TimelineDelAllDateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimelineDelAllDateToolStripMenuItem.Click
        Dim Bool1 As Boolean = False

        ' Same confirmation rule as the single delete: set007 "1" skips the question.
        If set007 <> "1" Then
            If MessageBox.Show("Are you sure you want to delete all dates?", "Confirm Closing", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub Else Bool1 = True
        Else
            Bool1 = True
        End If

        If Bool1 Then
            DelAllTimeLabels()
        End If

    End Sub

    ''' <summary>
    ''' Empties ListView1, hides every pool label instead of disposing it, and returns both boxes
    ''' and cWidth to the form's inner width. Any exception, such as MyLabel not yet built, only
    ''' shows a general message.
    ''' </summary>
    Public Sub DelAllTimeLabels()
        Dim I As Integer
        Try
            'delete all labels
            ListView1.Items.Clear()

            For I = 0 To tNum - 1 'All labels become invisible
                MyLabel(I).Visible = False
            Next I

            'Resize picturebox to normal size
            Me.PictureBox1.Width = Me.Width - 16
            Me.PictureBox2.Width = Me.Width - 16
            cWidth = Me.Width - 16

        Catch ex As Exception
            MsgBox("An error has occured.")
        End Try

    End Sub

    ''' <summary>
    ''' Form2 opens only when Form2Box1 is not "1". A saved Left/Top is used when both boxes hold
    ''' text. Otherwise Form2 goes 10 px outside the left or right edge of this form, top-aligned,
    ''' depending on mMediaLeft.
    ''' </summary>
    Private Sub MediaOpenToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MediaOpenToolStripMenuItem.Click
        '--to open, check if form 2 exists
        If Me.Form2Box1.Text <> "1" Then
            Form2.Show()
            'retrieve position
            If Me.Form2LBox1.Text = "" Or Me.Form2TBox1.Text = "" Then
                If mMediaLeft Then
                    Form2.Left = Me.Left - Form2.Width - 10
                    Form2.Top = Me.Top
                Else
                    Form2.Left = Me.Left + Me.Width + 10
                    Form2.Top = Me.Top
                End If

            Else
                Form2.Left = CInt(Me.Form2LBox1.Text)
                Form2.Top = CInt(Me.Form2TBox1.Text)
            End If
        End If
    End Sub

    ''' <summary>
    ''' An open Form2 moves at once. In every case mMediaLeft is stored for the next open, and the
    ''' check mark moves to this item.
    ''' </summary>
    Private Sub MediaMoveLeftToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MediaMoveLeftToolStripMenuItem.Click
        If Me.Form2Box1.Text = "1" Then
            Form2.Left = Me.Left - Form2.Width - 10
            Form2.Top = Me.Top
        End If
        mMediaLeft = True
        Me.MediaMoveLeftToolStripMenuItem.Image = My.Resources.Checkmark16
        Me.MediaMoveRightToolStripMenuItem.Image = Nothing
    End Sub

    ''' <summary>
    ''' Mirror of the left option: 10 px past this form's right edge, with mMediaLeft False.
    ''' </summary>
    Private Sub MediaMoveRightToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MediaMoveRightToolStripMenuItem.Click
        If Me.Form2Box1.Text = "1" Then
            Form2.Left = Me.Left + Me.Width + 10
            Form2.Top = Me.Top
        End If
        mMediaLeft = False
        Me.MediaMoveLeftToolStripMenuItem.Image = Nothing
        Me.MediaMoveRightToolStripMenuItem.Image = My.Resources.Checkmark16
    End Sub

    ''' <summary>
    ''' Only records mMediaWin and moves the check mark between the two options.
    ''' </summary>
    Private Sub MediaAlongToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MediaAlongToolStripMenuItem.Click
        Me.MediaAlongToolStripMenuItem.Image = My.Resources.Checkmark16
        Me.MediaNotAlongToolStripMenuItem.Image = Nothing
        mMediaWin = True
    End Sub

    Private Sub MediaNotAlongToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MediaNotAlongToolStripMenuItem.Click
        Me.MediaAlongToolStripMenuItem.Image = Nothing
        Me.MediaNotAlongToolStripMenuItem.Image = My.Resources.Checkmark16
        mMediaWin = False
    End Sub

    ''' <summary>
    ''' Fits Source inside SizeW x SizeH and keeps its aspect ratio by scaling against the tighter
    ''' side. Example: a 400x200 source into 100x100 gives 4 &gt; 2, so W = 0.25, H = 50 and the
    ''' result is 100x50. Equal ratios fill the box exactly. Double values are rounded when stored
    ''' in the Integer rectangle sizes.
    ''' </summary>
    Private Function Rescale(ByVal Source As Image, ByVal SizeW As Integer, ByVal SizeH As Integer) As Image
        If IsNothing(Source) Then
            Throw New NullReferenceException("Error: Source not defined...")
        End If

        Dim Bmp As Bitmap
        Dim Graph As Graphics
        Dim R As Rectangle
        Dim H, W As Double

        If Source.Size.Width / SizeW > Source.Size.Height / SizeH Then 'trim
            W = SizeW / Source.Size.Width  'Compare to Width - if was 4, now 6, divide the 6 by 4, get 1.5
            H = Source.Size.Height * W
            R.Width = SizeW
            R.Height = H
        ElseIf Source.Size.Width / SizeW < Source.Size.Height / SizeH Then
            H = SizeH / Source.Size.Height
            W = Source.Size.Width * H
            R.Width = W
            R.Height = SizeH
        Else
            R.Width = SizeW
            R.Height = SizeH
        End If

        Bmp = New Bitmap(R.Width, R.Height)
        Graph = Graphics.FromImage(Bmp)
        Graph.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
        Graph.InterpolationMode = Drawing2D.InterpolationMode.NearestNeighbor 'less jagged
        Graph.DrawImage(Source, R)

        Return Bmp

    End Function

    ''' <summary>
    ''' Value1 and Value2 are the width and height of each corner arc's ellipse, and Value3 and
    ''' Value4 the width and height of the rounded shape. With Value3 100 and Value1 20 the right
    ''' arcs start at x = 81. Pixels outside the path stay transparent in the new bitmap.
    ''' </summary>
    Public Function xRoundRect(ByVal Source As Image, ByVal Value1 As Integer, ByVal Value2 As Integer, ByVal Value3 As Integer, ByVal Value4 As Integer) As Image
        'Source, rx = Width, ry = Height
        If IsNothing(Source) Then
            Throw New NullReferenceException("Error: Source not defined...")
        End If
        Dim Bmp As New Bitmap(Source.Width, Source.Height)
        Dim Graph As Graphics = Graphics.FromImage(Bmp)
        'Rounded rect
        Dim GPath As New GraphicsPath
        Dim Region As Region
        GPath.StartFigure()
        GPath.AddArc(New Rectangle(0, 0, Value1, Value2), 180, 90)
        GPath.AddArc(New Rectangle(Value3 - (Value1 - 1), 0, Value1, Value2), -90, 90)
        GPath.AddArc(New Rectangle(Value3 - (Value1 - 1), Value4 - (Value2 - 1), Value1, Value2), 0, 90)
        GPath.AddArc(New Rectangle(0, Value4 - (Value2 - 2), Value1, Value2), 90, 90)
        GPath.CloseFigure()
        Region = New Region(GPath)
        Graph.Clip = Region
        ' VisibleClipBounds is now the bounding box of the rounded region, so Source is stretched
        ' to that box and then cut to the corners.
        Graph.DrawImage(Source, Graph.VisibleClipBounds)
        Graph.Dispose()
        Region.Dispose()
        GPath.Dispose()
        Return Bmp
    End Function

    ''' <summary>
    ''' The result is 2 * Border smaller each way, with the whole image scaled into it. For a
    ''' 200x100 source with Border 10 this gives 180x80. A Border of half the width or height or
    ''' more leaves no positive size, and the Bitmap constructor throws.
    ''' </summary>
    Private Function PictShrink(ByVal Source As Image, ByVal Border As Integer) As Image
        If IsNothing(Source) Then
            Throw New NullReferenceException("Error: Source not defined...")
        End If

        Dim W, H As Integer 'new width and height
        W = Source.Width - (Border * 2)
        H = Source.Height - (Border * 2)

        Dim Bmp As New Bitmap(W, H)
        Dim Graph As Graphics = Graphics.FromImage(Bmp)

        Graph.DrawImage(Source, 0, 0, W, H)

        Return Bmp
    End Function

    ''' <summary>
    ''' Fills the whole enlarged bitmap with a gradient from Color1 at the centre to Color2 at the
    ''' four corners. Source is then drawn over the middle, so the gradient shows only in the
    ''' Border-wide ring.
    ''' </summary>
    Private Function RectFrame(ByVal Source As Image, ByVal Border As Integer, ByVal Color1 As Color, ByVal Color2 As Color) As Image

        If IsNothing(Source) Then
            Throw New NullReferenceException("Error: Source not defined...")
        End If

        Dim Bmp2 As Bitmap
        Dim Graph As Graphics
        Dim Path As GraphicsPath
        Dim Rec As Rectangle
        Dim Brush As PathGradientBrush

        ' The output grows by Border on every side. A 100x80 source with Border 5 gives 110x90.
        Bmp2 = New Bitmap(Source.Width + Border * 2, Source.Height + Border * 2)
        Rec = New Rectangle(Border, Border, Source.Width, Source.Height)
        Graph = Graphics.FromImage(Bmp2)
        Path = New GraphicsPath
        Path.AddRectangle(Graph.VisibleClipBounds)
        Brush = New PathGradientBrush(Path)
        Brush.CenterColor = Color1
        ' A rectangle path has four points, so four surround colours give each corner Color2.
        Brush.SurroundColors = New Color() {Color2, Color2, Color2, Color2}
        Graph.FillRectangle(Brush, Graph.VisibleClipBounds)
        Graph.DrawImage(Source, Rec)
        Brush.Dispose()
        Path.Dispose()
        Graph.Dispose()

        Return Bmp2

    End Function

    ''' <summary>
    ''' Works like RectFrame, except Source is stretched to w x h instead of keeping its own size.
    ''' Example: w 150, h 100, Border 4 gives a 158x108 result with the image at (4, 4).
    ''' </summary>
    Private Function RectFrame2(ByVal Source As Image, ByVal w As Integer, ByVal h As Integer, ByVal Border As Integer, ByVal Color1 As Color, ByVal Color2 As Color) As Image

        If IsNothing(Source) Then
            Throw New NullReferenceException("Error: Source not defined...")
        End If

        Dim Bmp2 As Bitmap
        Dim Graph As Graphics
        Dim Path As GraphicsPath
        Dim Rec As Rectangle
        Dim Brush As PathGradientBrush

        Bmp2 = New Bitmap(w + Border * 2, h + Border * 2)
        Rec = New Rectangle(Border, Border, w, h)
        Graph = Graphics.FromImage(Bmp2)
        Path = New GraphicsPath
        Path.AddRectangle(Graph.VisibleClipBounds)
        Brush = New PathGradientBrush(Path)
        Brush.CenterColor = Color1
        Brush.SurroundColors = New Color() {Color2, Color2, Color2, Color2}
        Graph.FillRectangle(Brush, Graph.VisibleClipBounds)
        Graph.DrawImage(Source, Rec)

        Return Bmp2

    End Function


    ''' <summary>
    ''' Gives a plain Color1 frame: the enlarged bitmap is cleared to Color1 and Source is drawn
    ''' unscaled, Border px in from each edge. Example: 100x80 with Border 3 gives 106x86.
    ''' </summary>
    Private Function RectFrame3(ByVal Source As Image, ByVal Border As Integer, ByVal Color1 As Color) As Image

        If IsNothing(Source) Then
            Throw New NullReferenceException("Error: Source not defined...")
        End If

        Dim Bmp2 As Bitmap
        Dim Graph As Graphics
        Dim Rec As Rectangle


        Bmp2 = New Bitmap(Source.Width + Border * 2, Source.Height + Border * 2)
        Rec = New Rectangle(Border, Border, Source.Width, Source.Height)
        Graph = Graphics.FromImage(Bmp2)
        Graph.Clear(Color1)
        Graph.DrawImage(Source, Rec)

        Return Bmp2

    End Function

    ''' <summary>
    ''' The menu item and ToolButton5_Click both hand off to OpenPict.
    ''' </summary>
    Private Sub PictureOpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureOpenToolStripMenuItem.Click
        OpenPict()
    End Sub

    Private Sub ToolButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        OpenPict()
    End Sub

End Class
