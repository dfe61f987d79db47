' Exports the form's data into a new folder named after the chosen save file. The folder holds a
' .t2v XML document with the rows of four list views and a list box, plus an images subfolder with
' rescaled copies of the pictures listed in the second list view. The export handler uses the
' three path helpers above it to get the folder name, directory and image extensions. It then
' calls SaveSettings, copies and rescales every image through Rescale, and only after that writes
' the picture, text and remaining rows to the XML. On success a status label names the .t2v file;
' on any exception the writer is closed and the save and export menu items are disabled.
Imports System.Xml
Imports System.Drawing.Imaging

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only the last extension is dropped, so "C:\a\photo.jpg" gives "photo" and "C:\a\a.b.png"
    ''' gives "a.b".
    ''' </summary>
    Public Function xGetFName2(ByVal f As String) As String
        '- Returns filename without extension
        Return System.IO.Path.GetFileNameWithoutExtension(f)
    End Function

    ''' <summary>
    ''' For "C:\a\photo.jpg" this gives "C:\a", the folder that the export directory is created in.
    ''' </summary>
    Public Function xGetItsDirectory(ByVal f As String) As String
        Return System.IO.Path.GetDirectoryName(f)
    End Function

    ''' <summary>
    ''' Returns the extension without its dot and in its original case, so "photo.JPG" gives "JPG".
    ''' </summary>
    Public Function xGetExt(ByVal f As String) As String
        Dim tFileName As String
        Dim tFileNameNoExt As String
        Dim fExt As String

        tFileName = System.IO.Path.GetFileName(f)
        tFileNameNoExt = System.IO.Path.GetFileNameWithoutExtension(f)
        ' Every occurrence of the base name is removed, then every dot, so "a.b.png" gives "png".
        ' A name such as "png.png" loses both parts and gives an empty string.
        fExt = Replace(Replace(tFileName, tFileNameNoExt, ""), ".", "")

        Return fExt
    End Function

    ''' <summary>
    ''' Builds the export folder next to the chosen file, fills it, and reports the outcome in
    ''' Label0 or a message box.
    ''' </summary>
    Private Sub ExportToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ExportToolStripMenuItem.Click
        Dim XSaveDialog As New SaveFileDialog
        XSaveDialog.Filter = "Time2D files (*.t2r)|*.t2r"

        If XSaveDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Me.Cursor = Windows.Forms.Cursors.WaitCursor

            Dim wFileName As String = XSaveDialog.FileName
            Dim wFName2 As String = xGetFName2(wFileName)
            Dim wDirectory As String = xGetItsDirectory(wFileName)
            ' Choosing "C:\work\show.t2r" gives the folder "C:\work\show", the document
            ' "C:\work\show\show.t2v" and the image folder "C:\work\show\images"; the chosen
            ' extension itself is never used.
            Dim wFolderToCreate As String = System.IO.Path.Combine(wDirectory, wFName2)

            ' An existing folder is never reused or overwritten, and the wait cursor set above has
            ' to be restored on this early path.
            If System.IO.Directory.Exists(wFolderToCreate) = True Then
                MsgBox("There already exists a folder with the same name.")
                Me.Cursor = Windows.Forms.Cursors.Default
            Else
                ' Declared outside the Try so the Catch block can close a writer that was opened
                ' before the failure.
                Dim t As XmlTextWriter = Nothing

                Try
                    My.Computer.FileSystem.CreateDirectory(wFolderToCreate)
                    My.Computer.FileSystem.CreateDirectory(System.IO.Path.Combine(wFolderToCreate, "images"))
                    ' Opening the writer creates the .t2v file, so from here on a failure leaves a
                    ' partial document on disk.
                    t = New XmlTextWriter(System.IO.Path.Combine(wFolderToCreate, wFName2 & ".t2v"), System.Text.Encoding.UTF8)
                    SaveSettings()
                    With t
                        .Formatting = Formatting.Indented
                        .WriteStartDocument()
                        ' Child elements follow a fixed order: every LView1, then LView2, LView3,
                        ' LView4, and finally LBox1 elements.
                        .WriteStartElement("Time2D")
                        Dim lv As ListViewItem
                        Dim li As Integer
                        ' Each row needs at least three subitems; a shorter row throws and ends
                        ' the export through the Catch block.
                        For Each lv In ListView1.Items
                            .WriteStartElement("LView1")
                            .WriteElementString("Day", lv.SubItems(0).Text)
                            .WriteElementString("Month", lv.SubItems(1).Text)
                            .WriteElementString("Year", lv.SubItems(2).Text)
                            .WriteEndElement()
                        Next lv
                        'ListView2
                        Dim i As Integer
                        Dim ext1 As String
                        Dim ffile1 As String
                        Dim fwidth As String
                        Dim fheight As String
                        ' This pass only copies images, so an unreadable image aborts the export
                        ' after the LView1 elements but before any LView2 element is written.
                        For i = 0 To ListView2.Items.Count - 1

                            ' Subitem 6 holds the source image path, the same text written later
                            ' as Path.
                            ffile1 = ListView2.Items(i).SubItems(6).Text
                            ' A deleted picture leaves a blank row, which has no image.
                            If ffile1 = "" Then Continue For
                            fwidth = ListView2.Items(i).SubItems(0).Text
                            fheight = ListView2.Items(i).SubItems(1).Text

                            ext1 = xGetExt(ffile1)
                            ' Copying into a new Bitmap and disposing the loaded Image releases
                            ' the file lock that Image.FromFile keeps on the source.
                            Dim theImg As Image = Image.FromFile(ffile1)
                            Dim foImg As Bitmap
                            foImg = New Bitmap(theImg)
                            theImg.Dispose()

                            Dim nImage As Image
                            ' The width and height strings come from subitems 0 and 1, the same
                            ' values written as Width and Height below.
                            nImage = Rescale(foImg, fwidth, fheight)
                            ' The copy keeps the source's base name and extension, so two sources
                            ' with the same file name in different folders end up at one target
                            ' path.
                            Dim ffile3 As String = System.IO.Path.Combine(wFolderToCreate, "images", xGetFName2(ffile1) & "." & ext1)
                            ' These comparisons are case-sensitive, so "JPG" or "PNG" falls
                            ' through to the final branch.
                            If ext1 = "bmp" Then
                                nImage.Save(ffile3, ImageFormat.Bmp)
                            ElseIf ext1 = "jpg" Or ext1 = "jpeg" Then
                                nImage.Save(ffile3, ImageFormat.Jpeg)
                            ElseIf ext1 = "png" Then
                                nImage.Save(ffile3, ImageFormat.Png)
                            ElseIf ext1 = "tif" Or ext1 = "tiff" Then
                                nImage.Save(ffile3, ImageFormat.Tiff)
                            Else
                                ' Any other extension, such as gif, is saved as PNG data under its
                                ' original extension.
                                nImage.Save(ffile3, ImageFormat.Png)
                            End If
                            ' Both bitmaps are disposed in each iteration, so large image lists
                            ' don't hold memory until the loop ends.
                            nImage.Dispose()
                            foImg.Dispose()
                        Next i

                        ' Every row is written here, including the blank-path rows skipped by the
                        ' image loop, and each row needs 26 subitems.
                        For Each lv In ListView2.Items
                            .WriteStartElement("LView2")
                            .WriteElementString("Width", lv.SubItems(0).Text)
                            .WriteElementString("Height", lv.SubItems(1).Text)
                            .WriteElementString("XPos", lv.SubItems(2).Text)
                            .WriteElementString("YPos", lv.SubItems(3).Text)
                            .WriteElementString("oWidth", lv.SubItems(4).Text)
                            .WriteElementString("oHeight", lv.SubItems(5).Text)
                            ' Path records the source path text from the list, not the location of
                            ' the copy under images.
                            .WriteElementString("Path", lv.SubItems(6).Text) 'This is filename of the image.
                            .WriteElementString("gSize", lv.SubItems(7).Text)
                            .WriteElementString("Color1", lv.SubItems(8).Text)
                            .WriteElementString("Color2", lv.SubItems(9).Text)
                            .WriteElementString("Lof", lv.SubItems(10).Text)
                            .WriteElementString("LSize", lv.SubItems(11).Text)
                            .WriteElementString("Color3", lv.SubItems(12).Text)
                            .WriteElementString("XAdj", lv.SubItems(13).Text)
                            .WriteElementString("YAdj", lv.SubItems(14).Text)
                            .WriteElementString("Notes", lv.SubItems(15).Text)
                            'Notes
                            .WriteElementString("X1", lv.SubItems(16).Text)
                            .WriteElementString("X2", lv.SubItems(17).Text)
                            .WriteElementString("X3", lv.SubItems(18).Text)
                            .WriteElementString("X4", lv.SubItems(19).Text)
                            .WriteElementString("X5", lv.SubItems(20).Text)
                            .WriteElementString("X6", lv.SubItems(21).Text)
                            .WriteElementString("X7", lv.SubItems(22).Text)
                            .WriteElementString("X8", lv.SubItems(23).Text)
                            .WriteElementString("X9", lv.SubItems(24).Text)
                            .WriteElementString("X10", lv.SubItems(25).Text)
                            .WriteEndElement()
                        Next lv

                        'ListView3
                        For Each lv In ListView3.Items
                            ' Each text row needs 23 subitems, and X1 to X10 come from subitems 13
                            ' to 22.
                            .WriteStartElement("LView3")
                            .WriteElementString("Width", lv.SubItems(0).Text)
                            .WriteElementString("Height", lv.SubItems(1).Text)
                            .WriteElementString("XPos", lv.SubItems(2).Text)
                            .WriteElementString("YPos", lv.SubItems(3).Text)
                            .WriteElementString("TFont", lv.SubItems(4).Text)
                            .WriteElementString("TColor", lv.SubItems(5).Text)
                            .WriteElementString("TSize", lv.SubItems(6).Text)
                            .WriteElementString("TBold", lv.SubItems(7).Text)
                            .WriteElementString("TItalic", lv.SubItems(8).Text)
                            .WriteElementString("TUnder", lv.SubItems(9).Text)
                            .WriteElementString("TStrike", lv.SubItems(10).Text)
                            .WriteElementString("TText", lv.SubItems(11).Text)
                            .WriteElementString("TAlign", lv.SubItems(12).Text)
                            'Notes
                            .WriteElementString("X1", lv.SubItems(13).Text)
                            .WriteElementString("X2", lv.SubItems(14).Text)
                            .WriteElementString("X3", lv.SubItems(15).Text)
                            .WriteElementString("X4", lv.SubItems(16).Text)
                            .WriteElementString("X5", lv.SubItems(17).Text)
                            .WriteElementString("X6", lv.SubItems(18).Text)
                            .WriteElementString("X7", lv.SubItems(19).Text)
                            .WriteElementString("X8", lv.SubItems(20).Text)
                            .WriteElementString("X9", lv.SubItems(21).Text)
                            .WriteElementString("X10", lv.SubItems(22).Text)
                            .WriteEndElement()
                        Next lv

                        'ListView4
                        For Each lv In ListView4.Items
                            ' Each row of this list needs 15 subitems, and X1 to X10 come from
                            ' subitems 5 to 14.
                            .WriteStartElement("LView4")
                            .WriteElementString("Width", lv.SubItems(0).Text)
                            .WriteElementString("Height", lv.SubItems(1).Text)
                            .WriteElementString("XPos", lv.SubItems(2).Text)
                            .WriteElementString("YPos", lv.SubItems(3).Text)
                            .WriteElementString("RText", lv.SubItems(4).Text)
                            'Notes
                            .WriteElementString("X1", lv.SubItems(5).Text)
                            .WriteElementString("X2", lv.SubItems(6).Text)
                            .WriteElementString("X3", lv.SubItems(7).Text)
                            .WriteElementString("X4", lv.SubItems(8).Text)
                            .WriteElementString("X5", lv.SubItems(9).Text)
                            .WriteElementString("X6", lv.SubItems(10).Text)
                            .WriteElementString("X7", lv.SubItems(11).Text)
                            .WriteElementString("X8", lv.SubItems(12).Text)
                            .WriteElementString("X9", lv.SubItems(13).Text)
                            .WriteElementString("X10", lv.SubItems(14).Text)

                            .WriteEndElement()
                        Next lv
                        'ListBox1
                        For li = 0 To ListBox1.Items.Count - 1
                            .WriteStartElement("LBox1")
                            ' Each list box item is converted to a string for the Value element.
                            .WriteElementString("Value", ListBox1.Items(li))
                            .WriteEndElement()
                        Next li

                        .WriteEndElement() 'end file
                        .WriteEndDocument() 'end doc
                        ' Flushing and closing here completes and releases the file before the
                        ' status label reports success.
                        .Flush()
                        .Close()
                    End With
                    ' Clearing the reference keeps the Catch block from closing the writer a
                    ' second time if a status update below throws.
                    t = Nothing
                    Label0.ForeColor = L0Color1
                    Label0.Text = "Data successfully exported to " & wFName2 & ".t2v"
                    Label0.Visible = True
                    ' OpenT1 is enabled only after a complete export.
                    OpenT1.Enabled = True
                Catch ex As Exception
                    ' The partial .t2v file and the created folders stay on disk, so retrying with
                    ' the same name hits the existing-folder check.
                    If t IsNot Nothing Then t.Close()
                    MsgBox("An error occured while " & AppTitle & " was writing data to a file.")
                    ' After a failed export both menu items stay disabled until other code enables
                    ' them again.
                    SaveToolStripMenuItem.Enabled = False
                    ExportToolStripMenuItem.Enabled = False
                End Try
                Me.Cursor = Windows.Forms.Cursors.Default

            End If

        Else
            ' Cancelling the dialog only resets the cursor.
            Me.Cursor = Windows.Forms.Cursors.Default
            Exit Sub
        End If

    End Sub

End Class
