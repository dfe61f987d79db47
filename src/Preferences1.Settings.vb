' Loads stored preference strings into checkboxes, radio groups, path boxes, colour swatches and
' track bars, and writes them back to an XML settings file. The load handler calls ReadSettings to
' fill the setNNN string fields, then maps each one onto its controls, treating "" or "0" as a
' request for a built-in default. xSave opens the file named by Form1.settingsxml0, replaces the
' text of the Data/SetNN elements from the controls and saves, and its Finally block rereads the
' settings whether or not the save worked. OK and Restart both call xSave first: OK copies colours
' and sizes onto Form1, and Restart relaunches the executable and ends. Closing re-enables Form1,
' records the dialog's position and fades it out, while TimerO raises its opacity step by step.
Imports System.Xml

Partial Public Class Preferences1
    Inherits System.Windows.Forms.Form

    '************************************ Preferences1_Load

    Private Sub Preferences1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' TopMost keeps the dialog in front of other windows for as long as it is open.
        Me.TopMost = True
        ToolTip1.SetToolTip(CheckBox01, "If this checkbox is enabled, " & Form1.AppTitle & " will not prompt you with confirmation when accessing developer's web site")
        ' Every setNNN comparison below runs right after this call, so the controls reflect
        ' whatever ReadSettings has just loaded; moving this call lower would map stale field
        ' values onto the controls.
        ReadSettings()

        ' A flag counts as on only when it is exactly "1"; empty, "0" or any other text leaves the
        ' box unchecked, and xSave later writes that back as "0".
        If set001 = "1" Then
            CheckBox01.Checked = True
        Else
            CheckBox01.Checked = False
        End If

        ' An empty or "0" path falls back to the current user's Desktop folder.
        If set002 = "" Or set002 = "0" Then
            PathBox1.Text = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
        Else
            PathBox1.Text = set002
        End If

        If set003 = "" Or set003 = "0" Then
            PathBoxB1.Text = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
        Else
            PathBoxB1.Text = set003
        End If


        ' Values "1" to "4" select one B radio button. Anything else clears all four, leaving the
        ' group with no selection, which xSave's Else branch stores as "0".
        If set004 = "1" Then
            RadioButtonB1.Checked = True
        ElseIf set004 = "2" Then
            RadioButtonB2.Checked = True
        ElseIf set004 = "3" Then
            RadioButtonB3.Checked = True
        ElseIf set004 = "4" Then
            RadioButtonB4.Checked = True
        Else
            RadioButtonB1.Checked = False
            RadioButtonB2.Checked = False
            RadioButtonB3.Checked = False
            RadioButtonB4.Checked = False
        End If


        If set005 = "1" Then
            CheckBox02.Checked = True
        Else
            CheckBox02.Checked = False
        End If

        If set006 = "1" Then
            CheckBox03.Checked = True
        Else
            CheckBox03.Checked = False
        End If

        If set007 = "1" Then
            CheckBox04.Checked = True
        Else
            CheckBox04.Checked = False
        End If

        If set008 = "1" Then
            CheckBox05.Checked = True
        Else
            CheckBox05.Checked = False
        End If

        If set009 = "1" Then
            CheckBox06.Checked = True
        Else
            CheckBox06.Checked = False
        End If

        If set010 = "1" Then
            CheckBox07.Checked = True
        Else
            CheckBox07.Checked = False
        End If

        ' Empty or "0" selects C0. An unrecognised value such as "7" only unchecks C0, and xSave's
        ' Else branch then stores "0".
        If set011 = "" Or set011 = "0" Then
            RadioButtonC0.Checked = True
        ElseIf set011 = "1" Then
            RadioButtonC1.Checked = True
        ElseIf set011 = "2" Then
            RadioButtonC2.Checked = True
        ElseIf set011 = "3" Then
            RadioButtonC3.Checked = True
        ElseIf set011 = "4" Then
            RadioButtonC4.Checked = True
        ElseIf set011 = "5" Then
            RadioButtonC5.Checked = True
        Else
            RadioButtonC0.Checked = False
        End If

        ' The separator defaults to "/" when nothing usable is stored.
        If set012 = "" Or set012 = "0" Then
            SeparatorBoxC1.Text = "/"
        Else
            SeparatorBoxC1.Text = set012
        End If

        ' The track bar gets the converted number while the box shows the raw stored text. For
        ' example, "90.6" puts 91 on the bar through CInt's rounding but "90.6" in the box. Text
        ' CInt cannot convert, or a number outside the bar's Minimum to Maximum range, raises an
        ' exception, and nothing in this handler catches it.
        If set013 = "" Or set013 = "0" Then
            TrackBarB1.Value = 120
            IntervalBox1.Text = "120"
        Else
            TrackBarB1.Value = CInt(set013)
            IntervalBox1.Text = set013
        End If

        ' ColorA is reused for each swatch below instead of declaring a new Color per setting.
        Dim ColorA As New Color

        ' The "a" and "b" buttons of each pair always receive the same colour. The RGB box holds
        ' the text that xSave stores back, so whatever the user types there is what persists.
        If set014 = "" Or set014 = "0" Then
            ColorButton1a.BackColor = Color.FromArgb(250, 250, 250)
            ColorButton1b.BackColor = Color.FromArgb(250, 250, 250)
            RGBBoxC1.Text = "250, 250, 250"
        Else
            ' The stored text is read as comma-separated fields 1, 2 and 3 for red, green and
            ' blue, so "255,128,0" gives R=255, G=128, B=0. Color.FromArgb throws
            ' ArgumentException if any component falls outside 0 to 255.
            ColorA = Color.FromArgb(NthField(set014, ",", 1), NthField(set014, ",", 2), NthField(set014, ",", 3))
            ColorButton1a.BackColor = ColorA
            ColorButton1b.BackColor = ColorA
            RGBBoxC1.Text = set014
        End If


        If set015 = "" Or set015 = "0" Then
            ColorButton2a.BackColor = Color.FromArgb(255, 128, 0)
            ColorButton2b.BackColor = Color.FromArgb(255, 128, 0)
            RGBBoxC2.Text = "255, 128, 0"
        Else
            ColorA = Color.FromArgb(NthField(set015, ",", 1), NthField(set015, ",", 2), NthField(set015, ",", 3))
            ColorButton2a.BackColor = ColorA
            ColorButton2b.BackColor = ColorA
            RGBBoxC2.Text = set015
        End If

        If set016 = "" Or set016 = "0" Then
            ColorButton3a.BackColor = Color.FromArgb(64, 64, 64)
            ColorButton3b.BackColor = Color.FromArgb(64, 64, 64)
            RGBBoxC3.Text = "64,64,64"
        Else
            ColorA = Color.FromArgb(NthField(set016, ",", 1), NthField(set016, ",", 2), NthField(set016, ",", 3))
            ColorButton3a.BackColor = ColorA
            ColorButton3b.BackColor = ColorA
            RGBBoxC3.Text = set016
        End If

        ' Set18 is the fourth colour, while Set17 is the size track bar handled further down. That
        ' is why xSave's variables xn16 and xn17 point at Set17 and Set18, and the numbering does
        ' not follow the order of the swatches.
        If set018 = "" Or set018 = "0" Then
            ColorButton4a.BackColor = Color.FromArgb(204, 255, 0)
            ColorButton4b.BackColor = Color.FromArgb(204, 255, 0)
            RGBBoxC4.Text = "204, 255, 0"
        Else
            ColorA = Color.FromArgb(NthField(set018, ",", 1), NthField(set018, ",", 2), NthField(set018, ",", 3))
            ColorButton4a.BackColor = ColorA
            ColorButton4b.BackColor = ColorA
            RGBBoxC4.Text = set018
        End If


        If set019 = "" Or set019 = "0" Then
            ColorButton5a.BackColor = Color.FromArgb(245, 222, 179)
            ColorButton5b.BackColor = Color.FromArgb(245, 222, 179)
            RGBBoxC5.Text = "245, 222, 179"
        Else
            ColorA = Color.FromArgb(NthField(set019, ",", 1), NthField(set019, ",", 2), NthField(set019, ",", 3))
            ColorButton5a.BackColor = ColorA
            ColorButton5b.BackColor = ColorA
            RGBBoxC5.Text = set019
        End If


        If set020 = "" Or set020 = "0" Then
            ColorButton6a.BackColor = Color.FromArgb(255, 255, 255)
            ColorButton6b.BackColor = Color.FromArgb(255, 255, 255)
            RGBBoxC6.Text = "255, 255, 255"
        Else
            ColorA = Color.FromArgb(NthField(set020, ",", 1), NthField(set020, ",", 2), NthField(set020, ",", 3))
            ColorButton6a.BackColor = ColorA
            ColorButton6b.BackColor = ColorA
            RGBBoxC6.Text = set020
        End If


        ' Set17 drives TrackBarB2 and TSizeBox1 and defaults to 3. The same CInt and range rules
        ' apply as for the interval bar.
        If set017 = "" Or set017 = "0" Then
            TrackBarB2.Value = 3
            TSizeBox1.Text = "3"
        Else
            TrackBarB2.Value = CInt(set017)
            TSizeBox1.Text = set017
        End If


        ' The border value defaults to 10, and the vline value below defaults to 2. xSave stores
        ' both from the track bars, not from the text boxes.
        If set021 = "" Or set021 = "0" Then
            TrackBarD1.Value = 10
            BorderBoxD1.Text = "10"
        Else
            TrackBarD1.Value = CInt(set021)
            BorderBoxD1.Text = set021
        End If


        If set022 = "" Or set022 = "0" Then
            TrackBarD2.Value = 2
            VlineBoxD2.Text = "2"
        Else
            TrackBarD2.Value = CInt(set022)
            VlineBoxD2.Text = set022
        End If

        ' eDate is set True before xDate is called, so xDate runs with the flag already raised.
        eDate = True
        xDate()

        ' The dialog's own Quit item stays disabled for as long as the dialog is open.
        QuitToolStripMenuItem.Enabled = False

        ' The path is built under the user's ApplicationData folder and ends in a backslash.
        ' ShowButton1 relies on that: GetDirectoryName on "...\AppFolder\" returns "...\AppFolder"
        ' itself, not its parent.
        SystemPath1.Text = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\" & Form1.CompanyFolder & "\" & Form1.AppFolder & "\"

        ' This pairs with the "0" written in FormClosed, so Form1's box reads "1" only between
        ' this dialog's load and its close.
        Form1.FormPBox1.Text = "1"

    End Sub

    '************************************

    '************************************ xSave

    Sub xSave()

        ' All edits are made on the in-memory document and written only by the single Save at the
        ' end, so a failure part-way leaves the file unchanged. Every path starts at the root
        ' element Data. If an element is absent, SelectSingleNode returns Nothing and the
        ' InnerText assignment throws, which the general Catch handles. The caller carries on
        ' after xSave returns whether or not the save succeeded.
        Dim xmlDoc As XmlDocument = New XmlDocument()
        ' With no resolver set, loading does not fetch external resources such as DTDs that the
        ' file might reference.
        xmlDoc.XmlResolver = Nothing

        Try

            ' A missing file surfaces here as FileNotFoundException, which the first Catch
            ' handles.
            xmlDoc.Load(Form1.settingsxml0)

            Dim xn As XmlNode = xmlDoc.SelectSingleNode("Data/Set01")

            If CheckBox01.Checked = True Then
                xn.InnerText = "1"
            Else
                xn.InnerText = "0"
            End If


            Dim xn2 As XmlNode = xmlDoc.SelectSingleNode("Data/Set02")

            ' Both paths are stored exactly as typed, without checking that the folders exist.
            xn2.InnerText = PathBox1.Text


            Dim xn2b As XmlNode = xmlDoc.SelectSingleNode("Data/Set03")

            xn2b.InnerText = PathBoxB1.Text

            Dim xn3 As XmlNode = xmlDoc.SelectSingleNode("Data/Set04")

            ' The first checked button wins. If none is checked the value is "0", which the load
            ' handler turns back into a group with every button cleared.
            If RadioButtonB1.Checked = True Then
                xn3.InnerText = "1"
            ElseIf RadioButtonB2.Checked = True Then
                xn3.InnerText = "2"
            ElseIf RadioButtonB3.Checked = True Then
                xn3.InnerText = "3"
            ElseIf RadioButtonB4.Checked = True Then
                xn3.InnerText = "4"
            Else
                xn3.InnerText = "0"
            End If

            Dim xn4 As XmlNode = xmlDoc.SelectSingleNode("Data/Set05")

            If CheckBox02.Checked = True Then
                xn4.InnerText = "1"
            Else
                xn4.InnerText = "0"
            End If

            Dim xn5 As XmlNode = xmlDoc.SelectSingleNode("Data/Set06")

            If CheckBox03.Checked = True Then
                xn5.InnerText = "1"
            Else
                xn5.InnerText = "0"
            End If

            Dim xn6 As XmlNode = xmlDoc.SelectSingleNode("Data/Set07")

            If CheckBox04.Checked = True Then
                xn6.InnerText = "1"
            Else
                xn6.InnerText = "0"
            End If


            Dim xn7 As XmlNode = xmlDoc.SelectSingleNode("Data/Set08")

            If CheckBox05.Checked = True Then
                xn7.InnerText = "1"
            Else
                xn7.InnerText = "0"
            End If

            Dim xn8 As XmlNode = xmlDoc.SelectSingleNode("Data/Set09")

            If CheckBox06.Checked = True Then
                xn8.InnerText = "1"
            Else
                xn8.InnerText = "0"
            End If

            Dim xn9 As XmlNode = xmlDoc.SelectSingleNode("Data/Set10")

            If CheckBox07.Checked = True Then
                xn9.InnerText = "1"
            Else
                xn9.InnerText = "0"
            End If

            Dim xn10 As XmlNode = xmlDoc.SelectSingleNode("Data/Set11")

            ' C0 and the Else branch both write "0", and the load handler selects C0 for "0", so a
            ' save followed by a load keeps C0 selected.
            If RadioButtonC0.Checked = True Then
                xn10.InnerText = "0"
            ElseIf RadioButtonC1.Checked = True Then
                xn10.InnerText = "1"
            ElseIf RadioButtonC2.Checked = True Then
                xn10.InnerText = "2"
            ElseIf RadioButtonC3.Checked = True Then
                xn10.InnerText = "3"
            ElseIf RadioButtonC4.Checked = True Then
                xn10.InnerText = "4"
            ElseIf RadioButtonC5.Checked = True Then
                xn10.InnerText = "5"
            Else
                xn10.InnerText = "0"
            End If

            Dim xn11 As XmlNode = xmlDoc.SelectSingleNode("Data/Set12")

            ' An empty separator is stored as "0", which ReadSettings and the load turn back into "/".
            If SeparatorBoxC1.Text = "" Then
                xn11.InnerText = "0"
            Else
                xn11.InnerText = SeparatorBoxC1.Text
            End If

            Dim xn12 As XmlNode = xmlDoc.SelectSingleNode("Data/Set13")

            ' The track bar's integer is converted to text, for example 120 becomes "120". Typed
            ' text in IntervalBox1 is saved only to the extent that it moved the bar.
            xn12.InnerText = TrackBarB1.Value


            Dim xn13 As XmlNode = xmlDoc.SelectSingleNode("Data/Set14")

            ' An empty or "0" box is replaced by the default triple. Typing "0" therefore saves
            ' "250,250,250", and the next load shows those components rather than "0".
            If RGBBoxC1.Text = "" Or RGBBoxC1.Text = "0" Then
                xn13.InnerText = "250,250,250"
            Else
                xn13.InnerText = RGBBoxC1.Text
            End If

            Dim xn14 As XmlNode = xmlDoc.SelectSingleNode("Data/Set15")

            If RGBBoxC2.Text = "" Or RGBBoxC2.Text = "0" Then
                xn14.InnerText = "255,128,0"
            Else
                xn14.InnerText = RGBBoxC2.Text
            End If

            Dim xn15 As XmlNode = xmlDoc.SelectSingleNode("Data/Set16")

            If RGBBoxC3.Text = "" Or RGBBoxC3.Text = "0" Then
                xn15.InnerText = "64,64,64"
            Else
                xn15.InnerText = RGBBoxC3.Text
            End If

            Dim xn17 As XmlNode = xmlDoc.SelectSingleNode("Data/Set18")

            If RGBBoxC4.Text = "" Or RGBBoxC4.Text = "0" Then
                xn17.InnerText = "204, 255, 0"
            Else
                xn17.InnerText = RGBBoxC4.Text
            End If

            Dim xn18 As XmlNode = xmlDoc.SelectSingleNode("Data/Set19")

            If RGBBoxC5.Text = "" Or RGBBoxC5.Text = "0" Then
                xn18.InnerText = "245, 222, 179"
            Else
                xn18.InnerText = RGBBoxC5.Text
            End If

            Dim xn19 As XmlNode = xmlDoc.SelectSingleNode("Data/Set20")

            If RGBBoxC6.Text = "" Or RGBBoxC6.Text = "0" Then
                xn19.InnerText = "255, 255, 255"
            Else
                xn19.InnerText = RGBBoxC6.Text
            End If


            Dim xn16 As XmlNode = xmlDoc.SelectSingleNode("Data/Set17")

            xn16.InnerText = TrackBarB2.Value

            Dim xn20 As XmlNode = xmlDoc.SelectSingleNode("Data/Set21")

            xn20.InnerText = TrackBarD1.Value

            Dim xn21 As XmlNode = xmlDoc.SelectSingleNode("Data/Set22")

            xn21.InnerText = TrackBarD2.Value


            ' The file is overwritten in place, and only after every element has been updated.
            xmlDoc.Save(Form1.settingsxml0)

        Catch ex As System.IO.FileNotFoundException

            ' Both catches do the same thing: show a message, re-enable Form1 and close the
            ' dialog. Closing raises FormClosed, and the Finally block still runs afterwards.
            MsgBox("Application has encountered an error in reading its file")
            Form1.Enabled = True
            Me.Close()

        Catch ex As Exception

            MsgBox("Application has encountered an error in reading its file")
            Form1.Enabled = True
            Me.Close()

        Finally

            ' Finally runs on success and on failure, so the setNNN fields are reloaded from
            ' whatever the file now holds.
            ReadSettings()

        End Try

    End Sub

    '************************************

    '************************************ OK Button

    Private Sub OKButton1_Click(sender As System.Object, e As System.EventArgs) Handles OKButton1.Click


        ' The file is written before Form1's in-memory values change. If the save fails, the
        ' dialog has already closed, but the values below are still copied from its controls.
        xSave()

        ' The current eStart value is captured here because it is forced to False next and must be
        ' restored afterwards.
        Dim eStart1 As Boolean = False

        If Form1.eStart = True Then
            eStart1 = True
        End If

        ' eStart is false while the colours are handed to Form1 and is restored afterwards only if
        ' it was true. xDateColor and TimelineReload, which need the project's date labels, are
        ' called only in that case.
        Form1.eStart = False

        ' Colours are always taken from the "a" button of each pair. Color1 and Color3 are also
        ' painted straight onto the two picture boxes.
        Form1.Color1 = ColorButton1a.BackColor
        Form1.PictureBox1.BackColor = Form1.Color1
        Form1.Color2 = ColorButton2a.BackColor
        Form1.Color3 = ColorButton3a.BackColor
        Form1.PictureBox2.BackColor = Form1.Color3
        Form1.Color4 = ColorButton4a.BackColor
        Form1.Color5 = ColorButton5a.BackColor
        Form1.Color6 = ColorButton6a.BackColor

        ' Only the vline bar and the interval bar are copied to Form1. TrackBarB2 and TrackBarD1
        ' are saved by xSave but not applied here.
        Form1.vSize = TrackBarD2.Value
        Form1.tWidth = TrackBarB1.Value

        If eStart1 = True Then

            Form1.eStart = True
            Form1.xDateColor()
            Form1.TimelineReload()

        End If


        ' Refresh repaints both boxes at once so the new background colours show before the dialog
        ' closes.
        Form1.PictureBox1.Refresh()
        Form1.PictureBox2.Refresh()

        Me.Close()

    End Sub


    '************************************

    '************************************ Restart Button

    Private Sub RestartButton1_Click(sender As System.Object, e As System.EventArgs) Handles RestartButton1.Click

        ' The settings are saved first so the relaunched instance reads the new values. End runs
        ' in both branches, so the process ends whether or not the launch succeeds.
        xSave()

        Form1.Enabled = True

        Me.Hide()

        Try

            ' Process.Start launches a second copy of the current executable. End then terminates
            ' this process straight away.
            System.Diagnostics.Process.Start(Application.ExecutablePath)

            End

        Catch ex As Exception

            End

        End Try

    End Sub

    '************************************

    '************************************  Show Button

    Private Sub ShowButton1_Click(sender As System.Object, e As System.EventArgs) Handles ShowButton1.Click

        Try
            ' Explorer opens the folder shown in SystemPath1, which is derived at load with its
            ' trailing backslash.
            System.Diagnostics.Process.Start("explorer.exe", System.IO.Path.GetDirectoryName(SystemPath1.Text))

        Catch ex As System.IO.FileNotFoundException

            MsgBox("The system file cannot be found.")


        Catch ex As Exception

            MsgBox("An unknown error has occurred.")

        Finally

        End Try

    End Sub

    '************************************

    '************************************ Preferences1_FormClosed

    Private Sub Preferences1_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        ' Form1 is re-enabled, and the dialog's Left and Top are written into Form1's text boxes
        ' as text.
        Form1.Enabled = True
        Form1.FormPBox1.Text = "0"
        Form1.FormPLBox1.Text = Me.Left
        Form1.FormPTBox1.Text = Me.Top

        ' TimerO is stopped first so a pending fade-in tick cannot raise the opacity during the
        ' fade-out.
        TimerO.Enabled = False

        ' fader goes 100, 90, down to 10, giving ten opacity steps from 1.0 to 0.1. Each step
        ' sleeps 5 ms, so the UI thread is held for about 50 ms. The loop exits once fader reaches
        ' 0.
        Dim fader As Integer = 100

        Do

            Me.Opacity = fader / 100
            Me.Refresh()
            System.Threading.Thread.Sleep(5)

            fader = fader - 10

        Loop Until fader < 10

    End Sub

    '************************************

    '************************************ TimerO

    Private Sub TimerO_Tick(sender As System.Object, e As System.EventArgs) Handles TimerO.Tick

        ' Each tick adds 0.25, so starting from 0 the form reaches full opacity after four ticks
        ' (0.25, 0.5, 0.75, 1.0), and the timer then stops itself.
        Me.Opacity = Me.Opacity + 0.25

        If Me.Opacity >= 1 Then
            TimerO.Enabled = False
        End If

    End Sub

    '************************************

    '************************************ Edit Functions

    Private Sub CutToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CutToolStripMenuItem.Click

        ' RichTextBox and TextBox both derive from TextBoxBase, but neither derives from the
        ' other, so at most one of the two checks matches the focused control. The same holds for
        ' Copy, Paste, Select All and Undo below.
        If TypeOf (Me.ActiveControl) Is RichTextBox Then
            CType(Me.ActiveControl, RichTextBox).Cut()
        End If

        If TypeOf (Me.ActiveControl) Is TextBox Then
            CType(Me.ActiveControl, TextBox).Cut()
        End If

    End Sub

    Private Sub CopyToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CopyToolStripMenuItem.Click


        If TypeOf (Me.ActiveControl) Is RichTextBox Then
            CType(Me.ActiveControl, RichTextBox).Copy()
        End If

        If TypeOf (Me.ActiveControl) Is TextBox Then
            CType(Me.ActiveControl, TextBox).Copy()
        End If

    End Sub

    Private Sub PasteToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles PasteToolStripMenuItem.Click

        If TypeOf (Me.ActiveControl) Is RichTextBox Then
            CType(Me.ActiveControl, RichTextBox).Paste()
        End If

        If TypeOf (Me.ActiveControl) Is TextBox Then
            CType(Me.ActiveControl, TextBox).Paste()
        End If

    End Sub

    Private Sub SelectAllToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SelectAllToolStripMenuItem.Click

        If TypeOf (Me.ActiveControl) Is RichTextBox Then
            CType(Me.ActiveControl, RichTextBox).SelectAll()
        End If

        If TypeOf (Me.ActiveControl) Is TextBox Then
            CType(Me.ActiveControl, TextBox).SelectAll()
        End If
    End Sub

    Private Sub UndoToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles UndoToolStripMenuItem.Click

        If TypeOf (Me.ActiveControl) Is RichTextBox Then
            CType(Me.ActiveControl, RichTextBox).Undo()
        End If

        If TypeOf (Me.ActiveControl) Is TextBox Then
            CType(Me.ActiveControl, TextBox).Undo()
        End If

    End Sub


    ''' <summary>
    ''' The second set of menu items acts only on a focused RichTextBox; with a TextBox focused they
    ''' do nothing.
    ''' </summary>
    Private Sub CutToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles CutToolStripMenuItem1.Click

        If TypeOf (Me.ActiveControl) Is RichTextBox Then
            CType(Me.ActiveControl, RichTextBox).Cut()
        End If

    End Sub

    Private Sub CopyToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles CopyToolStripMenuItem1.Click

        If TypeOf (Me.ActiveControl) Is RichTextBox Then
            CType(Me.ActiveControl, RichTextBox).Copy()
        End If

    End Sub

    Private Sub PasteToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles PasteToolStripMenuItem1.Click

        If TypeOf (Me.ActiveControl) Is RichTextBox Then
            CType(Me.ActiveControl, RichTextBox).Paste()
        End If

    End Sub


    Private Sub SelectAllToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles SelectAllToolStripMenuItem1.Click

        If TypeOf (Me.ActiveControl) Is RichTextBox Then
            CType(Me.ActiveControl, RichTextBox).SelectAll()
        End If

    End Sub


    Private Sub UndoToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles UndoToolStripMenuItem1.Click

        If TypeOf (Me.ActiveControl) Is RichTextBox Then
            CType(Me.ActiveControl, RichTextBox).Undo()
        End If

    End Sub

    ''' <summary>
    ''' Redo is offered only for RichTextBox, because TextBox has no Redo method.
    ''' </summary>
    Private Sub RedoToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles RedoToolStripMenuItem1.Click

        If TypeOf (Me.ActiveControl) Is RichTextBox Then
            CType(Me.ActiveControl, RichTextBox).Redo()
        End If

    End Sub
End Class
'************************************
