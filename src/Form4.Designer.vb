Partial Class Form4
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.QuitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UndoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.CutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PasteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.SelectAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.BringButtonB1 = New System.Windows.Forms.Button()
        Me.BringButtonC1 = New System.Windows.Forms.Button()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.UndoToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.RedoToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.CutToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PasteToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.SelectAllToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer0 = New System.Windows.Forms.Timer(Me.components)
        Me.TimerO = New System.Windows.Forms.Timer(Me.components)
        Me.MenuItems1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.WBoxB1 = New FocusedTBox.FocusedTexBox()
        Me.HBoxB1 = New FocusedTBox.FocusedTexBox()
        Me.YBoxB1 = New FocusedTBox.FocusedTexBox()
        Me.XBoxB1 = New FocusedTBox.FocusedTexBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.VSizBox1 = New FocusedTBox.FocusedTexBox()
        Me.TextBoxB1 = New FocusedTBox.FocusedTexBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.PictureBoxB1 = New System.Windows.Forms.PictureBox()
        Me.DefaultButtonB3 = New System.Windows.Forms.Button()
        Me.RGBBoxC3 = New System.Windows.Forms.TextBox()
        Me.ColorButton3a = New System.Windows.Forms.Button()
        Me.ColorButton3b = New System.Windows.Forms.Button()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.gSizeBox1 = New FocusedTBox.FocusedTexBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.DefaultButtonB2 = New System.Windows.Forms.Button()
        Me.DefaultButtonB1 = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.RGBBoxC2 = New System.Windows.Forms.TextBox()
        Me.ColorButton2a = New System.Windows.Forms.Button()
        Me.ColorButton2b = New System.Windows.Forms.Button()
        Me.RGBBoxC1 = New System.Windows.Forms.TextBox()
        Me.ColorButton1a = New System.Windows.Forms.Button()
        Me.ColorButton1b = New System.Windows.Forms.Button()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.WoBoxB1 = New FocusedTBox.FocusedTexBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.HoBoxB1 = New FocusedTBox.FocusedTexBox()
        Me.IndexBoxB1 = New System.Windows.Forms.TextBox()
        Me.PathBoxB1 = New FocusedTBox.FocusedTexBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TextBoxC1 = New FocusedTBox.FocusedTexBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TSizeBox1 = New FocusedTBox.FocusedTexBox()
        Me.IndexBoxC1 = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.RGBBoxC4 = New System.Windows.Forms.TextBox()
        Me.ColorButton4a = New System.Windows.Forms.Button()
        Me.ColorButton4b = New System.Windows.Forms.Button()
        Me.CheckBoxS1 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxU1 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxI1 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxB1 = New System.Windows.Forms.CheckBox()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.WBoxC1 = New FocusedTBox.FocusedTexBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.YBoxC1 = New FocusedTBox.FocusedTexBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.XBoxC1 = New FocusedTBox.FocusedTexBox()
        Me.HBoxC1 = New FocusedTBox.FocusedTexBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.RadioButtonC1 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonC2 = New System.Windows.Forms.RadioButton()
        Me.BringButtonD1 = New System.Windows.Forms.Button()
        Me.TSizeBoxD1 = New FocusedTBox.FocusedTexBox()
        Me.IndexBoxD1 = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.RGBBoxC5 = New System.Windows.Forms.TextBox()
        Me.ColorButton5a = New System.Windows.Forms.Button()
        Me.ColorButton5b = New System.Windows.Forms.Button()
        Me.CheckBoxS5 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxU5 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxI5 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxB5 = New System.Windows.Forms.CheckBox()
        Me.ComboBoxD2 = New System.Windows.Forms.ComboBox()
        Me.ComboBoxD1 = New System.Windows.Forms.ComboBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.WBoxD1 = New FocusedTBox.FocusedTexBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.YBoxD1 = New FocusedTBox.FocusedTexBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.XBoxD1 = New FocusedTBox.FocusedTexBox()
        Me.HBoxD1 = New FocusedTBox.FocusedTexBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.MenuStrip1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.PictureBoxB1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(202, Byte), Integer), CType(CType(202, Byte), Integer), CType(CType(202, Byte), Integer))
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.EditToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(314, 24)
        Me.MenuStrip1.TabIndex = 7
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.QuitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(35, 20)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'QuitToolStripMenuItem
        '
        Me.QuitToolStripMenuItem.Name = "QuitToolStripMenuItem"
        Me.QuitToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Q), System.Windows.Forms.Keys)
        Me.QuitToolStripMenuItem.Size = New System.Drawing.Size(127, 22)
        Me.QuitToolStripMenuItem.Text = "E&xit"
        '
        'EditToolStripMenuItem
        '
        Me.EditToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UndoToolStripMenuItem, Me.ToolStripSeparator2, Me.CutToolStripMenuItem, Me.CopyToolStripMenuItem, Me.PasteToolStripMenuItem, Me.ToolStripSeparator1, Me.SelectAllToolStripMenuItem})
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        Me.EditToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.EditToolStripMenuItem.Text = "&Edit"
        '
        'UndoToolStripMenuItem
        '
        Me.UndoToolStripMenuItem.Image = Global.Time2D.My.Resources.Resources.Edit_UndoHS
        Me.UndoToolStripMenuItem.Name = "UndoToolStripMenuItem"
        Me.UndoToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Z), System.Windows.Forms.Keys)
        Me.UndoToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.UndoToolStripMenuItem.Text = "&Undo"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(150, 6)
        '
        'CutToolStripMenuItem
        '
        Me.CutToolStripMenuItem.Image = Global.Time2D.My.Resources.Resources.CutHS
        Me.CutToolStripMenuItem.Name = "CutToolStripMenuItem"
        Me.CutToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.CutToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.CutToolStripMenuItem.Text = "Cu&t"
        '
        'CopyToolStripMenuItem
        '
        Me.CopyToolStripMenuItem.Image = Global.Time2D.My.Resources.Resources.CopyHS
        Me.CopyToolStripMenuItem.Name = "CopyToolStripMenuItem"
        Me.CopyToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.CopyToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.CopyToolStripMenuItem.Text = "&Copy"
        '
        'PasteToolStripMenuItem
        '
        Me.PasteToolStripMenuItem.Image = Global.Time2D.My.Resources.Resources.PasteHS
        Me.PasteToolStripMenuItem.Name = "PasteToolStripMenuItem"
        Me.PasteToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.PasteToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.PasteToolStripMenuItem.Text = "&Paste"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(150, 6)
        '
        'SelectAllToolStripMenuItem
        '
        Me.SelectAllToolStripMenuItem.Name = "SelectAllToolStripMenuItem"
        Me.SelectAllToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.SelectAllToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.SelectAllToolStripMenuItem.Text = "Select &All"
        '
        'BringButtonB1
        '
        Me.BringButtonB1.Location = New System.Drawing.Point(93, 510)
        Me.BringButtonB1.Name = "BringButtonB1"
        Me.BringButtonB1.Size = New System.Drawing.Size(120, 23)
        Me.BringButtonB1.TabIndex = 40
        Me.BringButtonB1.Text = "Bring To Front"
        Me.ToolTip1.SetToolTip(Me.BringButtonB1, "Click to bring the selected picture to front")
        Me.BringButtonB1.UseVisualStyleBackColor = True
        '
        'BringButtonC1
        '
        Me.BringButtonC1.Location = New System.Drawing.Point(98, 485)
        Me.BringButtonC1.Name = "BringButtonC1"
        Me.BringButtonC1.Size = New System.Drawing.Size(110, 23)
        Me.BringButtonC1.TabIndex = 378
        Me.BringButtonC1.Text = "Bring To Front"
        Me.ToolTip1.SetToolTip(Me.BringButtonC1, "Click to bring the selected picture to front")
        Me.BringButtonC1.UseVisualStyleBackColor = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UndoToolStripMenuItem1, Me.RedoToolStripMenuItem1, Me.ToolStripSeparator3, Me.CutToolStripMenuItem1, Me.CopyToolStripMenuItem1, Me.PasteToolStripMenuItem1, Me.ToolStripSeparator5, Me.SelectAllToolStripMenuItem1})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(119, 148)
        '
        'UndoToolStripMenuItem1
        '
        Me.UndoToolStripMenuItem1.Name = "UndoToolStripMenuItem1"
        Me.UndoToolStripMenuItem1.Size = New System.Drawing.Size(118, 22)
        Me.UndoToolStripMenuItem1.Text = "Undo"
        '
        'RedoToolStripMenuItem1
        '
        Me.RedoToolStripMenuItem1.Name = "RedoToolStripMenuItem1"
        Me.RedoToolStripMenuItem1.Size = New System.Drawing.Size(118, 22)
        Me.RedoToolStripMenuItem1.Text = "Redo"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(115, 6)
        '
        'CutToolStripMenuItem1
        '
        Me.CutToolStripMenuItem1.Name = "CutToolStripMenuItem1"
        Me.CutToolStripMenuItem1.Size = New System.Drawing.Size(118, 22)
        Me.CutToolStripMenuItem1.Text = "Cut"
        '
        'CopyToolStripMenuItem1
        '
        Me.CopyToolStripMenuItem1.Name = "CopyToolStripMenuItem1"
        Me.CopyToolStripMenuItem1.Size = New System.Drawing.Size(118, 22)
        Me.CopyToolStripMenuItem1.Text = "Copy"
        '
        'PasteToolStripMenuItem1
        '
        Me.PasteToolStripMenuItem1.Name = "PasteToolStripMenuItem1"
        Me.PasteToolStripMenuItem1.Size = New System.Drawing.Size(118, 22)
        Me.PasteToolStripMenuItem1.Text = "Paste"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(115, 6)
        '
        'SelectAllToolStripMenuItem1
        '
        Me.SelectAllToolStripMenuItem1.Name = "SelectAllToolStripMenuItem1"
        Me.SelectAllToolStripMenuItem1.Size = New System.Drawing.Size(118, 22)
        Me.SelectAllToolStripMenuItem1.Text = "Select All"
        '
        'Timer0
        '
        Me.Timer0.Enabled = True
        '
        'TimerO
        '
        Me.TimerO.Enabled = True
        Me.TimerO.Interval = 50
        '
        'MenuItems1
        '
        Me.MenuItems1.Enabled = True
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(130, 45)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(25, 20)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "W: "
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(130, 70)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(25, 20)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "H: "
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'WBoxB1
        '
        Me.WBoxB1.BackColor = System.Drawing.SystemColors.Window
        Me.WBoxB1.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.WBoxB1.Location = New System.Drawing.Point(160, 45)
        Me.WBoxB1.Mandatory = False
        Me.WBoxB1.MandatoryColor = System.Drawing.Color.Empty
        Me.WBoxB1.Name = "WBoxB1"
        Me.WBoxB1.NumbersOnly = True
        Me.WBoxB1.Size = New System.Drawing.Size(40, 20)
        Me.WBoxB1.TabIndex = 8
        Me.WBoxB1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'HBoxB1
        '
        Me.HBoxB1.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.HBoxB1.Location = New System.Drawing.Point(160, 70)
        Me.HBoxB1.Mandatory = False
        Me.HBoxB1.MandatoryColor = System.Drawing.Color.Empty
        Me.HBoxB1.Name = "HBoxB1"
        Me.HBoxB1.NumbersOnly = True
        Me.HBoxB1.Size = New System.Drawing.Size(40, 20)
        Me.HBoxB1.TabIndex = 9
        Me.HBoxB1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'YBoxB1
        '
        Me.YBoxB1.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.YBoxB1.Location = New System.Drawing.Point(240, 70)
        Me.YBoxB1.Mandatory = False
        Me.YBoxB1.MandatoryColor = System.Drawing.Color.Empty
        Me.YBoxB1.Name = "YBoxB1"
        Me.YBoxB1.NumbersOnly = True
        Me.YBoxB1.Size = New System.Drawing.Size(40, 20)
        Me.YBoxB1.TabIndex = 11
        Me.YBoxB1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'XBoxB1
        '
        Me.XBoxB1.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.XBoxB1.Location = New System.Drawing.Point(240, 45)
        Me.XBoxB1.Mandatory = False
        Me.XBoxB1.MandatoryColor = System.Drawing.Color.Empty
        Me.XBoxB1.Name = "XBoxB1"
        Me.XBoxB1.NumbersOnly = True
        Me.XBoxB1.Size = New System.Drawing.Size(40, 20)
        Me.XBoxB1.TabIndex = 10
        Me.XBoxB1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(205, 70)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(30, 20)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "Y: "
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(205, 45)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(30, 20)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "X: "
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(0, 35)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(314, 576)
        Me.TabControl1.TabIndex = 16
        Me.TabControl1.TabStop = False
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.VSizBox1)
        Me.TabPage1.Controls.Add(Me.TextBoxB1)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.PictureBoxB1)
        Me.TabPage1.Controls.Add(Me.BringButtonB1)
        Me.TabPage1.Controls.Add(Me.DefaultButtonB3)
        Me.TabPage1.Controls.Add(Me.RGBBoxC3)
        Me.TabPage1.Controls.Add(Me.ColorButton3a)
        Me.TabPage1.Controls.Add(Me.ColorButton3b)
        Me.TabPage1.Controls.Add(Me.CheckBox2)
        Me.TabPage1.Controls.Add(Me.PictureBox1)
        Me.TabPage1.Controls.Add(Me.gSizeBox1)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.DefaultButtonB2)
        Me.TabPage1.Controls.Add(Me.DefaultButtonB1)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.Label13)
        Me.TabPage1.Controls.Add(Me.RGBBoxC2)
        Me.TabPage1.Controls.Add(Me.ColorButton2a)
        Me.TabPage1.Controls.Add(Me.ColorButton2b)
        Me.TabPage1.Controls.Add(Me.RGBBoxC1)
        Me.TabPage1.Controls.Add(Me.ColorButton1a)
        Me.TabPage1.Controls.Add(Me.ColorButton1b)
        Me.TabPage1.Controls.Add(Me.CheckBox1)
        Me.TabPage1.Controls.Add(Me.WoBoxB1)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.HoBoxB1)
        Me.TabPage1.Controls.Add(Me.IndexBoxB1)
        Me.TabPage1.Controls.Add(Me.PathBoxB1)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.WBoxB1)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.YBoxB1)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.XBoxB1)
        Me.TabPage1.Controls.Add(Me.HBoxB1)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(306, 550)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Picture"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(10, 360)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(50, 20)
        Me.Label10.TabIndex = 339
        Me.Label10.Text = "Size:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'VSizBox1
        '
        Me.VSizBox1.BackColor = System.Drawing.SystemColors.Window
        Me.VSizBox1.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.VSizBox1.Location = New System.Drawing.Point(70, 360)
        Me.VSizBox1.Mandatory = False
        Me.VSizBox1.MandatoryColor = System.Drawing.Color.Empty
        Me.VSizBox1.Name = "VSizBox1"
        Me.VSizBox1.NumbersOnly = True
        Me.VSizBox1.Size = New System.Drawing.Size(40, 20)
        Me.VSizBox1.TabIndex = 33
        Me.VSizBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxB1
        '
        Me.TextBoxB1.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxB1.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBoxB1.Location = New System.Drawing.Point(50, 96)
        Me.TextBoxB1.Mandatory = False
        Me.TextBoxB1.MandatoryColor = System.Drawing.Color.Empty
        Me.TextBoxB1.Multiline = True
        Me.TextBoxB1.Name = "TextBoxB1"
        Me.TextBoxB1.NumbersOnly = False
        Me.TextBoxB1.Size = New System.Drawing.Size(230, 130)
        Me.TextBoxB1.TabIndex = 15
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(10, 96)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(40, 20)
        Me.Label9.TabIndex = 337
        Me.Label9.Text = "Notes: "
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PictureBoxB1
        '
        Me.PictureBoxB1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxB1.Location = New System.Drawing.Point(105, 395)
        Me.PictureBoxB1.Name = "PictureBoxB1"
        Me.PictureBoxB1.Size = New System.Drawing.Size(96, 96)
        Me.PictureBoxB1.TabIndex = 336
        Me.PictureBoxB1.TabStop = False
        '
        'DefaultButtonB3
        '
        Me.DefaultButtonB3.Location = New System.Drawing.Point(180, 331)
        Me.DefaultButtonB3.Name = "DefaultButtonB3"
        Me.DefaultButtonB3.Size = New System.Drawing.Size(66, 23)
        Me.DefaultButtonB3.TabIndex = 32
        Me.DefaultButtonB3.Text = "Default"
        Me.DefaultButtonB3.UseVisualStyleBackColor = True
        '
        'RGBBoxC3
        '
        Me.RGBBoxC3.Location = New System.Drawing.Point(160, 303)
        Me.RGBBoxC3.Name = "RGBBoxC3"
        Me.RGBBoxC3.ReadOnly = True
        Me.RGBBoxC3.Size = New System.Drawing.Size(90, 20)
        Me.RGBBoxC3.TabIndex = 335
        Me.RGBBoxC3.TabStop = False
        Me.RGBBoxC3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.RGBBoxC3.Visible = False
        '
        'ColorButton3a
        '
        Me.ColorButton3a.BackColor = System.Drawing.Color.White
        Me.ColorButton3a.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ColorButton3a.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.ColorButton3a.FlatAppearance.BorderSize = 0
        Me.ColorButton3a.ForeColor = System.Drawing.Color.White
        Me.ColorButton3a.Location = New System.Drawing.Point(110, 331)
        Me.ColorButton3a.Name = "ColorButton3a"
        Me.ColorButton3a.Size = New System.Drawing.Size(50, 23)
        Me.ColorButton3a.TabIndex = 31
        Me.ColorButton3a.UseVisualStyleBackColor = False
        '
        'ColorButton3b
        '
        Me.ColorButton3b.BackColor = System.Drawing.Color.White
        Me.ColorButton3b.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ColorButton3b.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ColorButton3b.ForeColor = System.Drawing.Color.White
        Me.ColorButton3b.Location = New System.Drawing.Point(255, 331)
        Me.ColorButton3b.Name = "ColorButton3b"
        Me.ColorButton3b.Size = New System.Drawing.Size(30, 23)
        Me.ColorButton3b.TabIndex = 334
        Me.ColorButton3b.TabStop = False
        Me.ColorButton3b.UseVisualStyleBackColor = False
        Me.ColorButton3b.Visible = False
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(15, 335)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(89, 17)
        Me.CheckBox2.TabIndex = 30
        Me.CheckBox2.Text = "Enable VLine"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox1.Image = Global.Time2D.My.Resources.Resources.fixedradio
        Me.PictureBox1.Location = New System.Drawing.Point(127, 56)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(6, 26)
        Me.PictureBox1.TabIndex = 331
        Me.PictureBox1.TabStop = False
        '
        'gSizeBox1
        '
        Me.gSizeBox1.BackColor = System.Drawing.SystemColors.Window
        Me.gSizeBox1.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gSizeBox1.Location = New System.Drawing.Point(70, 302)
        Me.gSizeBox1.Mandatory = False
        Me.gSizeBox1.MandatoryColor = System.Drawing.Color.Empty
        Me.gSizeBox1.Name = "gSizeBox1"
        Me.gSizeBox1.NumbersOnly = True
        Me.gSizeBox1.Size = New System.Drawing.Size(40, 20)
        Me.gSizeBox1.TabIndex = 24
        Me.gSizeBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(10, 302)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(50, 20)
        Me.Label8.TabIndex = 329
        Me.Label8.Text = "Size:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DefaultButtonB2
        '
        Me.DefaultButtonB2.Location = New System.Drawing.Point(140, 272)
        Me.DefaultButtonB2.Name = "DefaultButtonB2"
        Me.DefaultButtonB2.Size = New System.Drawing.Size(66, 23)
        Me.DefaultButtonB2.TabIndex = 23
        Me.DefaultButtonB2.Text = "Default"
        Me.DefaultButtonB2.UseVisualStyleBackColor = True
        '
        'DefaultButtonB1
        '
        Me.DefaultButtonB1.Location = New System.Drawing.Point(140, 242)
        Me.DefaultButtonB1.Name = "DefaultButtonB1"
        Me.DefaultButtonB1.Size = New System.Drawing.Size(66, 23)
        Me.DefaultButtonB1.TabIndex = 21
        Me.DefaultButtonB1.Text = "Default"
        Me.DefaultButtonB1.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(10, 272)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(50, 20)
        Me.Label12.TabIndex = 326
        Me.Label12.Text = "Color2:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(10, 242)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(50, 20)
        Me.Label13.TabIndex = 319
        Me.Label13.Text = "Color1:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'RGBBoxC2
        '
        Me.RGBBoxC2.Location = New System.Drawing.Point(252, 272)
        Me.RGBBoxC2.Name = "RGBBoxC2"
        Me.RGBBoxC2.ReadOnly = True
        Me.RGBBoxC2.Size = New System.Drawing.Size(50, 20)
        Me.RGBBoxC2.TabIndex = 325
        Me.RGBBoxC2.TabStop = False
        Me.RGBBoxC2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.RGBBoxC2.Visible = False
        '
        'ColorButton2a
        '
        Me.ColorButton2a.BackColor = System.Drawing.Color.OrangeRed
        Me.ColorButton2a.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ColorButton2a.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.ColorButton2a.FlatAppearance.BorderSize = 0
        Me.ColorButton2a.Location = New System.Drawing.Point(70, 272)
        Me.ColorButton2a.Name = "ColorButton2a"
        Me.ColorButton2a.Size = New System.Drawing.Size(50, 23)
        Me.ColorButton2a.TabIndex = 22
        Me.ColorButton2a.UseVisualStyleBackColor = False
        '
        'ColorButton2b
        '
        Me.ColorButton2b.BackColor = System.Drawing.Color.Black
        Me.ColorButton2b.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ColorButton2b.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ColorButton2b.Location = New System.Drawing.Point(216, 272)
        Me.ColorButton2b.Name = "ColorButton2b"
        Me.ColorButton2b.Size = New System.Drawing.Size(30, 23)
        Me.ColorButton2b.TabIndex = 324
        Me.ColorButton2b.TabStop = False
        Me.ColorButton2b.UseVisualStyleBackColor = False
        Me.ColorButton2b.Visible = False
        '
        'RGBBoxC1
        '
        Me.RGBBoxC1.Location = New System.Drawing.Point(252, 242)
        Me.RGBBoxC1.Name = "RGBBoxC1"
        Me.RGBBoxC1.ReadOnly = True
        Me.RGBBoxC1.Size = New System.Drawing.Size(50, 20)
        Me.RGBBoxC1.TabIndex = 323
        Me.RGBBoxC1.TabStop = False
        Me.RGBBoxC1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.RGBBoxC1.Visible = False
        '
        'ColorButton1a
        '
        Me.ColorButton1a.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ColorButton1a.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ColorButton1a.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.ColorButton1a.FlatAppearance.BorderSize = 0
        Me.ColorButton1a.Location = New System.Drawing.Point(70, 242)
        Me.ColorButton1a.Name = "ColorButton1a"
        Me.ColorButton1a.Size = New System.Drawing.Size(50, 23)
        Me.ColorButton1a.TabIndex = 20
        Me.ColorButton1a.UseVisualStyleBackColor = False
        '
        'ColorButton1b
        '
        Me.ColorButton1b.BackColor = System.Drawing.Color.Black
        Me.ColorButton1b.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ColorButton1b.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ColorButton1b.Location = New System.Drawing.Point(216, 242)
        Me.ColorButton1b.Name = "ColorButton1b"
        Me.ColorButton1b.Size = New System.Drawing.Size(30, 23)
        Me.ColorButton1b.TabIndex = 322
        Me.ColorButton1b.TabStop = False
        Me.ColorButton1b.UseVisualStyleBackColor = False
        Me.ColorButton1b.Visible = False
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Location = New System.Drawing.Point(110, 60)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox1.TabIndex = 7
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'WoBoxB1
        '
        Me.WoBoxB1.BackColor = System.Drawing.SystemColors.Control
        Me.WoBoxB1.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.WoBoxB1.Location = New System.Drawing.Point(50, 45)
        Me.WoBoxB1.Mandatory = False
        Me.WoBoxB1.MandatoryColor = System.Drawing.Color.Empty
        Me.WoBoxB1.Name = "WoBoxB1"
        Me.WoBoxB1.NumbersOnly = True
        Me.WoBoxB1.ReadOnly = True
        Me.WoBoxB1.Size = New System.Drawing.Size(40, 20)
        Me.WoBoxB1.TabIndex = 5
        Me.WoBoxB1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(10, 45)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(40, 20)
        Me.Label6.TabIndex = 18
        Me.Label6.Text = "Wo: "
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(10, 70)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(40, 20)
        Me.Label7.TabIndex = 19
        Me.Label7.Text = "Ho: "
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'HoBoxB1
        '
        Me.HoBoxB1.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.HoBoxB1.Location = New System.Drawing.Point(50, 70)
        Me.HoBoxB1.Mandatory = False
        Me.HoBoxB1.MandatoryColor = System.Drawing.Color.Empty
        Me.HoBoxB1.Name = "HoBoxB1"
        Me.HoBoxB1.NumbersOnly = True
        Me.HoBoxB1.ReadOnly = True
        Me.HoBoxB1.Size = New System.Drawing.Size(40, 20)
        Me.HoBoxB1.TabIndex = 6
        Me.HoBoxB1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'IndexBoxB1
        '
        Me.IndexBoxB1.Location = New System.Drawing.Point(255, 476)
        Me.IndexBoxB1.Name = "IndexBoxB1"
        Me.IndexBoxB1.Size = New System.Drawing.Size(30, 20)
        Me.IndexBoxB1.TabIndex = 0
        Me.IndexBoxB1.Visible = False
        '
        'PathBoxB1
        '
        Me.PathBoxB1.BackColor = System.Drawing.SystemColors.Control
        Me.PathBoxB1.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PathBoxB1.Location = New System.Drawing.Point(50, 15)
        Me.PathBoxB1.Mandatory = False
        Me.PathBoxB1.MandatoryColor = System.Drawing.Color.Empty
        Me.PathBoxB1.Name = "PathBoxB1"
        Me.PathBoxB1.NumbersOnly = False
        Me.PathBoxB1.Size = New System.Drawing.Size(230, 20)
        Me.PathBoxB1.TabIndex = 1
        Me.PathBoxB1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(10, 15)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 20)
        Me.Label5.TabIndex = 16
        Me.Label5.Text = "File: "
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.BringButtonC1)
        Me.TabPage2.Controls.Add(Me.TextBoxC1)
        Me.TabPage2.Controls.Add(Me.Label21)
        Me.TabPage2.Controls.Add(Me.TSizeBox1)
        Me.TabPage2.Controls.Add(Me.IndexBoxC1)
        Me.TabPage2.Controls.Add(Me.Label18)
        Me.TabPage2.Controls.Add(Me.Label20)
        Me.TabPage2.Controls.Add(Me.Label19)
        Me.TabPage2.Controls.Add(Me.RGBBoxC4)
        Me.TabPage2.Controls.Add(Me.ColorButton4a)
        Me.TabPage2.Controls.Add(Me.ColorButton4b)
        Me.TabPage2.Controls.Add(Me.CheckBoxS1)
        Me.TabPage2.Controls.Add(Me.CheckBoxU1)
        Me.TabPage2.Controls.Add(Me.CheckBoxI1)
        Me.TabPage2.Controls.Add(Me.CheckBoxB1)
        Me.TabPage2.Controls.Add(Me.ComboBox2)
        Me.TabPage2.Controls.Add(Me.ComboBox1)
        Me.TabPage2.Controls.Add(Me.Label17)
        Me.TabPage2.Controls.Add(Me.WBoxC1)
        Me.TabPage2.Controls.Add(Me.Label11)
        Me.TabPage2.Controls.Add(Me.YBoxC1)
        Me.TabPage2.Controls.Add(Me.Label14)
        Me.TabPage2.Controls.Add(Me.XBoxC1)
        Me.TabPage2.Controls.Add(Me.HBoxC1)
        Me.TabPage2.Controls.Add(Me.Label15)
        Me.TabPage2.Controls.Add(Me.Label16)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(306, 550)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Label"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TextBoxC1
        '
        Me.TextBoxC1.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBoxC1.Location = New System.Drawing.Point(85, 195)
        Me.TextBoxC1.Mandatory = False
        Me.TextBoxC1.MandatoryColor = System.Drawing.Color.Empty
        Me.TextBoxC1.Multiline = True
        Me.TextBoxC1.Name = "TextBoxC1"
        Me.TextBoxC1.NumbersOnly = False
        Me.TextBoxC1.Size = New System.Drawing.Size(196, 270)
        Me.TextBoxC1.TabIndex = 40
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(10, 200)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(70, 20)
        Me.Label21.TabIndex = 377
        Me.Label21.Text = "Text font: "
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label21.Visible = False
        '
        'TSizeBox1
        '
        Me.TSizeBox1.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TSizeBox1.Location = New System.Drawing.Point(185, 110)
        Me.TSizeBox1.Mandatory = False
        Me.TSizeBox1.MandatoryColor = System.Drawing.Color.Empty
        Me.TSizeBox1.Name = "TSizeBox1"
        Me.TSizeBox1.NumbersOnly = True
        Me.TSizeBox1.Size = New System.Drawing.Size(40, 20)
        Me.TSizeBox1.TabIndex = 376
        Me.TSizeBox1.TabStop = False
        Me.TSizeBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TSizeBox1.Visible = False
        '
        'IndexBoxC1
        '
        Me.IndexBoxC1.Location = New System.Drawing.Point(251, 16)
        Me.IndexBoxC1.Name = "IndexBoxC1"
        Me.IndexBoxC1.Size = New System.Drawing.Size(30, 20)
        Me.IndexBoxC1.TabIndex = 0
        Me.IndexBoxC1.Visible = False
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(10, 170)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(70, 20)
        Me.Label18.TabIndex = 374
        Me.Label18.Text = "Text color:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(10, 110)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(70, 20)
        Me.Label20.TabIndex = 373
        Me.Label20.Text = "Text size:"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(10, 140)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(70, 20)
        Me.Label19.TabIndex = 372
        Me.Label19.Text = "Text color:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'RGBBoxC4
        '
        Me.RGBBoxC4.Location = New System.Drawing.Point(185, 140)
        Me.RGBBoxC4.Name = "RGBBoxC4"
        Me.RGBBoxC4.ReadOnly = True
        Me.RGBBoxC4.Size = New System.Drawing.Size(50, 20)
        Me.RGBBoxC4.TabIndex = 371
        Me.RGBBoxC4.TabStop = False
        Me.RGBBoxC4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.RGBBoxC4.Visible = False
        '
        'ColorButton4a
        '
        Me.ColorButton4a.BackColor = System.Drawing.Color.Wheat
        Me.ColorButton4a.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ColorButton4a.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.ColorButton4a.FlatAppearance.BorderSize = 0
        Me.ColorButton4a.Location = New System.Drawing.Point(85, 140)
        Me.ColorButton4a.Name = "ColorButton4a"
        Me.ColorButton4a.Size = New System.Drawing.Size(50, 23)
        Me.ColorButton4a.TabIndex = 22
        Me.ColorButton4a.UseVisualStyleBackColor = False
        '
        'ColorButton4b
        '
        Me.ColorButton4b.BackColor = System.Drawing.Color.Wheat
        Me.ColorButton4b.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ColorButton4b.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ColorButton4b.Location = New System.Drawing.Point(150, 140)
        Me.ColorButton4b.Name = "ColorButton4b"
        Me.ColorButton4b.Size = New System.Drawing.Size(30, 23)
        Me.ColorButton4b.TabIndex = 370
        Me.ColorButton4b.TabStop = False
        Me.ColorButton4b.UseVisualStyleBackColor = False
        Me.ColorButton4b.Visible = False
        '
        'CheckBoxS1
        '
        Me.CheckBoxS1.AutoSize = True
        Me.CheckBoxS1.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.CheckBoxS1.Location = New System.Drawing.Point(205, 173)
        Me.CheckBoxS1.Name = "CheckBoxS1"
        Me.CheckBoxS1.Size = New System.Drawing.Size(33, 17)
        Me.CheckBoxS1.TabIndex = 33
        Me.CheckBoxS1.Text = "S"
        Me.CheckBoxS1.UseVisualStyleBackColor = False
        '
        'CheckBoxU1
        '
        Me.CheckBoxU1.AutoSize = True
        Me.CheckBoxU1.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.CheckBoxU1.Location = New System.Drawing.Point(165, 173)
        Me.CheckBoxU1.Name = "CheckBoxU1"
        Me.CheckBoxU1.Size = New System.Drawing.Size(34, 17)
        Me.CheckBoxU1.TabIndex = 32
        Me.CheckBoxU1.Text = "U"
        Me.CheckBoxU1.UseVisualStyleBackColor = False
        '
        'CheckBoxI1
        '
        Me.CheckBoxI1.AutoSize = True
        Me.CheckBoxI1.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.CheckBoxI1.Location = New System.Drawing.Point(125, 173)
        Me.CheckBoxI1.Name = "CheckBoxI1"
        Me.CheckBoxI1.Size = New System.Drawing.Size(29, 17)
        Me.CheckBoxI1.TabIndex = 31
        Me.CheckBoxI1.Text = "I"
        Me.CheckBoxI1.UseVisualStyleBackColor = False
        '
        'CheckBoxB1
        '
        Me.CheckBoxB1.AutoSize = True
        Me.CheckBoxB1.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.CheckBoxB1.Location = New System.Drawing.Point(85, 173)
        Me.CheckBoxB1.Name = "CheckBoxB1"
        Me.CheckBoxB1.Size = New System.Drawing.Size(33, 17)
        Me.CheckBoxB1.TabIndex = 30
        Me.CheckBoxB1.Text = "B"
        Me.CheckBoxB1.UseVisualStyleBackColor = False
        '
        'ComboBox2
        '
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {"- Text size -", "8", "9", "10", "11", "12", "14", "16", "18", "20", "22", "24", "26", "28", "36", "48", "72"})
        Me.ComboBox2.Location = New System.Drawing.Point(85, 110)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(90, 21)
        Me.ComboBox2.TabIndex = 21
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(85, 80)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(180, 21)
        Me.ComboBox1.TabIndex = 20
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(10, 80)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(70, 20)
        Me.Label17.TabIndex = 360
        Me.Label17.Text = "Text font: "
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label17.Visible = False
        '
        'WBoxC1
        '
        Me.WBoxC1.BackColor = System.Drawing.SystemColors.Window
        Me.WBoxC1.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.WBoxC1.Location = New System.Drawing.Point(85, 15)
        Me.WBoxC1.Mandatory = False
        Me.WBoxC1.MandatoryColor = System.Drawing.Color.Empty
        Me.WBoxC1.Name = "WBoxC1"
        Me.WBoxC1.NumbersOnly = True
        Me.WBoxC1.Size = New System.Drawing.Size(40, 20)
        Me.WBoxC1.TabIndex = 4
        Me.WBoxC1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(10, 15)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(70, 20)
        Me.Label11.TabIndex = 349
        Me.Label11.Text = "W: "
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'YBoxC1
        '
        Me.YBoxC1.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.YBoxC1.Location = New System.Drawing.Point(165, 40)
        Me.YBoxC1.Mandatory = False
        Me.YBoxC1.MandatoryColor = System.Drawing.Color.Empty
        Me.YBoxC1.Name = "YBoxC1"
        Me.YBoxC1.NumbersOnly = True
        Me.YBoxC1.Size = New System.Drawing.Size(40, 20)
        Me.YBoxC1.TabIndex = 7
        Me.YBoxC1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(10, 40)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(70, 20)
        Me.Label14.TabIndex = 351
        Me.Label14.Text = "H: "
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'XBoxC1
        '
        Me.XBoxC1.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.XBoxC1.Location = New System.Drawing.Point(165, 15)
        Me.XBoxC1.Mandatory = False
        Me.XBoxC1.MandatoryColor = System.Drawing.Color.Empty
        Me.XBoxC1.Name = "XBoxC1"
        Me.XBoxC1.NumbersOnly = True
        Me.XBoxC1.Size = New System.Drawing.Size(40, 20)
        Me.XBoxC1.TabIndex = 6
        Me.XBoxC1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'HBoxC1
        '
        Me.HBoxC1.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.HBoxC1.Location = New System.Drawing.Point(85, 40)
        Me.HBoxC1.Mandatory = False
        Me.HBoxC1.MandatoryColor = System.Drawing.Color.Empty
        Me.HBoxC1.Name = "HBoxC1"
        Me.HBoxC1.NumbersOnly = True
        Me.HBoxC1.Size = New System.Drawing.Size(40, 20)
        Me.HBoxC1.TabIndex = 5
        Me.HBoxC1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(130, 40)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(30, 20)
        Me.Label15.TabIndex = 356
        Me.Label15.Text = "Y: "
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(130, 15)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(30, 20)
        Me.Label16.TabIndex = 355
        Me.Label16.Text = "X: "
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.RadioButtonC1)
        Me.TabPage3.Controls.Add(Me.RadioButtonC2)
        Me.TabPage3.Controls.Add(Me.BringButtonD1)
        Me.TabPage3.Controls.Add(Me.TSizeBoxD1)
        Me.TabPage3.Controls.Add(Me.IndexBoxD1)
        Me.TabPage3.Controls.Add(Me.Label22)
        Me.TabPage3.Controls.Add(Me.Label23)
        Me.TabPage3.Controls.Add(Me.Label24)
        Me.TabPage3.Controls.Add(Me.RGBBoxC5)
        Me.TabPage3.Controls.Add(Me.ColorButton5a)
        Me.TabPage3.Controls.Add(Me.ColorButton5b)
        Me.TabPage3.Controls.Add(Me.CheckBoxS5)
        Me.TabPage3.Controls.Add(Me.CheckBoxU5)
        Me.TabPage3.Controls.Add(Me.CheckBoxI5)
        Me.TabPage3.Controls.Add(Me.CheckBoxB5)
        Me.TabPage3.Controls.Add(Me.ComboBoxD2)
        Me.TabPage3.Controls.Add(Me.ComboBoxD1)
        Me.TabPage3.Controls.Add(Me.Label25)
        Me.TabPage3.Controls.Add(Me.WBoxD1)
        Me.TabPage3.Controls.Add(Me.Label26)
        Me.TabPage3.Controls.Add(Me.YBoxD1)
        Me.TabPage3.Controls.Add(Me.Label27)
        Me.TabPage3.Controls.Add(Me.XBoxD1)
        Me.TabPage3.Controls.Add(Me.HBoxD1)
        Me.TabPage3.Controls.Add(Me.Label28)
        Me.TabPage3.Controls.Add(Me.Label29)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(306, 550)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "RichText"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'RadioButtonC1
        '
        Me.RadioButtonC1.AutoSize = True
        Me.RadioButtonC1.Checked = True
        Me.RadioButtonC1.Location = New System.Drawing.Point(28, 15)
        Me.RadioButtonC1.Name = "RadioButtonC1"
        Me.RadioButtonC1.Size = New System.Drawing.Size(43, 17)
        Me.RadioButtonC1.TabIndex = 1
        Me.RadioButtonC1.TabStop = True
        Me.RadioButtonC1.Text = "Edit"
        Me.RadioButtonC1.UseVisualStyleBackColor = True
        '
        'RadioButtonC2
        '
        Me.RadioButtonC2.AutoSize = True
        Me.RadioButtonC2.Location = New System.Drawing.Point(28, 40)
        Me.RadioButtonC2.Name = "RadioButtonC2"
        Me.RadioButtonC2.Size = New System.Drawing.Size(52, 17)
        Me.RadioButtonC2.TabIndex = 2
        Me.RadioButtonC2.TabStop = True
        Me.RadioButtonC2.Text = "Move"
        Me.RadioButtonC2.UseVisualStyleBackColor = True
        '
        'BringButtonD1
        '
        Me.BringButtonD1.Location = New System.Drawing.Point(93, 205)
        Me.BringButtonD1.Name = "BringButtonD1"
        Me.BringButtonD1.Size = New System.Drawing.Size(120, 23)
        Me.BringButtonD1.TabIndex = 20
        Me.BringButtonD1.Text = "Bring To Front"
        Me.BringButtonD1.UseVisualStyleBackColor = True
        '
        'TSizeBoxD1
        '
        Me.TSizeBoxD1.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TSizeBoxD1.Location = New System.Drawing.Point(185, 110)
        Me.TSizeBoxD1.Mandatory = False
        Me.TSizeBoxD1.MandatoryColor = System.Drawing.Color.Empty
        Me.TSizeBoxD1.Name = "TSizeBoxD1"
        Me.TSizeBoxD1.NumbersOnly = True
        Me.TSizeBoxD1.Size = New System.Drawing.Size(40, 20)
        Me.TSizeBoxD1.TabIndex = 428
        Me.TSizeBoxD1.TabStop = False
        Me.TSizeBoxD1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TSizeBoxD1.Visible = False
        '
        'IndexBoxD1
        '
        Me.IndexBoxD1.Location = New System.Drawing.Point(275, 14)
        Me.IndexBoxD1.Name = "IndexBoxD1"
        Me.IndexBoxD1.Size = New System.Drawing.Size(20, 20)
        Me.IndexBoxD1.TabIndex = 406
        Me.IndexBoxD1.TabStop = False
        Me.IndexBoxD1.Visible = False
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(10, 170)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(70, 20)
        Me.Label22.TabIndex = 427
        Me.Label22.Text = "Text color:"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(10, 110)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(70, 20)
        Me.Label23.TabIndex = 426
        Me.Label23.Text = "Text size:"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(10, 140)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(70, 20)
        Me.Label24.TabIndex = 425
        Me.Label24.Text = "Text color:"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'RGBBoxC5
        '
        Me.RGBBoxC5.Location = New System.Drawing.Point(185, 140)
        Me.RGBBoxC5.Name = "RGBBoxC5"
        Me.RGBBoxC5.ReadOnly = True
        Me.RGBBoxC5.Size = New System.Drawing.Size(50, 20)
        Me.RGBBoxC5.TabIndex = 424
        Me.RGBBoxC5.TabStop = False
        Me.RGBBoxC5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.RGBBoxC5.Visible = False
        '
        'ColorButton5a
        '
        Me.ColorButton5a.BackColor = System.Drawing.Color.Black
        Me.ColorButton5a.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ColorButton5a.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.ColorButton5a.FlatAppearance.BorderSize = 0
        Me.ColorButton5a.Location = New System.Drawing.Point(85, 140)
        Me.ColorButton5a.Name = "ColorButton5a"
        Me.ColorButton5a.Size = New System.Drawing.Size(50, 23)
        Me.ColorButton5a.TabIndex = 12
        Me.ColorButton5a.UseVisualStyleBackColor = False
        '
        'ColorButton5b
        '
        Me.ColorButton5b.BackColor = System.Drawing.Color.Black
        Me.ColorButton5b.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ColorButton5b.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ColorButton5b.Location = New System.Drawing.Point(150, 140)
        Me.ColorButton5b.Name = "ColorButton5b"
        Me.ColorButton5b.Size = New System.Drawing.Size(30, 23)
        Me.ColorButton5b.TabIndex = 423
        Me.ColorButton5b.TabStop = False
        Me.ColorButton5b.UseVisualStyleBackColor = False
        Me.ColorButton5b.Visible = False
        '
        'CheckBoxS5
        '
        Me.CheckBoxS5.AutoSize = True
        Me.CheckBoxS5.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.CheckBoxS5.Location = New System.Drawing.Point(205, 173)
        Me.CheckBoxS5.Name = "CheckBoxS5"
        Me.CheckBoxS5.Size = New System.Drawing.Size(33, 17)
        Me.CheckBoxS5.TabIndex = 16
        Me.CheckBoxS5.Text = "S"
        Me.CheckBoxS5.UseVisualStyleBackColor = False
        '
        'CheckBoxU5
        '
        Me.CheckBoxU5.AutoSize = True
        Me.CheckBoxU5.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.CheckBoxU5.Location = New System.Drawing.Point(165, 173)
        Me.CheckBoxU5.Name = "CheckBoxU5"
        Me.CheckBoxU5.Size = New System.Drawing.Size(34, 17)
        Me.CheckBoxU5.TabIndex = 15
        Me.CheckBoxU5.Text = "U"
        Me.CheckBoxU5.UseVisualStyleBackColor = False
        '
        'CheckBoxI5
        '
        Me.CheckBoxI5.AutoSize = True
        Me.CheckBoxI5.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.CheckBoxI5.Location = New System.Drawing.Point(125, 173)
        Me.CheckBoxI5.Name = "CheckBoxI5"
        Me.CheckBoxI5.Size = New System.Drawing.Size(29, 17)
        Me.CheckBoxI5.TabIndex = 14
        Me.CheckBoxI5.Text = "I"
        Me.CheckBoxI5.UseVisualStyleBackColor = False
        '
        'CheckBoxB5
        '
        Me.CheckBoxB5.AutoSize = True
        Me.CheckBoxB5.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.CheckBoxB5.Location = New System.Drawing.Point(85, 173)
        Me.CheckBoxB5.Name = "CheckBoxB5"
        Me.CheckBoxB5.Size = New System.Drawing.Size(33, 17)
        Me.CheckBoxB5.TabIndex = 13
        Me.CheckBoxB5.Text = "B"
        Me.CheckBoxB5.UseVisualStyleBackColor = False
        '
        'ComboBoxD2
        '
        Me.ComboBoxD2.FormattingEnabled = True
        Me.ComboBoxD2.Items.AddRange(New Object() {"- Text size -", "8", "9", "10", "11", "12", "14", "16", "18", "20", "22", "24", "26", "28", "36", "48", "72"})
        Me.ComboBoxD2.Location = New System.Drawing.Point(85, 110)
        Me.ComboBoxD2.Name = "ComboBoxD2"
        Me.ComboBoxD2.Size = New System.Drawing.Size(90, 21)
        Me.ComboBoxD2.TabIndex = 11
        '
        'ComboBoxD1
        '
        Me.ComboBoxD1.FormattingEnabled = True
        Me.ComboBoxD1.Location = New System.Drawing.Point(85, 80)
        Me.ComboBoxD1.Name = "ComboBoxD1"
        Me.ComboBoxD1.Size = New System.Drawing.Size(180, 21)
        Me.ComboBoxD1.TabIndex = 10
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(10, 80)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(70, 20)
        Me.Label25.TabIndex = 422
        Me.Label25.Text = "Text font: "
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label25.Visible = False
        '
        'WBoxD1
        '
        Me.WBoxD1.BackColor = System.Drawing.SystemColors.Window
        Me.WBoxD1.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.WBoxD1.Location = New System.Drawing.Point(145, 15)
        Me.WBoxD1.Mandatory = False
        Me.WBoxD1.MandatoryColor = System.Drawing.Color.Empty
        Me.WBoxD1.Name = "WBoxD1"
        Me.WBoxD1.NumbersOnly = True
        Me.WBoxD1.Size = New System.Drawing.Size(40, 20)
        Me.WBoxD1.TabIndex = 5
        Me.WBoxD1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(90, 15)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(50, 20)
        Me.Label26.TabIndex = 418
        Me.Label26.Text = "W: "
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'YBoxD1
        '
        Me.YBoxD1.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.YBoxD1.Location = New System.Drawing.Point(225, 40)
        Me.YBoxD1.Mandatory = False
        Me.YBoxD1.MandatoryColor = System.Drawing.Color.Empty
        Me.YBoxD1.Name = "YBoxD1"
        Me.YBoxD1.NumbersOnly = True
        Me.YBoxD1.Size = New System.Drawing.Size(40, 20)
        Me.YBoxD1.TabIndex = 8
        Me.YBoxD1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(90, 40)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(50, 20)
        Me.Label27.TabIndex = 419
        Me.Label27.Text = "H: "
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'XBoxD1
        '
        Me.XBoxD1.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.XBoxD1.Location = New System.Drawing.Point(225, 15)
        Me.XBoxD1.Mandatory = False
        Me.XBoxD1.MandatoryColor = System.Drawing.Color.Empty
        Me.XBoxD1.Name = "XBoxD1"
        Me.XBoxD1.NumbersOnly = True
        Me.XBoxD1.Size = New System.Drawing.Size(40, 20)
        Me.XBoxD1.TabIndex = 7
        Me.XBoxD1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'HBoxD1
        '
        Me.HBoxD1.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.HBoxD1.Location = New System.Drawing.Point(145, 40)
        Me.HBoxD1.Mandatory = False
        Me.HBoxD1.MandatoryColor = System.Drawing.Color.Empty
        Me.HBoxD1.Name = "HBoxD1"
        Me.HBoxD1.NumbersOnly = True
        Me.HBoxD1.Size = New System.Drawing.Size(40, 20)
        Me.HBoxD1.TabIndex = 6
        Me.HBoxD1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(190, 40)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(30, 20)
        Me.Label28.TabIndex = 421
        Me.Label28.Text = "Y: "
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(190, 15)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(30, 20)
        Me.Label29.TabIndex = 420
        Me.Label29.Text = "X: "
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Form4
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(196, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(314, 611)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.MaximizeBox = False
        Me.Name = "Form4"
        Me.Opacity = 0.0R
        Me.Text = "Form4"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.PictureBoxB1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
