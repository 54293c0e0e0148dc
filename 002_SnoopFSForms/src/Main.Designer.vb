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
        Me.labType = New System.Windows.Forms.Label
        Me.labItem = New System.Windows.Forms.Label
        Me.lvwHistory = New System.Windows.Forms.ListView
        Me.colType = New System.Windows.Forms.ColumnHeader
        Me.colFilename = New System.Windows.Forms.ColumnHeader
        Me.ctxHistory = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ctxHistory_LaunchItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ctxDrives = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.labSizerBottom = New System.Windows.Forms.Label
        Me.labSizerRight = New System.Windows.Forms.Label
        Me.graLeft = New VellaZa.Controls.GradientPanel
        Me.graBkg = New VellaZa.Controls.GradientPanel
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdPauseResume = New System.Windows.Forms.Button
        Me.cmdQuickFilters = New System.Windows.Forms.Button
        Me.cmdQuit = New System.Windows.Forms.Button
        Me.cmdAbout = New System.Windows.Forms.Button
        Me.cmdSettings = New System.Windows.Forms.Button
        Me.cmdHistory = New System.Windows.Forms.Button
        Me.cmdDrives = New System.Windows.Forms.Button
        Me.NotifyIcon = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ctxSystray = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ctxSystray_ToggleWindow = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.ctxSystray_Exit = New System.Windows.Forms.ToolStripMenuItem
        Me.ctxQuickFilters = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ctxQuickFilters_QuickFilters = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ctxQuickFilters_Compressed = New System.Windows.Forms.ToolStripMenuItem
        Me.ctxQuickFilters_Encrypted = New System.Windows.Forms.ToolStripMenuItem
        Me.ctxQuickFilters_Hidden = New System.Windows.Forms.ToolStripMenuItem
        Me.ctxQuickFilters_System = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.ctxQuickFilters_Common = New System.Windows.Forms.ToolStripMenuItem
        Me.ctxHistory.SuspendLayout()
        Me.ctxSystray.SuspendLayout()
        Me.ctxQuickFilters.SuspendLayout()
        Me.SuspendLayout()
        '
        'labType
        '
        Me.labType.Cursor = System.Windows.Forms.Cursors.SizeAll
        Me.labType.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labType.Location = New System.Drawing.Point(21, 5)
        Me.labType.Name = "labType"
        Me.labType.Size = New System.Drawing.Size(64, 13)
        Me.labType.TabIndex = 1
        Me.labType.Text = "Waiting"
        Me.labType.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'labItem
        '
        Me.labItem.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.labItem.BackColor = System.Drawing.Color.Transparent
        Me.labItem.Cursor = System.Windows.Forms.Cursors.SizeAll
        Me.labItem.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labItem.Location = New System.Drawing.Point(84, 5)
        Me.labItem.Name = "labItem"
        Me.labItem.Size = New System.Drawing.Size(1081, 13)
        Me.labItem.TabIndex = 3
        Me.labItem.Text = "..."
        '
        'lvwHistory
        '
        Me.lvwHistory.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvwHistory.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colType, Me.colFilename})
        Me.lvwHistory.ContextMenuStrip = Me.ctxHistory
        Me.lvwHistory.FullRowSelect = True
        Me.lvwHistory.GridLines = True
        Me.lvwHistory.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvwHistory.Location = New System.Drawing.Point(22, 23)
        Me.lvwHistory.MultiSelect = False
        Me.lvwHistory.Name = "lvwHistory"
        Me.lvwHistory.ShowItemToolTips = True
        Me.lvwHistory.Size = New System.Drawing.Size(478, 262)
        Me.lvwHistory.TabIndex = 5
        Me.lvwHistory.UseCompatibleStateImageBehavior = False
        Me.lvwHistory.View = System.Windows.Forms.View.Details
        '
        'colType
        '
        Me.colType.Text = "Type"
        Me.colType.Width = 58
        '
        'colFilename
        '
        Me.colFilename.Text = "Filename"
        Me.colFilename.Width = 416
        '
        'ctxHistory
        '
        Me.ctxHistory.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ctxHistory_LaunchItem})
        Me.ctxHistory.Name = "ctxHistory"
        Me.ctxHistory.Size = New System.Drawing.Size(160, 26)
        '
        'ctxHistory_LaunchItem
        '
        Me.ctxHistory_LaunchItem.Name = "ctxHistory_LaunchItem"
        Me.ctxHistory_LaunchItem.Size = New System.Drawing.Size(159, 22)
        Me.ctxHistory_LaunchItem.Text = "Launch Item ..."
        '
        'ctxDrives
        '
        Me.ctxDrives.Name = "ctxDrives"
        Me.ctxDrives.Size = New System.Drawing.Size(61, 4)
        '
        'labSizerBottom
        '
        Me.labSizerBottom.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.labSizerBottom.Cursor = System.Windows.Forms.Cursors.SizeNS
        Me.labSizerBottom.Location = New System.Drawing.Point(-2, 281)
        Me.labSizerBottom.Name = "labSizerBottom"
        Me.labSizerBottom.Size = New System.Drawing.Size(507, 10)
        Me.labSizerBottom.TabIndex = 13
        Me.labSizerBottom.Visible = False
        '
        'labSizerRight
        '
        Me.labSizerRight.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.labSizerRight.Cursor = System.Windows.Forms.Cursors.SizeWE
        Me.labSizerRight.Location = New System.Drawing.Point(500, 0)
        Me.labSizerRight.Name = "labSizerRight"
        Me.labSizerRight.Size = New System.Drawing.Size(4, 290)
        Me.labSizerRight.TabIndex = 14
        '
        'graLeft
        '
        Me.graLeft.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.graLeft.BorderColor = System.Drawing.Color.Black
        Me.graLeft.BorderHighlight = System.Drawing.SystemColors.ControlDark
        Me.graLeft.BorderLowlight = System.Drawing.SystemColors.ControlLightLight
        Me.graLeft.Cursor = System.Windows.Forms.Cursors.Default
        Me.graLeft.DisplayBottomBorder = False
        Me.graLeft.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.graLeft.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.graLeft.HAlignment = System.Drawing.StringAlignment.Center
        Me.graLeft.Image = Nothing
        Me.graLeft.ImageOffsetX = 14
        Me.graLeft.ImageOffsetY = 11
        Me.graLeft.LeftColor = System.Drawing.SystemColors.Control
        Me.graLeft.Location = New System.Drawing.Point(0, 1)
        Me.graLeft.Name = "graLeft"
        Me.graLeft.RightColor = System.Drawing.SystemColors.ControlLightLight
        Me.graLeft.Size = New System.Drawing.Size(22, 284)
        Me.graLeft.TabIndex = 10
        Me.graLeft.Text3D = False
        Me.graLeft.TextColor = System.Drawing.Color.Black
        Me.graLeft.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAliasGridFit
        Me.graLeft.TextString = ""
        Me.graLeft.VAlignment = System.Drawing.StringAlignment.Center
        '
        'graBkg
        '
        Me.graBkg.BackColor = System.Drawing.Color.Transparent
        Me.graBkg.BorderColor = System.Drawing.Color.Black
        Me.graBkg.BorderHighlight = System.Drawing.SystemColors.ControlDark
        Me.graBkg.BorderLowlight = System.Drawing.SystemColors.ControlLightLight
        Me.graBkg.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.graBkg.Cursor = System.Windows.Forms.Cursors.SizeAll
        Me.graBkg.DisplayBottomBorder = False
        Me.graBkg.Dock = System.Windows.Forms.DockStyle.Fill
        Me.graBkg.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.graBkg.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.graBkg.HAlignment = System.Drawing.StringAlignment.Center
        Me.graBkg.Image = Nothing
        Me.graBkg.ImageOffsetX = 14
        Me.graBkg.ImageOffsetY = 11
        Me.graBkg.LeftColor = System.Drawing.SystemColors.Control
        Me.graBkg.Location = New System.Drawing.Point(0, 0)
        Me.graBkg.Name = "graBkg"
        Me.graBkg.RightColor = System.Drawing.SystemColors.ControlLightLight
        Me.graBkg.Size = New System.Drawing.Size(502, 285)
        Me.graBkg.TabIndex = 0
        Me.graBkg.Text3D = False
        Me.graBkg.TextColor = System.Drawing.Color.Black
        Me.graBkg.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAliasGridFit
        Me.graBkg.TextString = ""
        Me.graBkg.VAlignment = System.Drawing.StringAlignment.Center
        '
        'cmdPauseResume
        '
        Me.cmdPauseResume.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPauseResume.Image = Global.SnoopFS.Forms.My.Resources.Resources.media_play
        Me.cmdPauseResume.Location = New System.Drawing.Point(478, 0)
        Me.cmdPauseResume.Name = "cmdPauseResume"
        Me.cmdPauseResume.Size = New System.Drawing.Size(23, 23)
        Me.cmdPauseResume.TabIndex = 11
        Me.ToolTip.SetToolTip(Me.cmdPauseResume, "Pause / Resume capturing of file system access")
        Me.cmdPauseResume.UseVisualStyleBackColor = True
        '
        'cmdQuickFilters
        '
        Me.cmdQuickFilters.Image = Global.SnoopFS.Forms.My.Resources.Resources.checks
        Me.cmdQuickFilters.Location = New System.Drawing.Point(-1, 44)
        Me.cmdQuickFilters.Name = "cmdQuickFilters"
        Me.cmdQuickFilters.Size = New System.Drawing.Size(23, 23)
        Me.cmdQuickFilters.TabIndex = 17
        Me.ToolTip.SetToolTip(Me.cmdQuickFilters, "Quick Filters")
        Me.cmdQuickFilters.UseVisualStyleBackColor = True
        '
        'cmdQuit
        '
        Me.cmdQuit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdQuit.Image = Global.SnoopFS.Forms.My.Resources.Resources.delete2
        Me.cmdQuit.Location = New System.Drawing.Point(-1, 262)
        Me.cmdQuit.Name = "cmdQuit"
        Me.cmdQuit.Size = New System.Drawing.Size(23, 23)
        Me.cmdQuit.TabIndex = 8
        Me.ToolTip.SetToolTip(Me.cmdQuit, "Exit the application")
        Me.cmdQuit.UseVisualStyleBackColor = True
        '
        'cmdAbout
        '
        Me.cmdAbout.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdAbout.Image = Global.SnoopFS.Forms.My.Resources.Resources.about
        Me.cmdAbout.Location = New System.Drawing.Point(-1, 240)
        Me.cmdAbout.Name = "cmdAbout"
        Me.cmdAbout.Size = New System.Drawing.Size(23, 23)
        Me.cmdAbout.TabIndex = 9
        Me.ToolTip.SetToolTip(Me.cmdAbout, "Display application information ...")
        Me.cmdAbout.UseVisualStyleBackColor = True
        '
        'cmdSettings
        '
        Me.cmdSettings.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdSettings.Image = Global.SnoopFS.Forms.My.Resources.Resources.gear
        Me.cmdSettings.Location = New System.Drawing.Point(-1, 218)
        Me.cmdSettings.Name = "cmdSettings"
        Me.cmdSettings.Size = New System.Drawing.Size(23, 23)
        Me.cmdSettings.TabIndex = 16
        Me.ToolTip.SetToolTip(Me.cmdSettings, "Display application settings ...")
        Me.cmdSettings.UseVisualStyleBackColor = True
        '
        'cmdHistory
        '
        Me.cmdHistory.Image = Global.SnoopFS.Forms.My.Resources.Resources.arrow_up_green
        Me.cmdHistory.Location = New System.Drawing.Point(-1, -1)
        Me.cmdHistory.Name = "cmdHistory"
        Me.cmdHistory.Size = New System.Drawing.Size(23, 23)
        Me.cmdHistory.TabIndex = 4
        Me.ToolTip.SetToolTip(Me.cmdHistory, "Show / Hide the full interface ...")
        Me.cmdHistory.UseVisualStyleBackColor = True
        '
        'cmdDrives
        '
        Me.cmdDrives.Image = Global.SnoopFS.Forms.My.Resources.Resources.harddisk
        Me.cmdDrives.Location = New System.Drawing.Point(-1, 22)
        Me.cmdDrives.Name = "cmdDrives"
        Me.cmdDrives.Size = New System.Drawing.Size(23, 23)
        Me.cmdDrives.TabIndex = 12
        Me.ToolTip.SetToolTip(Me.cmdDrives, "Monitor drives")
        Me.cmdDrives.UseVisualStyleBackColor = True
        '
        'NotifyIcon
        '
        Me.NotifyIcon.ContextMenuStrip = Me.ctxSystray
        Me.NotifyIcon.Icon = CType(resources.GetObject("NotifyIcon.Icon"), System.Drawing.Icon)
        Me.NotifyIcon.Text = "SnoopFS"
        Me.NotifyIcon.Visible = True
        '
        'ctxSystray
        '
        Me.ctxSystray.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ctxSystray_ToggleWindow, Me.ToolStripSeparator3, Me.ctxSystray_Exit})
        Me.ctxSystray.Name = "ctxSystray"
        Me.ctxSystray.Size = New System.Drawing.Size(158, 54)
        '
        'ctxSystray_ToggleWindow
        '
        Me.ctxSystray_ToggleWindow.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctxSystray_ToggleWindow.Image = Global.SnoopFS.Forms.My.Resources.Resources.window
        Me.ctxSystray_ToggleWindow.Name = "ctxSystray_ToggleWindow"
        Me.ctxSystray_ToggleWindow.Size = New System.Drawing.Size(157, 22)
        Me.ctxSystray_ToggleWindow.Text = "Hide Window"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(154, 6)
        '
        'ctxSystray_Exit
        '
        Me.ctxSystray_Exit.Name = "ctxSystray_Exit"
        Me.ctxSystray_Exit.Size = New System.Drawing.Size(157, 22)
        Me.ctxSystray_Exit.Text = "Exit"
        '
        'ctxQuickFilters
        '
        Me.ctxQuickFilters.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ctxQuickFilters_QuickFilters, Me.ToolStripSeparator1, Me.ctxQuickFilters_Compressed, Me.ctxQuickFilters_Encrypted, Me.ctxQuickFilters_Hidden, Me.ctxQuickFilters_System, Me.ToolStripSeparator2, Me.ctxQuickFilters_Common})
        Me.ctxQuickFilters.Name = "ctxQuickFilters"
        Me.ctxQuickFilters.Size = New System.Drawing.Size(169, 148)
        '
        'ctxQuickFilters_QuickFilters
        '
        Me.ctxQuickFilters_QuickFilters.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctxQuickFilters_QuickFilters.Image = Global.SnoopFS.Forms.My.Resources.Resources.question_and_answer
        Me.ctxQuickFilters_QuickFilters.Name = "ctxQuickFilters_QuickFilters"
        Me.ctxQuickFilters_QuickFilters.Size = New System.Drawing.Size(168, 22)
        Me.ctxQuickFilters_QuickFilters.Text = "Quick Filters"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(165, 6)
        '
        'ctxQuickFilters_Compressed
        '
        Me.ctxQuickFilters_Compressed.Checked = True
        Me.ctxQuickFilters_Compressed.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctxQuickFilters_Compressed.ForeColor = System.Drawing.Color.Purple
        Me.ctxQuickFilters_Compressed.Name = "ctxQuickFilters_Compressed"
        Me.ctxQuickFilters_Compressed.Size = New System.Drawing.Size(168, 22)
        Me.ctxQuickFilters_Compressed.Text = "Compressed Files"
        '
        'ctxQuickFilters_Encrypted
        '
        Me.ctxQuickFilters_Encrypted.Checked = True
        Me.ctxQuickFilters_Encrypted.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctxQuickFilters_Encrypted.ForeColor = System.Drawing.Color.Green
        Me.ctxQuickFilters_Encrypted.Name = "ctxQuickFilters_Encrypted"
        Me.ctxQuickFilters_Encrypted.Size = New System.Drawing.Size(168, 22)
        Me.ctxQuickFilters_Encrypted.Text = "Encrypted Files"
        '
        'ctxQuickFilters_Hidden
        '
        Me.ctxQuickFilters_Hidden.Checked = True
        Me.ctxQuickFilters_Hidden.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctxQuickFilters_Hidden.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.ctxQuickFilters_Hidden.Name = "ctxQuickFilters_Hidden"
        Me.ctxQuickFilters_Hidden.Size = New System.Drawing.Size(168, 22)
        Me.ctxQuickFilters_Hidden.Text = "Hidden Files"
        '
        'ctxQuickFilters_System
        '
        Me.ctxQuickFilters_System.Checked = True
        Me.ctxQuickFilters_System.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ctxQuickFilters_System.ForeColor = System.Drawing.Color.Red
        Me.ctxQuickFilters_System.Name = "ctxQuickFilters_System"
        Me.ctxQuickFilters_System.Size = New System.Drawing.Size(168, 22)
        Me.ctxQuickFilters_System.Text = "System Files"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(165, 6)
        '
        'ctxQuickFilters_Common
        '
        Me.ctxQuickFilters_Common.Name = "ctxQuickFilters_Common"
        Me.ctxQuickFilters_Common.Size = New System.Drawing.Size(168, 22)
        Me.ctxQuickFilters_Common.Text = "Common"
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(502, 285)
        Me.Controls.Add(Me.cmdPauseResume)
        Me.Controls.Add(Me.cmdQuickFilters)
        Me.Controls.Add(Me.cmdQuit)
        Me.Controls.Add(Me.cmdAbout)
        Me.Controls.Add(Me.cmdSettings)
        Me.Controls.Add(Me.lvwHistory)
        Me.Controls.Add(Me.cmdHistory)
        Me.Controls.Add(Me.labSizerRight)
        Me.Controls.Add(Me.labSizerBottom)
        Me.Controls.Add(Me.cmdDrives)
        Me.Controls.Add(Me.labItem)
        Me.Controls.Add(Me.labType)
        Me.Controls.Add(Me.graLeft)
        Me.Controls.Add(Me.graBkg)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(10, 10)
        Me.Name = "Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SnoopFS"
        Me.ctxHistory.ResumeLayout(False)
        Me.ctxSystray.ResumeLayout(False)
        Me.ctxQuickFilters.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents labType As System.Windows.Forms.Label
    Friend WithEvents labItem As System.Windows.Forms.Label
    Friend WithEvents graBkg As VellaZa.Controls.GradientPanel
    Friend WithEvents cmdHistory As System.Windows.Forms.Button
    Friend WithEvents lvwHistory As System.Windows.Forms.ListView
    Friend WithEvents colType As System.Windows.Forms.ColumnHeader
    Friend WithEvents colFilename As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmdQuit As System.Windows.Forms.Button
    Friend WithEvents cmdAbout As System.Windows.Forms.Button
    Friend WithEvents graLeft As VellaZa.Controls.GradientPanel
    Friend WithEvents cmdPauseResume As System.Windows.Forms.Button
    Friend WithEvents cmdDrives As System.Windows.Forms.Button
    Friend WithEvents ctxDrives As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents labSizerBottom As System.Windows.Forms.Label
    Friend WithEvents labSizerRight As System.Windows.Forms.Label
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents NotifyIcon As System.Windows.Forms.NotifyIcon
    Friend WithEvents ctxHistory As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ctxHistory_LaunchItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdSettings As System.Windows.Forms.Button
    Friend WithEvents cmdQuickFilters As System.Windows.Forms.Button
    Friend WithEvents ctxQuickFilters As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ctxQuickFilters_System As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ctxQuickFilters_Hidden As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ctxQuickFilters_Common As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ctxQuickFilters_QuickFilters As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ctxQuickFilters_Compressed As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ctxQuickFilters_Encrypted As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ctxSystray As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ctxSystray_ToggleWindow As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ctxSystray_Exit As System.Windows.Forms.ToolStripMenuItem

End Class
