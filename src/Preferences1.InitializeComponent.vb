Partial Public Class Preferences1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Preferences1))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.RestartButton1 = New System.Windows.Forms.Button()
        Me.OKButton1 = New System.Windows.Forms.Button()
        Me.CheckBox01 = New System.Windows.Forms.CheckBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.CheckBox07 = New System.Windows.Forms.CheckBox()
        Me.CheckBox06 = New System.Windows.Forms.CheckBox()
        Me.CheckBox05 = New System.Windows.Forms.CheckBox()
        Me.CheckBox04 = New System.Windows.Forms.CheckBox()
        Me.CheckBox03 = New System.Windows.Forms.CheckBox()
        Me.CheckBox02 = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.DesktopButton1 = New System.Windows.Forms.Button()
        Me.OpenButton1 = New System.Windows.Forms.Button()
        Me.PathBox1 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TSizeBox1 = New System.Windows.Forms.TextBox()
        Me.TrackBarB2 = New System.Windows.Forms.TrackBar()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.DefaultButtonB5 = New System.Windows.Forms.Button()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.DefaultButtonB6 = New System.Windows.Forms.Button()
        Me.ColorButton5a = New System.Windows.Forms.Button()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.DefaultButtonB4 = New System.Windows.Forms.Button()
        Me.ColorButton6a = New System.Windows.Forms.Button()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.ColorButton4a = New System.Windows.Forms.Button()
        Me.DefaultButtonB3 = New System.Windows.Forms.Button()
        Me.DefaultButtonB2 = New System.Windows.Forms.Button()
        Me.DefaultButtonB1 = New System.Windows.Forms.Button()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.ColorButton3a = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.ColorButton2a = New System.Windows.Forms.Button()
        Me.ColorButton1a = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.IntervalBox1 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TrackBarB1 = New System.Windows.Forms.TrackBar()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.VlineBoxD2 = New System.Windows.Forms.TextBox()
        Me.BorderBoxD1 = New System.Windows.Forms.TextBox()
        Me.TrackBarD2 = New System.Windows.Forms.TrackBar()
        Me.TrackBarD1 = New System.Windows.Forms.TrackBar()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GroupBoxC2 = New System.Windows.Forms.GroupBox()
        Me.DateBoxC1 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.SeparatorBoxC1 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.RadioButtonC5 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonC4 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonC3 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonC2 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonC1 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonC0 = New System.Windows.Forms.RadioButton()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.ShowButton1 = New System.Windows.Forms.Button()
        Me.SystemPath1 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.RGBBoxC5 = New System.Windows.Forms.TextBox()
        Me.ColorButton5b = New System.Windows.Forms.Button()
        Me.RGBBoxC4 = New System.Windows.Forms.TextBox()
        Me.ColorButton4b = New System.Windows.Forms.Button()
        Me.RGBBoxC3 = New System.Windows.Forms.TextBox()
        Me.ColorButton3b = New System.Windows.Forms.Button()
        Me.RGBBoxC2 = New System.Windows.Forms.TextBox()
        Me.ColorButton2b = New System.Windows.Forms.Button()
        Me.RGBBoxC1 = New System.Windows.Forms.TextBox()
        Me.ColorButton1b = New System.Windows.Forms.Button()
        Me.GroupBoxB1 = New System.Windows.Forms.GroupBox()
        Me.RadioButtonB4 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonB3 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonB2 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonB1 = New System.Windows.Forms.RadioButton()
        Me.GroupBoxB2 = New System.Windows.Forms.GroupBox()
        Me.DesktopButton2 = New System.Windows.Forms.Button()
        Me.SelectButtonB1 = New System.Windows.Forms.Button()
        Me.PathBoxB1 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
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
        Me.Timer0 = New System.Windows.Forms.Timer(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.UndoToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.RedoToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.CutToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PasteToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.SelectAllToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TimerO = New System.Windows.Forms.Timer(Me.components)
        Me.Label19 = New System.Windows.Forms.Label()
        Me.RGBBoxC6 = New System.Windows.Forms.TextBox()
        Me.ColorButton6b = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        CType(Me.TrackBarB2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.TrackBarB1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage5.SuspendLayout()
        CType(Me.TrackBarD2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarD1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.GroupBoxC2.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBoxB1.SuspendLayout()
        Me.GroupBoxB2.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 45.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 45.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.RestartButton1, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.OKButton1, 0, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(27, 504)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(620, 29)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'RestartButton1
        '
        Me.RestartButton1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.RestartButton1.Location = New System.Drawing.Point(344, 3)
        Me.RestartButton1.Name = "RestartButton1"
        Me.RestartButton1.Size = New System.Drawing.Size(67, 23)
        Me.RestartButton1.TabIndex = 101
        Me.RestartButton1.Text = "Restart"
        Me.ToolTip1.SetToolTip(Me.RestartButton1, "Click to close Preferences and restart the application after saving changes")
        '
        'OKButton1
        '
        Me.OKButton1.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.OKButton1.Location = New System.Drawing.Point(209, 3)
        Me.OKButton1.Name = "OKButton1"
        Me.OKButton1.Size = New System.Drawing.Size(67, 23)
        Me.OKButton1.TabIndex = 100
        Me.OKButton1.Text = "Close"
        Me.ToolTip1.SetToolTip(Me.OKButton1, "Click to close Preferences after saving changes and continue")
        '
        'CheckBox01
        '
        Me.CheckBox01.AutoSize = True
        Me.CheckBox01.Location = New System.Drawing.Point(20, 20)
        Me.CheckBox01.Name = "CheckBox01"
        Me.CheckBox01.Size = New System.Drawing.Size(305, 17)
        Me.CheckBox01.TabIndex = 1
        Me.CheckBox01.Text = "Don't prompt me for confirmation when accessing web sites"
        Me.CheckBox01.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(7, 30)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(660, 455)
        Me.TabControl1.TabIndex = 3
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.CheckBox07)
        Me.TabPage1.Controls.Add(Me.CheckBox06)
        Me.TabPage1.Controls.Add(Me.CheckBox05)
        Me.TabPage1.Controls.Add(Me.CheckBox04)
        Me.TabPage1.Controls.Add(Me.CheckBox03)
        Me.TabPage1.Controls.Add(Me.CheckBox02)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.CheckBox01)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(652, 429)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Settings 1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'CheckBox07
        '
        Me.CheckBox07.AutoSize = True
        Me.CheckBox07.Location = New System.Drawing.Point(20, 170)
        Me.CheckBox07.Name = "CheckBox07"
        Me.CheckBox07.Size = New System.Drawing.Size(154, 17)
        Me.CheckBox07.TabIndex = 7
        Me.CheckBox07.Text = "Dates to be equally aligned"
        Me.CheckBox07.UseVisualStyleBackColor = True
        '
        'CheckBox06
        '
        Me.CheckBox06.AutoSize = True
        Me.CheckBox06.Location = New System.Drawing.Point(20, 145)
        Me.CheckBox06.Name = "CheckBox06"
        Me.CheckBox06.Size = New System.Drawing.Size(191, 17)
        Me.CheckBox06.TabIndex = 6
        Me.CheckBox06.Text = "Let Properties Window move along"
        Me.CheckBox06.UseVisualStyleBackColor = True
        '
        'CheckBox05
        '
        Me.CheckBox05.AutoSize = True
        Me.CheckBox05.Location = New System.Drawing.Point(20, 120)
        Me.CheckBox05.Name = "CheckBox05"
        Me.CheckBox05.Size = New System.Drawing.Size(173, 17)
        Me.CheckBox05.TabIndex = 5
        Me.CheckBox05.Text = "Let Media Window move along"
        Me.CheckBox05.UseVisualStyleBackColor = True
        '
        'CheckBox04
        '
        Me.CheckBox04.AutoSize = True
        Me.CheckBox04.Location = New System.Drawing.Point(20, 95)
        Me.CheckBox04.Name = "CheckBox04"
        Me.CheckBox04.Size = New System.Drawing.Size(280, 17)
        Me.CheckBox04.TabIndex = 4
        Me.CheckBox04.Text = "Don't prompt me for confirmation when deleting a date"
        Me.CheckBox04.UseVisualStyleBackColor = True
        '
        'CheckBox03
        '
        Me.CheckBox03.AutoSize = True
        Me.CheckBox03.Location = New System.Drawing.Point(20, 70)
        Me.CheckBox03.Name = "CheckBox03"
        Me.CheckBox03.Size = New System.Drawing.Size(432, 17)
        Me.CheckBox03.TabIndex = 3
        Me.CheckBox03.Text = "Don't prompt me for confirmation when loading pictures recursively, starting at De" & _
            "sktop"
        Me.CheckBox03.UseVisualStyleBackColor = True
        '
        'CheckBox02
        '
        Me.CheckBox02.AutoSize = True
        Me.CheckBox02.Location = New System.Drawing.Point(20, 45)
        Me.CheckBox02.Name = "CheckBox02"
        Me.CheckBox02.Size = New System.Drawing.Size(291, 17)
        Me.CheckBox02.TabIndex = 2
        Me.CheckBox02.Text = "Allow me to load pictures recursively, starting at Desktop"
        Me.CheckBox02.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.DesktopButton1)
        Me.GroupBox1.Controls.Add(Me.OpenButton1)
        Me.GroupBox1.Controls.Add(Me.PathBox1)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Location = New System.Drawing.Point(20, 315)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(612, 85)
        Me.GroupBox1.TabIndex = 9
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Open folder"
        '
        'DesktopButton1
        '
        Me.DesktopButton1.Location = New System.Drawing.Point(90, 50)
        Me.DesktopButton1.Name = "DesktopButton1"
        Me.DesktopButton1.Size = New System.Drawing.Size(60, 23)
        Me.DesktopButton1.TabIndex = 31
        Me.DesktopButton1.Text = "Desktop"
        Me.DesktopButton1.UseVisualStyleBackColor = True
        '
        'OpenButton1
        '
        Me.OpenButton1.Location = New System.Drawing.Point(520, 50)
        Me.OpenButton1.Name = "OpenButton1"
        Me.OpenButton1.Size = New System.Drawing.Size(60, 23)
        Me.OpenButton1.TabIndex = 32
        Me.OpenButton1.Text = "Select"
        Me.OpenButton1.UseVisualStyleBackColor = True
        '
        'PathBox1
        '
        Me.PathBox1.Location = New System.Drawing.Point(90, 22)
        Me.PathBox1.Name = "PathBox1"
        Me.PathBox1.ReadOnly = True
        Me.PathBox1.Size = New System.Drawing.Size(490, 20)
        Me.PathBox1.TabIndex = 30
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(20, 25)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(66, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Folder path: "
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Label26)
        Me.TabPage4.Controls.Add(Me.Label25)
        Me.TabPage4.Controls.Add(Me.Label24)
        Me.TabPage4.Controls.Add(Me.Label23)
        Me.TabPage4.Controls.Add(Me.Label22)
        Me.TabPage4.Controls.Add(Me.Label21)
        Me.TabPage4.Controls.Add(Me.Label20)
        Me.TabPage4.Controls.Add(Me.Label18)
        Me.TabPage4.Controls.Add(Me.Label17)
        Me.TabPage4.Controls.Add(Me.Label16)
        Me.TabPage4.Controls.Add(Me.TSizeBox1)
        Me.TabPage4.Controls.Add(Me.TrackBarB2)
        Me.TabPage4.Controls.Add(Me.Label15)
        Me.TabPage4.Controls.Add(Me.GroupBox2)
        Me.TabPage4.Controls.Add(Me.Label11)
        Me.TabPage4.Controls.Add(Me.Label10)
        Me.TabPage4.Controls.Add(Me.Label9)
        Me.TabPage4.Controls.Add(Me.Label8)
        Me.TabPage4.Controls.Add(Me.Label5)
        Me.TabPage4.Controls.Add(Me.IntervalBox1)
        Me.TabPage4.Controls.Add(Me.Label1)
        Me.TabPage4.Controls.Add(Me.TrackBarB1)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(652, 429)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Settings 2"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(26, 175)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(13, 13)
        Me.Label26.TabIndex = 31
        Me.Label26.Text = "1"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(80, 175)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(13, 13)
        Me.Label25.TabIndex = 30
        Me.Label25.Text = "2"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(188, 175)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(13, 13)
        Me.Label24.TabIndex = 29
        Me.Label24.Text = "4"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(295, 175)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(13, 13)
        Me.Label23.TabIndex = 28
        Me.Label23.Text = "6"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(404, 175)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(13, 13)
        Me.Label22.TabIndex = 27
        Me.Label22.Text = "8"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(508, 175)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(19, 13)
        Me.Label21.TabIndex = 26
        Me.Label21.Text = "10"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(457, 175)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(13, 13)
        Me.Label20.TabIndex = 25
        Me.Label20.Text = "9"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(350, 175)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(13, 13)
        Me.Label18.TabIndex = 24
        Me.Label18.Text = "7"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(135, 175)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(13, 13)
        Me.Label17.TabIndex = 23
        Me.Label17.Text = "3"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(241, 175)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(13, 13)
        Me.Label16.TabIndex = 22
        Me.Label16.Text = "5"
        '
        'TSizeBox1
        '
        Me.TSizeBox1.Location = New System.Drawing.Point(480, 115)
        Me.TSizeBox1.Name = "TSizeBox1"
        Me.TSizeBox1.ReadOnly = True
        Me.TSizeBox1.Size = New System.Drawing.Size(40, 20)
        Me.TSizeBox1.TabIndex = 21
        Me.TSizeBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TrackBarB2
        '
        Me.TrackBarB2.AutoSize = False
        Me.TrackBarB2.BackColor = System.Drawing.Color.White
        Me.TrackBarB2.LargeChange = 1
        Me.TrackBarB2.Location = New System.Drawing.Point(20, 140)
        Me.TrackBarB2.Minimum = 1
        Me.TrackBarB2.Name = "TrackBarB2"
        Me.TrackBarB2.Size = New System.Drawing.Size(510, 25)
        Me.TrackBarB2.TabIndex = 20
        Me.TrackBarB2.Value = 3
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(20, 115)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(167, 13)
        Me.Label15.TabIndex = 19
        Me.Label15.Text = "Timeline line thickness size (1-10):"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.DefaultButtonB5)
        Me.GroupBox2.Controls.Add(Me.Label28)
        Me.GroupBox2.Controls.Add(Me.DefaultButtonB6)
        Me.GroupBox2.Controls.Add(Me.ColorButton5a)
        Me.GroupBox2.Controls.Add(Me.Label29)
        Me.GroupBox2.Controls.Add(Me.DefaultButtonB4)
        Me.GroupBox2.Controls.Add(Me.ColorButton6a)
        Me.GroupBox2.Controls.Add(Me.Label27)
        Me.GroupBox2.Controls.Add(Me.ColorButton4a)
        Me.GroupBox2.Controls.Add(Me.DefaultButtonB3)
        Me.GroupBox2.Controls.Add(Me.DefaultButtonB2)
        Me.GroupBox2.Controls.Add(Me.DefaultButtonB1)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.ColorButton3a)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.ColorButton2a)
        Me.GroupBox2.Controls.Add(Me.ColorButton1a)
        Me.GroupBox2.Location = New System.Drawing.Point(20, 210)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(610, 190)
        Me.GroupBox2.TabIndex = 18
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Colors"
        '
        'DefaultButtonB5
        '
        Me.DefaultButtonB5.Location = New System.Drawing.Point(220, 145)
        Me.DefaultButtonB5.Name = "DefaultButtonB5"
        Me.DefaultButtonB5.Size = New System.Drawing.Size(66, 23)
        Me.DefaultButtonB5.TabIndex = 339
        Me.DefaultButtonB5.Text = "Default"
        Me.DefaultButtonB5.UseVisualStyleBackColor = True
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(25, 150)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(66, 13)
        Me.Label28.TabIndex = 338
        Me.Label28.Text = "Color - Label"
        '
        'DefaultButtonB6
        '
        Me.DefaultButtonB6.Location = New System.Drawing.Point(519, 25)
        Me.DefaultButtonB6.Name = "DefaultButtonB6"
        Me.DefaultButtonB6.Size = New System.Drawing.Size(66, 23)
        Me.DefaultButtonB6.TabIndex = 347
        Me.DefaultButtonB6.Text = "Default"
        Me.DefaultButtonB6.UseVisualStyleBackColor = True
        '
        'ColorButton5a
        '
        Me.ColorButton5a.BackColor = System.Drawing.Color.Wheat
        Me.ColorButton5a.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ColorButton5a.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.ColorButton5a.FlatAppearance.BorderSize = 0
        Me.ColorButton5a.Location = New System.Drawing.Point(150, 145)
        Me.ColorButton5a.Name = "ColorButton5a"
        Me.ColorButton5a.Size = New System.Drawing.Size(50, 23)
        Me.ColorButton5a.TabIndex = 335
        Me.ColorButton5a.UseVisualStyleBackColor = False
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(319, 30)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(108, 13)
        Me.Label29.TabIndex = 346
        Me.Label29.Text = "Color - Timeline dates"
        '
        'DefaultButtonB4
        '
        Me.DefaultButtonB4.Location = New System.Drawing.Point(220, 115)
        Me.DefaultButtonB4.Name = "DefaultButtonB4"
        Me.DefaultButtonB4.Size = New System.Drawing.Size(66, 23)
        Me.DefaultButtonB4.TabIndex = 329
        Me.DefaultButtonB4.Text = "Default"
        Me.DefaultButtonB4.UseVisualStyleBackColor = True
        '
        'ColorButton6a
        '
        Me.ColorButton6a.BackColor = System.Drawing.Color.White
        Me.ColorButton6a.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ColorButton6a.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.ColorButton6a.FlatAppearance.BorderSize = 0
        Me.ColorButton6a.Location = New System.Drawing.Point(444, 25)
        Me.ColorButton6a.Name = "ColorButton6a"
        Me.ColorButton6a.Size = New System.Drawing.Size(50, 23)
        Me.ColorButton6a.TabIndex = 345
        Me.ColorButton6a.UseVisualStyleBackColor = False
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(25, 120)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(67, 13)
        Me.Label27.TabIndex = 328
        Me.Label27.Text = "Color - VLine"
        '
        'ColorButton4a
        '
        Me.ColorButton4a.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ColorButton4a.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ColorButton4a.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.ColorButton4a.FlatAppearance.BorderSize = 0
        Me.ColorButton4a.Location = New System.Drawing.Point(150, 115)
        Me.ColorButton4a.Name = "ColorButton4a"
        Me.ColorButton4a.Size = New System.Drawing.Size(50, 23)
        Me.ColorButton4a.TabIndex = 325
        Me.ColorButton4a.UseVisualStyleBackColor = False
        '
        'DefaultButtonB3
        '
        Me.DefaultButtonB3.Location = New System.Drawing.Point(220, 85)
        Me.DefaultButtonB3.Name = "DefaultButtonB3"
        Me.DefaultButtonB3.Size = New System.Drawing.Size(66, 23)
        Me.DefaultButtonB3.TabIndex = 319
        Me.DefaultButtonB3.Text = "Default"
        Me.DefaultButtonB3.UseVisualStyleBackColor = True
        '
        'DefaultButtonB2
        '
        Me.DefaultButtonB2.Location = New System.Drawing.Point(220, 55)
        Me.DefaultButtonB2.Name = "DefaultButtonB2"
        Me.DefaultButtonB2.Size = New System.Drawing.Size(66, 23)
        Me.DefaultButtonB2.TabIndex = 318
        Me.DefaultButtonB2.Text = "Default"
        Me.DefaultButtonB2.UseVisualStyleBackColor = True
        '
        'DefaultButtonB1
        '
        Me.DefaultButtonB1.Location = New System.Drawing.Point(220, 25)
        Me.DefaultButtonB1.Name = "DefaultButtonB1"
        Me.DefaultButtonB1.Size = New System.Drawing.Size(66, 23)
        Me.DefaultButtonB1.TabIndex = 317
        Me.DefaultButtonB1.Text = "Default"
        Me.DefaultButtonB1.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(25, 90)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(113, 13)
        Me.Label14.TabIndex = 316
        Me.Label14.Text = "Color - below Timeline "
        '
        'ColorButton3a
        '
        Me.ColorButton3a.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ColorButton3a.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ColorButton3a.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.ColorButton3a.FlatAppearance.BorderSize = 0
        Me.ColorButton3a.Location = New System.Drawing.Point(150, 85)
        Me.ColorButton3a.Name = "ColorButton3a"
        Me.ColorButton3a.Size = New System.Drawing.Size(50, 23)
        Me.ColorButton3a.TabIndex = 313
        Me.ColorButton3a.UseVisualStyleBackColor = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(25, 60)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(97, 13)
        Me.Label12.TabIndex = 308
        Me.Label12.Text = "Color - on Timeline "
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(25, 30)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(87, 13)
        Me.Label13.TabIndex = 2
        Me.Label13.Text = "Color - work area"
        '
        'ColorButton2a
        '
        Me.ColorButton2a.BackColor = System.Drawing.Color.DarkOrange
        Me.ColorButton2a.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ColorButton2a.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.ColorButton2a.FlatAppearance.BorderSize = 0
        Me.ColorButton2a.Location = New System.Drawing.Point(150, 55)
        Me.ColorButton2a.Name = "ColorButton2a"
        Me.ColorButton2a.Size = New System.Drawing.Size(50, 23)
        Me.ColorButton2a.TabIndex = 6
        Me.ColorButton2a.UseVisualStyleBackColor = False
        '
        'ColorButton1a
        '
        Me.ColorButton1a.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ColorButton1a.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ColorButton1a.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.ColorButton1a.FlatAppearance.BorderSize = 0
        Me.ColorButton1a.Location = New System.Drawing.Point(150, 25)
        Me.ColorButton1a.Name = "ColorButton1a"
        Me.ColorButton1a.Size = New System.Drawing.Size(50, 23)
        Me.ColorButton1a.TabIndex = 5
        Me.ColorButton1a.UseVisualStyleBackColor = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(505, 80)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(25, 13)
        Me.Label11.TabIndex = 17
        Me.Label11.Text = "500"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(395, 80)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(25, 13)
        Me.Label10.TabIndex = 16
        Me.Label10.Text = "400"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(290, 80)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(25, 13)
        Me.Label9.TabIndex = 15
        Me.Label9.Text = "300"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(180, 80)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(25, 13)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "200"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(75, 80)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(25, 13)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "100"
        '
        'IntervalBox1
        '
        Me.IntervalBox1.Location = New System.Drawing.Point(480, 20)
        Me.IntervalBox1.Name = "IntervalBox1"
        Me.IntervalBox1.ReadOnly = True
        Me.IntervalBox1.Size = New System.Drawing.Size(40, 20)
        Me.IntervalBox1.TabIndex = 6
        Me.IntervalBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(20, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(123, 13)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Time interval (Max: 500):"
        '
        'TrackBarB1
        '
        Me.TrackBarB1.AutoSize = False
        Me.TrackBarB1.BackColor = System.Drawing.Color.White
        Me.TrackBarB1.LargeChange = 10
        Me.TrackBarB1.Location = New System.Drawing.Point(20, 45)
        Me.TrackBarB1.Maximum = 500
        Me.TrackBarB1.Minimum = 50
        Me.TrackBarB1.Name = "TrackBarB1"
        Me.TrackBarB1.Size = New System.Drawing.Size(510, 25)
        Me.TrackBarB1.TabIndex = 5
        Me.TrackBarB1.TickFrequency = 10
        Me.TrackBarB1.Value = 120
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.VlineBoxD2)
        Me.TabPage5.Controls.Add(Me.BorderBoxD1)
        Me.TabPage5.Controls.Add(Me.TrackBarD2)
        Me.TabPage5.Controls.Add(Me.TrackBarD1)
        Me.TabPage5.Controls.Add(Me.Label31)
        Me.TabPage5.Controls.Add(Me.Label30)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(652, 429)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Pictures"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'VlineBoxD2
        '
        Me.VlineBoxD2.Location = New System.Drawing.Point(480, 115)
        Me.VlineBoxD2.Name = "VlineBoxD2"
        Me.VlineBoxD2.ReadOnly = True
        Me.VlineBoxD2.Size = New System.Drawing.Size(40, 20)
        Me.VlineBoxD2.TabIndex = 3
        Me.VlineBoxD2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BorderBoxD1
        '
        Me.BorderBoxD1.Location = New System.Drawing.Point(480, 20)
        Me.BorderBoxD1.Name = "BorderBoxD1"
        Me.BorderBoxD1.ReadOnly = True
        Me.BorderBoxD1.Size = New System.Drawing.Size(40, 20)
        Me.BorderBoxD1.TabIndex = 1
        Me.BorderBoxD1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TrackBarD2
        '
        Me.TrackBarD2.AutoSize = False
        Me.TrackBarD2.BackColor = System.Drawing.Color.White
        Me.TrackBarD2.LargeChange = 1
        Me.TrackBarD2.Location = New System.Drawing.Point(20, 140)
        Me.TrackBarD2.Name = "TrackBarD2"
        Me.TrackBarD2.Size = New System.Drawing.Size(510, 25)
        Me.TrackBarD2.TabIndex = 4
        Me.TrackBarD2.Value = 2
        '
        'TrackBarD1
        '
        Me.TrackBarD1.AutoSize = False
        Me.TrackBarD1.BackColor = System.Drawing.Color.White
        Me.TrackBarD1.LargeChange = 10
        Me.TrackBarD1.Location = New System.Drawing.Point(20, 45)
        Me.TrackBarD1.Maximum = 100
        Me.TrackBarD1.Name = "TrackBarD1"
        Me.TrackBarD1.Size = New System.Drawing.Size(510, 25)
        Me.TrackBarD1.SmallChange = 0
        Me.TrackBarD1.TabIndex = 2
        Me.TrackBarD1.TickFrequency = 10
        Me.TrackBarD1.Value = 10
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(20, 115)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(158, 13)
        Me.Label31.TabIndex = 1
        Me.Label31.Text = "VLine line thickness size (0-10): "
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(20, 20)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(101, 13)
        Me.Label30.TabIndex = 0
        Me.Label30.Text = "Border size (0-100): "
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GroupBoxC2)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(652, 429)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Date"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'GroupBoxC2
        '
        Me.GroupBoxC2.Controls.Add(Me.DateBoxC1)
        Me.GroupBoxC2.Controls.Add(Me.Label7)
        Me.GroupBoxC2.Controls.Add(Me.SeparatorBoxC1)
        Me.GroupBoxC2.Controls.Add(Me.Label6)
        Me.GroupBoxC2.Controls.Add(Me.RadioButtonC5)
        Me.GroupBoxC2.Controls.Add(Me.RadioButtonC4)
        Me.GroupBoxC2.Controls.Add(Me.RadioButtonC3)
        Me.GroupBoxC2.Controls.Add(Me.RadioButtonC2)
        Me.GroupBoxC2.Controls.Add(Me.RadioButtonC1)
        Me.GroupBoxC2.Controls.Add(Me.RadioButtonC0)
        Me.GroupBoxC2.Location = New System.Drawing.Point(20, 20)
        Me.GroupBoxC2.Name = "GroupBoxC2"
        Me.GroupBoxC2.Size = New System.Drawing.Size(610, 195)
        Me.GroupBoxC2.TabIndex = 1
        Me.GroupBoxC2.TabStop = False
        Me.GroupBoxC2.Text = "Date format"
        '
        'DateBoxC1
        '
        Me.DateBoxC1.ForeColor = System.Drawing.Color.Tomato
        Me.DateBoxC1.Location = New System.Drawing.Point(245, 80)
        Me.DateBoxC1.Name = "DateBoxC1"
        Me.DateBoxC1.Size = New System.Drawing.Size(100, 20)
        Me.DateBoxC1.TabIndex = 8
        Me.DateBoxC1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.ForeColor = System.Drawing.Color.Blue
        Me.Label7.Location = New System.Drawing.Point(180, 80)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(65, 17)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "Example:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SeparatorBoxC1
        '
        Me.SeparatorBoxC1.Location = New System.Drawing.Point(245, 30)
        Me.SeparatorBoxC1.Name = "SeparatorBoxC1"
        Me.SeparatorBoxC1.Size = New System.Drawing.Size(40, 20)
        Me.SeparatorBoxC1.TabIndex = 6
        Me.SeparatorBoxC1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(180, 30)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(65, 17)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Separator:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RadioButtonC5
        '
        Me.RadioButtonC5.AutoSize = True
        Me.RadioButtonC5.Location = New System.Drawing.Point(30, 155)
        Me.RadioButtonC5.Name = "RadioButtonC5"
        Me.RadioButtonC5.Size = New System.Drawing.Size(83, 17)
        Me.RadioButtonC5.TabIndex = 5
        Me.RadioButtonC5.TabStop = True
        Me.RadioButtonC5.Text = "DD/MM/YY"
        Me.RadioButtonC5.UseVisualStyleBackColor = True
        '
        'RadioButtonC4
        '
        Me.RadioButtonC4.AutoSize = True
        Me.RadioButtonC4.Location = New System.Drawing.Point(30, 130)
        Me.RadioButtonC4.Name = "RadioButtonC4"
        Me.RadioButtonC4.Size = New System.Drawing.Size(97, 17)
        Me.RadioButtonC4.TabIndex = 4
        Me.RadioButtonC4.TabStop = True
        Me.RadioButtonC4.Text = "DD/MM/YYYY"
        Me.RadioButtonC4.UseVisualStyleBackColor = True
        '
        'RadioButtonC3
        '
        Me.RadioButtonC3.AutoSize = True
        Me.RadioButtonC3.Location = New System.Drawing.Point(30, 105)
        Me.RadioButtonC3.Name = "RadioButtonC3"
        Me.RadioButtonC3.Size = New System.Drawing.Size(83, 17)
        Me.RadioButtonC3.TabIndex = 3
        Me.RadioButtonC3.TabStop = True
        Me.RadioButtonC3.Text = "MM/DD/YY"
        Me.RadioButtonC3.UseVisualStyleBackColor = True
        '
        'RadioButtonC2
        '
        Me.RadioButtonC2.AutoSize = True
        Me.RadioButtonC2.Location = New System.Drawing.Point(30, 80)
        Me.RadioButtonC2.Name = "RadioButtonC2"
        Me.RadioButtonC2.Size = New System.Drawing.Size(97, 17)
        Me.RadioButtonC2.TabIndex = 2
        Me.RadioButtonC2.TabStop = True
        Me.RadioButtonC2.Text = "MM/DD/YYYY"
        Me.RadioButtonC2.UseVisualStyleBackColor = True
        '
        'RadioButtonC1
        '
        Me.RadioButtonC1.AutoSize = True
        Me.RadioButtonC1.Location = New System.Drawing.Point(30, 55)
        Me.RadioButtonC1.Name = "RadioButtonC1"
        Me.RadioButtonC1.Size = New System.Drawing.Size(83, 17)
        Me.RadioButtonC1.TabIndex = 1
        Me.RadioButtonC1.TabStop = True
        Me.RadioButtonC1.Text = "YY/MM/DD"
        Me.RadioButtonC1.UseVisualStyleBackColor = True
        '
        'RadioButtonC0
        '
        Me.RadioButtonC0.AutoSize = True
        Me.RadioButtonC0.Location = New System.Drawing.Point(30, 30)
        Me.RadioButtonC0.Name = "RadioButtonC0"
        Me.RadioButtonC0.Size = New System.Drawing.Size(97, 17)
        Me.RadioButtonC0.TabIndex = 0
        Me.RadioButtonC0.TabStop = True
        Me.RadioButtonC0.Text = "YYYY/MM/DD"
        Me.RadioButtonC0.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.ShowButton1)
        Me.TabPage2.Controls.Add(Me.SystemPath1)
        Me.TabPage2.Controls.Add(Me.Label2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(652, 429)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "System"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'ShowButton1
        '
        Me.ShowButton1.Location = New System.Drawing.Point(110, 45)
        Me.ShowButton1.Name = "ShowButton1"
        Me.ShowButton1.Size = New System.Drawing.Size(60, 23)
        Me.ShowButton1.TabIndex = 61
        Me.ShowButton1.Text = "Show"
        Me.ShowButton1.UseVisualStyleBackColor = True
        '
        'SystemPath1
        '
        Me.SystemPath1.Location = New System.Drawing.Point(110, 20)
        Me.SystemPath1.Name = "SystemPath1"
        Me.SystemPath1.ReadOnly = True
        Me.SystemPath1.Size = New System.Drawing.Size(510, 20)
        Me.SystemPath1.TabIndex = 60
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(21, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(76, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "System folder: "
        '
        'RGBBoxC5
        '
        Me.RGBBoxC5.Location = New System.Drawing.Point(578, 720)
        Me.RGBBoxC5.Name = "RGBBoxC5"
        Me.RGBBoxC5.ReadOnly = True
        Me.RGBBoxC5.Size = New System.Drawing.Size(90, 20)
        Me.RGBBoxC5.TabIndex = 337
        Me.RGBBoxC5.TabStop = False
        Me.RGBBoxC5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.RGBBoxC5.Visible = False
        '
        'ColorButton5b
        '
        Me.ColorButton5b.BackColor = System.Drawing.Color.Wheat
        Me.ColorButton5b.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ColorButton5b.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColorButton5b.Location = New System.Drawing.Point(538, 718)
        Me.ColorButton5b.Name = "ColorButton5b"
        Me.ColorButton5b.Size = New System.Drawing.Size(30, 23)
        Me.ColorButton5b.TabIndex = 336
        Me.ColorButton5b.TabStop = False
        Me.ColorButton5b.UseVisualStyleBackColor = False
        Me.ColorButton5b.Visible = False
        '
        'RGBBoxC4
        '
        Me.RGBBoxC4.Location = New System.Drawing.Point(578, 690)
        Me.RGBBoxC4.Name = "RGBBoxC4"
        Me.RGBBoxC4.ReadOnly = True
        Me.RGBBoxC4.Size = New System.Drawing.Size(90, 20)
        Me.RGBBoxC4.TabIndex = 327
        Me.RGBBoxC4.TabStop = False
        Me.RGBBoxC4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.RGBBoxC4.Visible = False
        '
        'ColorButton4b
        '
        Me.ColorButton4b.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ColorButton4b.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ColorButton4b.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColorButton4b.Location = New System.Drawing.Point(538, 688)
        Me.ColorButton4b.Name = "ColorButton4b"
        Me.ColorButton4b.Size = New System.Drawing.Size(30, 23)
        Me.ColorButton4b.TabIndex = 326
        Me.ColorButton4b.TabStop = False
        Me.ColorButton4b.UseVisualStyleBackColor = False
        Me.ColorButton4b.Visible = False
        '
        'RGBBoxC3
        '
        Me.RGBBoxC3.Location = New System.Drawing.Point(578, 660)
        Me.RGBBoxC3.Name = "RGBBoxC3"
        Me.RGBBoxC3.ReadOnly = True
        Me.RGBBoxC3.Size = New System.Drawing.Size(90, 20)
        Me.RGBBoxC3.TabIndex = 315
        Me.RGBBoxC3.TabStop = False
        Me.RGBBoxC3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.RGBBoxC3.Visible = False
        '
        'ColorButton3b
        '
        Me.ColorButton3b.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ColorButton3b.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ColorButton3b.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColorButton3b.Location = New System.Drawing.Point(538, 658)
        Me.ColorButton3b.Name = "ColorButton3b"
        Me.ColorButton3b.Size = New System.Drawing.Size(30, 23)
        Me.ColorButton3b.TabIndex = 314
        Me.ColorButton3b.TabStop = False
        Me.ColorButton3b.UseVisualStyleBackColor = False
        Me.ColorButton3b.Visible = False
        '
        'RGBBoxC2
        '
        Me.RGBBoxC2.Location = New System.Drawing.Point(578, 630)
        Me.RGBBoxC2.Name = "RGBBoxC2"
        Me.RGBBoxC2.ReadOnly = True
        Me.RGBBoxC2.Size = New System.Drawing.Size(90, 20)
        Me.RGBBoxC2.TabIndex = 307
        Me.RGBBoxC2.TabStop = False
        Me.RGBBoxC2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.RGBBoxC2.Visible = False
        '
        'ColorButton2b
        '
        Me.ColorButton2b.BackColor = System.Drawing.Color.DarkOrange
        Me.ColorButton2b.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ColorButton2b.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColorButton2b.Location = New System.Drawing.Point(538, 628)
        Me.ColorButton2b.Name = "ColorButton2b"
        Me.ColorButton2b.Size = New System.Drawing.Size(30, 23)
        Me.ColorButton2b.TabIndex = 306
        Me.ColorButton2b.TabStop = False
        Me.ColorButton2b.UseVisualStyleBackColor = False
        Me.ColorButton2b.Visible = False
        '
        'RGBBoxC1
        '
        Me.RGBBoxC1.Location = New System.Drawing.Point(578, 600)
        Me.RGBBoxC1.Name = "RGBBoxC1"
        Me.RGBBoxC1.ReadOnly = True
        Me.RGBBoxC1.Size = New System.Drawing.Size(90, 20)
        Me.RGBBoxC1.TabIndex = 304
        Me.RGBBoxC1.TabStop = False
        Me.RGBBoxC1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.RGBBoxC1.Visible = False
        '
        'ColorButton1b
        '
        Me.ColorButton1b.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ColorButton1b.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ColorButton1b.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColorButton1b.Location = New System.Drawing.Point(538, 598)
        Me.ColorButton1b.Name = "ColorButton1b"
        Me.ColorButton1b.Size = New System.Drawing.Size(30, 23)
        Me.ColorButton1b.TabIndex = 303
        Me.ColorButton1b.TabStop = False
        Me.ColorButton1b.UseVisualStyleBackColor = False
        Me.ColorButton1b.Visible = False
        '
        'GroupBoxB1
        '
        Me.GroupBoxB1.Controls.Add(Me.RadioButtonB4)
        Me.GroupBoxB1.Controls.Add(Me.RadioButtonB3)
        Me.GroupBoxB1.Controls.Add(Me.RadioButtonB2)
        Me.GroupBoxB1.Controls.Add(Me.RadioButtonB1)
        Me.GroupBoxB1.Location = New System.Drawing.Point(20, 720)
        Me.GroupBoxB1.Name = "GroupBoxB1"
        Me.GroupBoxB1.Size = New System.Drawing.Size(510, 60)
        Me.GroupBoxB1.TabIndex = 11
        Me.GroupBoxB1.TabStop = False
        Me.GroupBoxB1.Text = "Export format"
        '
        'RadioButtonB4
        '
        Me.RadioButtonB4.AutoSize = True
        Me.RadioButtonB4.Location = New System.Drawing.Point(235, 25)
        Me.RadioButtonB4.Name = "RadioButtonB4"
        Me.RadioButtonB4.Size = New System.Drawing.Size(47, 17)
        Me.RadioButtonB4.TabIndex = 44
        Me.RadioButtonB4.TabStop = True
        Me.RadioButtonB4.Text = "TIFF"
        Me.RadioButtonB4.UseVisualStyleBackColor = True
        '
        'RadioButtonB3
        '
        Me.RadioButtonB3.AutoSize = True
        Me.RadioButtonB3.Location = New System.Drawing.Point(165, 25)
        Me.RadioButtonB3.Name = "RadioButtonB3"
        Me.RadioButtonB3.Size = New System.Drawing.Size(48, 17)
        Me.RadioButtonB3.TabIndex = 43
        Me.RadioButtonB3.TabStop = True
        Me.RadioButtonB3.Text = "PNG"
        Me.RadioButtonB3.UseVisualStyleBackColor = True
        '
        'RadioButtonB2
        '
        Me.RadioButtonB2.AutoSize = True
        Me.RadioButtonB2.Location = New System.Drawing.Point(95, 25)
        Me.RadioButtonB2.Name = "RadioButtonB2"
        Me.RadioButtonB2.Size = New System.Drawing.Size(52, 17)
        Me.RadioButtonB2.TabIndex = 42
        Me.RadioButtonB2.TabStop = True
        Me.RadioButtonB2.Text = "JPEG"
        Me.RadioButtonB2.UseVisualStyleBackColor = True
        '
        'RadioButtonB1
        '
        Me.RadioButtonB1.AutoSize = True
        Me.RadioButtonB1.Checked = True
        Me.RadioButtonB1.Location = New System.Drawing.Point(25, 25)
        Me.RadioButtonB1.Name = "RadioButtonB1"
        Me.RadioButtonB1.Size = New System.Drawing.Size(48, 17)
        Me.RadioButtonB1.TabIndex = 41
        Me.RadioButtonB1.TabStop = True
        Me.RadioButtonB1.Text = "BMP"
        Me.RadioButtonB1.UseVisualStyleBackColor = True
        '
        'GroupBoxB2
        '
        Me.GroupBoxB2.Controls.Add(Me.DesktopButton2)
        Me.GroupBoxB2.Controls.Add(Me.SelectButtonB1)
        Me.GroupBoxB2.Controls.Add(Me.PathBoxB1)
        Me.GroupBoxB2.Controls.Add(Me.Label4)
        Me.GroupBoxB2.Location = New System.Drawing.Point(20, 615)
        Me.GroupBoxB2.Name = "GroupBoxB2"
        Me.GroupBoxB2.Size = New System.Drawing.Size(512, 90)
        Me.GroupBoxB2.TabIndex = 10
        Me.GroupBoxB2.TabStop = False
        Me.GroupBoxB2.Text = "Export file and folder"
        '
        'DesktopButton2
        '
        Me.DesktopButton2.Location = New System.Drawing.Point(90, 50)
        Me.DesktopButton2.Name = "DesktopButton2"
        Me.DesktopButton2.Size = New System.Drawing.Size(60, 23)
        Me.DesktopButton2.TabIndex = 46
        Me.DesktopButton2.Text = "Desktop"
        Me.DesktopButton2.UseVisualStyleBackColor = True
        '
        'SelectButtonB1
        '
        Me.SelectButtonB1.Location = New System.Drawing.Point(420, 50)
        Me.SelectButtonB1.Name = "SelectButtonB1"
        Me.SelectButtonB1.Size = New System.Drawing.Size(60, 23)
        Me.SelectButtonB1.TabIndex = 47
        Me.SelectButtonB1.Text = "Select"
        Me.SelectButtonB1.UseVisualStyleBackColor = True
        '
        'PathBoxB1
        '
        Me.PathBoxB1.Location = New System.Drawing.Point(90, 22)
        Me.PathBoxB1.Name = "PathBoxB1"
        Me.PathBoxB1.ReadOnly = True
        Me.PathBoxB1.Size = New System.Drawing.Size(390, 20)
        Me.PathBoxB1.TabIndex = 45
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(20, 25)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(66, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Folder path: "
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.EditToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(674, 24)
        Me.MenuStrip1.TabIndex = 5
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
        Me.UndoToolStripMenuItem.Image = My.Resources.Resources.Edit_UndoHS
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
        Me.CutToolStripMenuItem.Image = My.Resources.Resources.CutHS
        Me.CutToolStripMenuItem.Name = "CutToolStripMenuItem"
        Me.CutToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.CutToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.CutToolStripMenuItem.Text = "Cu&t"
        '
        'CopyToolStripMenuItem
        '
        Me.CopyToolStripMenuItem.Image = My.Resources.Resources.CopyHS
        Me.CopyToolStripMenuItem.Name = "CopyToolStripMenuItem"
        Me.CopyToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.CopyToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.CopyToolStripMenuItem.Text = "&Copy"
        '
        'PasteToolStripMenuItem
        '
        Me.PasteToolStripMenuItem.Image = My.Resources.Resources.PasteHS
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
        'Timer0
        '
        Me.Timer0.Enabled = True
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
        'TimerO
        '
        Me.TimerO.Enabled = True
        Me.TimerO.Interval = 50
        '
        'Label19
        '
        Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(7, 485)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(660, 18)
        Me.Label19.TabIndex = 13
        Me.Label19.Text = "Some changes may take effect after a restart"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RGBBoxC6
        '
        Me.RGBBoxC6.Location = New System.Drawing.Point(578, 750)
        Me.RGBBoxC6.Name = "RGBBoxC6"
        Me.RGBBoxC6.ReadOnly = True
        Me.RGBBoxC6.Size = New System.Drawing.Size(90, 20)
        Me.RGBBoxC6.TabIndex = 349
        Me.RGBBoxC6.TabStop = False
        Me.RGBBoxC6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.RGBBoxC6.Visible = False
        '
        'ColorButton6b
        '
        Me.ColorButton6b.BackColor = System.Drawing.Color.White
        Me.ColorButton6b.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ColorButton6b.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ColorButton6b.Location = New System.Drawing.Point(538, 748)
        Me.ColorButton6b.Name = "ColorButton6b"
        Me.ColorButton6b.Size = New System.Drawing.Size(30, 23)
        Me.ColorButton6b.TabIndex = 348
        Me.ColorButton6b.TabStop = False
        Me.ColorButton6b.UseVisualStyleBackColor = False
        Me.ColorButton6b.Visible = False
        '
        'Preferences1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(674, 555)
        Me.Controls.Add(Me.RGBBoxC6)
        Me.Controls.Add(Me.GroupBoxB1)
        Me.Controls.Add(Me.ColorButton6b)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.RGBBoxC5)
        Me.Controls.Add(Me.GroupBoxB2)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.ColorButton5b)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.ColorButton1b)
        Me.Controls.Add(Me.RGBBoxC4)
        Me.Controls.Add(Me.RGBBoxC1)
        Me.Controls.Add(Me.ColorButton2b)
        Me.Controls.Add(Me.ColorButton4b)
        Me.Controls.Add(Me.RGBBoxC2)
        Me.Controls.Add(Me.ColorButton3b)
        Me.Controls.Add(Me.RGBBoxC3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Preferences1"
        Me.Opacity = 0R
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Preferences1"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        CType(Me.TrackBarB2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.TrackBarB1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        CType(Me.TrackBarD2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarD1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBoxC2.ResumeLayout(False)
        Me.GroupBoxC2.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.GroupBoxB1.ResumeLayout(False)
        Me.GroupBoxB1.PerformLayout()
        Me.GroupBoxB2.ResumeLayout(False)
        Me.GroupBoxB2.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
