Imports System.Runtime
Imports System.Runtime.InteropServices
Imports System.IO
Imports System.Xml
Partial Public Class Form1
    Inherits System.Windows.Forms.Form
    Public Color3 As Color
    ''' <summary>
    ''' Each item is written as the Value of its own LBox1 element by both save handlers, converted
    ''' to String as it is passed to WriteElementString.
    ''' </summary>
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    ''' <summary>
    ''' Status label for the save result. Clicking it hides it until the next successful save shows
    ''' it again.
    ''' </summary>
    Friend WithEvents Label0 As System.Windows.Forms.Label
    ''' <summary>
    ''' Enabled after each successful save. Its Tick handler greys Label0 and disables the timer, so
    ''' it fires once per save.
    ''' </summary>
    Friend WithEvents OpenT1 As System.Windows.Forms.Timer

    ''' <summary>
    ''' Handles Save As. It asks for a .t2d path, then writes ListView1 to ListView4 and ListBox1
    ''' into one indented UTF-8 XML document under a Time2D root, in that fixed order. On success it
    ''' makes that path the target of Save. Cancelling the dialog only resets the cursor and touches
    ''' no file.
    ''' </summary>
    Private Sub SaveAsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAsToolStripMenuItem.Click
        Dim DSDlg As New SaveFileDialog
        DSDlg.Filter = "Time2D files (*.t2d)|*.t2d"
        If DSDlg.ShowDialog = Windows.Forms.DialogResult.OK Then
            'displays dialog
            Me.Cursor = Cursors.WaitCursor
            Dim File1 = DSDlg.FileName
            ' Declared as Nothing outside the Try, so the Catch can tell whether the writer was
            ' ever created before closing it.
            Dim DB1 As Xml.XmlTextWriter = Nothing
            Try
                ' Constructing the writer with a path creates the file, or truncates an existing
                ' one, before any XML is written.
                DB1 = New Xml.XmlTextWriter(File1, System.Text.Encoding.UTF8)
                ' Runs after the file is opened and before the root element is written. An
                ' exception here goes to the same Catch as a write error.
                SaveSettings()
                With DB1
                    'Use indention
                    .Formatting = System.Xml.Formatting.Indented
                    'save start of xml docs
                    .WriteStartDocument()
                    'write the main group (Time2D)
                    .WriteStartElement("Time2D")

                    ' One item variable is reused by all four ListView loops.
                    Dim LView As ListViewItem
                    'LView1 records start
                    For Each LView In ListView1.Items
                        ' One LView1 element per ListView1 row, taken from subitems 0 to 2 only.
                        ' Any further subitems are not saved.
                        .WriteStartElement("LView1")
                        'write values to xml element
                        .WriteElementString("Day", LView.SubItems(0).Text)
                        .WriteElementString("Month", LView.SubItems(1).Text)
                        .WriteElementString("Year", LView.SubItems(2).Text)
                        'end node
                        .WriteEndElement()
                    Next
                    'LView1 records end

                    'LView2 records start
                    For Each LView In ListView2.Items
                        ' Reads subitems 0 to 25 by fixed position. A row with fewer than 26
                        ' subitems throws here, and the Catch abandons the rest of the save.
                        .WriteStartElement("LView2")
                        'write values to xml element
                        .WriteElementString("Width", LView.SubItems(0).Text)
                        .WriteElementString("Height", LView.SubItems(1).Text)
                        .WriteElementString("XPos", LView.SubItems(2).Text)
                        .WriteElementString("YPos", LView.SubItems(3).Text)
                        .WriteElementString("oWidth", LView.SubItems(4).Text)
                        .WriteElementString("oHeight", LView.SubItems(5).Text)
                        .WriteElementString("Path", LView.SubItems(6).Text)
                        .WriteElementString("gSize", LView.SubItems(7).Text)
                        .WriteElementString("Color1", LView.SubItems(8).Text)
                        .WriteElementString("Color2", LView.SubItems(9).Text)
                        .WriteElementString("Lof", LView.SubItems(10).Text)
                        .WriteElementString("LSize", LView.SubItems(11).Text)
                        .WriteElementString("Color3", LView.SubItems(12).Text)
                        .WriteElementString("XAdj", LView.SubItems(13).Text)
                        .WriteElementString("YAdj", LView.SubItems(14).Text)
                        .WriteElementString("Notes", LView.SubItems(15).Text)
                        .WriteElementString("X1", LView.SubItems(16).Text)
                        .WriteElementString("X2", LView.SubItems(17).Text)
                        .WriteElementString("X3", LView.SubItems(18).Text)
                        .WriteElementString("X4", LView.SubItems(19).Text)
                        .WriteElementString("X5", LView.SubItems(20).Text)
                        .WriteElementString("X6", LView.SubItems(21).Text)
                        .WriteElementString("X7", LView.SubItems(22).Text)
                        .WriteElementString("X8", LView.SubItems(23).Text)
                        .WriteElementString("X9", LView.SubItems(24).Text)
                        .WriteElementString("X10", LView.SubItems(25).Text)


                        'end node
                        .WriteEndElement()
                    Next
                    'LView2 records end

                    'LView3 records start
                    For Each LView In ListView3.Items
                        ' ListView3 rows hold the text labels: subitems 2 and 3 are the X and Y
                        ' that label dragging writes. Deleted labels keep blank rows, so they are
                        ' saved as elements with empty values and row indexes stay aligned with
                        ' label indexes.
                        .WriteStartElement("LView3")
                        'write values to xml element
                        .WriteElementString("Width", LView.SubItems(0).Text)
                        .WriteElementString("Height", LView.SubItems(1).Text)
                        .WriteElementString("XPos", LView.SubItems(2).Text)
                        .WriteElementString("YPos", LView.SubItems(3).Text)
                        .WriteElementString("TFont", LView.SubItems(4).Text)
                        .WriteElementString("TColor", LView.SubItems(5).Text)
                        .WriteElementString("TSize", LView.SubItems(6).Text)
                        .WriteElementString("TBold", LView.SubItems(7).Text)
                        .WriteElementString("TItalic", LView.SubItems(8).Text)
                        .WriteElementString("TUnder", LView.SubItems(9).Text)
                        .WriteElementString("TStrike", LView.SubItems(10).Text)
                        .WriteElementString("TText", LView.SubItems(11).Text)
                        .WriteElementString("TAlign", LView.SubItems(12).Text)
                        .WriteElementString("X1", LView.SubItems(13).Text)
                        .WriteElementString("X2", LView.SubItems(14).Text)
                        .WriteElementString("X3", LView.SubItems(15).Text)
                        .WriteElementString("X4", LView.SubItems(16).Text)
                        .WriteElementString("X5", LView.SubItems(17).Text)
                        .WriteElementString("X6", LView.SubItems(18).Text)
                        .WriteElementString("X7", LView.SubItems(19).Text)
                        .WriteElementString("X8", LView.SubItems(20).Text)
                        .WriteElementString("X9", LView.SubItems(21).Text)
                        .WriteElementString("X10", LView.SubItems(22).Text)
                        'end node
                        .WriteEndElement()
                    Next
                    'LView3 records end

                    'LView4 records start
                    For Each LView In ListView4.Items
                        ' Matches the 15-subitem row that rAdd builds. RText is the full RTF
                        ' mirrored by MyRText_TextChanged, or "0" for an empty box, which
                        ' RichTextFieldLoad turns back into empty text. The writer escapes
                        ' characters such as < and & in it.
                        .WriteStartElement("LView4")
                        'write values to xml element
                        .WriteElementString("Width", LView.SubItems(0).Text)
                        .WriteElementString("Height", LView.SubItems(1).Text)
                        .WriteElementString("XPos", LView.SubItems(2).Text)
                        .WriteElementString("YPos", LView.SubItems(3).Text)
                        .WriteElementString("RText", LView.SubItems(4).Text)
                        .WriteElementString("X1", LView.SubItems(5).Text)
                        .WriteElementString("X2", LView.SubItems(6).Text)
                        .WriteElementString("X3", LView.SubItems(7).Text)
                        .WriteElementString("X4", LView.SubItems(8).Text)
                        .WriteElementString("X5", LView.SubItems(9).Text)
                        .WriteElementString("X6", LView.SubItems(10).Text)
                        .WriteElementString("X7", LView.SubItems(11).Text)
                        .WriteElementString("X8", LView.SubItems(12).Text)
                        .WriteElementString("X9", LView.SubItems(13).Text)
                        .WriteElementString("X10", LView.SubItems(14).Text)
                        'end node
                        .WriteEndElement()
                    Next
                    'LView4 records end

                    'LBox1 records start
                    Dim I As Integer
                    ' Index-based rather than For Each, because ListBox items are plain Objects,
                    ' not ListViewItems.
                    For I = 0 To ListBox1.Items.Count - 1
                        .WriteStartElement("LBox1")
                        'write values to xml element
                        .WriteElementString("Value", ListBox1.Items(I))
                        'end node
                        .WriteEndElement()
                    Next
                    'LBox1 records end


                    'end main group
                    .WriteEndElement()
                    'Close xml doc
                    .WriteEndDocument()
                    'Save file
                    .Flush()
                    'Close file
                    .Close()
                End With
                ' The message first appears in L0Color1. OpenT1 later switches it to LightGray.
                Label0.ForeColor = L0Color1
                ' Only the file name is shown. For example, a path ending in \work\plan.t2d shows
                ' plan.t2d.
                Label0.Text = "Data successfully saved to " & xGetFName1(File1)
                Label0.Visible = True
                ' Starts the one-shot timer that greys this message.
                OpenT1.Enabled = True
                ' From now on Save writes this file.
                FileO = File1
                ' Save stays usable only after a Save As succeeds. Any failed save disables it
                ' again.
                SaveToolStripMenuItem.Enabled = True
                ' The title shows the full path of the file Save will now overwrite.
                Me.Text = AppTitle & " " & FileO
            Catch ex As Exception
                ' Closes the writer only if construction succeeded, releasing the file handle.
                ' Whatever was written before the error remains in the file.
                If DB1 IsNot Nothing Then DB1.Close()
                MsgBox("An error occured while " & AppTitle & " was writing data to a file.")
                ' After a failure, both Save and Export are disabled. Save As re-enables Save on
                ' its next success.
                SaveToolStripMenuItem.Enabled = False
                ExportToolStripMenuItem.Enabled = False
            End Try
            ' Reached after both success and failure, so the wait cursor never stays on.
            Me.Cursor = Cursors.Default
        Else
            ' Cancel path: no writer is created, and FileO and the title keep their old values.
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Handles Save. It rewrites FileO with the same XML layout as Save As, without a dialog. An
    ''' empty FileO, or a file that no longer exists, only shows a message. A deleted file can
    ''' therefore be written again only through Save As.
    ''' </summary>
    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click
        If FileO = "" Then
            MsgBox("There is no file on which to save.")
        ElseIf Not File.Exists(FileO) Then
            MsgBox("The selected file cannot be found.")
        Else
            Me.Cursor = Cursors.WaitCursor
            ' A local copy of FileO is used, so the write and the status message refer to the same
            ' path.
            Dim File1 = FileO
            Dim DB1 As Xml.XmlTextWriter = Nothing
            Try
                ' Overwrites the existing file from the start; nothing of its previous contents is
                ' kept.
                DB1 = New Xml.XmlTextWriter(File1, System.Text.Encoding.UTF8)
                SaveSettings()
                With DB1
                    'Use indention
                    .Formatting = System.Xml.Formatting.Indented
                    'save start of xml docs
                    .WriteStartDocument()
                    'write the main group (Time2D)
                    .WriteStartElement("Time2D")

                    ' From here to the root's end tag, the element sequence repeats Save As
                    ' element for element. A change to the file layout must be made in both
                    ' handlers, or files written by the two paths will differ.
                    Dim LView As ListViewItem
                    'LView1 records start
                    For Each LView In ListView1.Items
                        .WriteStartElement("LView1")
                        'write values to xml element
                        .WriteElementString("Day", LView.SubItems(0).Text)
                        .WriteElementString("Month", LView.SubItems(1).Text)
                        .WriteElementString("Year", LView.SubItems(2).Text)
                        'end node
                        .WriteEndElement()
                    Next
                    'LView1 records end

                    'LView2 records start
                    For Each LView In ListView2.Items
                        ' Same 26-subitem requirement as in Save As. A short row aborts the save
                        ' through the Catch.
                        .WriteStartElement("LView2")
                        'write values to xml element
                        .WriteElementString("Width", LView.SubItems(0).Text)
                        .WriteElementString("Height", LView.SubItems(1).Text)
                        .WriteElementString("XPos", LView.SubItems(2).Text)
                        .WriteElementString("YPos", LView.SubItems(3).Text)
                        .WriteElementString("oWidth", LView.SubItems(4).Text)
                        .WriteElementString("oHeight", LView.SubItems(5).Text)
                        .WriteElementString("Path", LView.SubItems(6).Text)
                        .WriteElementString("gSize", LView.SubItems(7).Text)
                        .WriteElementString("Color1", LView.SubItems(8).Text)
                        .WriteElementString("Color2", LView.SubItems(9).Text)
                        .WriteElementString("Lof", LView.SubItems(10).Text)
                        .WriteElementString("LSize", LView.SubItems(11).Text)
                        .WriteElementString("Color3", LView.SubItems(12).Text)
                        .WriteElementString("XAdj", LView.SubItems(13).Text)
                        .WriteElementString("YAdj", LView.SubItems(14).Text)
                        .WriteElementString("Notes", LView.SubItems(15).Text)
                        .WriteElementString("X1", LView.SubItems(16).Text)
                        .WriteElementString("X2", LView.SubItems(17).Text)
                        .WriteElementString("X3", LView.SubItems(18).Text)
                        .WriteElementString("X4", LView.SubItems(19).Text)
                        .WriteElementString("X5", LView.SubItems(20).Text)
                        .WriteElementString("X6", LView.SubItems(21).Text)
                        .WriteElementString("X7", LView.SubItems(22).Text)
                        .WriteElementString("X8", LView.SubItems(23).Text)
                        .WriteElementString("X9", LView.SubItems(24).Text)
                        .WriteElementString("X10", LView.SubItems(25).Text)


                        'end node
                        .WriteEndElement()
                    Next
                    'LView2 records end

                    'LView3 records start
                    For Each LView In ListView3.Items
                        ' Blank rows of deleted labels are written here too, with empty values,
                        ' keeping row positions intact.
                        .WriteStartElement("LView3")
                        'write values to xml element
                        .WriteElementString("Width", LView.SubItems(0).Text)
                        .WriteElementString("Height", LView.SubItems(1).Text)
                        .WriteElementString("XPos", LView.SubItems(2).Text)
                        .WriteElementString("YPos", LView.SubItems(3).Text)
                        .WriteElementString("TFont", LView.SubItems(4).Text)
                        .WriteElementString("TColor", LView.SubItems(5).Text)
                        .WriteElementString("TSize", LView.SubItems(6).Text)
                        .WriteElementString("TBold", LView.SubItems(7).Text)
                        .WriteElementString("TItalic", LView.SubItems(8).Text)
                        .WriteElementString("TUnder", LView.SubItems(9).Text)
                        .WriteElementString("TStrike", LView.SubItems(10).Text)
                        .WriteElementString("TText", LView.SubItems(11).Text)
                        .WriteElementString("TAlign", LView.SubItems(12).Text)
                        .WriteElementString("X1", LView.SubItems(13).Text)
                        .WriteElementString("X2", LView.SubItems(14).Text)
                        .WriteElementString("X3", LView.SubItems(15).Text)
                        .WriteElementString("X4", LView.SubItems(16).Text)
                        .WriteElementString("X5", LView.SubItems(17).Text)
                        .WriteElementString("X6", LView.SubItems(18).Text)
                        .WriteElementString("X7", LView.SubItems(19).Text)
                        .WriteElementString("X8", LView.SubItems(20).Text)
                        .WriteElementString("X9", LView.SubItems(21).Text)
                        .WriteElementString("X10", LView.SubItems(22).Text)
                        'end node
                        .WriteEndElement()
                    Next
                    'LView3 records end

                    'LView4 records start
                    For Each LView In ListView4.Items
                        ' Each rich text row is written with its RTF in RText, matching the layout
                        ' rAdd creates.
                        .WriteStartElement("LView4")
                        'write values to xml element
                        .WriteElementString("Width", LView.SubItems(0).Text)
                        .WriteElementString("Height", LView.SubItems(1).Text)
                        .WriteElementString("XPos", LView.SubItems(2).Text)
                        .WriteElementString("YPos", LView.SubItems(3).Text)
                        .WriteElementString("RText", LView.SubItems(4).Text)
                        .WriteElementString("X1", LView.SubItems(5).Text)
                        .WriteElementString("X2", LView.SubItems(6).Text)
                        .WriteElementString("X3", LView.SubItems(7).Text)
                        .WriteElementString("X4", LView.SubItems(8).Text)
                        .WriteElementString("X5", LView.SubItems(9).Text)
                        .WriteElementString("X6", LView.SubItems(10).Text)
                        .WriteElementString("X7", LView.SubItems(11).Text)
                        .WriteElementString("X8", LView.SubItems(12).Text)
                        .WriteElementString("X9", LView.SubItems(13).Text)
                        .WriteElementString("X10", LView.SubItems(14).Text)
                        'end node
                        .WriteEndElement()
                    Next
                    'LView4 records end

                    'LBox1 records start
                    Dim I As Integer
                    For I = 0 To ListBox1.Items.Count - 1
                        .WriteStartElement("LBox1")
                        'write values to xml element
                        .WriteElementString("Value", ListBox1.Items(I))
                        'end node
                        .WriteEndElement()
                    Next
                    'LBox1 records end


                    'end main group
                    .WriteEndElement()
                    'Close xml doc
                    .WriteEndDocument()
                    'Save file
                    .Flush()
                    'Close file
                    .Close()
                End With
                ' Unlike Save As, a successful Save leaves FileO, the title and the menu states
                ' unchanged.
                Label0.ForeColor = L0Color1
                Label0.Text = "Data successfully saved to " & xGetFName1(File1)
                Label0.Visible = True
                OpenT1.Enabled = True
            Catch ex As Exception
                ' Releases the file handle if the writer exists, leaving any partial output on
                ' disk.
                If DB1 IsNot Nothing Then DB1.Close()
                MsgBox("An error occured while " & AppTitle & " was writing data to a file.")
                ' A failed Save disables Save itself, so the next attempt must go through Save As
                ' and pick a path again.
                SaveToolStripMenuItem.Enabled = False
                ExportToolStripMenuItem.Enabled = False
            End Try
            Me.Cursor = Cursors.Default
        End If

    End Sub
    ''' <summary>
    ''' Returns the last path segment including its extension. It is used only to build the status
    ''' message.
    ''' </summary>
    Public Function xGetFName1(ByVal f As String) As String
        Return Path.GetFileName(f)
    End Function
    ''' <summary>
    ''' Greys the status text once, then disables itself until the next successful save enables it
    ''' again.
    ''' </summary>
    Private Sub OpenT1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenT1.Tick
        Label0.ForeColor = Color.LightGray
        OpenT1.Enabled = False
    End Sub

    ''' <summary>
    ''' Clicking the status message dismisses it.
    ''' </summary>
    Private Sub Label0_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label0.MouseClick
        Label0.Visible = False
    End Sub

    ''' <summary>
    ''' The hand cursor marks the message as clickable.
    ''' </summary>
    Private Sub Label0_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label0.MouseEnter
        Label0.Cursor = Cursors.Hand
    End Sub

    ''' <summary>
    ''' Restores the normal cursor once the pointer leaves the message.
    ''' </summary>
    Private Sub Label0_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label0.MouseLeave
        Label0.Cursor = Cursors.Default
    End Sub

End Class
