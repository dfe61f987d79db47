<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Startup1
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.TitleLabel1 = New System.Windows.Forms.Label()
        Me.VersionLabel1 = New System.Windows.Forms.Label()
        Me.CopyrightLabel1 = New System.Windows.Forms.Label()
        Me.DescriptionLabel1 = New System.Windows.Forms.Label()
        Me.OKButton1 = New System.Windows.Forms.Button()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = Global.Time2D.My.Resources.Resources.AppAbout
        Me.PictureBox1.Location = New System.Drawing.Point(12, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(128, 128)
        Me.PictureBox1.TabStop = False
        '
        'TitleLabel1
        '
        Me.TitleLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold)
        Me.TitleLabel1.Location = New System.Drawing.Point(152, 12)
        Me.TitleLabel1.Name = "TitleLabel1"
        Me.TitleLabel1.Size = New System.Drawing.Size(260, 26)
        '
        'VersionLabel1
        '
        Me.VersionLabel1.Location = New System.Drawing.Point(152, 44)
        Me.VersionLabel1.Name = "VersionLabel1"
        Me.VersionLabel1.Size = New System.Drawing.Size(260, 18)
        '
        'CopyrightLabel1
        '
        Me.CopyrightLabel1.Location = New System.Drawing.Point(152, 66)
        Me.CopyrightLabel1.Name = "CopyrightLabel1"
        Me.CopyrightLabel1.Size = New System.Drawing.Size(260, 18)
        '
        'DescriptionLabel1
        '
        Me.DescriptionLabel1.Location = New System.Drawing.Point(152, 92)
        Me.DescriptionLabel1.Name = "DescriptionLabel1"
        Me.DescriptionLabel1.Size = New System.Drawing.Size(260, 60)
        '
        'OKButton1
        '
        Me.OKButton1.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OKButton1.Location = New System.Drawing.Point(337, 160)
        Me.OKButton1.Name = "OKButton1"
        Me.OKButton1.Size = New System.Drawing.Size(75, 23)
        Me.OKButton1.Text = "OK"
        Me.OKButton1.UseVisualStyleBackColor = True
        '
        'Startup1
        '
        Me.AcceptButton = Me.OKButton1
        Me.ClientSize = New System.Drawing.Size(424, 195)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.TitleLabel1)
        Me.Controls.Add(Me.VersionLabel1)
        Me.Controls.Add(Me.CopyrightLabel1)
        Me.Controls.Add(Me.DescriptionLabel1)
        Me.Controls.Add(Me.OKButton1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Startup1"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents TitleLabel1 As System.Windows.Forms.Label
    Friend WithEvents VersionLabel1 As System.Windows.Forms.Label
    Friend WithEvents CopyrightLabel1 As System.Windows.Forms.Label
    Friend WithEvents DescriptionLabel1 As System.Windows.Forms.Label
    Friend WithEvents OKButton1 As System.Windows.Forms.Button
End Class
