Namespace Forms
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
        Me.labWhen = New System.Windows.Forms.Label
        Me.labThen = New System.Windows.Forms.Label
        Me.lnkEvent = New System.Windows.Forms.LinkLabel
        Me.lnkAction = New System.Windows.Forms.LinkLabel
        Me.graTop = New VellaZa.Controls.GradientPanel
        Me.labTitle = New System.Windows.Forms.Label
        Me.labBody = New System.Windows.Forms.Label
        Me.stbStatus = New System.Windows.Forms.StatusStrip
        Me.tssGeneral = New System.Windows.Forms.ToolStripStatusLabel
        Me.tssAbout = New System.Windows.Forms.ToolStripStatusLabel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.chkEnable = New System.Windows.Forms.CheckBox
        Me.NotifyIcon = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ctxSystray = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ctxSystray_ToggleWindow = New System.Windows.Forms.ToolStripMenuItem
        Me.ctxSystray_Seperator = New System.Windows.Forms.ToolStripSeparator
        Me.ctxSystray_About = New System.Windows.Forms.ToolStripMenuItem
        Me.ctxSystray_ExitApplication = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.picLogo = New System.Windows.Forms.PictureBox
        Me.tmrTimedShutdown = New System.Windows.Forms.Timer(Me.components)
        Me.stbStatus.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.ctxSystray.SuspendLayout()
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'labWhen
        '
        Me.labWhen.AutoSize = True
        Me.labWhen.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labWhen.Location = New System.Drawing.Point(19, 23)
        Me.labWhen.Name = "labWhen"
        Me.labWhen.Size = New System.Drawing.Size(42, 13)
        Me.labWhen.TabIndex = 0
        Me.labWhen.Text = "When:"
        '
        'labThen
        '
        Me.labThen.AutoSize = True
        Me.labThen.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labThen.Location = New System.Drawing.Point(23, 41)
        Me.labThen.Name = "labThen"
        Me.labThen.Size = New System.Drawing.Size(38, 13)
        Me.labThen.TabIndex = 1
        Me.labThen.Text = "Then:"
        '
        'lnkEvent
        '
        Me.lnkEvent.AutoEllipsis = True
        Me.lnkEvent.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.lnkEvent.Location = New System.Drawing.Point(67, 23)
        Me.lnkEvent.Name = "lnkEvent"
        Me.lnkEvent.Size = New System.Drawing.Size(349, 13)
        Me.lnkEvent.TabIndex = 2
        Me.lnkEvent.TabStop = True
        Me.lnkEvent.Text = "[this event occurs]"
        '
        'lnkAction
        '
        Me.lnkAction.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.lnkAction.Location = New System.Drawing.Point(67, 41)
        Me.lnkAction.Name = "lnkAction"
        Me.lnkAction.Size = New System.Drawing.Size(292, 13)
        Me.lnkAction.TabIndex = 3
        Me.lnkAction.TabStop = True
        Me.lnkAction.Text = "[perform this action]"
        '
        'graTop
        '
        Me.graTop.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.graTop.Body = ""
        Me.graTop.BorderColor = System.Drawing.Color.Black
        Me.graTop.BorderHighlight = System.Drawing.SystemColors.ControlDark
        Me.graTop.BorderLowlight = System.Drawing.SystemColors.ControlLightLight
        Me.graTop.DisplayBottomBorder = True
        Me.graTop.DisplayTopBorder = False
        Me.graTop.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.graTop.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.graTop.HAlignment = System.Drawing.StringAlignment.Center
        Me.graTop.Image = Nothing
        Me.graTop.ImageOffsetX = 14
        Me.graTop.ImageOffsetY = 11
        Me.graTop.LeftColor = System.Drawing.SystemColors.ControlLightLight
        Me.graTop.Location = New System.Drawing.Point(0, 0)
        Me.graTop.Name = "graTop"
        Me.graTop.RightColor = System.Drawing.SystemColors.Control
        Me.graTop.Size = New System.Drawing.Size(480, 69)
        Me.graTop.TabIndex = 4
        Me.graTop.Text3D = False
        Me.graTop.TextColor = System.Drawing.Color.Black
        Me.graTop.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAliasGridFit
        Me.graTop.TextString = ""
        Me.graTop.Title = ""
        Me.graTop.TitleBodyOffsetX = 74
        Me.graTop.TitleBodyOffsetY = 10
        Me.graTop.VAlignment = System.Drawing.StringAlignment.Center
        '
        'labTitle
        '
        Me.labTitle.AutoSize = True
        Me.labTitle.BackColor = System.Drawing.Color.Transparent
        Me.labTitle.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTitle.Location = New System.Drawing.Point(74, 11)
        Me.labTitle.Name = "labTitle"
        Me.labTitle.Size = New System.Drawing.Size(143, 13)
        Me.labTitle.TabIndex = 6
        Me.labTitle.Text = "Welcome to When Then!"
        '
        'labBody
        '
        Me.labBody.BackColor = System.Drawing.Color.Transparent
        Me.labBody.Location = New System.Drawing.Point(74, 26)
        Me.labBody.Name = "labBody"
        Me.labBody.Size = New System.Drawing.Size(351, 33)
        Me.labBody.TabIndex = 7
        Me.labBody.Text = "Please be aware that this version is woefully incomplete and is more of a proof-o" & _
            "f-concept than anything else. Click the blue links to start."
        '
        'stbStatus
        '
        Me.stbStatus.AllowItemReorder = True
        Me.stbStatus.GripMargin = New System.Windows.Forms.Padding(0)
        Me.stbStatus.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssGeneral, Me.tssAbout})
        Me.stbStatus.Location = New System.Drawing.Point(0, 147)
        Me.stbStatus.Name = "stbStatus"
        Me.stbStatus.Size = New System.Drawing.Size(437, 25)
        Me.stbStatus.SizingGrip = False
        Me.stbStatus.TabIndex = 8
        Me.stbStatus.Text = "WhenThen"
        '
        'tssGeneral
        '
        Me.tssGeneral.Image = My.Resources.Resources.about
        Me.tssGeneral.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tssGeneral.Name = "tssGeneral"
        Me.tssGeneral.Size = New System.Drawing.Size(366, 20)
        Me.tssGeneral.Spring = True
        Me.tssGeneral.Text = "Click a blue link above to start ..."
        Me.tssGeneral.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tssAbout
        '
        Me.tssAbout.AutoSize = False
        Me.tssAbout.BorderStyle = System.Windows.Forms.Border3DStyle.Etched
        Me.tssAbout.Image = My.Resources.Resources.question_and_answer
        Me.tssAbout.IsLink = True
        Me.tssAbout.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.tssAbout.Name = "tssAbout"
        Me.tssAbout.Size = New System.Drawing.Size(56, 20)
        Me.tssAbout.Text = "About"
        Me.tssAbout.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chkEnable)
        Me.GroupBox1.Controls.Add(Me.lnkAction)
        Me.GroupBox1.Controls.Add(Me.labWhen)
        Me.GroupBox1.Controls.Add(Me.labThen)
        Me.GroupBox1.Controls.Add(Me.lnkEvent)
        Me.GroupBox1.Location = New System.Drawing.Point(7, 69)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(423, 71)
        Me.GroupBox1.TabIndex = 9
        Me.GroupBox1.TabStop = False
        '
        'chkEnable
        '
        Me.chkEnable.AutoSize = True
        Me.chkEnable.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkEnable.Location = New System.Drawing.Point(358, 49)
        Me.chkEnable.Name = "chkEnable"
        Me.chkEnable.Size = New System.Drawing.Size(58, 17)
        Me.chkEnable.TabIndex = 4
        Me.chkEnable.Text = "Enable"
        Me.chkEnable.UseVisualStyleBackColor = True
        '
        'NotifyIcon
        '
        Me.NotifyIcon.ContextMenuStrip = Me.ctxSystray
        Me.NotifyIcon.Icon = CType(resources.GetObject("NotifyIcon.Icon"), System.Drawing.Icon)
        Me.NotifyIcon.Text = "When Then"
        Me.NotifyIcon.Visible = True
        '
        'ctxSystray
        '
        Me.ctxSystray.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ctxSystray_ToggleWindow, Me.ctxSystray_Seperator, Me.ctxSystray_About, Me.ctxSystray_ExitApplication})
        Me.ctxSystray.Name = "ctxSystray"
        Me.ctxSystray.Size = New System.Drawing.Size(157, 76)
        '
        'ctxSystray_ToggleWindow
        '
        Me.ctxSystray_ToggleWindow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctxSystray_ToggleWindow.Image = My.Resources.Resources.window
        Me.ctxSystray_ToggleWindow.Name = "ctxSystray_ToggleWindow"
        Me.ctxSystray_ToggleWindow.Size = New System.Drawing.Size(156, 22)
        Me.ctxSystray_ToggleWindow.Text = "Hide Window"
        '
        'ctxSystray_Seperator
        '
        Me.ctxSystray_Seperator.Name = "ctxSystray_Seperator"
        Me.ctxSystray_Seperator.Size = New System.Drawing.Size(153, 6)
        '
        'ctxSystray_About
        '
        Me.ctxSystray_About.Image = My.Resources.Resources.question_and_answer
        Me.ctxSystray_About.Name = "ctxSystray_About"
        Me.ctxSystray_About.Size = New System.Drawing.Size(156, 22)
        Me.ctxSystray_About.Text = "About"
        '
        'ctxSystray_ExitApplication
        '
        Me.ctxSystray_ExitApplication.Name = "ctxSystray_ExitApplication"
        Me.ctxSystray_ExitApplication.Size = New System.Drawing.Size(156, 22)
        Me.ctxSystray_ExitApplication.Text = "Exit Application"
        '
        'picLogo
        '
        Me.picLogo.BackColor = System.Drawing.Color.Transparent
        Me.picLogo.Image = My.Resources.Resources.clock_run
        Me.picLogo.Location = New System.Drawing.Point(15, 10)
        Me.picLogo.Name = "picLogo"
        Me.picLogo.Size = New System.Drawing.Size(48, 48)
        Me.picLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picLogo.TabIndex = 5
        Me.picLogo.TabStop = False
        '
        'tmrTimedShutdown
        '
        Me.tmrTimedShutdown.Interval = 10800000
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(437, 172)
        Me.Controls.Add(Me.stbStatus)
        Me.Controls.Add(Me.labBody)
        Me.Controls.Add(Me.labTitle)
        Me.Controls.Add(Me.picLogo)
        Me.Controls.Add(Me.graTop)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "When Then"
        Me.stbStatus.ResumeLayout(False)
        Me.stbStatus.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ctxSystray.ResumeLayout(False)
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents labWhen As System.Windows.Forms.Label
    Friend WithEvents labThen As System.Windows.Forms.Label
    Friend WithEvents lnkEvent As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkAction As System.Windows.Forms.LinkLabel
    Friend WithEvents graTop As VellaZa.Controls.GradientPanel
    Friend WithEvents picLogo As System.Windows.Forms.PictureBox
    Friend WithEvents labTitle As System.Windows.Forms.Label
    Friend WithEvents labBody As System.Windows.Forms.Label
    Friend WithEvents stbStatus As System.Windows.Forms.StatusStrip
    Friend WithEvents tssGeneral As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tssAbout As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chkEnable As System.Windows.Forms.CheckBox
    Friend WithEvents NotifyIcon As System.Windows.Forms.NotifyIcon
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents ctxSystray As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ctxSystray_ToggleWindow As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ctxSystray_Seperator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ctxSystray_ExitApplication As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tmrTimedShutdown As System.Windows.Forms.Timer
    Friend WithEvents ctxSystray_About As System.Windows.Forms.ToolStripMenuItem
End Class
End Namespace
