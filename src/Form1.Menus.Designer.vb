Partial Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MyAppsWebsiteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UsersGuideToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VersionHistoryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SupportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PreferencesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutMyAppToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents UndoToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CutToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PasteToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectAllToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem

    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Form4HBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Form4Box1 As System.Windows.Forms.TextBox
    Friend WithEvents Form4WBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Form4TBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Form4LBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Form3HBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Form3Box1 As System.Windows.Forms.TextBox
    Friend WithEvents Form3WBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Form3TBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Form3LBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Form2HBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Form2Box1 As System.Windows.Forms.TextBox
    Friend WithEvents Form2WBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Form2TBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Form2LBox1 As System.Windows.Forms.TextBox
    Friend WithEvents FormPHBox1 As System.Windows.Forms.TextBox
    Friend WithEvents FormPLBox1 As System.Windows.Forms.TextBox
    Friend WithEvents FormPBox1 As System.Windows.Forms.TextBox
    Friend WithEvents FormPWBox1 As System.Windows.Forms.TextBox
    Friend WithEvents FormPTBox1 As System.Windows.Forms.TextBox
    Friend WithEvents HeightBox0 As System.Windows.Forms.TextBox
    Friend WithEvents WidthBox0 As System.Windows.Forms.TextBox
    Friend WithEvents HeightBox1 As System.Windows.Forms.TextBox
    Friend WithEvents WidthBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TimerO As System.Windows.Forms.Timer
    Friend WithEvents FileToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveAsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UndoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RedoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PasteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SelectAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItems1 As System.Windows.Forms.Timer
    Friend WithEvents Form6HBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Form6Box1 As System.Windows.Forms.TextBox
    Friend WithEvents Form6WBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Form6TBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Form6LBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Form5HBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Form5Box1 As System.Windows.Forms.TextBox
    Friend WithEvents Form5WBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Form5TBox1 As System.Windows.Forms.TextBox


End Class
