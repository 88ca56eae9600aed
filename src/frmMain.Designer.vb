<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.tblAlignment = New System.Windows.Forms.TableLayoutPanel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lstImages = New System.Windows.Forms.ListBox()
        Me.btnSelectImageFolder = New System.Windows.Forms.Button()
        Me.fraSize = New System.Windows.Forms.GroupBox()
        Me.tblSizing = New System.Windows.Forms.TableLayoutPanel()
        Me.txtHeight = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.chkProportions = New System.Windows.Forms.CheckBox()
        Me.txtWidth = New System.Windows.Forms.TextBox()
        Me.fraQuality = New System.Windows.Forms.GroupBox()
        Me.tblQuality = New System.Windows.Forms.TableLayoutPanel()
        Me.optHigh = New System.Windows.Forms.RadioButton()
        Me.optMedium = New System.Windows.Forms.RadioButton()
        Me.optLow = New System.Windows.Forms.RadioButton()
        Me.chkCopyImages = New System.Windows.Forms.CheckBox()
        Me.txtCopyTo = New System.Windows.Forms.TextBox()
        Me.prgStatus = New System.Windows.Forms.ProgressBar()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.lblProgress = New System.Windows.Forms.Label()
        Me.btnSelectCopyToFolder = New System.Windows.Forms.Button()
        Me.tblBottomButtons = New System.Windows.Forms.TableLayoutPanel()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnResize = New System.Windows.Forms.Button()
        Me.btnReset = New System.Windows.Forms.Button()
        Me.btnAbout = New System.Windows.Forms.Button()
        Me.fbdImages = New System.Windows.Forms.FolderBrowserDialog()
        Me.fbdCopyTo = New System.Windows.Forms.FolderBrowserDialog()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.tblAlignment.SuspendLayout()
        Me.fraSize.SuspendLayout()
        Me.tblSizing.SuspendLayout()
        Me.fraQuality.SuspendLayout()
        Me.tblQuality.SuspendLayout()
        Me.tblBottomButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'tblAlignment
        '
        Me.tblAlignment.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.tblAlignment.ColumnCount = 2
        Me.tblAlignment.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 67.509026!))
        Me.tblAlignment.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 32.490974!))
        Me.tblAlignment.Controls.Add(Me.Label1, 0, 0)
        Me.tblAlignment.Controls.Add(Me.lstImages, 0, 1)
        Me.tblAlignment.Controls.Add(Me.btnSelectImageFolder, 1, 1)
        Me.tblAlignment.Controls.Add(Me.fraSize, 1, 2)
        Me.tblAlignment.Controls.Add(Me.fraQuality, 1, 3)
        Me.tblAlignment.Controls.Add(Me.chkCopyImages, 0, 5)
        Me.tblAlignment.Controls.Add(Me.txtCopyTo, 0, 6)
        Me.tblAlignment.Controls.Add(Me.prgStatus, 0, 9)
        Me.tblAlignment.Controls.Add(Me.lblStatus, 0, 8)
        Me.tblAlignment.Controls.Add(Me.lblProgress, 1, 8)
        Me.tblAlignment.Controls.Add(Me.btnSelectCopyToFolder, 1, 5)
        Me.tblAlignment.Location = New System.Drawing.Point(12, 12)
        Me.tblAlignment.Name = "tblAlignment"
        Me.tblAlignment.RowCount = 10
        Me.tblAlignment.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tblAlignment.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tblAlignment.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 126.0!))
        Me.tblAlignment.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 117.0!))
        Me.tblAlignment.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblAlignment.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tblAlignment.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tblAlignment.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tblAlignment.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tblAlignment.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tblAlignment.Size = New System.Drawing.Size(554, 458)
        Me.tblAlignment.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(49, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Images"
        '
        'lstImages
        '
        Me.lstImages.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lstImages.FormattingEnabled = True
        Me.lstImages.Location = New System.Drawing.Point(3, 19)
        Me.lstImages.Name = "lstImages"
        Me.tblAlignment.SetRowSpan(Me.lstImages, 4)
        Me.lstImages.Size = New System.Drawing.Size(368, 308)
        Me.lstImages.TabIndex = 1
        '
        'btnSelectImageFolder
        '
        Me.btnSelectImageFolder.Image = My.Resources.Resources.sml_OpenFolder
        Me.btnSelectImageFolder.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSelectImageFolder.Location = New System.Drawing.Point(377, 19)
        Me.btnSelectImageFolder.Name = "btnSelectImageFolder"
        Me.btnSelectImageFolder.Size = New System.Drawing.Size(130, 34)
        Me.btnSelectImageFolder.TabIndex = 2
        Me.btnSelectImageFolder.Text = "Select Folder"
        Me.btnSelectImageFolder.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSelectImageFolder.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnSelectImageFolder.UseVisualStyleBackColor = True
        '
        'fraSize
        '
        Me.fraSize.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.fraSize.Controls.Add(Me.tblSizing)
        Me.fraSize.Location = New System.Drawing.Point(377, 59)
        Me.fraSize.Name = "fraSize"
        Me.fraSize.Size = New System.Drawing.Size(174, 120)
        Me.fraSize.TabIndex = 3
        Me.fraSize.TabStop = False
        Me.fraSize.Text = "Image Size"
        '
        'tblSizing
        '
        Me.tblSizing.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.tblSizing.ColumnCount = 2
        Me.tblSizing.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tblSizing.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblSizing.Controls.Add(Me.txtHeight, 1, 1)
        Me.tblSizing.Controls.Add(Me.Label2, 0, 0)
        Me.tblSizing.Controls.Add(Me.Label3, 0, 1)
        Me.tblSizing.Controls.Add(Me.chkProportions, 0, 2)
        Me.tblSizing.Controls.Add(Me.txtWidth, 1, 0)
        Me.tblSizing.Location = New System.Drawing.Point(6, 22)
        Me.tblSizing.Name = "tblSizing"
        Me.tblSizing.RowCount = 3
        Me.tblSizing.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tblSizing.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tblSizing.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tblSizing.Size = New System.Drawing.Size(162, 92)
        Me.tblSizing.TabIndex = 0
        '
        'txtHeight
        '
        Me.txtHeight.Location = New System.Drawing.Point(52, 32)
        Me.txtHeight.Name = "txtHeight"
        Me.txtHeight.Size = New System.Drawing.Size(67, 23)
        Me.txtHeight.TabIndex = 6
        Me.txtHeight.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(3, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 16)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Width"
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(3, 35)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(43, 16)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Height"
        '
        'chkProportions
        '
        Me.chkProportions.AutoSize = True
        Me.tblSizing.SetColumnSpan(Me.chkProportions, 2)
        Me.chkProportions.Location = New System.Drawing.Point(3, 61)
        Me.chkProportions.Name = "chkProportions"
        Me.chkProportions.Size = New System.Drawing.Size(149, 20)
        Me.chkProportions.TabIndex = 4
        Me.chkProportions.Text = "Constrain Proportions"
        Me.chkProportions.UseVisualStyleBackColor = True
        '
        'txtWidth
        '
        Me.txtWidth.Location = New System.Drawing.Point(52, 3)
        Me.txtWidth.Name = "txtWidth"
        Me.txtWidth.Size = New System.Drawing.Size(67, 23)
        Me.txtWidth.TabIndex = 5
        Me.txtWidth.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'fraQuality
        '
        Me.fraQuality.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.fraQuality.Controls.Add(Me.tblQuality)
        Me.fraQuality.Location = New System.Drawing.Point(377, 185)
        Me.fraQuality.Name = "fraQuality"
        Me.fraQuality.Size = New System.Drawing.Size(174, 111)
        Me.fraQuality.TabIndex = 4
        Me.fraQuality.TabStop = False
        Me.fraQuality.Text = "Image Quality"
        '
        'tblQuality
        '
        Me.tblQuality.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.tblQuality.ColumnCount = 1
        Me.tblQuality.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblQuality.Controls.Add(Me.optHigh, 0, 2)
        Me.tblQuality.Controls.Add(Me.optMedium, 0, 1)
        Me.tblQuality.Controls.Add(Me.optLow, 0, 0)
        Me.tblQuality.Location = New System.Drawing.Point(6, 22)
        Me.tblQuality.Name = "tblQuality"
        Me.tblQuality.RowCount = 3
        Me.tblQuality.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tblQuality.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tblQuality.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tblQuality.Size = New System.Drawing.Size(162, 83)
        Me.tblQuality.TabIndex = 0
        '
        'optHigh
        '
        Me.optHigh.AutoSize = True
        Me.optHigh.Location = New System.Drawing.Point(3, 55)
        Me.optHigh.Name = "optHigh"
        Me.optHigh.Size = New System.Drawing.Size(50, 20)
        Me.optHigh.TabIndex = 2
        Me.optHigh.TabStop = True
        Me.optHigh.Text = "High"
        Me.optHigh.UseVisualStyleBackColor = True
        '
        'optMedium
        '
        Me.optMedium.AutoSize = True
        Me.optMedium.Location = New System.Drawing.Point(3, 29)
        Me.optMedium.Name = "optMedium"
        Me.optMedium.Size = New System.Drawing.Size(70, 20)
        Me.optMedium.TabIndex = 1
        Me.optMedium.TabStop = True
        Me.optMedium.Text = "Medium"
        Me.optMedium.UseVisualStyleBackColor = True
        '
        'optLow
        '
        Me.optLow.AutoSize = True
        Me.optLow.Location = New System.Drawing.Point(3, 3)
        Me.optLow.Name = "optLow"
        Me.optLow.Size = New System.Drawing.Size(48, 20)
        Me.optLow.TabIndex = 0
        Me.optLow.TabStop = True
        Me.optLow.Text = "Low"
        Me.optLow.UseVisualStyleBackColor = True
        '
        'chkCopyImages
        '
        Me.chkCopyImages.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.chkCopyImages.AutoSize = True
        Me.chkCopyImages.Location = New System.Drawing.Point(3, 335)
        Me.chkCopyImages.Name = "chkCopyImages"
        Me.chkCopyImages.Size = New System.Drawing.Size(216, 20)
        Me.chkCopyImages.TabIndex = 5
        Me.chkCopyImages.Text = "Copy images, not overwrite them"
        Me.chkCopyImages.UseVisualStyleBackColor = True
        '
        'txtCopyTo
        '
        Me.txtCopyTo.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCopyTo.Location = New System.Drawing.Point(3, 361)
        Me.txtCopyTo.Name = "txtCopyTo"
        Me.txtCopyTo.ReadOnly = True
        Me.txtCopyTo.Size = New System.Drawing.Size(368, 23)
        Me.txtCopyTo.TabIndex = 6
        '
        'prgStatus
        '
        Me.prgStatus.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tblAlignment.SetColumnSpan(Me.prgStatus, 2)
        Me.prgStatus.Location = New System.Drawing.Point(3, 432)
        Me.prgStatus.Name = "prgStatus"
        Me.prgStatus.Size = New System.Drawing.Size(548, 23)
        Me.prgStatus.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.prgStatus.TabIndex = 10
        '
        'lblStatus
        '
        Me.lblStatus.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblStatus.AutoSize = True
        Me.lblStatus.Location = New System.Drawing.Point(3, 413)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(120, 16)
        Me.lblStatus.TabIndex = 8
        Me.lblStatus.Text = "Current Status: Idle"
        '
        'lblProgress
        '
        Me.lblProgress.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblProgress.AutoSize = True
        Me.lblProgress.Location = New System.Drawing.Point(511, 413)
        Me.lblProgress.Name = "lblProgress"
        Me.lblProgress.Size = New System.Drawing.Size(40, 16)
        Me.lblProgress.TabIndex = 9
        Me.lblProgress.Text = "0 of 0"
        '
        'btnSelectCopyToFolder
        '
        Me.btnSelectCopyToFolder.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.btnSelectCopyToFolder.Image = My.Resources.Resources.sml_OpenFolder
        Me.btnSelectCopyToFolder.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSelectCopyToFolder.Location = New System.Drawing.Point(377, 355)
        Me.btnSelectCopyToFolder.Name = "btnSelectCopyToFolder"
        Me.tblAlignment.SetRowSpan(Me.btnSelectCopyToFolder, 3)
        Me.btnSelectCopyToFolder.Size = New System.Drawing.Size(130, 34)
        Me.btnSelectCopyToFolder.TabIndex = 7
        Me.btnSelectCopyToFolder.Text = "Select Folder"
        Me.btnSelectCopyToFolder.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSelectCopyToFolder.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnSelectCopyToFolder.UseVisualStyleBackColor = True
        '
        'tblBottomButtons
        '
        Me.tblBottomButtons.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tblBottomButtons.ColumnCount = 4
        Me.tblBottomButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tblBottomButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tblBottomButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tblBottomButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.tblBottomButtons.Controls.Add(Me.btnClose, 3, 0)
        Me.tblBottomButtons.Controls.Add(Me.btnResize, 2, 0)
        Me.tblBottomButtons.Controls.Add(Me.btnReset, 1, 0)
        Me.tblBottomButtons.Controls.Add(Me.btnAbout, 0, 0)
        Me.tblBottomButtons.Location = New System.Drawing.Point(12, 476)
        Me.tblBottomButtons.Name = "tblBottomButtons"
        Me.tblBottomButtons.RowCount = 1
        Me.tblBottomButtons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblBottomButtons.Size = New System.Drawing.Size(554, 47)
        Me.tblBottomButtons.TabIndex = 1
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.Image = My.Resources.Resources.sml_Close
        Me.btnClose.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClose.Location = New System.Drawing.Point(441, 10)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(110, 34)
        Me.btnClose.TabIndex = 6
        Me.btnClose.Text = "Close"
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btnResize
        '
        Me.btnResize.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnResize.Image = My.Resources.Resources.sml_Resize
        Me.btnResize.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnResize.Location = New System.Drawing.Point(290, 10)
        Me.btnResize.Name = "btnResize"
        Me.btnResize.Size = New System.Drawing.Size(110, 34)
        Me.btnResize.TabIndex = 5
        Me.btnResize.Text = "Resize"
        Me.btnResize.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnResize.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnResize.UseVisualStyleBackColor = True
        '
        'btnReset
        '
        Me.btnReset.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnReset.Image = My.Resources.Resources.sml_Reset
        Me.btnReset.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnReset.Location = New System.Drawing.Point(152, 10)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(110, 34)
        Me.btnReset.TabIndex = 4
        Me.btnReset.Text = "Reset"
        Me.btnReset.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnReset.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnReset.UseVisualStyleBackColor = True
        '
        'btnAbout
        '
        Me.btnAbout.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnAbout.Image = My.Resources.Resources.sml_About
        Me.btnAbout.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAbout.Location = New System.Drawing.Point(3, 10)
        Me.btnAbout.Name = "btnAbout"
        Me.btnAbout.Size = New System.Drawing.Size(110, 34)
        Me.btnAbout.TabIndex = 3
        Me.btnAbout.Text = "About"
        Me.btnAbout.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAbout.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnAbout.UseVisualStyleBackColor = True
        '
        'fbdImages
        '
        '
        'fbdCopyTo
        '
        '
        'ToolTip1
        '
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(578, 535)
        Me.Controls.Add(Me.tblBottomButtons)
        Me.Controls.Add(Me.tblAlignment)
        Me.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmMain"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form1"
        Me.tblAlignment.ResumeLayout(False)
        Me.tblAlignment.PerformLayout()
        Me.fraSize.ResumeLayout(False)
        Me.tblSizing.ResumeLayout(False)
        Me.tblSizing.PerformLayout()
        Me.fraQuality.ResumeLayout(False)
        Me.tblQuality.ResumeLayout(False)
        Me.tblQuality.PerformLayout()
        Me.tblBottomButtons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents tblAlignment As TableLayoutPanel
    Friend WithEvents tblBottomButtons As TableLayoutPanel
    Friend WithEvents Label1 As Label
    Friend WithEvents lstImages As ListBox
    Friend WithEvents btnSelectImageFolder As Button
    Friend WithEvents fraSize As GroupBox
    Friend WithEvents tblSizing As TableLayoutPanel
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents chkProportions As CheckBox
    Friend WithEvents fraQuality As GroupBox
    Friend WithEvents tblQuality As TableLayoutPanel
    Friend WithEvents optHigh As RadioButton
    Friend WithEvents optMedium As RadioButton
    Friend WithEvents optLow As RadioButton
    Friend WithEvents chkCopyImages As CheckBox
    Friend WithEvents txtCopyTo As TextBox
    Friend WithEvents btnSelectCopyToFolder As Button
    Friend WithEvents lblStatus As Label
    Friend WithEvents lblProgress As Label
    Friend WithEvents prgStatus As ProgressBar
    Friend WithEvents btnClose As Button
    Friend WithEvents btnResize As Button
    Friend WithEvents btnReset As Button
    Friend WithEvents btnAbout As Button
    Friend WithEvents fbdImages As FolderBrowserDialog
    Friend WithEvents fbdCopyTo As FolderBrowserDialog
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents txtHeight As TextBox
    Friend WithEvents txtWidth As TextBox
End Class
