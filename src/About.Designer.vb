<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class About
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
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Ver = New System.Windows.Forms.Label()
        Me.Copy = New System.Windows.Forms.Label()
        Me.Dev = New System.Windows.Forms.Label()
        Me.Product = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(390, 252)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Ver)
        Me.TabPage1.Controls.Add(Me.Copy)
        Me.TabPage1.Controls.Add(Me.Dev)
        Me.TabPage1.Controls.Add(Me.Product)
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(382, 223)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "About"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Ver
        '
        Me.Ver.AutoSize = True
        Me.Ver.ForeColor = System.Drawing.Color.White
        Me.Ver.Location = New System.Drawing.Point(24, 47)
        Me.Ver.Name = "Ver"
        Me.Ver.Size = New System.Drawing.Size(60, 17)
        Me.Ver.TabIndex = 3
        Me.Ver.Text = "Version"
        '
        'Copy
        '
        Me.Copy.AutoSize = True
        Me.Copy.ForeColor = System.Drawing.Color.White
        Me.Copy.Location = New System.Drawing.Point(24, 114)
        Me.Copy.Name = "Copy"
        Me.Copy.Size = New System.Drawing.Size(99, 17)
        Me.Copy.TabIndex = 2
        Me.Copy.Text = "Build wiith love"
        '
        'Dev
        '
        Me.Dev.AutoSize = True
        Me.Dev.ForeColor = System.Drawing.Color.White
        Me.Dev.Location = New System.Drawing.Point(24, 79)
        Me.Dev.Name = "Dev"
        Me.Dev.Size = New System.Drawing.Size(77, 17)
        Me.Dev.TabIndex = 1
        Me.Dev.Text = "Developed"
        '
        'Product
        '
        Me.Product.AutoSize = True
        Me.Product.ForeColor = System.Drawing.Color.White
        Me.Product.Location = New System.Drawing.Point(24, 15)
        Me.Product.Name = "Product"
        Me.Product.Size = New System.Drawing.Size(102, 17)
        Me.Product.TabIndex = 0
        Me.Product.Text = "Product Name"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Label7)
        Me.TabPage2.Controls.Add(Me.Label6)
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(382, 223)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "License"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(6, 44)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(262, 17)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "All other trademarks are trademarks of their respective owners."
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(6, 13)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(294, 17)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "Windows 8.1, Windows 8 and Windows RT are registered "
        '
        'About
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(414, 276)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "About"
        Me.Padding = New System.Windows.Forms.Padding(9)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "About"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Ver As System.Windows.Forms.Label
    Friend WithEvents Copy As System.Windows.Forms.Label
    Friend WithEvents Dev As System.Windows.Forms.Label
    Friend WithEvents Product As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
End Class
