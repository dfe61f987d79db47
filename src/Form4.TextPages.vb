' Two pages of settings for the text items that Form1 owns, plus tab switching. Page 3 edits the
' selected label whose index sits in IndexBoxC1, and page 4 edits the selected rich-text item
' whose index sits in IndexBoxD1. Geometry edits go straight to Form1 methods and are then
' mirrored into that item's row in ListView3 or ListView4. Every style edit on page 3 funnels into
' xLabelChange, which rebuilds the font and rewrites the row, and every style edit on page 4
' funnels into xRTFChange. Most handlers wrap their parsing and calls in a Try with an empty
' Catch, so a half-typed or non-numeric value leaves the item as it was.
Option Strict On
Option Explicit On


Imports System.Drawing.Drawing2D
Imports System.Media
Imports System
Imports System.Drawing
Imports System.Windows.Forms



Partial Public Class Form4
    Inherits System.Windows.Forms.Form

#Region "Page3 | Line Label Settings"


    ''' <summary>
    ''' Expects IndexBoxC1 to hold the selected label's index; with no label selected it does
    ''' nothing.
    ''' </summary>
    Private Sub BringButtonC1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BringButtonC1.Click
        If IndexBoxC1.Text = "" Then Exit Sub
        Dim i As Integer = CInt(IndexBoxC1.Text)
        ' The row index from IndexBoxC1 is handed to Form1, which does the reordering. This page
        ' never changes the index itself.
        Form1.lBring2Front(i)
    End Sub

    ''' <summary>
    ''' Only Enter commits. Both size boxes are read here, so width and height are applied together;
    ''' for example, W 120 and H 40 on index 2 resize label 2 to 120 by 40 and write "120" and "40"
    ''' into row 2.
    ''' </summary>
    Private Sub HBoxC1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles HBoxC1.KeyDown

        If e.KeyCode = Keys.Enter Then
            Try
                Dim i, wp, hp As Integer

                ' A non-numeric box throws before Form1 is called, so nothing changes. Because the
                ' row is written only after LabelFieldResize returns, an index with no matching
                ' ListView3 row still resizes the label but leaves the list unchanged.
                i = CInt(IndexBoxC1.Text)
                wp = CInt(WBoxC1.Text)

                hp = CInt(HBoxC1.Text)
                Form1.LabelFieldResize(i, wp, hp)
                ' In a ListViewItem, SubItems(0) is the item's own text, so this row keeps the
                ' width in its first column and the height in its second.
                Form1.ListView3.Items(i).SubItems(0).Text = CStr(wp)
                Form1.ListView3.Items(i).SubItems(1).Text = CStr(hp)


            Catch ex As Exception

            End Try

        End If

    End Sub

    ''' <summary>
    ''' X and Y commit the same way: Enter in either box reads both boxes. The new position goes
    ''' through Form1.xTextLabel_MouseMove and is then recorded in columns 2 and 3 of the row.
    ''' </summary>
    Private Sub XBoxC1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles XBoxC1.KeyDown
        If e.KeyCode = Keys.Enter Then
            Try
                Dim i, xp, yp As Integer

                i = CInt(IndexBoxC1.Text)
                xp = CInt(XBoxC1.Text)
                yp = CInt(YBoxC1.Text)
                Form1.xTextLabel_MouseMove(i, xp, yp)
                Form1.ListView3.Items(i).SubItems(2).Text = CStr(xp)
                Form1.ListView3.Items(i).SubItems(3).Text = CStr(yp)
            Catch ex As Exception

            End Try
        End If

    End Sub
    ''' <summary>
    ''' Identical to the X handler, so pressing Enter in either coordinate box applies the full (x,
    ''' y) pair.
    ''' </summary>
    Private Sub YBoxC1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles YBoxC1.KeyDown

        If e.KeyCode = Keys.Enter Then
            Try
                Dim i, xp, yp As Integer

                i = CInt(IndexBoxC1.Text)
                xp = CInt(XBoxC1.Text)
                yp = CInt(YBoxC1.Text)
                Form1.xTextLabel_MouseMove(i, xp, yp)
                Form1.ListView3.Items(i).SubItems(2).Text = CStr(xp)
                Form1.ListView3.Items(i).SubItems(3).Text = CStr(yp)
            Catch ex As Exception

            End Try
        End If

    End Sub


    ''' <summary>
    ''' The dialog opens on ColorButton4b's current color. On OK, both swatches and RGBBoxC4 take
    ''' the new color, for example "255,128,0". The order matters because xLabelChange reads
    ''' ColorButton4b.BackColor and copies RGBBoxC4 into the row. Cancel changes nothing.
    ''' </summary>
    Private Sub ColorButton4a_Click(sender As Object, e As EventArgs) Handles ColorButton4a.Click
        Dim myDialog As New ColorDialog
        myDialog.Color = ColorButton4b.BackColor
        If myDialog.ShowDialog() = DialogResult.OK Then
            ColorButton4a.BackColor = myDialog.Color
            ColorButton4b.BackColor = myDialog.Color
            RGBBoxC4.Text = myDialog.Color.R.ToString + "," + myDialog.Color.G.ToString + "," + myDialog.Color.B.ToString
            Call xLabelChange()
        End If


    End Sub

    ''' <summary>
    ''' Choosing the combo's first entry leaves TSizeBox1 and the label untouched. Any other size is
    ''' copied into TSizeBox1, which is the only place xLabelChange reads the size from.
    ''' </summary>
    Private Sub ComboBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox2.SelectedIndexChanged
        If Me.ComboBox2.SelectedIndex = 0 Then Exit Sub
        TSizeBox1.Text = Me.ComboBox2.Text
        Call xLabelChange()
    End Sub


    ''' <summary>
    ''' Typed sizes arrive here on every keystroke. For example, typing "12" applies size 1 and then
    ''' size 12. Text that is not a number is rejected later, inside xLabelChange.
    ''' </summary>
    Private Sub ComboBox2_TextChanged(sender As Object, e As EventArgs) Handles ComboBox2.TextChanged
        If Me.ComboBox2.SelectedIndex = 0 Then Exit Sub
        TSizeBox1.Text = Me.ComboBox2.Text
        Call xLabelChange()
    End Sub


    ''' <summary>
    ''' The font family, the four style boxes and the label text all apply at once by rebuilding the
    ''' whole label through xLabelChange.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        Call xLabelChange()
    End Sub

    Private Sub CheckBoxB1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxB1.CheckedChanged
        Call xLabelChange()
    End Sub
    Private Sub CheckBoxI1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxI1.CheckedChanged
        Call xLabelChange()
    End Sub
    Private Sub CheckBoxU1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxU1.CheckedChanged
        Call xLabelChange()
    End Sub
    Private Sub CheckBoxS1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxS1.CheckedChanged
        Call xLabelChange()
    End Sub

    ''' <summary>
    ''' Each keystroke in the label text pushes the new text to Form1 and into column 11 of the row.
    ''' </summary>
    Private Sub TextBoxC1_TextChanged(sender As Object, e As EventArgs) Handles TextBoxC1.TextChanged
        Call xLabelChange()
    End Sub


    ''' <summary>
    ''' Builds the Font1 field from the size, family and style boxes. It then hands that font,
    ''' TextBoxC1's text and ColorButton4b's color to Form1.TextLabelChange and rewrites columns 4
    ''' to 11 of the ListView3 row. With no label selected it returns before doing anything.
    ''' </summary>
    Public Sub xLabelChange()
        If Me.IndexBoxC1.Text = "" Then Exit Sub
        Dim TSizeStr As String = TSizeBox1.Text
        Dim TSize As Integer
        ' An empty or "0" size falls back to 10 points, so the font is never built with a zero
        ' size. A size that is no number, as while one is typed into the combo, applies nothing.
        If TSizeStr = "" Or TSizeStr = "0" Then
            TSize = 10
        Else
            Try
                ' CInt also accepts decimal text and rounds it, so "12.7" gives 13. Font requires
                ' a size above zero, and only an empty box and "0" are remapped above.
                TSize = CInt(TSizeStr)
            Catch ex As Exception
                Exit Sub
            End Try
        End If

        ' When the first family entry is selected, the font is built with Microsoft Sans Serif.
        ' The chain maps each of the sixteen checkbox combinations to the OR of the checked
        ' styles. For example, Bold and Underline checked give Bold Or Underline (1 + 4 = 5), and
        ' no boxes checked gives Regular.
        If Me.ComboBox1.SelectedIndex = 0 Then
            If Me.CheckBoxB1.Checked And Me.CheckBoxI1.Checked And Me.CheckBoxU1.Checked And Me.CheckBoxS1.Checked Then
                Font1 = New Font("Microsoft Sans Serif", TSize, FontStyle.Bold Or FontStyle.Italic Or FontStyle.Underline Or FontStyle.Strikeout)
            ElseIf Me.CheckBoxB1.Checked And Me.CheckBoxI1.Checked And Me.CheckBoxU1.Checked And Not Me.CheckBoxS1.Checked Then
                Font1 = New Font("Microsoft Sans Serif", TSize, FontStyle.Bold Or FontStyle.Italic Or FontStyle.Underline)
            ElseIf Me.CheckBoxB1.Checked And Me.CheckBoxI1.Checked And Not Me.CheckBoxU1.Checked And Me.CheckBoxS1.Checked Then
                Font1 = New Font("Microsoft Sans Serif", TSize, FontStyle.Bold Or FontStyle.Italic Or FontStyle.Strikeout)
            ElseIf Me.CheckBoxB1.Checked And Me.CheckBoxI1.Checked And Not Me.CheckBoxU1.Checked And Not Me.CheckBoxS1.Checked Then
                Font1 = New Font("Microsoft Sans Serif", TSize, FontStyle.Bold Or FontStyle.Italic)
            ElseIf Me.CheckBoxB1.Checked And Not Me.CheckBoxI1.Checked And Me.CheckBoxU1.Checked And Me.CheckBoxS1.Checked Then
                Font1 = New Font("Microsoft Sans Serif", TSize, FontStyle.Bold Or FontStyle.Underline Or FontStyle.Strikeout)
            ElseIf Me.CheckBoxB1.Checked And Not Me.CheckBoxI1.Checked And Me.CheckBoxU1.Checked And Not Me.CheckBoxS1.Checked Then
                Font1 = New Font("Microsoft Sans Serif", TSize, FontStyle.Bold Or FontStyle.Underline)
            ElseIf Me.CheckBoxB1.Checked And Not Me.CheckBoxI1.Checked And Not Me.CheckBoxU1.Checked And Me.CheckBoxS1.Checked Then
                Font1 = New Font("Microsoft Sans Serif", TSize, FontStyle.Bold Or FontStyle.Strikeout)
            ElseIf Me.CheckBoxB1.Checked And Not Me.CheckBoxI1.Checked And Not Me.CheckBoxU1.Checked And Not Me.CheckBoxS1.Checked Then
                Font1 = New Font("Microsoft Sans Serif", TSize, FontStyle.Bold)
            ElseIf Not Me.CheckBoxB1.Checked And Me.CheckBoxI1.Checked And Me.CheckBoxU1.Checked And Me.CheckBoxS1.Checked Then
                Font1 = New Font("Microsoft Sans Serif", TSize, FontStyle.Italic Or FontStyle.Underline Or FontStyle.Strikeout)
            ElseIf Not Me.CheckBoxB1.Checked And Me.CheckBoxI1.Checked And Me.CheckBoxU1.Checked And Not Me.CheckBoxS1.Checked Then
                Font1 = New Font("Microsoft Sans Serif", TSize, FontStyle.Italic Or FontStyle.Underline)
            ElseIf Not Me.CheckBoxB1.Checked And Me.CheckBoxI1.Checked And Not Me.CheckBoxU1.Checked And Me.CheckBoxS1.Checked Then
                Font1 = New Font("Microsoft Sans Serif", TSize, FontStyle.Italic Or FontStyle.Strikeout)
            ElseIf Not Me.CheckBoxB1.Checked And Me.CheckBoxI1.Checked And Not Me.CheckBoxU1.Checked And Not Me.CheckBoxS1.Checked Then
                Font1 = New Font("Microsoft Sans Serif", TSize, FontStyle.Italic)
            ElseIf Not Me.CheckBoxB1.Checked And Not Me.CheckBoxI1.Checked And Me.CheckBoxU1.Checked And Me.CheckBoxS1.Checked Then
                Font1 = New Font("Microsoft Sans Serif", TSize, FontStyle.Underline Or FontStyle.Strikeout)
            ElseIf Not Me.CheckBoxB1.Checked And Not Me.CheckBoxI1.Checked And Me.CheckBoxU1.Checked And Not Me.CheckBoxS1.Checked Then
                Font1 = New Font("Microsoft Sans Serif", TSize, FontStyle.Underline)
            ElseIf Not Me.CheckBoxB1.Checked And Not Me.CheckBoxI1.Checked And Not Me.CheckBoxU1.Checked And Me.CheckBoxS1.Checked Then
                Font1 = New Font("Microsoft Sans Serif", TSize, FontStyle.Strikeout)
            ElseIf Not Me.CheckBoxB1.Checked And Not Me.CheckBoxI1.Checked And Not Me.CheckBoxU1.Checked And Not Me.CheckBoxS1.Checked Then
                Font1 = New Font("Microsoft Sans Serif", TSize, FontStyle.Regular)
            Else
                Font1 = New Font("Microsoft Sans Serif", TSize, FontStyle.Regular)
            End If
        Else
            ' Same sixteen-way mapping, but the family is whatever text ComboBox1 shows. Font
            ' construction sits outside the Try below.
            If Me.CheckBoxB1.Checked And Me.CheckBoxI1.Checked And Me.CheckBoxU1.Checked And Me.CheckBoxS1.Checked Then
                Font1 = New Font(Me.ComboBox1.Text, TSize, FontStyle.Bold Or FontStyle.Italic Or FontStyle.Underline Or FontStyle.Strikeout)
            ElseIf Me.CheckBoxB1.Checked And Me.CheckBoxI1.Checked And Me.CheckBoxU1.Checked And Not Me.CheckBoxS1.Checked Then
                Font1 = New Font(Me.ComboBox1.Text, TSize, FontStyle.Bold Or FontStyle.Italic Or FontStyle.Underline)
            ElseIf Me.CheckBoxB1.Checked And Me.CheckBoxI1.Checked And Not Me.CheckBoxU1.Checked And Me.CheckBoxS1.Checked Then
                Font1 = New Font(Me.ComboBox1.Text, TSize, FontStyle.Bold Or FontStyle.Italic Or FontStyle.Strikeout)
            ElseIf Me.CheckBoxB1.Checked And Me.CheckBoxI1.Checked And Not Me.CheckBoxU1.Checked And Not Me.CheckBoxS1.Checked Then
                Font1 = New Font(Me.ComboBox1.Text, TSize, FontStyle.Bold Or FontStyle.Italic)
            ElseIf Me.CheckBoxB1.Checked And Not Me.CheckBoxI1.Checked And Me.CheckBoxU1.Checked And Me.CheckBoxS1.Checked Then
                Font1 = New Font(Me.ComboBox1.Text, TSize, FontStyle.Bold Or FontStyle.Underline Or FontStyle.Strikeout)
            ElseIf Me.CheckBoxB1.Checked And Not Me.CheckBoxI1.Checked And Me.CheckBoxU1.Checked And Not Me.CheckBoxS1.Checked Then
                Font1 = New Font(Me.ComboBox1.Text, TSize, FontStyle.Bold Or FontStyle.Underline)
            ElseIf Me.CheckBoxB1.Checked And Not Me.CheckBoxI1.Checked And Not Me.CheckBoxU1.Checked And Me.CheckBoxS1.Checked Then
                Font1 = New Font(Me.ComboBox1.Text, TSize, FontStyle.Bold Or FontStyle.Strikeout)
            ElseIf Me.CheckBoxB1.Checked And Not Me.CheckBoxI1.Checked And Not Me.CheckBoxU1.Checked And Not Me.CheckBoxS1.Checked Then
                Font1 = New Font(Me.ComboBox1.Text, TSize, FontStyle.Bold)
            ElseIf Not Me.CheckBoxB1.Checked And Me.CheckBoxI1.Checked And Me.CheckBoxU1.Checked And Me.CheckBoxS1.Checked Then
                Font1 = New Font(Me.ComboBox1.Text, TSize, FontStyle.Italic Or FontStyle.Underline Or FontStyle.Strikeout)
            ElseIf Not Me.CheckBoxB1.Checked And Me.CheckBoxI1.Checked And Me.CheckBoxU1.Checked And Not Me.CheckBoxS1.Checked Then
                Font1 = New Font(Me.ComboBox1.Text, TSize, FontStyle.Italic Or FontStyle.Underline)
            ElseIf Not Me.CheckBoxB1.Checked And Me.CheckBoxI1.Checked And Not Me.CheckBoxU1.Checked And Me.CheckBoxS1.Checked Then
                Font1 = New Font(Me.ComboBox1.Text, TSize, FontStyle.Italic Or FontStyle.Strikeout)
            ElseIf Not Me.CheckBoxB1.Checked And Me.CheckBoxI1.Checked And Not Me.CheckBoxU1.Checked And Not Me.CheckBoxS1.Checked Then
                Font1 = New Font(Me.ComboBox1.Text, TSize, FontStyle.Italic)
            ElseIf Not Me.CheckBoxB1.Checked And Not Me.CheckBoxI1.Checked And Me.CheckBoxU1.Checked And Me.CheckBoxS1.Checked Then
                Font1 = New Font(Me.ComboBox1.Text, TSize, FontStyle.Underline Or FontStyle.Strikeout)
            ElseIf Not Me.CheckBoxB1.Checked And Not Me.CheckBoxI1.Checked And Me.CheckBoxU1.Checked And Not Me.CheckBoxS1.Checked Then
                Font1 = New Font(Me.ComboBox1.Text, TSize, FontStyle.Underline)
            ElseIf Not Me.CheckBoxB1.Checked And Not Me.CheckBoxI1.Checked And Not Me.CheckBoxU1.Checked And Me.CheckBoxS1.Checked Then
                Font1 = New Font(Me.ComboBox1.Text, TSize, FontStyle.Strikeout)
            ElseIf Not Me.CheckBoxB1.Checked And Not Me.CheckBoxI1.Checked And Not Me.CheckBoxU1.Checked And Not Me.CheckBoxS1.Checked Then
                Font1 = New Font(Me.ComboBox1.Text, TSize, FontStyle.Regular)
            Else
                Font1 = New Font(Me.ComboBox1.Text, TSize, FontStyle.Regular)
            End If
        End If

        ' Everything from here is guarded together. A bad index or a missing row stops the
        ' remaining column writes, and only the writes already made stay.
        Try
            Dim i As Integer = CInt(Me.IndexBoxC1.Text)
            ' Form1 receives the freshly built Font1 together with the text and color, so any
            ' change to size, family, style, text or color is always sent as one complete update.
            Form1.TextLabelChange(i, Font1, Me.TextBoxC1.Text, Me.ColorButton4b.BackColor)
            ' Column 4 records the default family as "0" rather than a name, both when the first
            ' entry is selected and when the combo is empty.
            If Me.ComboBox1.SelectedIndex = 0 Or Me.ComboBox1.Text = "" Then
                Form1.ListView3.Items(i).SubItems(4).Text = "0"
            Else
                Form1.ListView3.Items(i).SubItems(4).Text = Me.ComboBox1.Text
            End If
            ' Column 5 stores the "R,G,B" text set by the color dialog, not the Color value
            ' itself.
            Form1.ListView3.Items(i).SubItems(5).Text = Me.RGBBoxC4.Text
            ' Column 6 records an empty size as "10", matching the font fallback. A box holding
            ' "0" is written as "0", even though the font was built at 10.
            If Me.TSizeBox1.Text = "" Then
                Form1.ListView3.Items(i).SubItems(6).Text = "10"
            Else
                Form1.ListView3.Items(i).SubItems(6).Text = Me.TSizeBox1.Text
            End If

            ' Columns 7 to 10 hold "1" or "0" for bold, italic, underline and strikeout, in that
            ' order.
            If Me.CheckBoxB1.Checked = True Then
                Form1.ListView3.Items(i).SubItems(7).Text = "1"
            Else
                Form1.ListView3.Items(i).SubItems(7).Text = "0"
            End If
            If Me.CheckBoxI1.Checked = True Then
                Form1.ListView3.Items(i).SubItems(8).Text = "1"
            Else
                Form1.ListView3.Items(i).SubItems(8).Text = "0"
            End If
            If Me.CheckBoxU1.Checked = True Then
                Form1.ListView3.Items(i).SubItems(9).Text = "1"
            Else
                Form1.ListView3.Items(i).SubItems(9).Text = "0"
            End If
            If Me.CheckBoxS1.Checked = True Then
                Form1.ListView3.Items(i).SubItems(10).Text = "1"
            Else
                Form1.ListView3.Items(i).SubItems(10).Text = "0"
            End If
            ' Column 11 holds the label's text.
            Form1.ListView3.Items(i).SubItems(11).Text = Me.TextBoxC1.Text

        Catch ex As Exception

        End Try



    End Sub
#End Region


#Region "Page4 | RText Settings"

    ''' <summary>
    ''' Expects IndexBoxD1 to hold the selected rich-text item's index; with none selected it does
    ''' nothing.
    ''' </summary>
    Private Sub BringButtonD1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BringButtonD1.Click
        ' With no rich-text item selected, it does nothing; otherwise Form1 reorders the item at
        ' this index.
        If IndexBoxD1.Text = "" Then Exit Sub
        Dim i As Integer = CInt(IndexBoxD1.Text)
        Form1.rBring2Front(i)
    End Sub


    ''' <summary>
    ''' Enter in either the width box or the height box reads both and resizes the rich-text item.
    ''' It then writes the width and height into columns 0 and 1 of the ListView4 row; a parse
    ''' failure changes nothing.
    ''' </summary>
    Private Sub WBoxD1_KeyDown(sender As Object, e As KeyEventArgs) Handles WBoxD1.KeyDown
        If e.KeyCode = Keys.Enter Then
            Try
                Dim i, wp, hp As Integer

                i = CInt(IndexBoxD1.Text)
                wp = CInt(WBoxD1.Text)

                hp = CInt(HBoxD1.Text)
                Form1.RichTextFieldResize(i, wp, hp)
                Form1.ListView4.Items(i).SubItems(0).Text = CStr(wp)
                Form1.ListView4.Items(i).SubItems(1).Text = CStr(hp)

            Catch ex As Exception

            End Try

        End If

    End Sub
    ''' <summary>
    ''' Same commit as the width box, so Enter in either box applies the full width and height pair.
    ''' </summary>
    Private Sub HBoxD1_KeyDown(sender As Object, e As KeyEventArgs) Handles HBoxD1.KeyDown
        If e.KeyCode = Keys.Enter Then
            Try
                Dim i, wp, hp As Integer

                i = CInt(IndexBoxD1.Text)
                wp = CInt(WBoxD1.Text)

                hp = CInt(HBoxD1.Text)
                Form1.RichTextFieldResize(i, wp, hp)
                Form1.ListView4.Items(i).SubItems(0).Text = CStr(wp)
                Form1.ListView4.Items(i).SubItems(1).Text = CStr(hp)

            Catch ex As Exception

            End Try

        End If

    End Sub

    ''' <summary>
    ''' Enter in either coordinate box moves the item through Form1.xMyRText_MouseMove. It then
    ''' records x and y in columns 2 and 3 of the ListView4 row.
    ''' </summary>
    Private Sub XBoxD1_KeyDown(sender As Object, e As KeyEventArgs) Handles XBoxD1.KeyDown
        If e.KeyCode = Keys.Enter Then
            Try
                Dim i, xp, yp As Integer

                i = CInt(IndexBoxD1.Text)
                xp = CInt(XBoxD1.Text)
                yp = CInt(YBoxD1.Text)
                Form1.xMyRText_MouseMove(i, xp, yp)
                Form1.ListView4.Items(i).SubItems(2).Text = CStr(xp)
                Form1.ListView4.Items(i).SubItems(3).Text = CStr(yp)
            Catch ex As Exception

            End Try
        End If

    End Sub
    ''' <summary>
    ''' Identical to the X handler for the rich-text item.
    ''' </summary>
    Private Sub YBoxD1_KeyDown(sender As Object, e As KeyEventArgs) Handles YBoxD1.KeyDown
        If e.KeyCode = Keys.Enter Then
            Try
                Dim i, xp, yp As Integer

                i = CInt(IndexBoxD1.Text)
                xp = CInt(XBoxD1.Text)
                yp = CInt(YBoxD1.Text)
                Form1.xMyRText_MouseMove(i, xp, yp)
                Form1.ListView4.Items(i).SubItems(2).Text = CStr(xp)
                Form1.ListView4.Items(i).SubItems(3).Text = CStr(yp)
            Catch ex As Exception

            End Try
        End If

    End Sub

    ''' <summary>
    ''' Choosing the first family entry applies nothing here. xRTFChange substitutes Microsoft Sans
    ''' Serif only when the combo text is empty.
    ''' </summary>
    Private Sub ComboBoxD1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxD1.SelectedIndexChanged
        If Me.ComboBoxD1.SelectedIndex = 0 Then Exit Sub
        Call xRTFChange()
    End Sub

    ''' <summary>
    ''' Copies the chosen size into TSizeBoxD1, which xRTFChange reads; the first entry is ignored.
    ''' </summary>
    Private Sub ComboBoxD2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxD2.SelectedIndexChanged
        If Me.ComboBoxD2.SelectedIndex = 0 Then Exit Sub
        TSizeBoxD1.Text = Me.ComboBoxD2.Text
        Call xRTFChange()
    End Sub

    ''' <summary>
    ''' Works like the page 3 color button. The dialog is seeded from ColorButton5b, which
    ''' xRTFChange then reads as the item color.
    ''' </summary>
    Private Sub ColorButton5a_Click(sender As Object, e As EventArgs) Handles ColorButton5a.Click
        Dim myDialog As New ColorDialog
        myDialog.Color = ColorButton5b.BackColor
        If myDialog.ShowDialog() = DialogResult.OK Then
            ColorButton5a.BackColor = myDialog.Color
            ColorButton5b.BackColor = myDialog.Color
            RGBBoxC5.Text = myDialog.Color.R.ToString + "," + myDialog.Color.G.ToString + "," + myDialog.Color.B.ToString
            Call xRTFChange()
        End If
    End Sub

    ''' <summary>
    ''' Each of the four style boxes reapplies the whole format through xRTFChange.
    ''' </summary>
    Private Sub CheckBoxB5_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxB5.CheckedChanged
        Call xRTFChange()
    End Sub
    Private Sub CheckBoxI5_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxI5.CheckedChanged
        Call xRTFChange()
    End Sub
    Private Sub CheckBoxU5_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxU5.CheckedChanged
        Call xRTFChange()
    End Sub
    Private Sub CheckBoxS5_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxS5.CheckedChanged
        Call xRTFChange()
    End Sub


    ''' <summary>
    ''' Unlike xLabelChange, this builds no Font object. It passes the family name, size, four style
    ''' flags and color separately to Form1.RichTextChange, and it does not write to ListView4. The
    ''' whole body is in one Try, so a non-numeric size or index cancels the update silently.
    ''' </summary>
    Public Sub xRTFChange()
        If Me.IndexBoxD1.Text = "" Then Exit Sub
        Try
            Dim FStr As String
            Dim FSize As Integer
            Dim fb, fi, fu, fs As Boolean
            Dim fc As Color

            ' An empty family box falls back to Microsoft Sans Serif.
            If Me.ComboBoxD1.Text = "" Then
                FStr = "Microsoft Sans Serif"
            Else
                FStr = Me.ComboBoxD1.Text
            End If

            Dim TSizeStr As String = TSizeBoxD1.Text

            ' An empty or "0" size falls back to 10, the same rule page 3 uses. Any other text
            ' must parse or the Catch abandons the update.
            If TSizeStr = "" Or TSizeStr = "0" Then
                FSize = 10
            Else
                FSize = CInt(TSizeStr)
            End If

            ' The four flags simply mirror the checkboxes in the order bold, italic, underline,
            ' strikeout, which is the order RichTextChange receives them.
            If Me.CheckBoxB5.Checked = True Then
                fb = True
            Else
                fb = False
            End If

            If Me.CheckBoxI5.Checked = True Then
                fi = True
            Else
                fi = False
            End If

            If Me.CheckBoxU5.Checked = True Then
                fu = True
            Else
                fu = False
            End If

            If Me.CheckBoxS5.Checked = True Then
                fs = True
            Else
                fs = False
            End If


            Dim Index As Integer = CInt(Me.IndexBoxD1.Text)
            fc = Me.ColorButton5b.BackColor

            ' Form1 applies every attribute in a single call, so any one change resends the full
            ' format.
            Form1.RichTextChange(Index, FSize, FStr, fb, fi, fu, fs, fc)
        Catch ex As Exception
        End Try


    End Sub
#End Region

    ''' <summary>
    ''' When a page is selected, Form1 nulls and then disables the other two tabs, leaving the
    ''' selected one alone. For example, selecting page 1 clears and disables tabs 0 and 2. Any
    ''' index other than 0, 1 or 2 does nothing.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged
        If TabControl1.SelectedIndex = 0 Then
            Form1.Tab1Null()
            Form1.Tab1Disabled()
            Form1.Tab2Null()
            Form1.Tab2Disabled()
        ElseIf TabControl1.SelectedIndex = 1 Then
            Form1.Tab0Null()
            Form1.Tab0Disabled()
            Form1.Tab2Null()
            Form1.Tab2Disabled()
        ElseIf TabControl1.SelectedIndex = 2 Then
            Form1.Tab0Null()
            Form1.Tab0Disabled()
            Form1.Tab1Null()
            Form1.Tab1Disabled()
        End If
    End Sub

End Class
