<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class main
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(main))
        Me.tsMain = New System.Windows.Forms.ToolStrip
        Me.tsList = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.tsProcess = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.tsExplorer = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.cmFolder = New System.Windows.Forms.Button
        Me.txFolder = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.txB = New System.Windows.Forms.TextBox
        Me.txG = New System.Windows.Forms.TextBox
        Me.txR = New System.Windows.Forms.TextBox
        Me.FBSelect = New System.Windows.Forms.FolderBrowserDialog
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.txFiles = New System.Windows.Forms.TextBox
        Me.txNo = New System.Windows.Forms.TextBox
        Me.tsBar1 = New System.Windows.Forms.ToolStripProgressBar
        Me.tsBar2 = New System.Windows.Forms.ToolStripProgressBar
        Me.tsProgress = New System.Windows.Forms.ToolStripStatusLabel
        Me.tsMain.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'tsMain
        '
        Me.tsMain.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.tsMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsList, Me.ToolStripSeparator1, Me.tsProcess, Me.ToolStripSeparator2, Me.tsExplorer, Me.ToolStripSeparator3})
        Me.tsMain.Location = New System.Drawing.Point(0, 0)
        Me.tsMain.Name = "tsMain"
        Me.tsMain.Size = New System.Drawing.Size(875, 53)
        Me.tsMain.TabIndex = 0
        Me.tsMain.Text = "ToolStrip1"
        '
        'tsList
        '
        Me.tsList.AutoSize = False
        Me.tsList.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.tsList.Image = CType(resources.GetObject("tsList.Image"), System.Drawing.Image)
        Me.tsList.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsList.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.tsList.Name = "tsList"
        Me.tsList.Size = New System.Drawing.Size(110, 50)
        Me.tsList.Text = "1. Queue BMPs"
        Me.tsList.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 53)
        '
        'tsProcess
        '
        Me.tsProcess.AutoSize = False
        Me.tsProcess.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.tsProcess.Image = CType(resources.GetObject("tsProcess.Image"), System.Drawing.Image)
        Me.tsProcess.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsProcess.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.tsProcess.Name = "tsProcess"
        Me.tsProcess.Size = New System.Drawing.Size(110, 50)
        Me.tsProcess.Text = "2. Convert to PNGs"
        Me.tsProcess.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsProcess.ToolTipText = "> PNGs"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 53)
        '
        'tsExplorer
        '
        Me.tsExplorer.AutoSize = False
        Me.tsExplorer.Image = CType(resources.GetObject("tsExplorer.Image"), System.Drawing.Image)
        Me.tsExplorer.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsExplorer.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.tsExplorer.Name = "tsExplorer"
        Me.tsExplorer.Size = New System.Drawing.Size(110, 50)
        Me.tsExplorer.Text = "3. Explorer"
        Me.tsExplorer.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsExplorer.ToolTipText = "> PNGs"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 53)
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.GroupBox3)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 53)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(875, 133)
        Me.Panel1.TabIndex = 1
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.TextBox1)
        Me.GroupBox3.Controls.Add(Me.cmFolder)
        Me.GroupBox3.Controls.Add(Me.txFolder)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.DodgerBlue
        Me.GroupBox3.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(639, 133)
        Me.GroupBox3.TabIndex = 26
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Files"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(413, 57)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(100, 20)
        Me.TextBox1.TabIndex = 10
        Me.TextBox1.Text = "*.bmp"
        '
        'cmFolder
        '
        Me.cmFolder.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmFolder.Location = New System.Drawing.Point(376, 58)
        Me.cmFolder.Name = "cmFolder"
        Me.cmFolder.Size = New System.Drawing.Size(35, 18)
        Me.cmFolder.TabIndex = 2
        Me.cmFolder.Text = ". . ."
        Me.cmFolder.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmFolder.UseVisualStyleBackColor = True
        '
        'txFolder
        '
        Me.txFolder.Location = New System.Drawing.Point(66, 57)
        Me.txFolder.Name = "txFolder"
        Me.txFolder.Size = New System.Drawing.Size(346, 20)
        Me.txFolder.TabIndex = 1
        Me.txFolder.Text = "C:\"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.CheckBox1)
        Me.GroupBox1.Controls.Add(Me.txB)
        Me.GroupBox1.Controls.Add(Me.txG)
        Me.GroupBox1.Controls.Add(Me.txR)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Right
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.DodgerBlue
        Me.GroupBox1.Location = New System.Drawing.Point(639, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(236, 133)
        Me.GroupBox1.TabIndex = 25
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Options"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(12, 60)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(89, 14)
        Me.Label4.TabIndex = 20
        Me.Label4.Text = "Magneta is white"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(12, 33)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(93, 14)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "White Tolerance >"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.Location = New System.Drawing.Point(134, 61)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox1.TabIndex = 19
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'txB
        '
        Me.txB.Location = New System.Drawing.Point(199, 29)
        Me.txB.Name = "txB"
        Me.txB.Size = New System.Drawing.Size(26, 20)
        Me.txB.TabIndex = 15
        Me.txB.Text = "254"
        '
        'txG
        '
        Me.txG.Location = New System.Drawing.Point(166, 29)
        Me.txG.Name = "txG"
        Me.txG.Size = New System.Drawing.Size(27, 20)
        Me.txG.TabIndex = 14
        Me.txG.Text = "254"
        '
        'txR
        '
        Me.txR.Location = New System.Drawing.Point(134, 29)
        Me.txR.Name = "txR"
        Me.txR.Size = New System.Drawing.Size(26, 20)
        Me.txR.TabIndex = 13
        Me.txR.Text = "254"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsBar1, Me.tsBar2, Me.tsProgress})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 640)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(875, 22)
        Me.StatusStrip1.TabIndex = 25
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.GroupBox4)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel2.Location = New System.Drawing.Point(639, 186)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(236, 454)
        Me.Panel2.TabIndex = 26
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label1)
        Me.GroupBox4.Controls.Add(Me.PictureBox2)
        Me.GroupBox4.Controls.Add(Me.PictureBox1)
        Me.GroupBox4.Controls.Add(Me.Label2)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.ForeColor = System.Drawing.Color.DodgerBlue
        Me.GroupBox4.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(236, 454)
        Me.GroupBox4.TabIndex = 13
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Preview"
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.Gray
        Me.Label1.Location = New System.Drawing.Point(12, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(97, 13)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Before"
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox2.Location = New System.Drawing.Point(10, 168)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(99, 94)
        Me.PictureBox2.TabIndex = 7
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Location = New System.Drawing.Point(10, 46)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(99, 94)
        Me.PictureBox1.TabIndex = 6
        Me.PictureBox1.TabStop = False
        '
        'Label2
        '
        Me.Label2.ForeColor = System.Drawing.Color.Gray
        Me.Label2.Location = New System.Drawing.Point(12, 152)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(97, 13)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "After"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txFiles)
        Me.GroupBox2.Controls.Add(Me.txNo)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.DodgerBlue
        Me.GroupBox2.Location = New System.Drawing.Point(0, 186)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(639, 454)
        Me.GroupBox2.TabIndex = 27
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "File Queue"
        '
        'txFiles
        '
        Me.txFiles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txFiles.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txFiles.Location = New System.Drawing.Point(82, 16)
        Me.txFiles.Multiline = True
        Me.txFiles.Name = "txFiles"
        Me.txFiles.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txFiles.Size = New System.Drawing.Size(554, 435)
        Me.txFiles.TabIndex = 15
        Me.txFiles.WordWrap = False
        '
        'txNo
        '
        Me.txNo.Dock = System.Windows.Forms.DockStyle.Left
        Me.txNo.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txNo.Location = New System.Drawing.Point(3, 16)
        Me.txNo.Multiline = True
        Me.txNo.Name = "txNo"
        Me.txNo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txNo.Size = New System.Drawing.Size(79, 435)
        Me.txNo.TabIndex = 3
        Me.txNo.WordWrap = False
        '
        'tsBar1
        '
        Me.tsBar1.Name = "tsBar1"
        Me.tsBar1.Size = New System.Drawing.Size(100, 16)
        '
        'tsBar2
        '
        Me.tsBar2.Name = "tsBar2"
        Me.tsBar2.Size = New System.Drawing.Size(100, 16)
        '
        'tsProgress
        '
        Me.tsProgress.AutoSize = False
        Me.tsProgress.Name = "tsProgress"
        Me.tsProgress.Size = New System.Drawing.Size(321, 17)
        Me.tsProgress.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(875, 662)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.tsMain)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TranparentPNG"
        Me.tsMain.ResumeLayout(False)
        Me.tsMain.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tsMain As System.Windows.Forms.ToolStrip
    Friend WithEvents tsList As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsProcess As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents cmFolder As System.Windows.Forms.Button
    Friend WithEvents txFolder As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents txB As System.Windows.Forms.TextBox
    Friend WithEvents txG As System.Windows.Forms.TextBox
    Friend WithEvents txR As System.Windows.Forms.TextBox
    Friend WithEvents FBSelect As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents tsExplorer As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents tsBar1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents tsBar2 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents tsProgress As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txFiles As System.Windows.Forms.TextBox
    Friend WithEvents txNo As System.Windows.Forms.TextBox
End Class
