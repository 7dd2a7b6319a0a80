<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
        Me.ContentPanel = New System.Windows.Forms.Panel()
        Me.Restore = New StyledButton()
        Me.Apply = New StyledButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.PositionY = New System.Windows.Forms.TextBox()
        Me.PositionX = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.MoreFonts = New StyledButton()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ColorPreview = New System.Windows.Forms.PictureBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.BlueTrack = New System.Windows.Forms.TrackBar()
        Me.GreenTrack = New System.Windows.Forms.TrackBar()
        Me.RedTrack = New System.Windows.Forms.TrackBar()
        Me.AlphaTrack = New System.Windows.Forms.TrackBar()
        Me.WatermarkText = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ImageBox = New System.Windows.Forms.PictureBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoadImageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveImageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContentPanel.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.ColorPreview, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BlueTrack, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GreenTrack, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RedTrack, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AlphaTrack, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ContentPanel
        '
        Me.ContentPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ContentPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ContentPanel.Controls.Add(Me.Restore)
        Me.ContentPanel.Controls.Add(Me.Apply)
        Me.ContentPanel.Controls.Add(Me.GroupBox2)
        Me.ContentPanel.Controls.Add(Me.GroupBox1)
        Me.ContentPanel.Controls.Add(Me.WatermarkText)
        Me.ContentPanel.Controls.Add(Me.Label1)
        Me.ContentPanel.Controls.Add(Me.ImageBox)
        Me.ContentPanel.Location = New System.Drawing.Point(12, 46)
        Me.ContentPanel.Name = "ContentPanel"
        Me.ContentPanel.Size = New System.Drawing.Size(589, 470)
        Me.ContentPanel.TabIndex = 0
        '
        'Restore
        '
        Me.Restore.BackgroundImage = CType(resources.GetObject("Restore.BackgroundImage"), System.Drawing.Image)
        Me.Restore.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Restore.FlatAppearance.BorderSize = 0
        Me.Restore.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Restore.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Restore.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Restore.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Restore.ForeColor = System.Drawing.Color.White
        Me.Restore.Location = New System.Drawing.Point(409, 439)
        Me.Restore.Name = "Restore"
        Me.Restore.Size = New System.Drawing.Size(106, 24)
        Me.Restore.TabIndex = 12
        Me.Restore.Text = "Restore"
        Me.Restore.UseVisualStyleBackColor = True
        '
        'Apply
        '
        Me.Apply.BackgroundImage = CType(resources.GetObject("Apply.BackgroundImage"), System.Drawing.Image)
        Me.Apply.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Apply.FlatAppearance.BorderSize = 0
        Me.Apply.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Apply.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Apply.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Apply.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Apply.ForeColor = System.Drawing.Color.White
        Me.Apply.Location = New System.Drawing.Point(409, 409)
        Me.Apply.Name = "Apply"
        Me.Apply.Size = New System.Drawing.Size(106, 24)
        Me.Apply.TabIndex = 11
        Me.Apply.Text = "Apply Watermark"
        Me.Apply.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.PositionY)
        Me.GroupBox2.Controls.Add(Me.PositionX)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Black
        Me.GroupBox2.Location = New System.Drawing.Point(409, 318)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(161, 85)
        Me.GroupBox2.TabIndex = 6
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Image"
        '
        'PositionY
        '
        Me.PositionY.Location = New System.Drawing.Point(45, 51)
        Me.PositionY.Name = "PositionY"
        Me.PositionY.Size = New System.Drawing.Size(100, 23)
        Me.PositionY.TabIndex = 3
        '
        'PositionX
        '
        Me.PositionX.Location = New System.Drawing.Point(45, 22)
        Me.PositionX.Name = "PositionX"
        Me.PositionX.Size = New System.Drawing.Size(100, 23)
        Me.PositionX.TabIndex = 2
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(7, 54)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(21, 17)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "Y:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(7, 25)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(21, 17)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "X:"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.MoreFonts)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.ColorPreview)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.BlueTrack)
        Me.GroupBox1.Controls.Add(Me.GreenTrack)
        Me.GroupBox1.Controls.Add(Me.RedTrack)
        Me.GroupBox1.Controls.Add(Me.AlphaTrack)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(409, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(161, 309)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Color"
        '
        'MoreFonts
        '
        Me.MoreFonts.BackgroundImage = CType(resources.GetObject("MoreFonts.BackgroundImage"), System.Drawing.Image)
        Me.MoreFonts.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.MoreFonts.FlatAppearance.BorderSize = 0
        Me.MoreFonts.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.MoreFonts.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.MoreFonts.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.MoreFonts.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.MoreFonts.ForeColor = System.Drawing.Color.White
        Me.MoreFonts.Location = New System.Drawing.Point(36, 270)
        Me.MoreFonts.Name = "MoreFonts"
        Me.MoreFonts.Size = New System.Drawing.Size(84, 33)
        Me.MoreFonts.TabIndex = 10
        Me.MoreFonts.Text = "More Fonts"
        Me.MoreFonts.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(7, 239)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(61, 17)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "Preview:"
        '
        'ColorPreview
        '
        Me.ColorPreview.Location = New System.Drawing.Point(110, 229)
        Me.ColorPreview.Name = "ColorPreview"
        Me.ColorPreview.Size = New System.Drawing.Size(35, 35)
        Me.ColorPreview.TabIndex = 8
        Me.ColorPreview.TabStop = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 191)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(17, 17)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "B:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 140)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(19, 17)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "G:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(7, 89)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(18, 17)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "R:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 38)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(44, 17)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Alpha:"
        '
        'BlueTrack
        '
        Me.BlueTrack.Location = New System.Drawing.Point(51, 191)
        Me.BlueTrack.Maximum = 255
        Me.BlueTrack.Name = "BlueTrack"
        Me.BlueTrack.Size = New System.Drawing.Size(104, 45)
        Me.BlueTrack.TabIndex = 3
        Me.BlueTrack.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'GreenTrack
        '
        Me.GreenTrack.Location = New System.Drawing.Point(51, 140)
        Me.GreenTrack.Maximum = 255
        Me.GreenTrack.Name = "GreenTrack"
        Me.GreenTrack.Size = New System.Drawing.Size(104, 45)
        Me.GreenTrack.TabIndex = 2
        Me.GreenTrack.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'RedTrack
        '
        Me.RedTrack.Location = New System.Drawing.Point(51, 89)
        Me.RedTrack.Maximum = 255
        Me.RedTrack.Name = "RedTrack"
        Me.RedTrack.Size = New System.Drawing.Size(104, 45)
        Me.RedTrack.TabIndex = 1
        Me.RedTrack.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'AlphaTrack
        '
        Me.AlphaTrack.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.AlphaTrack.Location = New System.Drawing.Point(51, 38)
        Me.AlphaTrack.Maximum = 255
        Me.AlphaTrack.Name = "AlphaTrack"
        Me.AlphaTrack.Size = New System.Drawing.Size(104, 45)
        Me.AlphaTrack.TabIndex = 0
        Me.AlphaTrack.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'WatermarkText
        '
        Me.WatermarkText.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WatermarkText.Location = New System.Drawing.Point(116, 409)
        Me.WatermarkText.Name = "WatermarkText"
        Me.WatermarkText.Size = New System.Drawing.Size(287, 23)
        Me.WatermarkText.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(3, 412)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(107, 17)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Watermark Text:"
        '
        'ImageBox
        '
        Me.ImageBox.BackColor = System.Drawing.Color.Silver
        Me.ImageBox.Location = New System.Drawing.Point(3, 3)
        Me.ImageBox.Name = "ImageBox"
        Me.ImageBox.Size = New System.Drawing.Size(400, 400)
        Me.ImageBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.ImageBox.TabIndex = 0
        Me.ImageBox.TabStop = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(613, 24)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LoadImageToolStripMenuItem, Me.SaveImageToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'LoadImageToolStripMenuItem
        '
        Me.LoadImageToolStripMenuItem.Image = CType(resources.GetObject("LoadImageToolStripMenuItem.Image"), System.Drawing.Image)
        Me.LoadImageToolStripMenuItem.Name = "LoadImageToolStripMenuItem"
        Me.LoadImageToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.LoadImageToolStripMenuItem.Text = "Load Image"
        '
        'SaveImageToolStripMenuItem
        '
        Me.SaveImageToolStripMenuItem.Image = CType(resources.GetObject("SaveImageToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SaveImageToolStripMenuItem.Name = "SaveImageToolStripMenuItem"
        Me.SaveImageToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.SaveImageToolStripMenuItem.Text = "Save Image"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Image = CType(resources.GetObject("AboutToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(107, 22)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(613, 528)
        Me.Controls.Add(Me.ContentPanel)
        Me.Controls.Add(Me.MenuStrip1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Watermark proX"
        Me.ContentPanel.ResumeLayout(False)
        Me.ContentPanel.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.ColorPreview, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BlueTrack, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GreenTrack, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RedTrack, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AlphaTrack, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ContentPanel As System.Windows.Forms.Panel
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LoadImageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveImageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImageBox As System.Windows.Forms.PictureBox
    Friend WithEvents WatermarkText As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ColorPreview As System.Windows.Forms.PictureBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents BlueTrack As System.Windows.Forms.TrackBar
    Friend WithEvents GreenTrack As System.Windows.Forms.TrackBar
    Friend WithEvents RedTrack As System.Windows.Forms.TrackBar
    Friend WithEvents AlphaTrack As System.Windows.Forms.TrackBar
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents PositionY As System.Windows.Forms.TextBox
    Friend WithEvents PositionX As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents MoreFonts As StyledButton
    Friend WithEvents Apply As StyledButton
    Friend WithEvents Restore As StyledButton
End Class
