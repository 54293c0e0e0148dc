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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
        Me.lvwMonkeys = New System.Windows.Forms.ListView
        Me.colMonkey = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.colStatus = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.colProgress = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.cmdStart = New System.Windows.Forms.Button
        Me.cmdStop = New System.Windows.Forms.Button
        Me.lnkSettings = New System.Windows.Forms.LinkLabel
        Me.lnkAbout = New System.Windows.Forms.LinkLabel
        Me.picAbout = New System.Windows.Forms.PictureBox
        Me.picSettings = New System.Windows.Forms.PictureBox
        Me.graBottom = New VellaZa.Controls.GradientPanel
        Me.graTop = New VellaZa.Controls.GradientPanel
        CType(Me.picAbout, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSettings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lvwMonkeys
        '
        Me.lvwMonkeys.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lvwMonkeys.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colMonkey, Me.colStatus, Me.colProgress})
        Me.lvwMonkeys.FullRowSelect = True
        Me.lvwMonkeys.GridLines = True
        Me.lvwMonkeys.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvwMonkeys.Location = New System.Drawing.Point(6, 71)
        Me.lvwMonkeys.Name = "lvwMonkeys"
        Me.lvwMonkeys.Size = New System.Drawing.Size(497, 164)
        Me.lvwMonkeys.TabIndex = 0
        Me.lvwMonkeys.UseCompatibleStateImageBehavior = False
        Me.lvwMonkeys.View = System.Windows.Forms.View.Details
        '
        'colMonkey
        '
        Me.colMonkey.Text = "Monkey"
        Me.colMonkey.Width = 263
        '
        'colStatus
        '
        Me.colStatus.DisplayIndex = 2
        Me.colStatus.Text = "Status"
        Me.colStatus.Width = 134
        '
        'colProgress
        '
        Me.colProgress.DisplayIndex = 1
        Me.colProgress.Text = "Progress"
        Me.colProgress.Width = 78
        '
        'cmdStart
        '
        Me.cmdStart.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdStart.Location = New System.Drawing.Point(352, 250)
        Me.cmdStart.Name = "cmdStart"
        Me.cmdStart.Size = New System.Drawing.Size(75, 24)
        Me.cmdStart.TabIndex = 1
        Me.cmdStart.Text = "Start"
        Me.cmdStart.UseVisualStyleBackColor = True
        '
        'cmdStop
        '
        Me.cmdStop.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdStop.Enabled = False
        Me.cmdStop.Location = New System.Drawing.Point(429, 250)
        Me.cmdStop.Name = "cmdStop"
        Me.cmdStop.Size = New System.Drawing.Size(75, 24)
        Me.cmdStop.TabIndex = 2
        Me.cmdStop.Text = "Stop"
        Me.cmdStop.UseVisualStyleBackColor = True
        '
        'lnkSettings
        '
        Me.lnkSettings.AutoSize = True
        Me.lnkSettings.BackColor = System.Drawing.Color.Transparent
        Me.lnkSettings.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.lnkSettings.Location = New System.Drawing.Point(87, 254)
        Me.lnkSettings.Name = "lnkSettings"
        Me.lnkSettings.Size = New System.Drawing.Size(46, 13)
        Me.lnkSettings.TabIndex = 6
        Me.lnkSettings.TabStop = True
        Me.lnkSettings.Text = "Settings"
        '
        'lnkAbout
        '
        Me.lnkAbout.AutoSize = True
        Me.lnkAbout.BackColor = System.Drawing.Color.Transparent
        Me.lnkAbout.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.lnkAbout.Location = New System.Drawing.Point(27, 254)
        Me.lnkAbout.Name = "lnkAbout"
        Me.lnkAbout.Size = New System.Drawing.Size(36, 13)
        Me.lnkAbout.TabIndex = 8
        Me.lnkAbout.TabStop = True
        Me.lnkAbout.Text = "About"
        '
        'picAbout
        '
        Me.picAbout.Image = My.Resources.Resources.about
        Me.picAbout.Location = New System.Drawing.Point(10, 254)
        Me.picAbout.Name = "picAbout"
        Me.picAbout.Size = New System.Drawing.Size(16, 16)
        Me.picAbout.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picAbout.TabIndex = 7
        Me.picAbout.TabStop = False
        '
        'picSettings
        '
        Me.picSettings.Image = My.Resources.Resources.preferences
        Me.picSettings.Location = New System.Drawing.Point(70, 254)
        Me.picSettings.Name = "picSettings"
        Me.picSettings.Size = New System.Drawing.Size(16, 16)
        Me.picSettings.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picSettings.TabIndex = 5
        Me.picSettings.TabStop = False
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
        Me.graBottom.LeftColor = System.Drawing.SystemColors.Control
        Me.graBottom.Location = New System.Drawing.Point(0, 242)
        Me.graBottom.Name = "graBottom"
        Me.graBottom.RightColor = System.Drawing.SystemColors.ControlLightLight
        Me.graBottom.Size = New System.Drawing.Size(512, 39)
        Me.graBottom.TabIndex = 4
        Me.graBottom.Text3D = False
        Me.graBottom.TextColor = System.Drawing.Color.Black
        Me.graBottom.TextRenderingHint = System.Drawing.Text.TextRenderingHint.SystemDefault
        Me.graBottom.TextString = ""
        Me.graBottom.Title = ""
        Me.graBottom.TitleBodyOffsetX = 74
        Me.graBottom.TitleBodyOffsetY = 10
        Me.graBottom.VAlignment = System.Drawing.StringAlignment.Center
        '
        'graTop
        '
        Me.graTop.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.graTop.Body = "An infinite numbers of monkeys with typewriters could write all of shakespeare's wo" & _
            "rks. That's how the saying goes. So, is it true ... ?"
        Me.graTop.BorderColor = System.Drawing.Color.Black
        Me.graTop.BorderHighlight = System.Drawing.SystemColors.ControlDark
        Me.graTop.BorderLowlight = System.Drawing.SystemColors.ControlLightLight
        Me.graTop.DisplayBottomBorder = True
        Me.graTop.DisplayTopBorder = False
        Me.graTop.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.graTop.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.graTop.HAlignment = System.Drawing.StringAlignment.Center
        Me.graTop.Image = My.Resources.Resources.recycle
        Me.graTop.ImageOffsetX = 14
        Me.graTop.ImageOffsetY = 9
        Me.graTop.LeftColor = System.Drawing.SystemColors.ControlLightLight
        Me.graTop.Location = New System.Drawing.Point(0, 0)
        Me.graTop.Name = "graTop"
        Me.graTop.RightColor = System.Drawing.SystemColors.Control
        Me.graTop.Size = New System.Drawing.Size(512, 64)
        Me.graTop.TabIndex = 3
        Me.graTop.Text3D = False
        Me.graTop.TextColor = System.Drawing.Color.Black
        Me.graTop.TextRenderingHint = System.Drawing.Text.TextRenderingHint.SystemDefault
        Me.graTop.TextString = ""
        Me.graTop.Title = "Welcome to Infinite Monkeys"
        Me.graTop.TitleBodyOffsetX = 74
        Me.graTop.TitleBodyOffsetY = 11
        Me.graTop.VAlignment = System.Drawing.StringAlignment.Center
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(510, 280)
        Me.Controls.Add(Me.lnkAbout)
        Me.Controls.Add(Me.picAbout)
        Me.Controls.Add(Me.lnkSettings)
        Me.Controls.Add(Me.picSettings)
        Me.Controls.Add(Me.cmdStop)
        Me.Controls.Add(Me.cmdStart)
        Me.Controls.Add(Me.graBottom)
        Me.Controls.Add(Me.graTop)
        Me.Controls.Add(Me.lvwMonkeys)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Infinite Monkeys"
        CType(Me.picAbout, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSettings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lvwMonkeys As System.Windows.Forms.ListView
    Friend WithEvents colMonkey As System.Windows.Forms.ColumnHeader
    Friend WithEvents colProgress As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmdStart As System.Windows.Forms.Button
    Friend WithEvents cmdStop As System.Windows.Forms.Button
    Friend WithEvents colStatus As System.Windows.Forms.ColumnHeader
    Friend WithEvents graTop As VellaZa.Controls.GradientPanel
    Friend WithEvents graBottom As VellaZa.Controls.GradientPanel
    Friend WithEvents picSettings As System.Windows.Forms.PictureBox
    Friend WithEvents lnkSettings As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkAbout As System.Windows.Forms.LinkLabel
    Friend WithEvents picAbout As System.Windows.Forms.PictureBox

End Class
