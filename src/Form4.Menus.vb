' Runs the Properties window's lifecycle and its edit commands. On load it fills two font combo
' boxes from the installed font families and sets Form1.Form4Box1 to "1". On close it sets that
' box to "0", writes the window's position and size back to Form1 as strings, and fades the window
' out. TimerO raises the opacity in steps, and the close handler turns it off before fading. The
' Cut, Copy, Paste, Select All, Undo and Redo menu items act on whichever control currently has
' focus.
Option Explicit On
Option Strict On
Option Infer Off
Imports System
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Math
Imports System.Drawing.Drawing2D
Imports System.Drawing.SystemIcons
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports System.Threading
Imports Microsoft.VisualBasic.FileIO
Imports Microsoft.Win32
Imports System.Drawing.Text

Partial Public Class Form4
    Inherits System.Windows.Forms.Form

    Private Sub Form4_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        QuitToolStripMenuItem.Enabled = False
        Me.Text = "Properties"
        ' Form1.Form4Box1 holds "1" while this window is open, and FormClosed sets it back to "0".
        Form1.Form4Box1.Text = "1"
        Dim fonts As InstalledFontCollection = New InstalledFontCollection()
        ' The families array stays in the fontfamilies field after the collection is disposed
        ' further down.
        fontfamilies = fonts.Families
        Dim family As FontFamily
        ' Index 0 is a placeholder, so installed fonts start at index 1. With three fonts
        ' installed the list has four items, and font i sits at index i + 1.
        ComboBox1.Items.Add("- Font -")
        For Each family In fontfamilies
            ComboBox1.Items.Add(family.Name)
        Next
        ComboBoxD1.Items.Add("- Font -")
        Dim family1 As FontFamily
        For Each family1 In fontfamilies
            ComboBoxD1.Items.Add(family1.Name)
        Next
        fonts.Dispose()
        ' Setting SelectedIndex to 0 needs at least one item in each combo box, or it throws
        ' ArgumentOutOfRangeException.
        ComboBox1.SelectedIndex = 0
        ComboBox2.SelectedIndex = 0
        ComboBoxD1.SelectedIndex = 0
        ComboBoxD2.SelectedIndex = 0
    End Sub

    Private Sub Form4_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Form1.Form4Box1.Text = "0"
        ' The left, top, width and height go back to Form1 as text, so any reader must parse them
        ' as integers.
        Form1.Form4LBox1.Text = CStr(Me.Left)
        Form1.Form4TBox1.Text = CStr(Me.Top)
        Form1.Form4WBox1.Text = CStr(Me.Width)
        Form1.Form4HBox1.Text = CStr(Me.Height)
        ' The timer is stopped first so a pending tick cannot raise the opacity while the fade
        ' below lowers it.
        TimerO.Enabled = False
        ' c runs 100, 90, ... 10, which gives ten steps of opacity from 1.0 down to 0.1. Refresh
        ' forces a repaint, because the Sleep calls block the UI thread.
        For c As Integer = 100 To 10 Step -10
            Opacity = c / (100)
            Me.Refresh()
            System.Threading.Thread.Sleep(5)
        Next
    End Sub
    Private Sub TimerO_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerO.Tick
        ' Each tick adds 0.25, so from zero the form is fully opaque after four ticks, and then
        ' the timer stops itself.
        Opacity = Opacity + 0.25
        If Opacity >= 1 Then TimerO.Enabled = False
    End Sub

    Private Sub CutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutToolStripMenuItem.Click
        ' RichTextBox and TextBox are separate types, so at most one of these two branches runs.
        ' Focus on any other control does nothing.
        If TypeOf Me.ActiveControl Is RichTextBox Then
            CType(Me.ActiveControl, RichTextBox).Cut()
        End If
        If TypeOf Me.ActiveControl Is TextBox Then
            CType(Me.ActiveControl, TextBox).Cut()
        End If
    End Sub
    Private Sub CopyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            CType(Me.ActiveControl, RichTextBox).Copy()
        End If
        If TypeOf Me.ActiveControl Is TextBox Then
            CType(Me.ActiveControl, TextBox).Copy()
        End If
    End Sub
    Private Sub PasteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            CType(Me.ActiveControl, RichTextBox).Paste()
        End If
        If TypeOf Me.ActiveControl Is TextBox Then
            CType(Me.ActiveControl, TextBox).Paste()
        End If
    End Sub
    Private Sub SelectAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            CType(Me.ActiveControl, RichTextBox).SelectAll()
        End If
        If TypeOf Me.ActiveControl Is TextBox Then
            CType(Me.ActiveControl, TextBox).SelectAll()
        End If
    End Sub
    Private Sub UndoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UndoToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            CType(Me.ActiveControl, RichTextBox).Undo()
        End If
        If TypeOf Me.ActiveControl Is TextBox Then
            CType(Me.ActiveControl, TextBox).Undo()
        End If
    End Sub

    ''' <summary>
    ''' These second menu variants act only on a RichTextBox; a focused TextBox is ignored.
    ''' </summary>
    Private Sub CutToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutToolStripMenuItem1.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            CType(Me.ActiveControl, RichTextBox).Cut()
        End If
    End Sub
    Private Sub CopyToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem1.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            CType(Me.ActiveControl, RichTextBox).Copy()
        End If
    End Sub
    Private Sub PasteToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem1.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            CType(Me.ActiveControl, RichTextBox).Paste()
        End If
    End Sub
    Private Sub SelectAllToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllToolStripMenuItem1.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            CType(Me.ActiveControl, RichTextBox).SelectAll()
        End If
    End Sub
    Private Sub UndoToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UndoToolStripMenuItem1.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            CType(Me.ActiveControl, RichTextBox).Undo()
        End If
    End Sub
    Private Sub RedoToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RedoToolStripMenuItem1.Click
        ' Redo appears only in this RichTextBox-only set, because TextBox has no Redo method.
        If TypeOf Me.ActiveControl Is RichTextBox Then
            CType(Me.ActiveControl, RichTextBox).Redo()
        End If
    End Sub

End Class
