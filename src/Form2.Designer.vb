<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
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
        Me.MenuItems1 = New System.Windows.Forms.Timer(Me.components)
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.FolderBox1 = New System.Windows.Forms.TextBox()
        Me.CheckBoxR1 = New System.Windows.Forms.CheckBox()
        Me.RadioButton1d = New System.Windows.Forms.RadioButton()
        Me.RadioButton1c = New System.Windows.Forms.RadioButton()
        Me.RadioButton1b = New System.Windows.Forms.RadioButton()
        Me.RadioButton1a = New System.Windows.Forms.RadioButton()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ReloadButton1 = New System.Windows.Forms.Button()
        Me.PathBox1 = New System.Windows.Forms.TextBox()
        Me.NumBox1 = New System.Windows.Forms.TextBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.SelectButton2 = New System.Windows.Forms.Button()
        Me.FolderBox2 = New System.Windows.Forms.TextBox()
        Me.CheckBoxR2 = New System.Windows.Forms.CheckBox()
        Me.RadioButton2d = New System.Windows.Forms.RadioButton()
        Me.RadioButton2c = New System.Windows.Forms.RadioButton()
        Me.RadioButton2b = New System.Windows.Forms.RadioButton()
        Me.RadioButton2a = New System.Windows.Forms.RadioButton()
        Me.ListView2 = New System.Windows.Forms.ListView()
        Me.ReloadButton2 = New System.Windows.Forms.Button()
        Me.PathBox2 = New System.Windows.Forms.TextBox()
        Me.NumBox2 = New System.Windows.Forms.TextBox()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.ValidT1 = New System.Windows.Forms.Timer(Me.components)
        Me.ContextMenuStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.SuspendLayout()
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
        'MenuItems1
        '
        Me.MenuItems1.Enabled = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(314, 574)
        Me.TabControl1.TabIndex = 7
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.FolderBox1)
        Me.TabPage1.Controls.Add(Me.CheckBoxR1)
        Me.TabPage1.Controls.Add(Me.RadioButton1d)
        Me.TabPage1.Controls.Add(Me.RadioButton1c)
        Me.TabPage1.Controls.Add(Me.RadioButton1b)
        Me.TabPage1.Controls.Add(Me.RadioButton1a)
        Me.TabPage1.Controls.Add(Me.ListView1)
        Me.TabPage1.Controls.Add(Me.ReloadButton1)
        Me.TabPage1.Controls.Add(Me.PathBox1)
        Me.TabPage1.Controls.Add(Me.NumBox1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(306, 548)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "My Pictures"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'FolderBox1
        '
        Me.FolderBox1.Location = New System.Drawing.Point(10, 10)
        Me.FolderBox1.Name = "FolderBox1"
        Me.FolderBox1.ReadOnly = True
        Me.FolderBox1.Size = New System.Drawing.Size(286, 20)
        Me.FolderBox1.TabIndex = 240
        '
        'CheckBoxR1
        '
        Me.CheckBoxR1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxR1.AutoSize = True
        Me.CheckBoxR1.Location = New System.Drawing.Point(10, 450)
        Me.CheckBoxR1.Name = "CheckBoxR1"
        Me.CheckBoxR1.Size = New System.Drawing.Size(74, 17)
        Me.CheckBoxR1.TabIndex = 238
        Me.CheckBoxR1.Text = "Recursive"
        Me.CheckBoxR1.UseVisualStyleBackColor = True
        '
        'RadioButton1d
        '
        Me.RadioButton1d.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RadioButton1d.AutoSize = True
        Me.RadioButton1d.Location = New System.Drawing.Point(220, 425)
        Me.RadioButton1d.Name = "RadioButton1d"
        Me.RadioButton1d.Size = New System.Drawing.Size(41, 17)
        Me.RadioButton1d.TabIndex = 237
        Me.RadioButton1d.TabStop = True
        Me.RadioButton1d.Text = "TIF"
        Me.RadioButton1d.UseVisualStyleBackColor = True
        '
        'RadioButton1c
        '
        Me.RadioButton1c.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RadioButton1c.AutoSize = True
        Me.RadioButton1c.Location = New System.Drawing.Point(150, 425)
        Me.RadioButton1c.Name = "RadioButton1c"
        Me.RadioButton1c.Size = New System.Drawing.Size(48, 17)
        Me.RadioButton1c.TabIndex = 236
        Me.RadioButton1c.TabStop = True
        Me.RadioButton1c.Text = "PNG"
        Me.RadioButton1c.UseVisualStyleBackColor = True
        '
        'RadioButton1b
        '
        Me.RadioButton1b.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RadioButton1b.AutoSize = True
        Me.RadioButton1b.Location = New System.Drawing.Point(80, 425)
        Me.RadioButton1b.Name = "RadioButton1b"
        Me.RadioButton1b.Size = New System.Drawing.Size(45, 17)
        Me.RadioButton1b.TabIndex = 235
        Me.RadioButton1b.TabStop = True
        Me.RadioButton1b.Text = "JPG"
        Me.RadioButton1b.UseVisualStyleBackColor = True
        '
        'RadioButton1a
        '
        Me.RadioButton1a.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RadioButton1a.AutoSize = True
        Me.RadioButton1a.Location = New System.Drawing.Point(10, 425)
        Me.RadioButton1a.Name = "RadioButton1a"
        Me.RadioButton1a.Size = New System.Drawing.Size(48, 17)
        Me.RadioButton1a.TabIndex = 234
        Me.RadioButton1a.TabStop = True
        Me.RadioButton1a.Text = "BMP"
        Me.RadioButton1a.UseVisualStyleBackColor = True
        '
        'ListView1
        '
        Me.ListView1.GridLines = True
        Me.ListView1.HideSelection = False
        Me.ListView1.Location = New System.Drawing.Point(10, 40)
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(286, 380)
        Me.ListView1.TabIndex = 233
        Me.ListView1.UseCompatibleStateImageBehavior = False
        '
        'ReloadButton1
        '
        Me.ReloadButton1.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.ReloadButton1.Location = New System.Drawing.Point(118, 512)
        Me.ReloadButton1.Name = "ReloadButton1"
        Me.ReloadButton1.Size = New System.Drawing.Size(70, 23)
        Me.ReloadButton1.TabIndex = 232
        Me.ReloadButton1.Text = "Reload"
        Me.ReloadButton1.UseVisualStyleBackColor = True
        '
        'PathBox1
        '
        Me.PathBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PathBox1.Location = New System.Drawing.Point(10, 480)
        Me.PathBox1.Name = "PathBox1"
        Me.PathBox1.ReadOnly = True
        Me.PathBox1.Size = New System.Drawing.Size(240, 20)
        Me.PathBox1.TabIndex = 229
        '
        'NumBox1
        '
        Me.NumBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumBox1.Location = New System.Drawing.Point(256, 480)
        Me.NumBox1.Name = "NumBox1"
        Me.NumBox1.ReadOnly = True
        Me.NumBox1.Size = New System.Drawing.Size(40, 20)
        Me.NumBox1.TabIndex = 228
        Me.NumBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.SelectButton2)
        Me.TabPage2.Controls.Add(Me.FolderBox2)
        Me.TabPage2.Controls.Add(Me.CheckBoxR2)
        Me.TabPage2.Controls.Add(Me.RadioButton2d)
        Me.TabPage2.Controls.Add(Me.RadioButton2c)
        Me.TabPage2.Controls.Add(Me.RadioButton2b)
        Me.TabPage2.Controls.Add(Me.RadioButton2a)
        Me.TabPage2.Controls.Add(Me.ListView2)
        Me.TabPage2.Controls.Add(Me.ReloadButton2)
        Me.TabPage2.Controls.Add(Me.PathBox2)
        Me.TabPage2.Controls.Add(Me.NumBox2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(306, 548)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "User folder"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'SelectButton2
        '
        Me.SelectButton2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SelectButton2.Location = New System.Drawing.Point(230, 8)
        Me.SelectButton2.Name = "SelectButton2"
        Me.SelectButton2.Size = New System.Drawing.Size(66, 23)
        Me.SelectButton2.TabIndex = 261
        Me.SelectButton2.Text = "Select"
        Me.SelectButton2.UseVisualStyleBackColor = True
        '
        'FolderBox2
        '
        Me.FolderBox2.Location = New System.Drawing.Point(10, 10)
        Me.FolderBox2.Name = "FolderBox2"
        Me.FolderBox2.ReadOnly = True
        Me.FolderBox2.Size = New System.Drawing.Size(210, 20)
        Me.FolderBox2.TabIndex = 260
        '
        'CheckBoxR2
        '
        Me.CheckBoxR2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxR2.AutoSize = True
        Me.CheckBoxR2.Location = New System.Drawing.Point(10, 450)
        Me.CheckBoxR2.Name = "CheckBoxR2"
        Me.CheckBoxR2.Size = New System.Drawing.Size(74, 17)
        Me.CheckBoxR2.TabIndex = 259
        Me.CheckBoxR2.Text = "Recursive"
        Me.CheckBoxR2.UseVisualStyleBackColor = True
        '
        'RadioButton2d
        '
        Me.RadioButton2d.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RadioButton2d.AutoSize = True
        Me.RadioButton2d.Location = New System.Drawing.Point(220, 425)
        Me.RadioButton2d.Name = "RadioButton2d"
        Me.RadioButton2d.Size = New System.Drawing.Size(41, 17)
        Me.RadioButton2d.TabIndex = 258
        Me.RadioButton2d.TabStop = True
        Me.RadioButton2d.Text = "TIF"
        Me.RadioButton2d.UseVisualStyleBackColor = True
        '
        'RadioButton2c
        '
        Me.RadioButton2c.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RadioButton2c.AutoSize = True
        Me.RadioButton2c.Location = New System.Drawing.Point(150, 425)
        Me.RadioButton2c.Name = "RadioButton2c"
        Me.RadioButton2c.Size = New System.Drawing.Size(48, 17)
        Me.RadioButton2c.TabIndex = 257
        Me.RadioButton2c.TabStop = True
        Me.RadioButton2c.Text = "PNG"
        Me.RadioButton2c.UseVisualStyleBackColor = True
        '
        'RadioButton2b
        '
        Me.RadioButton2b.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RadioButton2b.AutoSize = True
        Me.RadioButton2b.Location = New System.Drawing.Point(80, 425)
        Me.RadioButton2b.Name = "RadioButton2b"
        Me.RadioButton2b.Size = New System.Drawing.Size(45, 17)
        Me.RadioButton2b.TabIndex = 256
        Me.RadioButton2b.TabStop = True
        Me.RadioButton2b.Text = "JPG"
        Me.RadioButton2b.UseVisualStyleBackColor = True
        '
        'RadioButton2a
        '
        Me.RadioButton2a.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RadioButton2a.AutoSize = True
        Me.RadioButton2a.Location = New System.Drawing.Point(10, 425)
        Me.RadioButton2a.Name = "RadioButton2a"
        Me.RadioButton2a.Size = New System.Drawing.Size(48, 17)
        Me.RadioButton2a.TabIndex = 255
        Me.RadioButton2a.TabStop = True
        Me.RadioButton2a.Text = "BMP"
        Me.RadioButton2a.UseVisualStyleBackColor = True
        '
        'ListView2
        '
        Me.ListView2.GridLines = True
        Me.ListView2.HideSelection = False
        Me.ListView2.Location = New System.Drawing.Point(10, 40)
        Me.ListView2.MultiSelect = False
        Me.ListView2.Name = "ListView2"
        Me.ListView2.Size = New System.Drawing.Size(286, 380)
        Me.ListView2.TabIndex = 254
        Me.ListView2.UseCompatibleStateImageBehavior = False
        '
        'ReloadButton2
        '
        Me.ReloadButton2.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.ReloadButton2.Location = New System.Drawing.Point(118, 512)
        Me.ReloadButton2.Name = "ReloadButton2"
        Me.ReloadButton2.Size = New System.Drawing.Size(70, 23)
        Me.ReloadButton2.TabIndex = 253
        Me.ReloadButton2.Text = "Reload"
        Me.ReloadButton2.UseVisualStyleBackColor = True
        '
        'PathBox2
        '
        Me.PathBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PathBox2.Location = New System.Drawing.Point(10, 480)
        Me.PathBox2.Name = "PathBox2"
        Me.PathBox2.ReadOnly = True
        Me.PathBox2.Size = New System.Drawing.Size(240, 20)
        Me.PathBox2.TabIndex = 252
        '
        'NumBox2
        '
        Me.NumBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumBox2.Location = New System.Drawing.Point(256, 480)
        Me.NumBox2.Name = "NumBox2"
        Me.NumBox2.ReadOnly = True
        Me.NumBox2.Size = New System.Drawing.Size(40, 20)
        Me.NumBox2.TabIndex = 251
        Me.NumBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'ImageList2
        '
        Me.ImageList2.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList2.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        '
        'ValidT1
        '
        Me.ValidT1.Enabled = True
        Me.ValidT1.Interval = 250
        '
        'Form2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ClientSize = New System.Drawing.Size(314, 574)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.MinimumSize = New System.Drawing.Size(330, 608)
        Me.Name = "Form2"
        Me.Opacity = 0R
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Timer0 As System.Windows.Forms.Timer
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents UndoToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RedoToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CutToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PasteToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SelectAllToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TimerO As System.Windows.Forms.Timer
    Friend WithEvents MenuItems1 As System.Windows.Forms.Timer
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents ReloadButton1 As System.Windows.Forms.Button
    Friend WithEvents PathBox1 As System.Windows.Forms.TextBox
    Friend WithEvents NumBox1 As System.Windows.Forms.TextBox
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents RadioButton1d As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1c As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1b As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1a As System.Windows.Forms.RadioButton
    Friend WithEvents CheckBoxR1 As System.Windows.Forms.CheckBox
    Friend WithEvents FolderBox1 As System.Windows.Forms.TextBox
    Friend WithEvents SelectButton2 As System.Windows.Forms.Button
    Friend WithEvents FolderBox2 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxR2 As System.Windows.Forms.CheckBox
    Friend WithEvents RadioButton2d As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2c As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2b As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2a As System.Windows.Forms.RadioButton
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents ReloadButton2 As System.Windows.Forms.Button
    Friend WithEvents PathBox2 As System.Windows.Forms.TextBox
    Friend WithEvents NumBox2 As System.Windows.Forms.TextBox
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents ValidT1 As System.Windows.Forms.Timer
End Class
