<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.gbThumbnailSize = New System.Windows.Forms.GroupBox
        Me.tbMinSize = New System.Windows.Forms.TextBox
        Me.trkMinSize = New System.Windows.Forms.TrackBar
        Me.llMinSize = New System.Windows.Forms.Label
        Me.tbMaxSize = New System.Windows.Forms.TextBox
        Me.trkMaxSize = New System.Windows.Forms.TrackBar
        Me.llMaxSize = New System.Windows.Forms.Label
        Me.gbMargin = New System.Windows.Forms.GroupBox
        Me.tbRightMargin = New System.Windows.Forms.TextBox
        Me.trkRightMargin = New System.Windows.Forms.TrackBar
        Me.llRightMargin = New System.Windows.Forms.Label
        Me.tbLeftMargin = New System.Windows.Forms.TextBox
        Me.trkLeftMargin = New System.Windows.Forms.TrackBar
        Me.llLeftMargin = New System.Windows.Forms.Label
        Me.tbBottomMargin = New System.Windows.Forms.TextBox
        Me.trkBottomMargin = New System.Windows.Forms.TrackBar
        Me.llBottomMargin = New System.Windows.Forms.Label
        Me.tbTopMargin = New System.Windows.Forms.TextBox
        Me.trkTopMargin = New System.Windows.Forms.TrackBar
        Me.llTopMargin = New System.Windows.Forms.Label
        Me.bApplyChanges = New System.Windows.Forms.Button
        Me.bRestoreDefaults = New System.Windows.Forms.Button
        Me.plPublisher = New System.Windows.Forms.Panel
        Me.lllPublisher = New System.Windows.Forms.LinkLabel
        Me.llPublisher = New System.Windows.Forms.Label
        Me.pbPublisher = New System.Windows.Forms.PictureBox
        Me.gbSpacing = New System.Windows.Forms.GroupBox
        Me.tbYSpace = New System.Windows.Forms.TextBox
        Me.trkYSpace = New System.Windows.Forms.TrackBar
        Me.llYSpace = New System.Windows.Forms.Label
        Me.tbXSpace = New System.Windows.Forms.TextBox
        Me.trkXSpace = New System.Windows.Forms.TrackBar
        Me.llXSpace = New System.Windows.Forms.Label
        Me.gbOther = New System.Windows.Forms.GroupBox
        Me.tbDelayTime = New System.Windows.Forms.TextBox
        Me.trkDelayTime = New System.Windows.Forms.TrackBar
        Me.llDelayTime = New System.Windows.Forms.Label
        Me.plDev = New System.Windows.Forms.Panel
        Me.lllDev = New System.Windows.Forms.LinkLabel
        Me.llDev = New System.Windows.Forms.Label
        Me.pbDev = New System.Windows.Forms.PictureBox
        Me.gbThumbnailSize.SuspendLayout()
        CType(Me.trkMinSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trkMaxSize, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbMargin.SuspendLayout()
        CType(Me.trkRightMargin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trkLeftMargin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trkBottomMargin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trkTopMargin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.plPublisher.SuspendLayout()
        CType(Me.pbPublisher, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbSpacing.SuspendLayout()
        CType(Me.trkYSpace, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trkXSpace, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbOther.SuspendLayout()
        CType(Me.trkDelayTime, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.plDev.SuspendLayout()
        CType(Me.pbDev, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gbThumbnailSize
        '
        Me.gbThumbnailSize.Controls.Add(Me.tbMinSize)
        Me.gbThumbnailSize.Controls.Add(Me.trkMinSize)
        Me.gbThumbnailSize.Controls.Add(Me.llMinSize)
        Me.gbThumbnailSize.Controls.Add(Me.tbMaxSize)
        Me.gbThumbnailSize.Controls.Add(Me.trkMaxSize)
        Me.gbThumbnailSize.Controls.Add(Me.llMaxSize)
        Me.gbThumbnailSize.Location = New System.Drawing.Point(12, 12)
        Me.gbThumbnailSize.Name = "gbThumbnailSize"
        Me.gbThumbnailSize.Size = New System.Drawing.Size(350, 80)
        Me.gbThumbnailSize.TabIndex = 0
        Me.gbThumbnailSize.TabStop = False
        Me.gbThumbnailSize.Text = "缩略图大小:"
        '
        'tbMinSize
        '
        Me.tbMinSize.Location = New System.Drawing.Point(100, 48)
        Me.tbMinSize.MaxLength = 3
        Me.tbMinSize.Name = "tbMinSize"
        Me.tbMinSize.Size = New System.Drawing.Size(40, 23)
        Me.tbMinSize.TabIndex = 4
        '
        'trkMinSize
        '
        Me.trkMinSize.AutoSize = False
        Me.trkMinSize.BackColor = System.Drawing.Color.White
        Me.trkMinSize.Location = New System.Drawing.Point(146, 48)
        Me.trkMinSize.Maximum = 512
        Me.trkMinSize.Name = "trkMinSize"
        Me.trkMinSize.Size = New System.Drawing.Size(200, 23)
        Me.trkMinSize.TabIndex = 5
        Me.trkMinSize.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trkMinSize.Value = 200
        '
        'llMinSize
        '
        Me.llMinSize.AutoSize = True
        Me.llMinSize.Location = New System.Drawing.Point(6, 51)
        Me.llMinSize.Name = "llMinSize"
        Me.llMinSize.Size = New System.Drawing.Size(88, 15)
        Me.llMinSize.TabIndex = 3
        Me.llMinSize.Text = "最小尺寸:"
        '
        'tbMaxSize
        '
        Me.tbMaxSize.Location = New System.Drawing.Point(100, 19)
        Me.tbMaxSize.MaxLength = 3
        Me.tbMaxSize.Name = "tbMaxSize"
        Me.tbMaxSize.Size = New System.Drawing.Size(40, 23)
        Me.tbMaxSize.TabIndex = 1
        '
        'trkMaxSize
        '
        Me.trkMaxSize.AutoSize = False
        Me.trkMaxSize.BackColor = System.Drawing.Color.White
        Me.trkMaxSize.Location = New System.Drawing.Point(146, 19)
        Me.trkMaxSize.Maximum = 512
        Me.trkMaxSize.Name = "trkMaxSize"
        Me.trkMaxSize.Size = New System.Drawing.Size(200, 23)
        Me.trkMaxSize.TabIndex = 2
        Me.trkMaxSize.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trkMaxSize.Value = 200
        '
        'llMaxSize
        '
        Me.llMaxSize.AutoSize = True
        Me.llMaxSize.Location = New System.Drawing.Point(6, 22)
        Me.llMaxSize.Name = "llMaxSize"
        Me.llMaxSize.Size = New System.Drawing.Size(90, 15)
        Me.llMaxSize.TabIndex = 0
        Me.llMaxSize.Text = "最大大小:"
        '
        'gbMargin
        '
        Me.gbMargin.Controls.Add(Me.tbRightMargin)
        Me.gbMargin.Controls.Add(Me.trkRightMargin)
        Me.gbMargin.Controls.Add(Me.llRightMargin)
        Me.gbMargin.Controls.Add(Me.tbLeftMargin)
        Me.gbMargin.Controls.Add(Me.trkLeftMargin)
        Me.gbMargin.Controls.Add(Me.llLeftMargin)
        Me.gbMargin.Controls.Add(Me.tbBottomMargin)
        Me.gbMargin.Controls.Add(Me.trkBottomMargin)
        Me.gbMargin.Controls.Add(Me.llBottomMargin)
        Me.gbMargin.Controls.Add(Me.tbTopMargin)
        Me.gbMargin.Controls.Add(Me.trkTopMargin)
        Me.gbMargin.Controls.Add(Me.llTopMargin)
        Me.gbMargin.Location = New System.Drawing.Point(12, 184)
        Me.gbMargin.Name = "gbMargin"
        Me.gbMargin.Size = New System.Drawing.Size(350, 140)
        Me.gbMargin.TabIndex = 2
        Me.gbMargin.TabStop = False
        Me.gbMargin.Text = "边距:"
        '
        'tbRightMargin
        '
        Me.tbRightMargin.Location = New System.Drawing.Point(100, 106)
        Me.tbRightMargin.MaxLength = 3
        Me.tbRightMargin.Name = "tbRightMargin"
        Me.tbRightMargin.Size = New System.Drawing.Size(40, 23)
        Me.tbRightMargin.TabIndex = 10
        '
        'trkRightMargin
        '
        Me.trkRightMargin.AutoSize = False
        Me.trkRightMargin.BackColor = System.Drawing.Color.White
        Me.trkRightMargin.Location = New System.Drawing.Point(146, 106)
        Me.trkRightMargin.Maximum = 512
        Me.trkRightMargin.Name = "trkRightMargin"
        Me.trkRightMargin.Size = New System.Drawing.Size(200, 23)
        Me.trkRightMargin.TabIndex = 11
        Me.trkRightMargin.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'llRightMargin
        '
        Me.llRightMargin.AutoSize = True
        Me.llRightMargin.Location = New System.Drawing.Point(6, 109)
        Me.llRightMargin.Name = "llRightMargin"
        Me.llRightMargin.Size = New System.Drawing.Size(79, 15)
        Me.llRightMargin.TabIndex = 9
        Me.llRightMargin.Text = "右边距:"
        '
        'tbLeftMargin
        '
        Me.tbLeftMargin.Location = New System.Drawing.Point(100, 77)
        Me.tbLeftMargin.MaxLength = 3
        Me.tbLeftMargin.Name = "tbLeftMargin"
        Me.tbLeftMargin.Size = New System.Drawing.Size(40, 23)
        Me.tbLeftMargin.TabIndex = 7
        '
        'trkLeftMargin
        '
        Me.trkLeftMargin.AutoSize = False
        Me.trkLeftMargin.BackColor = System.Drawing.Color.White
        Me.trkLeftMargin.Location = New System.Drawing.Point(146, 77)
        Me.trkLeftMargin.Maximum = 512
        Me.trkLeftMargin.Name = "trkLeftMargin"
        Me.trkLeftMargin.Size = New System.Drawing.Size(200, 23)
        Me.trkLeftMargin.TabIndex = 8
        Me.trkLeftMargin.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'llLeftMargin
        '
        Me.llLeftMargin.AutoSize = True
        Me.llLeftMargin.Location = New System.Drawing.Point(6, 80)
        Me.llLeftMargin.Name = "llLeftMargin"
        Me.llLeftMargin.Size = New System.Drawing.Size(71, 15)
        Me.llLeftMargin.TabIndex = 6
        Me.llLeftMargin.Text = "左边距:"
        '
        'tbBottomMargin
        '
        Me.tbBottomMargin.Location = New System.Drawing.Point(100, 48)
        Me.tbBottomMargin.MaxLength = 3
        Me.tbBottomMargin.Name = "tbBottomMargin"
        Me.tbBottomMargin.Size = New System.Drawing.Size(40, 23)
        Me.tbBottomMargin.TabIndex = 4
        '
        'trkBottomMargin
        '
        Me.trkBottomMargin.AutoSize = False
        Me.trkBottomMargin.BackColor = System.Drawing.Color.White
        Me.trkBottomMargin.Location = New System.Drawing.Point(146, 48)
        Me.trkBottomMargin.Maximum = 512
        Me.trkBottomMargin.Name = "trkBottomMargin"
        Me.trkBottomMargin.Size = New System.Drawing.Size(200, 23)
        Me.trkBottomMargin.TabIndex = 5
        Me.trkBottomMargin.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'llBottomMargin
        '
        Me.llBottomMargin.AutoSize = True
        Me.llBottomMargin.Location = New System.Drawing.Point(6, 51)
        Me.llBottomMargin.Name = "llBottomMargin"
        Me.llBottomMargin.Size = New System.Drawing.Size(91, 15)
        Me.llBottomMargin.TabIndex = 3
        Me.llBottomMargin.Text = "下边距:"
        '
        'tbTopMargin
        '
        Me.tbTopMargin.Location = New System.Drawing.Point(100, 19)
        Me.tbTopMargin.MaxLength = 3
        Me.tbTopMargin.Name = "tbTopMargin"
        Me.tbTopMargin.Size = New System.Drawing.Size(40, 23)
        Me.tbTopMargin.TabIndex = 1
        '
        'trkTopMargin
        '
        Me.trkTopMargin.AutoSize = False
        Me.trkTopMargin.BackColor = System.Drawing.Color.White
        Me.trkTopMargin.Location = New System.Drawing.Point(146, 19)
        Me.trkTopMargin.Maximum = 512
        Me.trkTopMargin.Name = "trkTopMargin"
        Me.trkTopMargin.Size = New System.Drawing.Size(200, 23)
        Me.trkTopMargin.TabIndex = 2
        Me.trkTopMargin.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'llTopMargin
        '
        Me.llTopMargin.AutoSize = True
        Me.llTopMargin.Location = New System.Drawing.Point(6, 22)
        Me.llTopMargin.Name = "llTopMargin"
        Me.llTopMargin.Size = New System.Drawing.Size(72, 15)
        Me.llTopMargin.TabIndex = 0
        Me.llTopMargin.Text = "上边距:"
        '
        'bApplyChanges
        '
        Me.bApplyChanges.Location = New System.Drawing.Point(12, 380)
        Me.bApplyChanges.Name = "bApplyChanges"
        Me.bApplyChanges.Size = New System.Drawing.Size(171, 29)
        Me.bApplyChanges.TabIndex = 4
        Me.bApplyChanges.Text = "应用更改"
        Me.bApplyChanges.UseVisualStyleBackColor = True
        '
        'bRestoreDefaults
        '
        Me.bRestoreDefaults.Location = New System.Drawing.Point(191, 380)
        Me.bRestoreDefaults.Name = "bRestoreDefaults"
        Me.bRestoreDefaults.Size = New System.Drawing.Size(171, 29)
        Me.bRestoreDefaults.TabIndex = 5
        Me.bRestoreDefaults.Text = "恢复默认"
        Me.bRestoreDefaults.UseVisualStyleBackColor = True
        '
        'plPublisher
        '
        Me.plPublisher.Controls.Add(Me.lllPublisher)
        Me.plPublisher.Controls.Add(Me.llPublisher)
        Me.plPublisher.Controls.Add(Me.pbPublisher)
        Me.plPublisher.Location = New System.Drawing.Point(191, 415)
        Me.plPublisher.Name = "plPublisher"
        Me.plPublisher.Size = New System.Drawing.Size(171, 50)
        Me.plPublisher.TabIndex = 7
        '
        'lllPublisher
        '
        Me.lllPublisher.AutoSize = True
        Me.lllPublisher.Font = New System.Drawing.Font("Segoe Print", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lllPublisher.Location = New System.Drawing.Point(50, 28)
        Me.lllPublisher.Name = "lllPublisher"
        Me.lllPublisher.Size = New System.Drawing.Size(123, 19)
        Me.lllPublisher.TabIndex = 2
        Me.lllPublisher.TabStop = True
        Me.lllPublisher.Text = "publisher.example"
        '
        'llPublisher
        '
        Me.llPublisher.AutoSize = True
        Me.llPublisher.Font = New System.Drawing.Font("Segoe Print", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.llPublisher.Location = New System.Drawing.Point(51, 3)
        Me.llPublisher.Name = "llPublisher"
        Me.llPublisher.Size = New System.Drawing.Size(120, 21)
        Me.llPublisher.TabIndex = 1
        Me.llPublisher.Text = "示例译者 汉化"
        '
        'pbPublisher
        '
        Me.pbPublisher.Image = Global.W7TTC.My.Resources.Resources.PublisherIcon
        Me.pbPublisher.Location = New System.Drawing.Point(0, 0)
        Me.pbPublisher.Name = "pbPublisher"
        Me.pbPublisher.Size = New System.Drawing.Size(50, 50)
        Me.pbPublisher.TabIndex = 0
        Me.pbPublisher.TabStop = False
        '
        'gbSpacing
        '
        Me.gbSpacing.Controls.Add(Me.tbYSpace)
        Me.gbSpacing.Controls.Add(Me.trkYSpace)
        Me.gbSpacing.Controls.Add(Me.llYSpace)
        Me.gbSpacing.Controls.Add(Me.tbXSpace)
        Me.gbSpacing.Controls.Add(Me.trkXSpace)
        Me.gbSpacing.Controls.Add(Me.llXSpace)
        Me.gbSpacing.Location = New System.Drawing.Point(12, 98)
        Me.gbSpacing.Name = "gbSpacing"
        Me.gbSpacing.Size = New System.Drawing.Size(350, 80)
        Me.gbSpacing.TabIndex = 1
        Me.gbSpacing.TabStop = False
        Me.gbSpacing.Text = "间距:"
        '
        'tbYSpace
        '
        Me.tbYSpace.Location = New System.Drawing.Point(100, 48)
        Me.tbYSpace.MaxLength = 3
        Me.tbYSpace.Name = "tbYSpace"
        Me.tbYSpace.Size = New System.Drawing.Size(40, 23)
        Me.tbYSpace.TabIndex = 4
        '
        'trkYSpace
        '
        Me.trkYSpace.AutoSize = False
        Me.trkYSpace.BackColor = System.Drawing.Color.White
        Me.trkYSpace.Location = New System.Drawing.Point(146, 48)
        Me.trkYSpace.Maximum = 512
        Me.trkYSpace.Name = "trkYSpace"
        Me.trkYSpace.Size = New System.Drawing.Size(200, 23)
        Me.trkYSpace.TabIndex = 5
        Me.trkYSpace.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'llYSpace
        '
        Me.llYSpace.AutoSize = True
        Me.llYSpace.Location = New System.Drawing.Point(6, 51)
        Me.llYSpace.Name = "llYSpace"
        Me.llYSpace.Size = New System.Drawing.Size(63, 15)
        Me.llYSpace.TabIndex = 3
        Me.llYSpace.Text = "Y 间距:"
        '
        'tbXSpace
        '
        Me.tbXSpace.Location = New System.Drawing.Point(100, 19)
        Me.tbXSpace.MaxLength = 3
        Me.tbXSpace.Name = "tbXSpace"
        Me.tbXSpace.Size = New System.Drawing.Size(40, 23)
        Me.tbXSpace.TabIndex = 1
        '
        'trkXSpace
        '
        Me.trkXSpace.AutoSize = False
        Me.trkXSpace.BackColor = System.Drawing.Color.White
        Me.trkXSpace.Location = New System.Drawing.Point(146, 19)
        Me.trkXSpace.Maximum = 512
        Me.trkXSpace.Name = "trkXSpace"
        Me.trkXSpace.Size = New System.Drawing.Size(200, 23)
        Me.trkXSpace.TabIndex = 2
        Me.trkXSpace.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'llXSpace
        '
        Me.llXSpace.AutoSize = True
        Me.llXSpace.Location = New System.Drawing.Point(6, 22)
        Me.llXSpace.Name = "llXSpace"
        Me.llXSpace.Size = New System.Drawing.Size(63, 15)
        Me.llXSpace.TabIndex = 0
        Me.llXSpace.Text = "X 间距:"
        '
        'gbOther
        '
        Me.gbOther.Controls.Add(Me.tbDelayTime)
        Me.gbOther.Controls.Add(Me.trkDelayTime)
        Me.gbOther.Controls.Add(Me.llDelayTime)
        Me.gbOther.Location = New System.Drawing.Point(12, 324)
        Me.gbOther.Name = "gbOther"
        Me.gbOther.Size = New System.Drawing.Size(350, 50)
        Me.gbOther.TabIndex = 3
        Me.gbOther.TabStop = False
        '
        'tbDelayTime
        '
        Me.tbDelayTime.Location = New System.Drawing.Point(100, 17)
        Me.tbDelayTime.MaxLength = 4
        Me.tbDelayTime.Name = "tbDelayTime"
        Me.tbDelayTime.Size = New System.Drawing.Size(40, 23)
        Me.tbDelayTime.TabIndex = 1
        '
        'trkDelayTime
        '
        Me.trkDelayTime.AutoSize = False
        Me.trkDelayTime.BackColor = System.Drawing.Color.White
        Me.trkDelayTime.Location = New System.Drawing.Point(146, 17)
        Me.trkDelayTime.Maximum = 9999
        Me.trkDelayTime.Name = "trkDelayTime"
        Me.trkDelayTime.Size = New System.Drawing.Size(200, 23)
        Me.trkDelayTime.TabIndex = 2
        Me.trkDelayTime.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'llDelayTime
        '
        Me.llDelayTime.AutoSize = True
        Me.llDelayTime.Location = New System.Drawing.Point(6, 20)
        Me.llDelayTime.Name = "llDelayTime"
        Me.llDelayTime.Size = New System.Drawing.Size(70, 15)
        Me.llDelayTime.TabIndex = 0
        Me.llDelayTime.Text = "延迟时间:"
        '
        'plDev
        '
        Me.plDev.Controls.Add(Me.lllDev)
        Me.plDev.Controls.Add(Me.llDev)
        Me.plDev.Controls.Add(Me.pbDev)
        Me.plDev.Location = New System.Drawing.Point(12, 415)
        Me.plDev.Name = "plDev"
        Me.plDev.Size = New System.Drawing.Size(171, 50)
        Me.plDev.TabIndex = 8
        '
        'lllDev
        '
        Me.lllDev.AutoSize = True
        Me.lllDev.Font = New System.Drawing.Font("Segoe Print", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lllDev.Location = New System.Drawing.Point(52, 27)
        Me.lllDev.Name = "lllDev"
        Me.lllDev.Size = New System.Drawing.Size(116, 19)
        Me.lllDev.TabIndex = 2
        Me.lllDev.TabStop = True
        Me.lllDev.Text = "developer.example"
        '
        'llDev
        '
        Me.llDev.AutoSize = True
        Me.llDev.Font = New System.Drawing.Font("Segoe Print", 9.5!, System.Drawing.FontStyle.Bold)
        Me.llDev.Location = New System.Drawing.Point(54, 3)
        Me.llDev.Name = "llDev"
        Me.llDev.Size = New System.Drawing.Size(111, 23)
        Me.llDev.TabIndex = 1
        Me.llDev.Text = "Alex Sample"
        '
        'pbDev
        '
        Me.pbDev.Image = Global.W7TTC.My.Resources.Resources.DeveloperIcon
        Me.pbDev.Location = New System.Drawing.Point(0, 0)
        Me.pbDev.Name = "pbDev"
        Me.pbDev.Size = New System.Drawing.Size(50, 50)
        Me.pbDev.TabIndex = 0
        Me.pbDev.TabStop = False
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(374, 477)
        Me.Controls.Add(Me.plDev)
        Me.Controls.Add(Me.gbSpacing)
        Me.Controls.Add(Me.plPublisher)
        Me.Controls.Add(Me.bRestoreDefaults)
        Me.Controls.Add(Me.bApplyChanges)
        Me.Controls.Add(Me.gbOther)
        Me.Controls.Add(Me.gbMargin)
        Me.Controls.Add(Me.gbThumbnailSize)
        Me.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Main"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Windows 7任务栏缩略图自定义程序 v1.2"
        Me.TopMost = True
        Me.gbThumbnailSize.ResumeLayout(False)
        Me.gbThumbnailSize.PerformLayout()
        CType(Me.trkMinSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trkMaxSize, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbMargin.ResumeLayout(False)
        Me.gbMargin.PerformLayout()
        CType(Me.trkRightMargin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trkLeftMargin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trkBottomMargin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trkTopMargin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.plPublisher.ResumeLayout(False)
        Me.plPublisher.PerformLayout()
        CType(Me.pbPublisher, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbSpacing.ResumeLayout(False)
        Me.gbSpacing.PerformLayout()
        CType(Me.trkYSpace, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trkXSpace, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbOther.ResumeLayout(False)
        Me.gbOther.PerformLayout()
        CType(Me.trkDelayTime, System.ComponentModel.ISupportInitialize).EndInit()
        Me.plDev.ResumeLayout(False)
        Me.plDev.PerformLayout()
        CType(Me.pbDev, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gbThumbnailSize As System.Windows.Forms.GroupBox
    Friend WithEvents tbMaxSize As System.Windows.Forms.TextBox
    Friend WithEvents trkMaxSize As System.Windows.Forms.TrackBar
    Friend WithEvents llMaxSize As System.Windows.Forms.Label
    Friend WithEvents tbMinSize As System.Windows.Forms.TextBox
    Friend WithEvents trkMinSize As System.Windows.Forms.TrackBar
    Friend WithEvents llMinSize As System.Windows.Forms.Label
    Friend WithEvents gbMargin As System.Windows.Forms.GroupBox
    Friend WithEvents tbRightMargin As System.Windows.Forms.TextBox
    Friend WithEvents trkRightMargin As System.Windows.Forms.TrackBar
    Friend WithEvents llRightMargin As System.Windows.Forms.Label
    Friend WithEvents tbLeftMargin As System.Windows.Forms.TextBox
    Friend WithEvents trkLeftMargin As System.Windows.Forms.TrackBar
    Friend WithEvents llLeftMargin As System.Windows.Forms.Label
    Friend WithEvents tbBottomMargin As System.Windows.Forms.TextBox
    Friend WithEvents trkBottomMargin As System.Windows.Forms.TrackBar
    Friend WithEvents llBottomMargin As System.Windows.Forms.Label
    Friend WithEvents tbTopMargin As System.Windows.Forms.TextBox
    Friend WithEvents trkTopMargin As System.Windows.Forms.TrackBar
    Friend WithEvents llTopMargin As System.Windows.Forms.Label
    Friend WithEvents bApplyChanges As System.Windows.Forms.Button
    Friend WithEvents bRestoreDefaults As System.Windows.Forms.Button
    Friend WithEvents plPublisher As System.Windows.Forms.Panel
    Friend WithEvents lllPublisher As System.Windows.Forms.LinkLabel
    Friend WithEvents llPublisher As System.Windows.Forms.Label
    Friend WithEvents pbPublisher As System.Windows.Forms.PictureBox
    Friend WithEvents gbSpacing As System.Windows.Forms.GroupBox
    Friend WithEvents tbYSpace As System.Windows.Forms.TextBox
    Friend WithEvents trkYSpace As System.Windows.Forms.TrackBar
    Friend WithEvents llYSpace As System.Windows.Forms.Label
    Friend WithEvents tbXSpace As System.Windows.Forms.TextBox
    Friend WithEvents trkXSpace As System.Windows.Forms.TrackBar
    Friend WithEvents llXSpace As System.Windows.Forms.Label
    Friend WithEvents gbOther As System.Windows.Forms.GroupBox
    Friend WithEvents tbDelayTime As System.Windows.Forms.TextBox
    Friend WithEvents trkDelayTime As System.Windows.Forms.TrackBar
    Friend WithEvents llDelayTime As System.Windows.Forms.Label
    Friend WithEvents plDev As System.Windows.Forms.Panel
    Friend WithEvents lllDev As System.Windows.Forms.LinkLabel
    Friend WithEvents llDev As System.Windows.Forms.Label
    Friend WithEvents pbDev As System.Windows.Forms.PictureBox

End Class
