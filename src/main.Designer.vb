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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(main))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.picName = New System.Windows.Forms.Label()
        Me.nextLink = New System.Windows.Forms.LinkLabel()
        Me.applyNowLink = New System.Windows.Forms.LinkLabel()
        Me.PictureBox = New System.Windows.Forms.PictureBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.addFolderBut = New System.Windows.Forms.Button()
        Me.clearBut = New System.Windows.Forms.Button()
        Me.removeDirButton = New System.Windows.Forms.Button()
        Me.addFileButton = New System.Windows.Forms.Button()
        Me.dirList = New System.Windows.Forms.ListBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.gifCheck = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.pngCheck = New System.Windows.Forms.CheckBox()
        Me.jpgCheck = New System.Windows.Forms.CheckBox()
        Me.bmpCheck = New System.Windows.Forms.CheckBox()
        Me.checkUpdateBut = New System.Windows.Forms.Button()
        Me.lbUnit = New System.Windows.Forms.Label()
        Me.intervalComboBox = New System.Windows.Forms.ComboBox()
        Me.startupCKB = New System.Windows.Forms.CheckBox()
        Me.loopCKB = New System.Windows.Forms.CheckBox()
        Me.changeCKB = New System.Windows.Forms.CheckBox()
        Me.moreButton = New System.Windows.Forms.Button()
        Me.aboutButton = New System.Windows.Forms.Button()
        Me.Timer = New System.Windows.Forms.Timer(Me.components)
        Me.systemTray = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.hideButton = New System.Windows.Forms.Button()
        Me.quitButton = New System.Windows.Forms.Button()
        Me.btIphoneApp = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.picName)
        Me.GroupBox1.Controls.Add(Me.nextLink)
        Me.GroupBox1.Controls.Add(Me.applyNowLink)
        Me.GroupBox1.Controls.Add(Me.PictureBox)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 13)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(230, 207)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Preview"
        '
        'picName
        '
        Me.picName.AutoSize = True
        Me.picName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.picName.Location = New System.Drawing.Point(15, 181)
        Me.picName.Name = "picName"
        Me.picName.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.picName.Size = New System.Drawing.Size(22, 13)
        Me.picName.TabIndex = 4
        Me.picName.Text = "     "
        Me.picName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'nextLink
        '
        Me.nextLink.AutoSize = True
        Me.nextLink.LinkColor = System.Drawing.Color.RoyalBlue
        Me.nextLink.Location = New System.Drawing.Point(188, 181)
        Me.nextLink.Name = "nextLink"
        Me.nextLink.Size = New System.Drawing.Size(29, 13)
        Me.nextLink.TabIndex = 3
        Me.nextLink.TabStop = True
        Me.nextLink.Text = "Next"
        '
        'applyNowLink
        '
        Me.applyNowLink.AutoSize = True
        Me.applyNowLink.LinkColor = System.Drawing.Color.RoyalBlue
        Me.applyNowLink.Location = New System.Drawing.Point(131, 181)
        Me.applyNowLink.Name = "applyNowLink"
        Me.applyNowLink.Size = New System.Drawing.Size(56, 13)
        Me.applyNowLink.TabIndex = 2
        Me.applyNowLink.TabStop = True
        Me.applyNowLink.Text = "Apply now"
        '
        'PictureBox
        '
        Me.PictureBox.BackColor = System.Drawing.Color.Black
        Me.PictureBox.ErrorImage = CType(resources.GetObject("PictureBox.ErrorImage"), System.Drawing.Image)
        Me.PictureBox.Location = New System.Drawing.Point(16, 24)
        Me.PictureBox.Name = "PictureBox"
        Me.PictureBox.Size = New System.Drawing.Size(197, 147)
        Me.PictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox.TabIndex = 1
        Me.PictureBox.TabStop = False
        Me.PictureBox.WaitOnLoad = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.addFolderBut)
        Me.GroupBox2.Controls.Add(Me.clearBut)
        Me.GroupBox2.Controls.Add(Me.removeDirButton)
        Me.GroupBox2.Controls.Add(Me.addFileButton)
        Me.GroupBox2.Controls.Add(Me.dirList)
        Me.GroupBox2.Location = New System.Drawing.Point(257, 13)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(230, 207)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Images"
        '
        'addFolderBut
        '
        Me.addFolderBut.BackgroundImage = Global.WindowsApplication1.My.Resources.Resources.folder
        Me.addFolderBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.addFolderBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.addFolderBut.ForeColor = System.Drawing.Color.RoyalBlue
        Me.addFolderBut.Location = New System.Drawing.Point(123, 174)
        Me.addFolderBut.Name = "addFolderBut"
        Me.addFolderBut.Size = New System.Drawing.Size(30, 25)
        Me.addFolderBut.TabIndex = 1
        Me.addFolderBut.Tag = ""
        Me.addFolderBut.UseVisualStyleBackColor = True
        '
        'clearBut
        '
        Me.clearBut.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.clearBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.clearBut.ForeColor = System.Drawing.Color.RoyalBlue
        Me.clearBut.Location = New System.Drawing.Point(16, 174)
        Me.clearBut.Name = "clearBut"
        Me.clearBut.Size = New System.Drawing.Size(43, 25)
        Me.clearBut.TabIndex = 4
        Me.clearBut.Text = "Clear"
        Me.clearBut.UseVisualStyleBackColor = True
        '
        'removeDirButton
        '
        Me.removeDirButton.ForeColor = System.Drawing.Color.RoyalBlue
        Me.removeDirButton.Location = New System.Drawing.Point(185, 174)
        Me.removeDirButton.Name = "removeDirButton"
        Me.removeDirButton.Size = New System.Drawing.Size(30, 25)
        Me.removeDirButton.TabIndex = 3
        Me.removeDirButton.Text = "-"
        Me.removeDirButton.UseVisualStyleBackColor = True
        '
        'addFileButton
        '
        Me.addFileButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.addFileButton.ForeColor = System.Drawing.Color.RoyalBlue
        Me.addFileButton.Location = New System.Drawing.Point(154, 174)
        Me.addFileButton.Name = "addFileButton"
        Me.addFileButton.Size = New System.Drawing.Size(30, 25)
        Me.addFileButton.TabIndex = 2
        Me.addFileButton.Tag = ""
        Me.addFileButton.Text = "+"
        Me.addFileButton.UseVisualStyleBackColor = True
        '
        'dirList
        '
        Me.dirList.FormattingEnabled = True
        Me.dirList.HorizontalScrollbar = True
        Me.dirList.Location = New System.Drawing.Point(17, 24)
        Me.dirList.Name = "dirList"
        Me.dirList.Size = New System.Drawing.Size(197, 147)
        Me.dirList.TabIndex = 0
        Me.dirList.TabStop = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.GroupBox4)
        Me.GroupBox3.Controls.Add(Me.checkUpdateBut)
        Me.GroupBox3.Controls.Add(Me.lbUnit)
        Me.GroupBox3.Controls.Add(Me.intervalComboBox)
        Me.GroupBox3.Controls.Add(Me.startupCKB)
        Me.GroupBox3.Controls.Add(Me.loopCKB)
        Me.GroupBox3.Controls.Add(Me.changeCKB)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 229)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(475, 181)
        Me.GroupBox3.TabIndex = 4
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Settings"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.gifCheck)
        Me.GroupBox4.Controls.Add(Me.Label3)
        Me.GroupBox4.Controls.Add(Me.pngCheck)
        Me.GroupBox4.Controls.Add(Me.jpgCheck)
        Me.GroupBox4.Controls.Add(Me.bmpCheck)
        Me.GroupBox4.Location = New System.Drawing.Point(16, 125)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(443, 45)
        Me.GroupBox4.TabIndex = 11
        Me.GroupBox4.TabStop = False
        '
        'gifCheck
        '
        Me.gifCheck.AutoSize = True
        Me.gifCheck.Location = New System.Drawing.Point(333, 18)
        Me.gifCheck.Name = "gifCheck"
        Me.gifCheck.Size = New System.Drawing.Size(43, 17)
        Me.gifCheck.TabIndex = 13
        Me.gifCheck.Text = "GIF"
        Me.gifCheck.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(17, 18)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 13)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Format filter:"
        '
        'pngCheck
        '
        Me.pngCheck.AutoSize = True
        Me.pngCheck.Location = New System.Drawing.Point(256, 18)
        Me.pngCheck.Name = "pngCheck"
        Me.pngCheck.Size = New System.Drawing.Size(49, 17)
        Me.pngCheck.TabIndex = 12
        Me.pngCheck.Text = "PNG"
        Me.pngCheck.UseVisualStyleBackColor = True
        '
        'jpgCheck
        '
        Me.jpgCheck.AutoSize = True
        Me.jpgCheck.Location = New System.Drawing.Point(100, 18)
        Me.jpgCheck.Name = "jpgCheck"
        Me.jpgCheck.Size = New System.Drawing.Size(53, 17)
        Me.jpgCheck.TabIndex = 10
        Me.jpgCheck.Text = "JPEG"
        Me.jpgCheck.UseVisualStyleBackColor = True
        '
        'bmpCheck
        '
        Me.bmpCheck.AutoSize = True
        Me.bmpCheck.Location = New System.Drawing.Point(180, 18)
        Me.bmpCheck.Name = "bmpCheck"
        Me.bmpCheck.Size = New System.Drawing.Size(49, 17)
        Me.bmpCheck.TabIndex = 11
        Me.bmpCheck.Text = "BMP"
        Me.bmpCheck.UseVisualStyleBackColor = True
        '
        'checkUpdateBut
        '
        Me.checkUpdateBut.Location = New System.Drawing.Point(347, 93)
        Me.checkUpdateBut.Name = "checkUpdateBut"
        Me.checkUpdateBut.Size = New System.Drawing.Size(112, 23)
        Me.checkUpdateBut.TabIndex = 14
        Me.checkUpdateBut.Text = "Check for updates"
        Me.checkUpdateBut.UseVisualStyleBackColor = True
        '
        'lbUnit
        '
        Me.lbUnit.AutoSize = True
        Me.lbUnit.Location = New System.Drawing.Point(263, 32)
        Me.lbUnit.Name = "lbUnit"
        Me.lbUnit.Size = New System.Drawing.Size(43, 13)
        Me.lbUnit.TabIndex = 4
        Me.lbUnit.Text = "minutes"
        '
        'intervalComboBox
        '
        Me.intervalComboBox.FormattingEnabled = True
        Me.intervalComboBox.Items.AddRange(New Object() {"0.25", "0.50", "0.75", "01", "02", "03", "05", "10", "15", "20", "25", "30", "35", "40", "45", "50", "55", "60"})
        Me.intervalComboBox.Location = New System.Drawing.Point(211, 29)
        Me.intervalComboBox.Name = "intervalComboBox"
        Me.intervalComboBox.Size = New System.Drawing.Size(50, 21)
        Me.intervalComboBox.TabIndex = 6
        Me.intervalComboBox.Text = "05"
        '
        'startupCKB
        '
        Me.startupCKB.AutoSize = True
        Me.startupCKB.Location = New System.Drawing.Point(16, 97)
        Me.startupCKB.Name = "startupCKB"
        Me.startupCKB.Size = New System.Drawing.Size(93, 17)
        Me.startupCKB.TabIndex = 8
        Me.startupCKB.Text = "Run at startup"
        Me.startupCKB.UseVisualStyleBackColor = True
        '
        'loopCKB
        '
        Me.loopCKB.AutoSize = True
        Me.loopCKB.Location = New System.Drawing.Point(16, 64)
        Me.loopCKB.Name = "loopCKB"
        Me.loopCKB.Size = New System.Drawing.Size(134, 17)
        Me.loopCKB.TabIndex = 7
        Me.loopCKB.Text = "Loop images on the list"
        Me.loopCKB.UseVisualStyleBackColor = True
        '
        'changeCKB
        '
        Me.changeCKB.AutoSize = True
        Me.changeCKB.Location = New System.Drawing.Point(16, 31)
        Me.changeCKB.Name = "changeCKB"
        Me.changeCKB.Size = New System.Drawing.Size(196, 17)
        Me.changeCKB.TabIndex = 5
        Me.changeCKB.Text = "Change desktop background every "
        Me.changeCKB.UseVisualStyleBackColor = True
        '
        'moreButton
        '
        Me.moreButton.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.moreButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.moreButton.Location = New System.Drawing.Point(11, 420)
        Me.moreButton.Name = "moreButton"
        Me.moreButton.Size = New System.Drawing.Size(97, 26)
        Me.moreButton.TabIndex = 19
        Me.moreButton.Text = "More Freeware"
        Me.moreButton.UseVisualStyleBackColor = True
        '
        'aboutButton
        '
        Me.aboutButton.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.aboutButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.aboutButton.Location = New System.Drawing.Point(217, 420)
        Me.aboutButton.Name = "aboutButton"
        Me.aboutButton.Size = New System.Drawing.Size(60, 26)
        Me.aboutButton.TabIndex = 18
        Me.aboutButton.Text = "About"
        Me.aboutButton.UseVisualStyleBackColor = True
        '
        'Timer
        '
        Me.Timer.Interval = 1000
        '
        'systemTray
        '
        Me.systemTray.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.systemTray.BalloonTipText = "Running:"
        Me.systemTray.Icon = CType(resources.GetObject("systemTray.Icon"), System.Drawing.Icon)
        Me.systemTray.Text = "Desktop Slideshow"
        Me.systemTray.Visible = True
        '
        'hideButton
        '
        Me.hideButton.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.hideButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.hideButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.hideButton.ForeColor = System.Drawing.Color.Black
        Me.hideButton.Location = New System.Drawing.Point(429, 420)
        Me.hideButton.Name = "hideButton"
        Me.hideButton.Size = New System.Drawing.Size(58, 26)
        Me.hideButton.TabIndex = 15
        Me.hideButton.Text = ">>"
        Me.hideButton.UseVisualStyleBackColor = True
        '
        'quitButton
        '
        Me.quitButton.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.quitButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.quitButton.Location = New System.Drawing.Point(361, 420)
        Me.quitButton.Name = "quitButton"
        Me.quitButton.Size = New System.Drawing.Size(64, 26)
        Me.quitButton.TabIndex = 16
        Me.quitButton.Text = "Quit"
        Me.quitButton.UseVisualStyleBackColor = True
        '
        'btIphoneApp
        '
        Me.btIphoneApp.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.btIphoneApp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btIphoneApp.Location = New System.Drawing.Point(114, 420)
        Me.btIphoneApp.Name = "btIphoneApp"
        Me.btIphoneApp.Size = New System.Drawing.Size(97, 26)
        Me.btIphoneApp.TabIndex = 20
        Me.btIphoneApp.Text = "iPhone Apps"
        Me.btIphoneApp.UseVisualStyleBackColor = True
        '
        'main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(501, 458)
        Me.Controls.Add(Me.btIphoneApp)
        Me.Controls.Add(Me.quitButton)
        Me.Controls.Add(Me.aboutButton)
        Me.Controls.Add(Me.moreButton)
        Me.Controls.Add(Me.hideButton)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Desktop Slideshow"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents dirList As System.Windows.Forms.ListBox
    Friend WithEvents startupCKB As System.Windows.Forms.CheckBox
    Friend WithEvents loopCKB As System.Windows.Forms.CheckBox
    Friend WithEvents changeCKB As System.Windows.Forms.CheckBox
    Friend WithEvents lbUnit As System.Windows.Forms.Label
    Friend WithEvents intervalComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents checkUpdateBut As System.Windows.Forms.Button
    Friend WithEvents moreButton As System.Windows.Forms.Button
    Friend WithEvents aboutButton As System.Windows.Forms.Button
    Friend WithEvents removeDirButton As System.Windows.Forms.Button
    Friend WithEvents addFileButton As System.Windows.Forms.Button
    Friend WithEvents Timer As System.Windows.Forms.Timer
    Friend WithEvents pngCheck As System.Windows.Forms.CheckBox
    Friend WithEvents bmpCheck As System.Windows.Forms.CheckBox
    Friend WithEvents jpgCheck As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents gifCheck As System.Windows.Forms.CheckBox
    Friend WithEvents clearBut As System.Windows.Forms.Button
    Friend WithEvents systemTray As System.Windows.Forms.NotifyIcon
    Friend WithEvents addFolderBut As System.Windows.Forms.Button
    Friend WithEvents hideButton As System.Windows.Forms.Button
    Friend WithEvents quitButton As System.Windows.Forms.Button
    Friend WithEvents picName As System.Windows.Forms.Label
    Friend WithEvents nextLink As System.Windows.Forms.LinkLabel
    Friend WithEvents applyNowLink As System.Windows.Forms.LinkLabel
    Friend WithEvents btIphoneApp As System.Windows.Forms.Button

End Class
