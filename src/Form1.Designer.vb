<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.DosyaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ÇalıştırToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AçToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TemizleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AraçlarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SüzgeçlerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MaviToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.YeşilToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KırmızıToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.BeşiktaşToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KaydetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.GriToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 28)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1298, 452)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ProgressBar1.Location = New System.Drawing.Point(0, 480)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(1298, 23)
        Me.ProgressBar1.TabIndex = 2
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DosyaToolStripMenuItem, Me.AraçlarToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1298, 28)
        Me.MenuStrip1.TabIndex = 3
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'DosyaToolStripMenuItem
        '
        Me.DosyaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ÇalıştırToolStripMenuItem, Me.ToolStripSeparator1, Me.AçToolStripMenuItem, Me.KaydetToolStripMenuItem, Me.ToolStripSeparator2, Me.TemizleToolStripMenuItem})
        Me.DosyaToolStripMenuItem.Name = "DosyaToolStripMenuItem"
        Me.DosyaToolStripMenuItem.Size = New System.Drawing.Size(62, 24)
        Me.DosyaToolStripMenuItem.Text = "Dosya"
        '
        'ÇalıştırToolStripMenuItem
        '
        Me.ÇalıştırToolStripMenuItem.Name = "ÇalıştırToolStripMenuItem"
        Me.ÇalıştırToolStripMenuItem.Size = New System.Drawing.Size(129, 24)
        Me.ÇalıştırToolStripMenuItem.Text = "Çalıştır"
        '
        'AçToolStripMenuItem
        '
        Me.AçToolStripMenuItem.Name = "AçToolStripMenuItem"
        Me.AçToolStripMenuItem.Size = New System.Drawing.Size(129, 24)
        Me.AçToolStripMenuItem.Text = "Aç"
        '
        'TemizleToolStripMenuItem
        '
        Me.TemizleToolStripMenuItem.Name = "TemizleToolStripMenuItem"
        Me.TemizleToolStripMenuItem.Size = New System.Drawing.Size(129, 24)
        Me.TemizleToolStripMenuItem.Text = "Temizle"
        '
        'AraçlarToolStripMenuItem
        '
        Me.AraçlarToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SüzgeçlerToolStripMenuItem})
        Me.AraçlarToolStripMenuItem.Name = "AraçlarToolStripMenuItem"
        Me.AraçlarToolStripMenuItem.Size = New System.Drawing.Size(68, 24)
        Me.AraçlarToolStripMenuItem.Text = "Araçlar"
        '
        'SüzgeçlerToolStripMenuItem
        '
        Me.SüzgeçlerToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MaviToolStripMenuItem, Me.YeşilToolStripMenuItem, Me.KırmızıToolStripMenuItem, Me.BeşiktaşToolStripMenuItem, Me.GriToolStripMenuItem})
        Me.SüzgeçlerToolStripMenuItem.Name = "SüzgeçlerToolStripMenuItem"
        Me.SüzgeçlerToolStripMenuItem.Size = New System.Drawing.Size(152, 24)
        Me.SüzgeçlerToolStripMenuItem.Text = "Süzgeçler"
        '
        'MaviToolStripMenuItem
        '
        Me.MaviToolStripMenuItem.Name = "MaviToolStripMenuItem"
        Me.MaviToolStripMenuItem.Size = New System.Drawing.Size(152, 24)
        Me.MaviToolStripMenuItem.Text = "mavi"
        '
        'YeşilToolStripMenuItem
        '
        Me.YeşilToolStripMenuItem.Name = "YeşilToolStripMenuItem"
        Me.YeşilToolStripMenuItem.Size = New System.Drawing.Size(152, 24)
        Me.YeşilToolStripMenuItem.Text = "Yeşil"
        '
        'KırmızıToolStripMenuItem
        '
        Me.KırmızıToolStripMenuItem.Name = "KırmızıToolStripMenuItem"
        Me.KırmızıToolStripMenuItem.Size = New System.Drawing.Size(152, 24)
        Me.KırmızıToolStripMenuItem.Text = "Kırmızı"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'BeşiktaşToolStripMenuItem
        '
        Me.BeşiktaşToolStripMenuItem.Name = "BeşiktaşToolStripMenuItem"
        Me.BeşiktaşToolStripMenuItem.Size = New System.Drawing.Size(152, 24)
        Me.BeşiktaşToolStripMenuItem.Text = "Beşiktaş"
        '
        'KaydetToolStripMenuItem
        '
        Me.KaydetToolStripMenuItem.Name = "KaydetToolStripMenuItem"
        Me.KaydetToolStripMenuItem.Size = New System.Drawing.Size(152, 24)
        Me.KaydetToolStripMenuItem.Text = "Kaydet"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(149, 6)
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(149, 6)
        '
        'GriToolStripMenuItem
        '
        Me.GriToolStripMenuItem.Name = "GriToolStripMenuItem"
        Me.GriToolStripMenuItem.Size = New System.Drawing.Size(152, 24)
        Me.GriToolStripMenuItem.Text = "Gri"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1298, 503)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "Form1"
        Me.ShowIcon = False
        Me.Text = "Telretix Processing"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents DosyaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ÇalıştırToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AçToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents TemizleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AraçlarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SüzgeçlerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MaviToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents YeşilToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KırmızıToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BeşiktaşToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents KaydetToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents GriToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
