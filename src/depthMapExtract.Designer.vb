<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class depthMapExtract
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(depthMapExtract))
        Me.openFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StandardImageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewImageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.displaySourceImageLabel = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.displayDepthMapImageLabel = New System.Windows.Forms.Label()
        Me.sourceImageTitle = New System.Windows.Forms.Label()
        Me.depthMapTitle = New System.Windows.Forms.Label()
        Me.saveFileDialog = New System.Windows.Forms.SaveFileDialog()
        Me.extractButton = New System.Windows.Forms.Button()
        Me.openButton = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.depthMapResLabel = New System.Windows.Forms.Label()
        Me.sourceResLabel = New System.Windows.Forms.Label()
        Me.depthMapImageDataSize = New System.Windows.Forms.Label()
        Me.sourceImageDataSize = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.depthMapResLabel2 = New System.Windows.Forms.Label()
        Me.depthMapImageDataSize2 = New System.Windows.Forms.Label()
        Me.sourceResLabel2 = New System.Windows.Forms.Label()
        Me.sourceImageDataSize2 = New System.Windows.Forms.Label()
        Me.openButton2 = New System.Windows.Forms.Button()
        Me.extractButton2 = New System.Windows.Forms.Button()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.FolderBrowserDialog = New System.Windows.Forms.FolderBrowserDialog()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.SystemColors.Control
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1205, 24)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenToolStripMenuItem, Me.ToolStripSeparator1, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StandardImageToolStripMenuItem, Me.ViewImageToolStripMenuItem})
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.OpenToolStripMenuItem.Text = "&Open Source"
        '
        'StandardImageToolStripMenuItem
        '
        Me.StandardImageToolStripMenuItem.Name = "StandardImageToolStripMenuItem"
        Me.StandardImageToolStripMenuItem.Size = New System.Drawing.Size(157, 22)
        Me.StandardImageToolStripMenuItem.Text = "Standard Image"
        '
        'ViewImageToolStripMenuItem
        '
        Me.ViewImageToolStripMenuItem.Name = "ViewImageToolStripMenuItem"
        Me.ViewImageToolStripMenuItem.Size = New System.Drawing.Size(157, 22)
        Me.ViewImageToolStripMenuItem.Text = "4 View Image"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(139, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.ExitToolStripMenuItem.Text = "&Exit"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.SD_default_image
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox1.InitialImage = My.Resources.Resources.SD_default_image
        Me.PictureBox1.Location = New System.Drawing.Point(8, 22)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(420, 313)
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        '
        'displaySourceImageLabel
        '
        Me.displaySourceImageLabel.AutoSize = True
        Me.displaySourceImageLabel.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.displaySourceImageLabel.Location = New System.Drawing.Point(6, 338)
        Me.displaySourceImageLabel.Name = "displaySourceImageLabel"
        Me.displaySourceImageLabel.Size = New System.Drawing.Size(134, 13)
        Me.displaySourceImageLabel.TabIndex = 3
        Me.displaySourceImageLabel.Text = "Source Image Properties:"
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImage = My.Resources.Resources.SD_default_image
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox2.InitialImage = My.Resources.Resources.SD_default_image
        Me.PictureBox2.Location = New System.Drawing.Point(628, 22)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(420, 313)
        Me.PictureBox2.TabIndex = 4
        Me.PictureBox2.TabStop = False
        '
        'displayDepthMapImageLabel
        '
        Me.displayDepthMapImageLabel.AutoSize = True
        Me.displayDepthMapImageLabel.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.displayDepthMapImageLabel.Location = New System.Drawing.Point(625, 338)
        Me.displayDepthMapImageLabel.Name = "displayDepthMapImageLabel"
        Me.displayDepthMapImageLabel.Size = New System.Drawing.Size(157, 13)
        Me.displayDepthMapImageLabel.TabIndex = 5
        Me.displayDepthMapImageLabel.Text = "Depth Map Image Properties:"
        '
        'sourceImageTitle
        '
        Me.sourceImageTitle.AutoSize = True
        Me.sourceImageTitle.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sourceImageTitle.Location = New System.Drawing.Point(6, 5)
        Me.sourceImageTitle.Name = "sourceImageTitle"
        Me.sourceImageTitle.Size = New System.Drawing.Size(80, 15)
        Me.sourceImageTitle.TabIndex = 6
        Me.sourceImageTitle.Text = "Source Image"
        '
        'depthMapTitle
        '
        Me.depthMapTitle.AutoSize = True
        Me.depthMapTitle.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.depthMapTitle.Location = New System.Drawing.Point(625, 5)
        Me.depthMapTitle.Name = "depthMapTitle"
        Me.depthMapTitle.Size = New System.Drawing.Size(68, 15)
        Me.depthMapTitle.TabIndex = 7
        Me.depthMapTitle.Text = "Depth Map"
        '
        'extractButton
        '
        Me.extractButton.Enabled = False
        Me.extractButton.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.extractButton.Location = New System.Drawing.Point(140, 577)
        Me.extractButton.Name = "extractButton"
        Me.extractButton.Size = New System.Drawing.Size(165, 23)
        Me.extractButton.TabIndex = 0
        Me.extractButton.Text = "Extract..."
        Me.extractButton.UseVisualStyleBackColor = True
        '
        'openButton
        '
        Me.openButton.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.openButton.Location = New System.Drawing.Point(140, 548)
        Me.openButton.Name = "openButton"
        Me.openButton.Size = New System.Drawing.Size(165, 23)
        Me.openButton.TabIndex = 1
        Me.openButton.Text = "Open..."
        Me.openButton.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(2, 27)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1213, 720)
        Me.TabControl1.TabIndex = 13
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.openButton)
        Me.TabPage1.Controls.Add(Me.extractButton)
        Me.TabPage1.Controls.Add(Me.depthMapResLabel)
        Me.TabPage1.Controls.Add(Me.sourceResLabel)
        Me.TabPage1.Controls.Add(Me.depthMapImageDataSize)
        Me.TabPage1.Controls.Add(Me.sourceImageDataSize)
        Me.TabPage1.Controls.Add(Me.PictureBox1)
        Me.TabPage1.Controls.Add(Me.displaySourceImageLabel)
        Me.TabPage1.Controls.Add(Me.sourceImageTitle)
        Me.TabPage1.Controls.Add(Me.PictureBox2)
        Me.TabPage1.Controls.Add(Me.depthMapTitle)
        Me.TabPage1.Controls.Add(Me.displayDepthMapImageLabel)
        Me.TabPage1.Location = New System.Drawing.Point(4, 23)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1205, 693)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Standard Image"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'depthMapResLabel
        '
        Me.depthMapResLabel.AutoSize = True
        Me.depthMapResLabel.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.depthMapResLabel.Location = New System.Drawing.Point(627, 364)
        Me.depthMapResLabel.Name = "depthMapResLabel"
        Me.depthMapResLabel.Size = New System.Drawing.Size(0, 13)
        Me.depthMapResLabel.TabIndex = 16
        '
        'sourceResLabel
        '
        Me.sourceResLabel.AutoSize = True
        Me.sourceResLabel.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sourceResLabel.Location = New System.Drawing.Point(8, 363)
        Me.sourceResLabel.Name = "sourceResLabel"
        Me.sourceResLabel.Size = New System.Drawing.Size(0, 13)
        Me.sourceResLabel.TabIndex = 15
        '
        'depthMapImageDataSize
        '
        Me.depthMapImageDataSize.AutoSize = True
        Me.depthMapImageDataSize.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.depthMapImageDataSize.Location = New System.Drawing.Point(627, 351)
        Me.depthMapImageDataSize.Name = "depthMapImageDataSize"
        Me.depthMapImageDataSize.Size = New System.Drawing.Size(0, 13)
        Me.depthMapImageDataSize.TabIndex = 14
        '
        'sourceImageDataSize
        '
        Me.sourceImageDataSize.AutoSize = True
        Me.sourceImageDataSize.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sourceImageDataSize.Location = New System.Drawing.Point(8, 350)
        Me.sourceImageDataSize.Name = "sourceImageDataSize"
        Me.sourceImageDataSize.Size = New System.Drawing.Size(0, 13)
        Me.sourceImageDataSize.TabIndex = 13
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.depthMapResLabel2)
        Me.TabPage2.Controls.Add(Me.depthMapImageDataSize2)
        Me.TabPage2.Controls.Add(Me.sourceResLabel2)
        Me.TabPage2.Controls.Add(Me.sourceImageDataSize2)
        Me.TabPage2.Controls.Add(Me.openButton2)
        Me.TabPage2.Controls.Add(Me.extractButton2)
        Me.TabPage2.Controls.Add(Me.PictureBox7)
        Me.TabPage2.Controls.Add(Me.PictureBox6)
        Me.TabPage2.Controls.Add(Me.PictureBox5)
        Me.TabPage2.Controls.Add(Me.PictureBox3)
        Me.TabPage2.Controls.Add(Me.Label1)
        Me.TabPage2.Controls.Add(Me.Label2)
        Me.TabPage2.Controls.Add(Me.PictureBox4)
        Me.TabPage2.Controls.Add(Me.Label3)
        Me.TabPage2.Controls.Add(Me.Label4)
        Me.TabPage2.Location = New System.Drawing.Point(4, 23)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1205, 693)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "4 View Image"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'depthMapResLabel2
        '
        Me.depthMapResLabel2.AutoSize = True
        Me.depthMapResLabel2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.depthMapResLabel2.Location = New System.Drawing.Point(571, 459)
        Me.depthMapResLabel2.Name = "depthMapResLabel2"
        Me.depthMapResLabel2.Size = New System.Drawing.Size(0, 13)
        Me.depthMapResLabel2.TabIndex = 31
        '
        'depthMapImageDataSize2
        '
        Me.depthMapImageDataSize2.AutoSize = True
        Me.depthMapImageDataSize2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.depthMapImageDataSize2.Location = New System.Drawing.Point(571, 446)
        Me.depthMapImageDataSize2.Name = "depthMapImageDataSize2"
        Me.depthMapImageDataSize2.Size = New System.Drawing.Size(0, 13)
        Me.depthMapImageDataSize2.TabIndex = 30
        '
        'sourceResLabel2
        '
        Me.sourceResLabel2.AutoSize = True
        Me.sourceResLabel2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sourceResLabel2.Location = New System.Drawing.Point(8, 363)
        Me.sourceResLabel2.Name = "sourceResLabel2"
        Me.sourceResLabel2.Size = New System.Drawing.Size(0, 13)
        Me.sourceResLabel2.TabIndex = 29
        '
        'sourceImageDataSize2
        '
        Me.sourceImageDataSize2.AutoSize = True
        Me.sourceImageDataSize2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sourceImageDataSize2.Location = New System.Drawing.Point(8, 350)
        Me.sourceImageDataSize2.Name = "sourceImageDataSize2"
        Me.sourceImageDataSize2.Size = New System.Drawing.Size(0, 13)
        Me.sourceImageDataSize2.TabIndex = 28
        '
        'openButton2
        '
        Me.openButton2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.openButton2.Location = New System.Drawing.Point(140, 548)
        Me.openButton2.Name = "openButton2"
        Me.openButton2.Size = New System.Drawing.Size(165, 23)
        Me.openButton2.TabIndex = 27
        Me.openButton2.Text = "Open..."
        Me.openButton2.UseVisualStyleBackColor = True
        '
        'extractButton2
        '
        Me.extractButton2.Enabled = False
        Me.extractButton2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.extractButton2.Location = New System.Drawing.Point(140, 577)
        Me.extractButton2.Name = "extractButton2"
        Me.extractButton2.Size = New System.Drawing.Size(165, 23)
        Me.extractButton2.TabIndex = 26
        Me.extractButton2.Text = "Extract..."
        Me.extractButton2.UseVisualStyleBackColor = True
        '
        'PictureBox7
        '
        Me.PictureBox7.BackgroundImage = My.Resources.Resources.SD_default_image
        Me.PictureBox7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox7.InitialImage = My.Resources.Resources.SD_default_image
        Me.PictureBox7.Location = New System.Drawing.Point(839, 230)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(262, 201)
        Me.PictureBox7.TabIndex = 25
        Me.PictureBox7.TabStop = False
        '
        'PictureBox6
        '
        Me.PictureBox6.BackgroundImage = My.Resources.Resources.SD_default_image
        Me.PictureBox6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox6.InitialImage = My.Resources.Resources.SD_default_image
        Me.PictureBox6.Location = New System.Drawing.Point(839, 23)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(262, 201)
        Me.PictureBox6.TabIndex = 24
        Me.PictureBox6.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.BackgroundImage = My.Resources.Resources.SD_default_image
        Me.PictureBox5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox5.InitialImage = My.Resources.Resources.SD_default_image
        Me.PictureBox5.Location = New System.Drawing.Point(571, 230)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(262, 201)
        Me.PictureBox5.TabIndex = 23
        Me.PictureBox5.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackgroundImage = My.Resources.Resources.SD_default_image
        Me.PictureBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox3.InitialImage = My.Resources.Resources.SD_default_image
        Me.PictureBox3.Location = New System.Drawing.Point(8, 22)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(420, 313)
        Me.PictureBox3.TabIndex = 20
        Me.PictureBox3.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 338)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(134, 13)
        Me.Label1.TabIndex = 21
        Me.Label1.Text = "Source Image Properties:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(6, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 15)
        Me.Label2.TabIndex = 22
        Me.Label2.Text = "Source Image"
        '
        'PictureBox4
        '
        Me.PictureBox4.BackgroundImage = My.Resources.Resources.SD_default_image
        Me.PictureBox4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox4.InitialImage = My.Resources.Resources.SD_default_image
        Me.PictureBox4.Location = New System.Drawing.Point(571, 23)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(262, 201)
        Me.PictureBox4.TabIndex = 17
        Me.PictureBox4.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(568, 5)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(68, 15)
        Me.Label3.TabIndex = 19
        Me.Label3.Text = "Depth Map"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(568, 434)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(157, 13)
        Me.Label4.TabIndex = 18
        Me.Label4.Text = "Depth Map Image Properties:"
        '
        'depthMapExtract
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(1205, 742)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.SystemColors.Desktop
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(800, 654)
        Me.Name = "depthMapExtract"
        Me.Text = "Depth Map Extraction Tool"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents openFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents displaySourceImageLabel As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents displayDepthMapImageLabel As System.Windows.Forms.Label
    Friend WithEvents sourceImageTitle As System.Windows.Forms.Label
    Friend WithEvents depthMapTitle As System.Windows.Forms.Label
    Friend WithEvents saveFileDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents extractButton As System.Windows.Forms.Button
    Friend WithEvents openButton As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents depthMapResLabel As System.Windows.Forms.Label
    Friend WithEvents sourceResLabel As System.Windows.Forms.Label
    Friend WithEvents depthMapImageDataSize As System.Windows.Forms.Label
    Friend WithEvents sourceImageDataSize As System.Windows.Forms.Label
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents openButton2 As System.Windows.Forms.Button
    Friend WithEvents extractButton2 As System.Windows.Forms.Button
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents StandardImageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewImageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents sourceResLabel2 As System.Windows.Forms.Label
    Friend WithEvents sourceImageDataSize2 As System.Windows.Forms.Label
    Friend WithEvents depthMapResLabel2 As System.Windows.Forms.Label
    Friend WithEvents depthMapImageDataSize2 As System.Windows.Forms.Label
    Friend WithEvents FolderBrowserDialog As System.Windows.Forms.FolderBrowserDialog

End Class
