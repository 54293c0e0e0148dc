<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.cmdManualUpdate = New System.Windows.Forms.Button
        Me.stbStatus = New System.Windows.Forms.StatusStrip
        Me.tssGeneral = New System.Windows.Forms.ToolStripStatusLabel
        Me.tssHTTP = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdAbout = New System.Windows.Forms.Button
        Me.cmdSettings = New System.Windows.Forms.Button
        Me.lnkFilterHightlighting = New System.Windows.Forms.LinkLabel
        Me.labHRouterUptime = New System.Windows.Forms.Label
        Me.labRouterUptime = New System.Windows.Forms.Label
        Me.lnkRouterReboot = New System.Windows.Forms.LinkLabel
        Me.lvwLog = New System.Windows.Forms.ListView
        Me.colLog_Protocol = New System.Windows.Forms.ColumnHeader
        Me.colLog_LocalHost = New System.Windows.Forms.ColumnHeader("16_ArrowDownGreyscale.png")
        Me.colLog_RemoteHost = New System.Windows.Forms.ColumnHeader("16_ArrowUpGreyscale.png")
        Me.colLog_Port = New System.Windows.Forms.ColumnHeader("16_GlobeConnection.png")
        Me.colLog_Age = New System.Windows.Forms.ColumnHeader("16_PaperClock.png")
        Me.ctxLog = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CtxLog_DNSLookUp = New System.Windows.Forms.ToolStripMenuItem
        Me.DNSToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ctxLog_DNSTools_TraceRoute = New System.Windows.Forms.ToolStripMenuItem
        Me.ctxLog_DNSTools_ReverseDNS = New System.Windows.Forms.ToolStripMenuItem
        Me.ctxLog_DNSTools_IPLocation = New System.Windows.Forms.ToolStripMenuItem
        Me.ctxLog_DNSTools_IPWhoIs = New System.Windows.Forms.ToolStripMenuItem
        Me.ctxLog_DNSTools_IPInformation = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ctxLog_SaveToFile = New System.Windows.Forms.ToolStripMenuItem
        Me.imlImages = New System.Windows.Forms.ImageList(Me.components)
        Me.tmrUpdateStatus = New System.Windows.Forms.Timer(Me.components)
        Me.tmrNetwork = New System.Windows.Forms.Timer(Me.components)
        Me.tmrProcessNatList = New System.Windows.Forms.Timer(Me.components)
        Me.icnNotify = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ctxSystemTray = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ctxSystemMenu_ShowHide = New System.Windows.Forms.ToolStripMenuItem
        Me.ctxSystemMenu_Seperator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ctxSystemMenu_Exit = New System.Windows.Forms.ToolStripMenuItem
        Me.tmrStartMinimised = New System.Windows.Forms.Timer(Me.components)
        Me.dlgSave = New System.Windows.Forms.SaveFileDialog
        Me.Seperator1 = New VellaZa.Controls.Seperator
        Me.stbStatus.SuspendLayout()
        Me.ctxLog.SuspendLayout()
        Me.ctxSystemTray.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdManualUpdate
        '
        Me.cmdManualUpdate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdManualUpdate.Location = New System.Drawing.Point(11, 348)
        Me.cmdManualUpdate.Name = "cmdManualUpdate"
        Me.cmdManualUpdate.Size = New System.Drawing.Size(102, 24)
        Me.cmdManualUpdate.TabIndex = 0
        Me.cmdManualUpdate.Text = "Manual Update"
        Me.ToolTip.SetToolTip(Me.cmdManualUpdate, "Manually refresh the connection information from your router")
        Me.cmdManualUpdate.UseVisualStyleBackColor = True
        '
        'stbStatus
        '
        Me.stbStatus.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssGeneral, Me.tssHTTP})
        Me.stbStatus.Location = New System.Drawing.Point(0, 380)
        Me.stbStatus.Name = "stbStatus"
        Me.stbStatus.Size = New System.Drawing.Size(518, 22)
        Me.stbStatus.TabIndex = 1
        Me.stbStatus.Text = "..."
        '
        'tssGeneral
        '
        Me.tssGeneral.Image = My.Resources.Resources._16_Information
        Me.tssGeneral.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tssGeneral.Name = "tssGeneral"
        Me.tssGeneral.Size = New System.Drawing.Size(388, 17)
        Me.tssGeneral.Spring = True
        Me.tssGeneral.Text = "Welcome to Router Monitor ..."
        Me.tssGeneral.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tssHTTP
        '
        Me.tssHTTP.AutoSize = False
        Me.tssHTTP.Image = My.Resources.Resources._16_GlobeConnection
        Me.tssHTTP.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tssHTTP.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tssHTTP.Name = "tssHTTP"
        Me.tssHTTP.Overflow = System.Windows.Forms.ToolStripItemOverflow.Never
        Me.tssHTTP.Padding = New System.Windows.Forms.Padding(60, 0, 0, 0)
        Me.tssHTTP.Size = New System.Drawing.Size(115, 17)
        Me.tssHTTP.Text = "Idle"
        Me.tssHTTP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tssHTTP.ToolTipText = "Status of Router Monitor in regards to your router .."
        '
        'cmdAbout
        '
        Me.cmdAbout.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdAbout.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdAbout.Location = New System.Drawing.Point(432, 348)
        Me.cmdAbout.Name = "cmdAbout"
        Me.cmdAbout.Size = New System.Drawing.Size(75, 24)
        Me.cmdAbout.TabIndex = 4
        Me.cmdAbout.Text = "About"
        Me.ToolTip.SetToolTip(Me.cmdAbout, "Display application information ..")
        Me.cmdAbout.UseVisualStyleBackColor = True
        '
        'cmdSettings
        '
        Me.cmdSettings.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSettings.Location = New System.Drawing.Point(355, 348)
        Me.cmdSettings.Name = "cmdSettings"
        Me.cmdSettings.Size = New System.Drawing.Size(75, 24)
        Me.cmdSettings.TabIndex = 5
        Me.cmdSettings.Text = "Settings"
        Me.ToolTip.SetToolTip(Me.cmdSettings, "Display application settings ...")
        Me.cmdSettings.UseVisualStyleBackColor = True
        '
        'lnkFilterHightlighting
        '
        Me.lnkFilterHightlighting.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lnkFilterHightlighting.AutoSize = True
        Me.lnkFilterHightlighting.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.lnkFilterHightlighting.Location = New System.Drawing.Point(422, 8)
        Me.lnkFilterHightlighting.Name = "lnkFilterHightlighting"
        Me.lnkFilterHightlighting.Size = New System.Drawing.Size(89, 13)
        Me.lnkFilterHightlighting.TabIndex = 9
        Me.lnkFilterHightlighting.TabStop = True
        Me.lnkFilterHightlighting.Text = "Filter Highlighting"
        Me.ToolTip.SetToolTip(Me.lnkFilterHightlighting, "Display the filter highlighting window ...")
        '
        'labHRouterUptime
        '
        Me.labHRouterUptime.AutoSize = True
        Me.labHRouterUptime.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labHRouterUptime.Location = New System.Drawing.Point(9, 8)
        Me.labHRouterUptime.Name = "labHRouterUptime"
        Me.labHRouterUptime.Size = New System.Drawing.Size(93, 13)
        Me.labHRouterUptime.TabIndex = 7
        Me.labHRouterUptime.Text = "Router Uptime:"
        Me.ToolTip.SetToolTip(Me.labHRouterUptime, "This is how long the router has been running for (in hours, minutes, and seconds)" & _
                " ...")
        '
        'labRouterUptime
        '
        Me.labRouterUptime.AutoSize = True
        Me.labRouterUptime.Location = New System.Drawing.Point(103, 8)
        Me.labRouterUptime.Name = "labRouterUptime"
        Me.labRouterUptime.Size = New System.Drawing.Size(51, 13)
        Me.labRouterUptime.TabIndex = 8
        Me.labRouterUptime.Text = "00:00:00"
        Me.ToolTip.SetToolTip(Me.labRouterUptime, "This is how long the router has been running for (in hours, minutes, and seconds)" & _
                " ...")
        '
        'lnkRouterReboot
        '
        Me.lnkRouterReboot.AutoSize = True
        Me.lnkRouterReboot.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.lnkRouterReboot.Location = New System.Drawing.Point(164, 8)
        Me.lnkRouterReboot.Name = "lnkRouterReboot"
        Me.lnkRouterReboot.Size = New System.Drawing.Size(42, 13)
        Me.lnkRouterReboot.TabIndex = 11
        Me.lnkRouterReboot.TabStop = True
        Me.lnkRouterReboot.Text = "Reboot"
        Me.ToolTip.SetToolTip(Me.lnkRouterReboot, "Reboot the router")
        '
        'lvwLog
        '
        Me.lvwLog.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvwLog.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colLog_Protocol, Me.colLog_LocalHost, Me.colLog_RemoteHost, Me.colLog_Port, Me.colLog_Age})
        Me.lvwLog.ContextMenuStrip = Me.ctxLog
        Me.lvwLog.FullRowSelect = True
        Me.lvwLog.GridLines = True
        Me.lvwLog.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvwLog.HideSelection = False
        Me.lvwLog.Location = New System.Drawing.Point(12, 28)
        Me.lvwLog.MultiSelect = False
        Me.lvwLog.Name = "lvwLog"
        Me.lvwLog.Size = New System.Drawing.Size(494, 313)
        Me.lvwLog.SmallImageList = Me.imlImages
        Me.lvwLog.TabIndex = 2
        Me.lvwLog.UseCompatibleStateImageBehavior = False
        Me.lvwLog.View = System.Windows.Forms.View.Details
        '
        'colLog_Protocol
        '
        Me.colLog_Protocol.Text = "Protocol"
        Me.colLog_Protocol.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'colLog_LocalHost
        '
        Me.colLog_LocalHost.Text = "LocalHost"
        Me.colLog_LocalHost.Width = 110
        '
        'colLog_RemoteHost
        '
        Me.colLog_RemoteHost.Text = "RemoteHost"
        Me.colLog_RemoteHost.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.colLog_RemoteHost.Width = 110
        '
        'colLog_Port
        '
        Me.colLog_Port.Text = "Port"
        Me.colLog_Port.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.colLog_Port.Width = 130
        '
        'colLog_Age
        '
        Me.colLog_Age.Text = "Age"
        Me.colLog_Age.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ctxLog
        '
        Me.ctxLog.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CtxLog_DNSLookUp, Me.DNSToolsToolStripMenuItem, Me.ToolStripSeparator1, Me.ctxLog_SaveToFile})
        Me.ctxLog.Name = "ctxLog"
        Me.ctxLog.Size = New System.Drawing.Size(153, 98)
        Me.ctxLog.Text = "Log Context"
        '
        'CtxLog_DNSLookUp
        '
        Me.CtxLog_DNSLookUp.Image = My.Resources.Resources._16_GlobeConnection
        Me.CtxLog_DNSLookUp.Name = "CtxLog_DNSLookUp"
        Me.CtxLog_DNSLookUp.Size = New System.Drawing.Size(152, 22)
        Me.CtxLog_DNSLookUp.Text = "DNS Lookup ..."
        '
        'DNSToolsToolStripMenuItem
        '
        Me.DNSToolsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ctxLog_DNSTools_TraceRoute, Me.ctxLog_DNSTools_ReverseDNS, Me.ctxLog_DNSTools_IPLocation, Me.ctxLog_DNSTools_IPWhoIs, Me.ctxLog_DNSTools_IPInformation})
        Me.DNSToolsToolStripMenuItem.Name = "DNSToolsToolStripMenuItem"
        Me.DNSToolsToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.DNSToolsToolStripMenuItem.Text = "DNS Tools"
        '
        'ctxLog_DNSTools_TraceRoute
        '
        Me.ctxLog_DNSTools_TraceRoute.Image = My.Resources.Resources._16_House
        Me.ctxLog_DNSTools_TraceRoute.Name = "ctxLog_DNSTools_TraceRoute"
        Me.ctxLog_DNSTools_TraceRoute.Size = New System.Drawing.Size(158, 22)
        Me.ctxLog_DNSTools_TraceRoute.Text = "Trace Route ..."
        '
        'ctxLog_DNSTools_ReverseDNS
        '
        Me.ctxLog_DNSTools_ReverseDNS.Name = "ctxLog_DNSTools_ReverseDNS"
        Me.ctxLog_DNSTools_ReverseDNS.Size = New System.Drawing.Size(158, 22)
        Me.ctxLog_DNSTools_ReverseDNS.Text = "Reverse DNS ..."
        '
        'ctxLog_DNSTools_IPLocation
        '
        Me.ctxLog_DNSTools_IPLocation.Image = My.Resources.Resources._16_Globe
        Me.ctxLog_DNSTools_IPLocation.Name = "ctxLog_DNSTools_IPLocation"
        Me.ctxLog_DNSTools_IPLocation.Size = New System.Drawing.Size(158, 22)
        Me.ctxLog_DNSTools_IPLocation.Text = "IP Location ..."
        '
        'ctxLog_DNSTools_IPWhoIs
        '
        Me.ctxLog_DNSTools_IPWhoIs.Name = "ctxLog_DNSTools_IPWhoIs"
        Me.ctxLog_DNSTools_IPWhoIs.Size = New System.Drawing.Size(158, 22)
        Me.ctxLog_DNSTools_IPWhoIs.Text = "IP WhoIs ..."
        '
        'ctxLog_DNSTools_IPInformation
        '
        Me.ctxLog_DNSTools_IPInformation.Image = My.Resources.Resources._16_Information
        Me.ctxLog_DNSTools_IPInformation.Name = "ctxLog_DNSTools_IPInformation"
        Me.ctxLog_DNSTools_IPInformation.Size = New System.Drawing.Size(158, 22)
        Me.ctxLog_DNSTools_IPInformation.Text = "IP Information ..."
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(149, 6)
        '
        'ctxLog_SaveToFile
        '
        Me.ctxLog_SaveToFile.Image = My.Resources.Resources._16_FloppyDisk
        Me.ctxLog_SaveToFile.Name = "ctxLog_SaveToFile"
        Me.ctxLog_SaveToFile.Size = New System.Drawing.Size(152, 22)
        Me.ctxLog_SaveToFile.Text = "Save to File ..."
        '
        'imlImages
        '
        Me.imlImages.ImageStream = CType(resources.GetObject("imlImages.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlImages.TransparentColor = System.Drawing.Color.Transparent
        Me.imlImages.Images.SetKeyName(0, "16_ArrowDownGreyscale.png")
        Me.imlImages.Images.SetKeyName(1, "16_ArrowUpGreyscale.png")
        Me.imlImages.Images.SetKeyName(2, "16_GlobeConnection.png")
        Me.imlImages.Images.SetKeyName(3, "16_PaperClock.png")
        Me.imlImages.Images.SetKeyName(4, "16_NetworkCard.png")
        '
        'tmrUpdateStatus
        '
        Me.tmrUpdateStatus.Interval = 150
        '
        'tmrNetwork
        '
        Me.tmrNetwork.Interval = 5000
        '
        'tmrProcessNatList
        '
        Me.tmrProcessNatList.Interval = 250
        '
        'icnNotify
        '
        Me.icnNotify.ContextMenuStrip = Me.ctxSystemTray
        Me.icnNotify.Icon = CType(resources.GetObject("icnNotify.Icon"), System.Drawing.Icon)
        Me.icnNotify.Text = "Router Monitor"
        Me.icnNotify.Visible = True
        '
        'ctxSystemTray
        '
        Me.ctxSystemTray.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ctxSystemMenu_ShowHide, Me.ctxSystemMenu_Seperator1, Me.ctxSystemMenu_Exit})
        Me.ctxSystemTray.Name = "ctxSystemTray"
        Me.ctxSystemTray.Size = New System.Drawing.Size(147, 54)
        '
        'ctxSystemMenu_ShowHide
        '
        Me.ctxSystemMenu_ShowHide.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ctxSystemMenu_ShowHide.Image = My.Resources.Resources._16_Run
        Me.ctxSystemMenu_ShowHide.Name = "ctxSystemMenu_ShowHide"
        Me.ctxSystemMenu_ShowHide.Size = New System.Drawing.Size(146, 22)
        Me.ctxSystemMenu_ShowHide.Text = "Hide Window"
        '
        'ctxSystemMenu_Seperator1
        '
        Me.ctxSystemMenu_Seperator1.Name = "ctxSystemMenu_Seperator1"
        Me.ctxSystemMenu_Seperator1.Size = New System.Drawing.Size(143, 6)
        '
        'ctxSystemMenu_Exit
        '
        Me.ctxSystemMenu_Exit.Image = My.Resources.Resources._16_PowerOff
        Me.ctxSystemMenu_Exit.Name = "ctxSystemMenu_Exit"
        Me.ctxSystemMenu_Exit.Size = New System.Drawing.Size(146, 22)
        Me.ctxSystemMenu_Exit.Text = "Exit"
        '
        'tmrStartMinimised
        '
        Me.tmrStartMinimised.Interval = 50
        '
        'Seperator1
        '
        Me.Seperator1.Alignment = VellaZa.Controls.Seperator.ENum_Alignment.Right
        Me.Seperator1.BackColor = System.Drawing.SystemColors.Control
        Me.Seperator1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Seperator1.Location = New System.Drawing.Point(157, 8)
        Me.Seperator1.Name = "Seperator1"
        Me.Seperator1.Size = New System.Drawing.Size(10, 14)
        Me.Seperator1.TabIndex = 10
        Me.Seperator1.TextString = Nothing
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(518, 402)
        Me.Controls.Add(Me.lnkRouterReboot)
        Me.Controls.Add(Me.Seperator1)
        Me.Controls.Add(Me.labRouterUptime)
        Me.Controls.Add(Me.labHRouterUptime)
        Me.Controls.Add(Me.lnkFilterHightlighting)
        Me.Controls.Add(Me.cmdSettings)
        Me.Controls.Add(Me.cmdAbout)
        Me.Controls.Add(Me.lvwLog)
        Me.Controls.Add(Me.stbStatus)
        Me.Controls.Add(Me.cmdManualUpdate)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Router Monitor [Mode: DLink]"
        Me.stbStatus.ResumeLayout(False)
        Me.stbStatus.PerformLayout()
        Me.ctxLog.ResumeLayout(False)
        Me.ctxSystemTray.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdManualUpdate As System.Windows.Forms.Button
    Friend WithEvents stbStatus As System.Windows.Forms.StatusStrip
    Friend WithEvents tssGeneral As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tssHTTP As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents lvwLog As System.Windows.Forms.ListView
    Friend WithEvents colLog_Protocol As System.Windows.Forms.ColumnHeader
    Friend WithEvents colLog_LocalHost As System.Windows.Forms.ColumnHeader
    Friend WithEvents colLog_RemoteHost As System.Windows.Forms.ColumnHeader
    Friend WithEvents colLog_Port As System.Windows.Forms.ColumnHeader
    Friend WithEvents ctxLog As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CtxLog_DNSLookUp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tmrUpdateStatus As System.Windows.Forms.Timer
    Friend WithEvents cmdAbout As System.Windows.Forms.Button
    Friend WithEvents cmdSettings As System.Windows.Forms.Button
    Friend WithEvents tmrNetwork As System.Windows.Forms.Timer
    Friend WithEvents tmrProcessNatList As System.Windows.Forms.Timer
    Friend WithEvents icnNotify As System.Windows.Forms.NotifyIcon
    Friend WithEvents ctxSystemTray As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ctxSystemMenu_ShowHide As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ctxSystemMenu_Seperator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ctxSystemMenu_Exit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tmrStartMinimised As System.Windows.Forms.Timer
    Friend WithEvents colLog_Age As System.Windows.Forms.ColumnHeader
    Friend WithEvents imlImages As System.Windows.Forms.ImageList
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ctxLog_SaveToFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents dlgSave As System.Windows.Forms.SaveFileDialog
    Friend WithEvents labHRouterUptime As System.Windows.Forms.Label
    Friend WithEvents labRouterUptime As System.Windows.Forms.Label
    Friend WithEvents lnkFilterHightlighting As System.Windows.Forms.LinkLabel
    Friend WithEvents Seperator1 As VellaZa.Controls.Seperator
    Friend WithEvents lnkRouterReboot As System.Windows.Forms.LinkLabel
    Friend WithEvents DNSToolsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ctxLog_DNSTools_TraceRoute As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ctxLog_DNSTools_ReverseDNS As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ctxLog_DNSTools_IPWhoIs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ctxLog_DNSTools_IPLocation As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ctxLog_DNSTools_IPInformation As System.Windows.Forms.ToolStripMenuItem

End Class
