Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These fields are declared WithEvents, so a method whose Handles clause names one is attached
    ''' when the field is assigned and detached when it is reassigned or set to Nothing. Swapping in
    ''' a new control instance therefore moves those handlers to it, while a control created without
    ''' going through the field gets none.
    ''' </summary>
    Friend WithEvents Form5LBox1 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBoxT As System.Windows.Forms.PictureBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents ToolButton1 As System.Windows.Forms.Button
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents ToolButton2 As System.Windows.Forms.Button
    ''' <summary>
    ''' One ToolTip component serves every control on the form; each control's text is registered
    ''' separately through SetToolTip.
    ''' </summary>
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents RedoToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Serves as the canvas. Its Paint handler clears it to BackColor and then redraws, from
    ''' ListView2 alone, one vertical line for each row whose column 10 is "1", so a change to
    ''' ListView2 shows only after a Refresh. The delete buttons and text labels made at run time
    ''' are added to its Controls, which puts their Location values in its coordinates.
    ''' </summary>
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Each row holds a date in its first three columns, which export writes first, as LView1
    ''' elements with Day, Month and Year. A row with fewer than three columns makes the whole
    ''' export fail.
    ''' </summary>
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    ''' <summary>
    ''' Column headers are shown only while the owning ListView is in Details view; in the other
    ''' views their captions and widths have no effect.
    ''' </summary>
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents PeriodBox1 As System.Windows.Forms.TextBox
    Friend WithEvents DBox1 As System.Windows.Forms.TextBox
    Friend WithEvents MBox1 As System.Windows.Forms.TextBox
    Friend WithEvents YBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TimelineToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TimelineAddDateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TimelineDeleteDateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label32 As System.Windows.Forms.Label
    ''' <summary>
    ''' Its Click handler adds a text label through tAdd only while ListView3 has fewer than lNum
    ''' rows, since TextLabel has a label only for indices below lNum. At the limit it shows a
    ''' message and adds nothing.
    ''' </summary>
    Friend WithEvents ToolButton3 As System.Windows.Forms.Button
    ''' <summary>
    ''' One row per pasted picture, with 26 columns: width, height, x and y in 0 to 3, the image
    ''' path in 6, the line flag "1" in 10, line thickness in 11 and the "r,g,b" line colour in 12.
    ''' The line is drawn at column 2 plus column 7. Deleting one picture blanks its row instead of
    ''' removing it, so row n keeps matching MyPictBox(n) and MyDelButton1(n). Deleting all clears
    ''' the rows, and export skips a blank path when it saves images.
    ''' </summary>
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader13 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents WindowsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureOpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictBox1 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' A ContextMenuStrip opens only on controls whose ContextMenuStrip property points to it, or
    ''' when Show is called explicitly.
    ''' </summary>
    Friend WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cPictureBring2FrontToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBring2FrontToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TimelineDelAllDateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MediaOpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MediaMoveLeftToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MediaMoveRightToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MediaAlongToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MediaNotAlongToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread through the message loop, so its handler
    ''' can touch controls directly, but long work inside it freezes the form and ticks do not
    ''' overlap.
    ''' </summary>
    Friend WithEvents DelPictT1 As System.Windows.Forms.Timer
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Its Click handler acts only when Form4Box1 is not "1". It shows Form4, disables all three of
    ''' its pages, and places it at the saved Form4LBox1 and Form4TBox1 positions. When either box
    ''' is empty, it places Form4 10 px right of this form. A non-numeric saved position throws
    ''' there, since that handler has no Try.
    ''' </summary>
    Friend WithEvents PropertiesOpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' Pairs with PropertiesNotAlongToolStripMenuItem. A click sets mPropertiesWin to True here and
    ''' to False there, puts the Checkmark16 image on the clicked item and clears the other item's
    ''' image, so exactly one of the two shows the mark after either is used.
    ''' </summary>
    Friend WithEvents PropertiesAlongToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PropertiesNotAlongToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColumnHeader14 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader15 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader16 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader17 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader18 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader19 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader20 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader21 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader22 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader23 As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' One row per text label, with 23 columns: size and position in 0 to 3; font, "r,g,b" colour
    ''' and size in 4 to 6, where "0" means unset; the bold, italic, underline and strikeout flags,
    ''' "1" or "0", in 7 to 10; and the text in 11. Row n drives TextLabel(n). tAdd refills the last
    ''' row whose column 0 is empty, and appends a new row only when no such row exists.
    ''' </summary>
    Friend WithEvents ListView3 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader24 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader25 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader26 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader27 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader28 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader29 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader30 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader31 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader32 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader33 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader34 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader35 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader36 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader37 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader38 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader39 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader40 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader41 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader42 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader43 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader44 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader45 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader46 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader47 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader48 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader49 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader50 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader51 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader52 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader53 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader54 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader55 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader56 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader57 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader58 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader59 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader60 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader61 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader62 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader63 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader64 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader65 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader66 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader67 As System.Windows.Forms.ColumnHeader
    Friend WithEvents DelPictT2 As System.Windows.Forms.Timer
    Friend WithEvents DelPictT3 As System.Windows.Forms.Timer
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator

End Class
