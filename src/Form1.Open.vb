' Loads a saved .t2d project from XML and rebuilds the form from it. The handler confirms before
' replacing a running project, clears the lists and drawing surfaces, and reads the LView1 to
' LView4 sections into ListView1 to ListView4. It reads the LBox1 values into ListBox1, which it
' then reads by position to set colors, counters and sizes. It then calls the timeline and object
' builders, and finally rebuilds each picture, text label and rich text box from the rows of its
' list. Any exception from the load onward is caught in one place, which empties the lists and
' disables saving.
Imports System.IO
Imports System.Drawing.Imaging
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Drawing.Printing

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "File Menu"
    ''' <summary>
    ''' Runs when Open is clicked. The four ListViews act as the in-memory project: they are filled
    ''' from the file first, and the on-screen objects are rebuilt afterwards from their rows. This
    ''' means the column order used when filling them must match the SubItems indexes read in the
    ''' restore loops at the end.
    ''' </summary>
    Private Sub OpenToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem1.Click
        Dim fDialog As OpenFileDialog
        Dim iTemp As Integer

        Dim nodeList1 As System.Xml.XmlNodeList
        Dim nodeList2 As System.Xml.XmlNodeList
        Dim nodeList3 As System.Xml.XmlNodeList
        Dim nodeList4 As System.Xml.XmlNodeList
        Dim nodeList5 As System.Xml.XmlNodeList

        Dim sDay, sMonth, sYear As String
        ' These locals are shared by the LView2, LView3 and LView4 loops. Each loop assigns every
        ' field it adds before adding the row, so values from one row or section never carry into
        ' the next.
        Dim sWidth, sHeight, sXPos, sYPos, sObjWidth, sObjHeight, sPath, sgSize, sColor1, sColor2 As String
        Dim sLOf, sLSize, sColor3, sXAdj, sYAdj, sNotes, sX1, sX2, sX3, sX4, sX5, sX6, sX7, sX8, sX9, sX10 As String
        Dim sTFont, sTFSize, sTColor, sTBold, sTItalic, sTUnder, sTStrike, sTText, sTAlign, sTX1, sTX2, sTX3, sTX4 As String
        Dim sTX5, sTX6, sTX7, sTX8, sTX9, sTX10 As String

        Dim selection As String

        Dim FormDocument As System.Xml.XmlDocument
        Dim ListItems1 As ListViewItem
        Dim ListItems2 As ListViewItem
        Dim ListItems3 As ListViewItem
        Dim ListItems4 As ListViewItem
        Dim x As Integer

        Dim sRText, ColorText1, ColorText2, ColorText3, ColorText4 As String
        Dim rNewW, rNewH, rNewX, rNewY, rNewRtf As String
        Dim tFSize3 As Integer
        Dim tColor3 As Color

        ' Records that the user agreed to drop the running project. The actual teardown waits
        ' until a file has been chosen.
        Dim crossSetup As Boolean = False

        ' eStart is set True near the end of a successful load, so True here means a project is
        ' already on screen.
        If eStart = True Then
            If MessageBox.Show("You already have a project currently running.  Are sure you want to open a project from a file?", "Confirm Closing", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.No Then
                Exit Sub
            Else
                crossSetup = True
            End If
        End If

        fDialog = New OpenFileDialog
        ' The filter string is a "label|pattern" pair, so the dialog lists only files ending in
        ' .t2d.
        fDialog.Filter = "Project Files (t2d)|*.t2d"

        ' Starts browsing in the folder held in set002, or on the desktop when that folder does
        ' not exist.
        If Directory.Exists(set002) = False Then
            fDialog.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
        Else
            fDialog.InitialDirectory = set002
        End If

        If fDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            ''Cross the point of no return to setpup a new project
            If crossSetup = True Then
                ' This clearing runs only once a file is chosen, so Cancel in the dialog leaves the
                ' running project as it was.
                ListView1.Items.Clear()
                ListView2.Items.Clear()
                ListView3.Items.Clear()
                ListView4.Items.Clear()

                For iTemp = 0 To bNum - 1
                    PictureBox1.Controls.Clear()
                Next
                ' The status line goes back on the work area.
                PictureBox1.Controls.Add(Label0)

                For iTemp = 0 To tNum - 1
                    PictureBox2.Controls.Clear()
                Next

                ' Anything painted through CreateGraphics is drawn straight to the screen and is
                ' not kept by the control. Filling with the BackColor erases what is currently
                ' shown on both boxes.
                Dim clearG1 As Graphics = PictureBox1.CreateGraphics
                clearG1.Clear(PictureBox1.BackColor)
                clearG1.Dispose()

                Dim clearG2 As Graphics = PictureBox2.CreateGraphics
                clearG2.Clear(PictureBox2.BackColor)
                clearG2.Dispose()

                ' The toolbar buttons and the Timeline and Picture menus stay disabled until the
                ' load succeeds. The success path turns them back on.
                ToolButton2.Enabled = False
                ToolButton3.Enabled = False
                ToolButton4.Enabled = False

                TimelineToolStripMenuItem.Enabled = False
                PictureToolStripMenuItem.Enabled = False

                ' Form4's index boxes are blanked and Form4 closed only when Form4Box1 holds the
                ' text "1".
                If Form4Box1.Text = "1" Then
                    Form4.IndexBoxB1.Text = ""
                    Form4.IndexBoxC1.Text = ""
                    Form4.IndexBoxD1.Text = ""
                    Form4.Close()
                End If

            End If

            ' From here to End Try, any failure jumps to the Catch block. This includes a missing
            ' XML child, a missing ListBox1 position, a non-numeric value or an out-of-range
            ' index.
            Try
                Me.Cursor = Cursors.WaitCursor

                ' Each list is cleared right before its section is read, whether or not the setup
                ' branch above ran. This keeps rows from an earlier file from mixing with the new
                ' ones.
                ListView1.Items.Clear()

                FormDocument = New System.Xml.XmlDocument
                ' With no resolver, Load does not fetch external DTDs or entities that the file
                ' refers to.
                FormDocument.XmlResolver = Nothing
                ' FileO is set before Load, so a failed load leaves it pointing at the bad file
                ' until the Catch block sets it to "".
                FileO = fDialog.FileName
                FormDocument.Load(FileO)

                ' The path selects LView1 elements directly under a root element named Time2D. If
                ' the root has another name, every SelectNodes call returns an empty list and no
                ' row is added. The load then fails at the first ListBox1 read below.
                nodeList1 = FormDocument.SelectNodes("Time2D/LView1")
                For Each xNode As System.Xml.XmlNode In nodeList1

                    ' InnerText has already decoded the XML entities once, and this chain decodes
                    ' a second layer. Because &amp; is replaced first, an InnerText of "&amp;lt;"
                    ' ends as "<", not "&lt;". If a Day, Month or Year child is missing,
                    ' SelectSingleNode returns Nothing and InnerText throws, so the whole load
                    ' falls into the Catch block. The same applies to every field below.
                    sDay = Replace(Replace(Replace(Replace(Replace(xNode.SelectSingleNode("Day").InnerText, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")
                    sMonth = Replace(Replace(Replace(Replace(Replace(xNode.SelectSingleNode("Month").InnerText, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")
                    sYear = Replace(Replace(Replace(Replace(Replace(xNode.SelectSingleNode("Year").InnerText, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")

                    ' Items.Add makes the day the item's Text, which is column 0. The two
                    ' SubItems.Add calls append month as column 1 and year as column 2, and the
                    ' date labels later read these by those indexes.
                    ListItems1 = ListView1.Items.Add(sDay)
                    ListItems1.ImageIndex = 0

                    ListItems1.SubItems.Add(sMonth)
                    ListItems1.SubItems.Add(sYear)
                    ' Clearing the local reference leaves the row in ListView1.
                    ListItems1 = Nothing
                Next

                ListView2.Items.Clear()

                ' Each LView2 element becomes one picture row, read in document order.
                nodeList2 = FormDocument.SelectNodes("Time2D/LView2")

                For Each xNode As System.Xml.XmlNode In nodeList2
                    sWidth = Replace(Replace(Replace(Replace(Replace(xNode.SelectSingleNode("Width").InnerText, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")
                    sHeight = Replace(Replace(Replace(Replace(Replace(xNode.SelectSingleNode("Height").InnerText, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")
                    sXPos = Replace(Replace(Replace(Replace(Replace(xNode.SelectSingleNode("XPos").InnerText, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")
                    sYPos = Replace(Replace(Replace(Replace(Replace(xNode.SelectSingleNode("YPos").InnerText, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")
                    sObjWidth = Replace(Replace(Replace(Replace(Replace(xNode.SelectSingleNode("oWidth").InnerText, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")
                    sObjHeight = Replace(Replace(Replace(Replace(Replace(xNode.SelectSingleNode("oHeight").InnerText, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")
                    sPath = Replace(Replace(Replace(Replace(Replace(xNode.SelectSingleNode("Path").InnerText, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")
                    sgSize = Replace(Replace(Replace(Replace(Replace(xNode.SelectSingleNode("gSize").InnerText, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")
                    sColor1 = Replace(Replace(Replace(Replace(Replace(xNode.SelectSingleNode("Color1").InnerText, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")
                    sColor2 = Replace(Replace(Replace(Replace(Replace(xNode.SelectSingleNode("Color2").InnerText, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")
                    sLOf = Replace(Replace(Replace(Replace(Replace(xNode.SelectSingleNode("Lof").InnerText, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")
                    sLSize = Replace(Replace(Replace(Replace(Replace(xNode.SelectSingleNode("LSize").InnerText, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")
                    sColor3 = Replace(Replace(Replace(Replace(Replace(xNode.SelectSingleNode("Color3").InnerText, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")
                    sXAdj = Replace(Replace(Replace(Replace(Replace(xNode.SelectSingleNode("XAdj").InnerText, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")
                    sYAdj = Replace(Replace(Replace(Replace(Replace(xNode.SelectSingleNode("YAdj").InnerText, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")
                    sNotes = Replace(Replace(Replace(Replace(Replace(xNode.SelectSingleNode("Notes").InnerText, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")
                    sX1 = Replace(Replace(Replace(Replace(Replace(xNode.SelectSingleNode("X1").InnerText, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")
                    sX2 = Replace(Replace(Replace(Replace(Replace(xNode.SelectSingleNode("X2").InnerText, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")
                    sX3 = Replace(Replace(Replace(Replace(Replace(xNode.SelectSingleNode("X3").InnerText, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")
                    sX4 = Replace(Replace(Replace(Replace(Replace(xNode.SelectSingleNode("X4").InnerText, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")
                    sX5 = Replace(Replace(Replace(Replace(Replace(xNode.SelectSingleNode("X5").InnerText, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")
                    sX6 = Replace(Replace(Replace(Replace(Replace(xNode.SelectSingleNode("X6").InnerText, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")
                    sX7 = Replace(Replace(Replace(Replace(Replace(xNode.SelectSingleNode("X7").InnerText, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")
                    sX8 = Replace(Replace(Replace(Replace(Replace(xNode.SelectSingleNode("X8").InnerText, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")
                    sX9 = Replace(Replace(Replace(Replace(Replace(xNode.SelectSingleNode("X9").InnerText, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")
                    sX10 = Replace(Replace(Replace(Replace(Replace(xNode.SelectSingleNode("X10").InnerText, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")

                    ' Column layout that EditPict2's caller reads by index: 0 Width, 1 Height, 2
                    ' XPos, 3 YPos, 4 oWidth, 5 oHeight, 6 Path, 7 gSize, 8 Color1, 9 Color2, 10
                    ' Lof, 11 LSize, 12 Color3, 13 XAdj, 14 YAdj, 15 Notes, 16 to 25 X1 to X10.
                    ListItems2 = ListView2.Items.Add(sWidth)
                    ListItems2.ImageIndex = 0

                    ListItems2.SubItems.Add(sHeight)
                    ListItems2.SubItems.Add(sXPos)
                    ListItems2.SubItems.Add(sYPos)
                    ListItems2.SubItems.Add(sObjWidth)
                    ListItems2.SubItems.Add(sObjHeight)
                    ListItems2.SubItems.Add(sPath)
                    ListItems2.SubItems.Add(sgSize)
                    ListItems2.SubItems.Add(sColor1)
                    ListItems2.SubItems.Add(sColor2)
                    ListItems2.SubItems.Add(sLOf)
                    ListItems2.SubItems.Add(sLSize)
                    ListItems2.SubItems.Add(sColor3)
                    ListItems2.SubItems.Add(sXAdj)
                    ListItems2.SubItems.Add(sYAdj)
                    ListItems2.SubItems.Add(sNotes)
                    ListItems2.SubItems.Add(sX1)
                    ListItems2.SubItems.Add(sX2)
                    ListItems2.SubItems.Add(sX3)
                    ListItems2.SubItems.Add(sX4)
                    ListItems2.SubItems.Add(sX5)
                    ListItems2.SubItems.Add(sX6)
                    ListItems2.SubItems.Add(sX7)
                    ListItems2.SubItems.Add(sX8)
                    ListItems2.SubItems.Add(sX9)
                    ListItems2.SubItems.Add(sX10)
                    ListItems2 = Nothing
                Next

                ListView3.Items.Clear()

                ' Each LView3 element becomes one text-label row.
                nodeList3 = FormDocument.SelectNodes("Time2D/LView3")

                For Each xNode As System.Xml.XmlNode In nodeList3
                    sWidth = Replace(Replace(Replace(Replace(Replace(xNode.SelectSingleNode("Width").InnerText, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")
                    sHeight = Replace(Replace(Replace(Replace(Replace(xNode.SelectSingleNode("Height").InnerText, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")
                    sXPos = Replace(Replace(Replace(Replace(Replace(xNode.SelectSingleNode("XPos").InnerText, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")
                    sYPos = Replace(Replace(Replace(Replace(Replace(xNode.SelectSingleNode("YPos").InnerText, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")
                    sTFont = Replace(Replace(Replace(Replace(Replace(xNode.SelectSingleNode("TFont").InnerText, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")
                    ' TColor is read before TSize and added in that same order, so color lands in
                    ' column 5 and size in column 6.
                    sTColor = Replace(Replace(Replace(Replace(Replace(xNode.SelectSingleNode("TColor").InnerText, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")
                    sTFSize = Replace(Replace(Replace(Replace(Replace(xNode.SelectSingleNode("TSize").InnerText, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")
                    sTBold = Replace(Replace(Replace(Replace(Replace(xNode.SelectSingleNode("TBold").InnerText, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")
                    sTItalic = Replace(Replace(Replace(Replace(Replace(xNode.SelectSingleNode("TItalic").InnerText, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")
                    sTUnder = Replace(Replace(Replace(Replace(Replace(xNode.SelectSingleNode("TUnder").InnerText, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")
                    sTStrike = Replace(Replace(Replace(Replace(Replace(xNode.SelectSingleNode("TStrike").InnerText, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")
                    sTText = Replace(Replace(Replace(Replace(Replace(xNode.SelectSingleNode("TText").InnerText, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")
                    sTAlign = Replace(Replace(Replace(Replace(Replace(xNode.SelectSingleNode("TAlign").InnerText, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")
                    sTX1 = Replace(Replace(Replace(Replace(Replace(xNode.SelectSingleNode("X1").InnerText, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")
                    sTX2 = Replace(Replace(Replace(Replace(Replace(xNode.SelectSingleNode("X2").InnerText, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")
                    sTX3 = Replace(Replace(Replace(Replace(Replace(xNode.SelectSingleNode("X3").InnerText, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")
                    sTX4 = Replace(Replace(Replace(Replace(Replace(xNode.SelectSingleNode("X4").InnerText, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")
                    sTX5 = Replace(Replace(Replace(Replace(Replace(xNode.SelectSingleNode("X5").InnerText, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")
                    sTX6 = Replace(Replace(Replace(Replace(Replace(xNode.SelectSingleNode("X6").InnerText, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")
                    sTX7 = Replace(Replace(Replace(Replace(Replace(xNode.SelectSingleNode("X7").InnerText, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")
                    sTX8 = Replace(Replace(Replace(Replace(Replace(xNode.SelectSingleNode("X8").InnerText, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")
                    sTX9 = Replace(Replace(Replace(Replace(Replace(xNode.SelectSingleNode("X9").InnerText, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")
                    sTX10 = Replace(Replace(Replace(Replace(Replace(xNode.SelectSingleNode("X10").InnerText, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")

                    ' Column layout read by the text restore loop: 0 to 3 Width, Height, XPos,
                    ' YPos; 4 font; 5 color; 6 size; 7 to 10 bold, italic, underline, strike; 11
                    ' text; 12 TAlign; 13 to 22 X1 to X10.
                    ListItems3 = ListView3.Items.Add(sWidth)
                    ListItems3.ImageIndex = 0

                    ListItems3.SubItems.Add(sHeight)
                    ListItems3.SubItems.Add(sXPos)
                    ListItems3.SubItems.Add(sYPos)
                    ListItems3.SubItems.Add(sTFont)
                    ListItems3.SubItems.Add(sTColor)
                    ListItems3.SubItems.Add(sTFSize)
                    ListItems3.SubItems.Add(sTBold)
                    ListItems3.SubItems.Add(sTItalic)
                    ListItems3.SubItems.Add(sTUnder)
                    ListItems3.SubItems.Add(sTStrike)
                    ListItems3.SubItems.Add(sTText)
                    ListItems3.SubItems.Add(sTAlign)
                    ListItems3.SubItems.Add(sTX1)
                    ListItems3.SubItems.Add(sTX2)
                    ListItems3.SubItems.Add(sTX3)
                    ListItems3.SubItems.Add(sTX4)
                    ListItems3.SubItems.Add(sTX5)
                    ListItems3.SubItems.Add(sTX6)
                    ListItems3.SubItems.Add(sTX7)
                    ListItems3.SubItems.Add(sTX8)
                    ListItems3.SubItems.Add(sTX9)
                    ListItems3.SubItems.Add(sTX10)
                    ListItems3 = Nothing
                Next

                ListView4.Items.Clear()

                ' Each LView4 element becomes one rich text row.
                nodeList4 = FormDocument.SelectNodes("Time2D/LView4")

                For Each xNode As System.Xml.XmlNode In nodeList4
                    sWidth = Replace(Replace(Replace(Replace(Replace(xNode.SelectSingleNode("Width").InnerText, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")
                    sHeight = Replace(Replace(Replace(Replace(Replace(xNode.SelectSingleNode("Height").InnerText, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")
                    sXPos = Replace(Replace(Replace(Replace(Replace(xNode.SelectSingleNode("XPos").InnerText, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")
                    sYPos = Replace(Replace(Replace(Replace(Replace(xNode.SelectSingleNode("YPos").InnerText, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")
                    ' RText goes through the same decoding as the other fields, and the result is
                    ' passed on later as the rich text content.
                    sRText = Replace(Replace(Replace(Replace(Replace(xNode.SelectSingleNode("RText").InnerText, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")
                    sTX1 = Replace(Replace(Replace(Replace(Replace(xNode.SelectSingleNode("X1").InnerText, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")
                    sTX2 = Replace(Replace(Replace(Replace(Replace(xNode.SelectSingleNode("X2").InnerText, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")
                    sTX3 = Replace(Replace(Replace(Replace(Replace(xNode.SelectSingleNode("X3").InnerText, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")
                    sTX4 = Replace(Replace(Replace(Replace(Replace(xNode.SelectSingleNode("X4").InnerText, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")
                    sTX5 = Replace(Replace(Replace(Replace(Replace(xNode.SelectSingleNode("X5").InnerText, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")
                    sTX6 = Replace(Replace(Replace(Replace(Replace(xNode.SelectSingleNode("X6").InnerText, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")
                    sTX7 = Replace(Replace(Replace(Replace(Replace(xNode.SelectSingleNode("X7").InnerText, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")
                    sTX8 = Replace(Replace(Replace(Replace(Replace(xNode.SelectSingleNode("X8").InnerText, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")
                    sTX9 = Replace(Replace(Replace(Replace(Replace(xNode.SelectSingleNode("X9").InnerText, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")
                    sTX10 = Replace(Replace(Replace(Replace(Replace(xNode.SelectSingleNode("X10").InnerText, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")

                    ' Column layout read by the rich text restore loop: 0 to 3 Width, Height,
                    ' XPos, YPos; 4 the rich text; 5 to 14 X1 to X10.
                    ListItems4 = ListView4.Items.Add(sWidth)
                    ListItems4.ImageIndex = 0

                    ListItems4.SubItems.Add(sHeight)
                    ListItems4.SubItems.Add(sXPos)
                    ListItems4.SubItems.Add(sYPos)
                    ListItems4.SubItems.Add(sRText)
                    ListItems4.SubItems.Add(sTX1)
                    ListItems4.SubItems.Add(sTX2)
                    ListItems4.SubItems.Add(sTX3)
                    ListItems4.SubItems.Add(sTX4)
                    ListItems4.SubItems.Add(sTX5)
                    ListItems4.SubItems.Add(sTX6)
                    ListItems4.SubItems.Add(sTX7)
                    ListItems4.SubItems.Add(sTX8)
                    ListItems4.SubItems.Add(sTX9)
                    ListItems4.SubItems.Add(sTX10)
                    ListItems4 = Nothing
                Next

                ListBox1.Items.Clear()

                ' LBox1 values are kept in document order, because the code below reads ListBox1
                ' purely by position.
                nodeList5 = FormDocument.SelectNodes("Time2D/LBox1")
                For Each xNode As System.Xml.XmlNode In nodeList5
                    selection = Replace(Replace(Replace(Replace(Replace(xNode.SelectSingleNode("Value").InnerText, "&amp;", "&"), "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'")
                    ListBox1.Items.Add(selection)
                Next

                ' ListBox1 positions: 0 period, 1 to 4 and 12 to 14 colors, 5 to 11 counters, 15
                ' to 17 sizes, 18 to 20 settings, 21 LSize. A file with fewer than 22 LBox1 values
                ' raises an out-of-range exception on the first missing index and ends in the
                ' Catch block.
                PeriodBox1.Text = CStr(ListBox1.Items(0))
                ' eStart is False while the settings are applied. If a conversion below throws, it
                ' stays False after the Catch.
                eStart = False

                'Color1
                ColorText1 = CStr(ListBox1.Items(1))
                ' Each color is stored as three comma-separated numbers used as red, green and
                ' blue. For example, "120,60,200" gives Color.FromArgb(120, 60, 200). A
                ' non-numeric field makes CInt throw, and a number outside 0 to 255 makes FromArgb
                ' throw.
                Color1 = Color.FromArgb(CInt(NthField(ColorText1, ",", 1)), CInt(NthField(ColorText1, ",", 2)), CInt(NthField(ColorText1, ",", 3)))

                'Color2
                ColorText2 = CStr(ListBox1.Items(2))
                Color2 = Color.FromArgb(CInt(NthField(ColorText2, ",", 1)), CInt(NthField(ColorText2, ",", 2)), CInt(NthField(ColorText2, ",", 3)))

                'Color3
                ColorText3 = CStr(ListBox1.Items(3))
                Color3 = Color.FromArgb(CInt(NthField(ColorText3, ",", 1)), CInt(NthField(ColorText3, ",", 2)), CInt(NthField(ColorText3, ",", 3)))

                'pColor2
                ColorText4 = CStr(ListBox1.Items(4))
                pColor2 = Color.FromArgb(CInt(NthField(ColorText4, ",", 1)), CInt(NthField(ColorText4, ",", 2)), CInt(NthField(ColorText4, ",", 3)))

                'other variables
                tNum = CInt(ListBox1.Items(5))      'timeline item counter
                bNum = CInt(ListBox1.Items(6))      'picture box counter
                rNum = CInt(ListBox1.Items(7))      'rich text box counter

                'date item counters

                dNum1 = CInt(ListBox1.Items(8))     'timeline date counter

                dNum2 = CInt(ListBox1.Items(9))     'Caption date counter

                dNum3 = CInt(ListBox1.Items(10))    'rich text date counter

                lNum = CInt(ListBox1.Items(11))     'line counter

                ' ColorText1 and ColorText2 are reused for positions 12 to 14. Their earlier
                ' values have already been turned into Color1 and Color2.
                ColorText1 = CStr(ListBox1.Items(12))
                'Color4
                Color4 = Color.FromArgb(CInt(NthField(ColorText1, ",", 1)), CInt(NthField(ColorText1, ",", 2)), CInt(NthField(ColorText1, ",", 3)))
                ColorText2 = CStr(ListBox1.Items(13))
                'Color5
                Color5 = Color.FromArgb(CInt(NthField(ColorText2, ",", 1)), CInt(NthField(ColorText2, ",", 2)), CInt(NthField(ColorText2, ",", 3)))
                ColorText1 = CStr(ListBox1.Items(14))
                'Color6
                Color6 = Color.FromArgb(CInt(NthField(ColorText1, ",", 1)), CInt(NthField(ColorText1, ",", 2)), CInt(NthField(ColorText1, ",", 3)))

                eStart = True

                ' The two boxes take their background colors from positions 1 and 3 of the file.
                PictureBox1.BackColor = Color1
                PictureBox2.BackColor = Color3

                ' These sizes are read before xTimeline runs. tWidth also sets the picture box
                ' width computed further down.
                vSize = CInt(ListBox1.Items(15))
                bSize = CInt(ListBox1.Items(16))
                tWidth = CInt(ListBox1.Items(17))

                set010 = CStr(ListBox1.Items(18))
                set011 = CStr(ListBox1.Items(19))
                set012 = CStr(ListBox1.Items(20))

                LSize = CInt(ListBox1.Items(21))

                ' The builders run only after all list rows and ListBox1 settings are in place.
                ' The label and object restore loops that follow run after them.
                xTimeline()

                pCreate()
                dCreate1()
                tCreate()
                dCreate2()
                rCreate()
                dCreate3()

                'Date label 1
                For x = 0 To ListView1.Items.Count - 1
                    ' Only the period codes "d", "m" and "y" set the label text. Any other code
                    ' leaves the text as it is but still recolors and shows the label. MyLabel
                    ' must hold at least as many labels as ListView1 has rows, or indexing throws.
                    Select Case PeriodBox1.Text
                        Case "d"
                            ' The arguments run year, month, day from columns 2, 1, 0. A row with
                            ' Day "5", Month "3", Year "1999" calls MakeDate1("1999", "3", "5").
                            MyLabel(x).Text = MakeDate1(ListView1.Items(x).SubItems(2).Text, ListView1.Items(x).SubItems(1).Text, ListView1.Items(x).SubItems(0).Text)
                        Case "m"
                            MyLabel(x).Text = MakeDate2(ListView1.Items(x).SubItems(2).Text, ListView1.Items(x).SubItems(1).Text)
                        Case "y"
                            ' For a yearly period the label shows the year column unchanged.
                            MyLabel(x).Text = ListView1.Items(x).SubItems(2).Text
                    End Select
                    MyLabel(x).ForeColor = Color6
                    MyLabel(x).Visible = True
                Next

                ' The needed width is 30 plus one tWidth step per date, so the newest date shows.
                ' For example, 11 dates with tWidth 50 gives 30 + 11 * 50 = 580.
                Dim tMax As Integer = 30 + ListView1.Items.Count * tWidth
                ' diff is the form width less 16.
                Dim diff As Integer = Me.Width - 16

                ' The boxes are widened only when the dates need more room than the form gives.
                ' Otherwise their widths stay as they are. For a form 800 wide, 580 is below 784,
                ' so cWidth becomes 784.
                If tMax > diff Then
                    PictureBox1.Width = tMax
                    PictureBox2.Width = tMax
                    cWidth = tMax
                Else
                    cWidth = Me.Width - 16
                End If

                eStart = True

                ' Repaints PictureBox2 now that eStart, the colors and the widths are set.
                PictureBox2.Refresh()

                'Recreate pict
                For x = 0 To ListView2.Items.Count - 1
                    ' Picture columns 2, 3, 6, 10 and 11 are XPos, YPos, Path, Lof and LSize,
                    ' following the layout filled above.
                    Dim sXPos2 = ListView2.Items(x).SubItems(2).Text
                    Dim sYPos2 = ListView2.Items(x).SubItems(3).Text
                    Dim sPath2 = ListView2.Items(x).SubItems(6).Text

                    Dim sLOf2 = ListView2.Items(x).SubItems(10).Text
                    Dim sLSize2 = ListView2.Items(x).SubItems(11).Text

                    ' Passing the row index x keeps each rebuilt picture at the same index as its
                    ' ListView2 row.
                    EditPict2(x, sXPos2, sYPos2, sPath2, sLOf2, sLSize2)
                Next

                'Recreate text
                For x = 0 To ListView3.Items.Count - 1
                    Dim sWidth3 As String = ListView3.Items(x).SubItems(0).Text
                    Dim sHeight3 As String = ListView3.Items(x).SubItems(1).Text
                    Dim sXPos3 As String = ListView3.Items(x).SubItems(2).Text
                    Dim sYPos3 As String = ListView3.Items(x).SubItems(3).Text

                    Dim sTFont3 As String = ListView3.Items(x).SubItems(4).Text
                    Dim sTColor3 As String = ListView3.Items(x).SubItems(5).Text
                    Dim sTFSize3 As String = ListView3.Items(x).SubItems(6).Text

                    Dim sTBold3 As String = ListView3.Items(x).SubItems(7).Text
                    Dim sTItalic3 As String = ListView3.Items(x).SubItems(8).Text
                    Dim sTUnder3 As String = ListView3.Items(x).SubItems(9).Text
                    Dim sTStrike3 As String = ListView3.Items(x).SubItems(10).Text

                    Dim sTText3 As String = ListView3.Items(x).SubItems(11).Text

                    ' An empty or "0" font falls back to "Microsoft Sans Serif". The color and
                    ' size checks below apply the same rule with Color.Wheat and size 10. For
                    ' example, a row with font "", color "0" and size "14" loads as Microsoft Sans
                    ' Serif, Wheat, 14.
                    If sTFont3 = "" Or sTFont3 = "0" Then
                        sTFont3 = "Microsoft Sans Serif"
                    End If

                    If sTColor3 = "" Or sTColor3 = "0" Then
                        tColor3 = Color.Wheat
                    Else
                        ' A stored color must be three comma-separated numbers, parsed as for the
                        ' project colors above.
                        tColor3 = Color.FromArgb(CInt(NthField(sTColor3, ",", 1)), CInt(NthField(sTColor3, ",", 2)), CInt(NthField(sTColor3, ",", 3)))
                    End If

                    If sTFSize3 = "" Or sTFSize3 = "0" Then
                        tFSize3 = 10
                    Else
                        ' A non-numeric size makes CInt throw, which sends the whole load to the
                        ' Catch block.
                        tFSize3 = CInt(sTFSize3)
                    End If
                    ' Column 12 (TAlign) and the X columns are kept in the row but are not passed
                    ' here.
                    TextLabelLoad(x, sWidth3, sHeight3, sXPos3, sYPos3, sTFont3, tFSize3, sTBold3, sTItalic3, sTUnder3, sTStrike3, sTText3, tColor3)
                Next

                'Recreate rich txt box
                For x = 0 To ListView4.Items.Count - 1
                    ' Columns 0 to 4 are width, height, X, Y and the rich text, matching the
                    ' LView4 layout.
                    rNewW = ListView4.Items(x).SubItems(0).Text
                    rNewH = ListView4.Items(x).SubItems(1).Text
                    rNewX = ListView4.Items(x).SubItems(2).Text
                    rNewY = ListView4.Items(x).SubItems(3).Text
                    rNewRtf = ListView4.Items(x).SubItems(4).Text

                    RichTextFieldLoad(x, rNewW, rNewH, rNewX, rNewY, rNewRtf)
                Next

                ' The wait cursor set before Load is reset on all three exits: success, failure
                ' and cancel.
                Me.Cursor = Cursors.Default

                Label0.ForeColor = L0Color1
                ' The status line shows only what xGetFName1 returns for the path, while the
                ' window title below shows the full path in FileO.
                Label0.Text = xGetFName1(FileO) & " is successfully loaded..."
                Label0.Visible = True

                ' Re-enables everything the setup branch and the Catch block turn off, now that a
                ' project is loaded.
                OpenT1.Enabled = True
                ToolButton2.Enabled = True
                ToolButton3.Enabled = True
                ToolButton4.Enabled = True

                OpenToolStripMenuItem1.Enabled = True
                SaveToolStripMenuItem.Enabled = True
                SaveAsToolStripMenuItem.Enabled = True
                ExportToolStripMenuItem.Enabled = True

                TimelineToolStripMenuItem.Enabled = True
                TimelineAddDateToolStripMenuItem.Enabled = True
                TimelineDeleteDateToolStripMenuItem.Enabled = True
                TimelineDelAllDateToolStripMenuItem.Enabled = True

                PictureToolStripMenuItem.Enabled = True
                PictureOpenToolStripMenuItem.Enabled = True
                PictureBring2FrontToolStripMenuItem.Enabled = True
                PictureDeleteAllToolStripMenuItem.Enabled = True

                Me.Text = AppTitle & " " & FileO

                DelPictT1.Enabled = True
                DelPictT2.Enabled = True
                DelPictT3.Enabled = True

            Catch ex As Exception
                ' Catches any failure from Load through the last restore loop. The four lists and
                ' FileO are reset, the save, export and delete controls are disabled, and the
                ' picture boxes and Label0 are left as they were.
                MsgBox("An error occured while " & AppTitle & " was reading data from the selected file.")

                ListView1.Items.Clear()
                ListView2.Items.Clear()
                ListView3.Items.Clear()
                ListView4.Items.Clear()
                FileO = ""

                ToolButton2.Enabled = False
                ToolButton3.Enabled = False
                ToolButton4.Enabled = False

                SaveToolStripMenuItem.Enabled = False
                SaveAsToolStripMenuItem.Enabled = False
                ExportToolStripMenuItem.Enabled = False

                ' These timeline and picture menu entries are set enabled on failure too.
                TimelineAddDateToolStripMenuItem.Enabled = True
                TimelineDeleteDateToolStripMenuItem.Enabled = True
                TimelineDelAllDateToolStripMenuItem.Enabled = True

                PictureOpenToolStripMenuItem.Enabled = True
                PictureBring2FrontToolStripMenuItem.Enabled = True
                PictureDeleteAllToolStripMenuItem.Enabled = True

                DelPictT1.Enabled = False
                DelPictT2.Enabled = False
                DelPictT3.Enabled = False

                Me.Cursor = Cursors.Default
            End Try
        Else
            ' Cancel in the dialog exits here without touching the running project, because the
            ' setup branch and the load both sit inside the OK test.
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

    End Sub

#End Region

End Class
