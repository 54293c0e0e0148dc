Namespace Forms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Settings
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Settings))
        Me.grpOutputDirectory = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmdOutputDirectory = New System.Windows.Forms.Button
        Me.txtOutputDirectory = New System.Windows.Forms.TextBox
        Me.dlgFolder = New System.Windows.Forms.FolderBrowserDialog
        Me.cmdSave = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.graBottom = New VellaZa.Controls.GradientPanel
        Me.grpMonkeyPriorities = New System.Windows.Forms.GroupBox
        Me.labPriority = New System.Windows.Forms.Label
        Me.trkMonkeyPriority = New System.Windows.Forms.TrackBar
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.labTotalMonkeys = New System.Windows.Forms.Label
        Me.trkTotalMonkeys = New System.Windows.Forms.TrackBar
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtBufferSize = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtTotalFiles = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.grpOutputDirectory.SuspendLayout()
        Me.grpMonkeyPriorities.SuspendLayout()
        CType(Me.trkMonkeyPriority, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.trkTotalMonkeys, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grpOutputDirectory
        '
        Me.grpOutputDirectory.Controls.Add(Me.Label1)
        Me.grpOutputDirectory.Controls.Add(Me.cmdOutputDirectory)
        Me.grpOutputDirectory.Controls.Add(Me.txtOutputDirectory)
        Me.grpOutputDirectory.Location = New System.Drawing.Point(12, 8)
        Me.grpOutputDirectory.Name = "grpOutputDirectory"
        Me.grpOutputDirectory.Size = New System.Drawing.Size(438, 58)
        Me.grpOutputDirectory.TabIndex = 0
        Me.grpOutputDirectory.TabStop = False
        Me.grpOutputDirectory.Text = "Output Directory"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(405, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "This is the location the output files will be placed. There could be lots, so be " & _
            "aware."
        '
        'cmdOutputDirectory
        '
        Me.cmdOutputDirectory.Image = My.Resources.Resources.folder
        Me.cmdOutputDirectory.Location = New System.Drawing.Point(402, 14)
        Me.cmdOutputDirectory.Name = "cmdOutputDirectory"
        Me.cmdOutputDirectory.Size = New System.Drawing.Size(28, 25)
        Me.cmdOutputDirectory.TabIndex = 1
        Me.cmdOutputDirectory.UseVisualStyleBackColor = True
        '
        'txtOutputDirectory
        '
        Me.txtOutputDirectory.Location = New System.Drawing.Point(9, 16)
        Me.txtOutputDirectory.Name = "txtOutputDirectory"
        Me.txtOutputDirectory.Size = New System.Drawing.Size(391, 21)
        Me.txtOutputDirectory.TabIndex = 0
        '
        'cmdSave
        '
        Me.cmdSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSave.Location = New System.Drawing.Point(305, 182)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(75, 24)
        Me.cmdSave.TabIndex = 1
        Me.cmdSave.Text = "Save"
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCancel.Location = New System.Drawing.Point(381, 182)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 24)
        Me.cmdCancel.TabIndex = 2
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'graBottom
        '
        Me.graBottom.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.graBottom.Body = ""
        Me.graBottom.BorderColor = System.Drawing.Color.Black
        Me.graBottom.BorderHighlight = System.Drawing.SystemColors.ControlDark
        Me.graBottom.BorderLowlight = System.Drawing.SystemColors.ControlLightLight
        Me.graBottom.DisplayBottomBorder = False
        Me.graBottom.DisplayTopBorder = True
        Me.graBottom.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.graBottom.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.graBottom.HAlignment = System.Drawing.StringAlignment.Center
        Me.graBottom.Image = Nothing
        Me.graBottom.ImageOffsetX = 14
        Me.graBottom.ImageOffsetY = 11
        Me.graBottom.LeftColor = System.Drawing.SystemColors.ControlLightLight
        Me.graBottom.Location = New System.Drawing.Point(0, 174)
        Me.graBottom.Name = "graBottom"
        Me.graBottom.RightColor = System.Drawing.SystemColors.Control
        Me.graBottom.Size = New System.Drawing.Size(468, 38)
        Me.graBottom.TabIndex = 3
        Me.graBottom.Text3D = False
        Me.graBottom.TextColor = System.Drawing.Color.Black
        Me.graBottom.TextRenderingHint = System.Drawing.Text.TextRenderingHint.SystemDefault
        Me.graBottom.TextString = ""
        Me.graBottom.Title = ""
        Me.graBottom.TitleBodyOffsetX = 74
        Me.graBottom.TitleBodyOffsetY = 10
        Me.graBottom.VAlignment = System.Drawing.StringAlignment.Center
        '
        'grpMonkeyPriorities
        '
        Me.grpMonkeyPriorities.Controls.Add(Me.labPriority)
        Me.grpMonkeyPriorities.Controls.Add(Me.trkMonkeyPriority)
        Me.grpMonkeyPriorities.Location = New System.Drawing.Point(12, 74)
        Me.grpMonkeyPriorities.Name = "grpMonkeyPriorities"
        Me.grpMonkeyPriorities.Size = New System.Drawing.Size(215, 65)
        Me.grpMonkeyPriorities.TabIndex = 4
        Me.grpMonkeyPriorities.TabStop = False
        Me.grpMonkeyPriorities.Text = "Monkey Priorities"
        '
        'labPriority
        '
        Me.labPriority.AutoSize = True
        Me.labPriority.Location = New System.Drawing.Point(135, 29)
        Me.labPriority.Name = "labPriority"
        Me.labPriority.Size = New System.Drawing.Size(71, 13)
        Me.labPriority.TabIndex = 1
        Me.labPriority.Text = "Below Normal"
        '
        'trkMonkeyPriority
        '
        Me.trkMonkeyPriority.Location = New System.Drawing.Point(8, 18)
        Me.trkMonkeyPriority.Maximum = 7
        Me.trkMonkeyPriority.Minimum = 1
        Me.trkMonkeyPriority.Name = "trkMonkeyPriority"
        Me.trkMonkeyPriority.Size = New System.Drawing.Size(121, 45)
        Me.trkMonkeyPriority.TabIndex = 0
        Me.trkMonkeyPriority.Value = 4
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.labTotalMonkeys)
        Me.GroupBox1.Controls.Add(Me.trkTotalMonkeys)
        Me.GroupBox1.Location = New System.Drawing.Point(235, 74)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(215, 65)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Number of Monkeys"
        '
        'labTotalMonkeys
        '
        Me.labTotalMonkeys.AutoSize = True
        Me.labTotalMonkeys.Location = New System.Drawing.Point(135, 29)
        Me.labTotalMonkeys.Name = "labTotalMonkeys"
        Me.labTotalMonkeys.Size = New System.Drawing.Size(61, 13)
        Me.labTotalMonkeys.TabIndex = 1
        Me.labTotalMonkeys.Text = "3 (threads)"
        Me.labTotalMonkeys.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'trkTotalMonkeys
        '
        Me.trkTotalMonkeys.Location = New System.Drawing.Point(8, 18)
        Me.trkTotalMonkeys.Maximum = 100
        Me.trkTotalMonkeys.Minimum = 1
        Me.trkTotalMonkeys.Name = "trkTotalMonkeys"
        Me.trkTotalMonkeys.Size = New System.Drawing.Size(121, 45)
        Me.trkTotalMonkeys.TabIndex = 0
        Me.trkTotalMonkeys.TickFrequency = 10
        Me.trkTotalMonkeys.Value = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(18, 150)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(110, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Make each output file"
        '
        'txtBufferSize
        '
        Me.txtBufferSize.Location = New System.Drawing.Point(130, 146)
        Me.txtBufferSize.Name = "txtBufferSize"
        Me.txtBufferSize.Size = New System.Drawing.Size(65, 21)
        Me.txtBufferSize.TabIndex = 7
        Me.txtBufferSize.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(199, 150)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(86, 13)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "bytes, and write"
        '
        'txtTotalFiles
        '
        Me.txtTotalFiles.Location = New System.Drawing.Point(287, 146)
        Me.txtTotalFiles.Name = "txtTotalFiles"
        Me.txtTotalFiles.Size = New System.Drawing.Size(65, 21)
        Me.txtTotalFiles.TabIndex = 9
        Me.txtTotalFiles.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(356, 149)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(89, 13)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "files per monkey."
        '
        'Settings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(462, 212)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtTotalFiles)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtBufferSize)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.grpMonkeyPriorities)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.grpOutputDirectory)
        Me.Controls.Add(Me.graBottom)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Settings"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Settings"
        Me.grpOutputDirectory.ResumeLayout(False)
        Me.grpOutputDirectory.PerformLayout()
        Me.grpMonkeyPriorities.ResumeLayout(False)
        Me.grpMonkeyPriorities.PerformLayout()
        CType(Me.trkMonkeyPriority, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.trkTotalMonkeys, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grpOutputDirectory As System.Windows.Forms.GroupBox
    Friend WithEvents cmdOutputDirectory As System.Windows.Forms.Button
    Friend WithEvents txtOutputDirectory As System.Windows.Forms.TextBox
    Friend WithEvents dlgFolder As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents graBottom As VellaZa.Controls.GradientPanel
    Friend WithEvents grpMonkeyPriorities As System.Windows.Forms.GroupBox
    Friend WithEvents trkMonkeyPriority As System.Windows.Forms.TrackBar
    Friend WithEvents labPriority As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents labTotalMonkeys As System.Windows.Forms.Label
    Friend WithEvents trkTotalMonkeys As System.Windows.Forms.TrackBar
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtBufferSize As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtTotalFiles As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
End Namespace
