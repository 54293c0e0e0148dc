Namespace Forms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Action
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Action))
        Me.panWindowsSession = New System.Windows.Forms.Panel
        Me.radWindowsSession_PowerOff = New System.Windows.Forms.RadioButton
        Me.radWindowsSession_Hibernate = New System.Windows.Forms.RadioButton
        Me.radWindowsSession_Suspend = New System.Windows.Forms.RadioButton
        Me.chkWindowsSession_Force = New System.Windows.Forms.CheckBox
        Me.radWindowsSession_Shutdown = New System.Windows.Forms.RadioButton
        Me.radWindowsSession_Restart = New System.Windows.Forms.RadioButton
        Me.radWindowsSession_LogOff = New System.Windows.Forms.RadioButton
        Me.labBody = New System.Windows.Forms.Label
        Me.labTitle = New System.Windows.Forms.Label
        Me.graCategory = New VellaZa.Controls.GradientPanel
        Me.cmdOkay = New System.Windows.Forms.Button
        Me.graTop = New VellaZa.Controls.GradientPanel
        Me.imlImages = New System.Windows.Forms.ImageList(Me.components)
        Me.lvwCategories = New System.Windows.Forms.ListView
        Me.colCategories_Categories = New System.Windows.Forms.ColumnHeader
        Me.tmrLogo = New System.Windows.Forms.Timer(Me.components)
        Me.Seperator1 = New VellaZa.Controls.Seperator
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.panQuickies = New System.Windows.Forms.Panel
        Me.radQuickies_QuitWhenThen = New System.Windows.Forms.RadioButton
        Me.txtQuickies_Message = New System.Windows.Forms.TextBox
        Me.radQuickies_DisplayAMessage = New System.Windows.Forms.RadioButton
        Me.radQuickies_DoNothing = New System.Windows.Forms.RadioButton
        Me.panExternal = New System.Windows.Forms.Panel
        Me.cmdExternal_BrowseForFile = New System.Windows.Forms.Button
        Me.txtExternal_File = New System.Windows.Forms.TextBox
        Me.radExternal_File = New System.Windows.Forms.RadioButton
        Me.picLogo = New System.Windows.Forms.PictureBox
        Me.dlgOpen = New System.Windows.Forms.OpenFileDialog
        Me.panEmail = New System.Windows.Forms.Panel
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.picEmail_TestEmail = New System.Windows.Forms.PictureBox
        Me.txtEmail_Body = New System.Windows.Forms.TextBox
        Me.txtEmail_Subject = New System.Windows.Forms.TextBox
        Me.lnkEmail_TestEmail = New System.Windows.Forms.LinkLabel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.cmdEmail_EditAccounts = New System.Windows.Forms.Button
        Me.cboEmail_UseAccount = New System.Windows.Forms.ComboBox
        Me.panWindowsSession.SuspendLayout()
        Me.panQuickies.SuspendLayout()
        Me.panExternal.SuspendLayout()
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panEmail.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.picEmail_TestEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'panWindowsSession
        '
        Me.panWindowsSession.Controls.Add(Me.radWindowsSession_PowerOff)
        Me.panWindowsSession.Controls.Add(Me.radWindowsSession_Hibernate)
        Me.panWindowsSession.Controls.Add(Me.radWindowsSession_Suspend)
        Me.panWindowsSession.Controls.Add(Me.chkWindowsSession_Force)
        Me.panWindowsSession.Controls.Add(Me.radWindowsSession_Shutdown)
        Me.panWindowsSession.Controls.Add(Me.radWindowsSession_Restart)
        Me.panWindowsSession.Controls.Add(Me.radWindowsSession_LogOff)
        Me.panWindowsSession.Location = New System.Drawing.Point(154, 93)
        Me.panWindowsSession.Name = "panWindowsSession"
        Me.panWindowsSession.Size = New System.Drawing.Size(412, 253)
        Me.panWindowsSession.TabIndex = 24
        '
        'radWindowsSession_PowerOff
        '
        Me.radWindowsSession_PowerOff.AutoSize = True
        Me.radWindowsSession_PowerOff.Location = New System.Drawing.Point(26, 60)
        Me.radWindowsSession_PowerOff.Name = "radWindowsSession_PowerOff"
        Me.radWindowsSession_PowerOff.Size = New System.Drawing.Size(74, 17)
        Me.radWindowsSession_PowerOff.TabIndex = 6
        Me.radWindowsSession_PowerOff.Text = "Power Off"
        Me.radWindowsSession_PowerOff.UseVisualStyleBackColor = True
        '
        'radWindowsSession_Hibernate
        '
        Me.radWindowsSession_Hibernate.AutoSize = True
        Me.radWindowsSession_Hibernate.Location = New System.Drawing.Point(26, 121)
        Me.radWindowsSession_Hibernate.Name = "radWindowsSession_Hibernate"
        Me.radWindowsSession_Hibernate.Size = New System.Drawing.Size(72, 17)
        Me.radWindowsSession_Hibernate.TabIndex = 5
        Me.radWindowsSession_Hibernate.Text = "Hibernate"
        Me.radWindowsSession_Hibernate.UseVisualStyleBackColor = True
        '
        'radWindowsSession_Suspend
        '
        Me.radWindowsSession_Suspend.AutoSize = True
        Me.radWindowsSession_Suspend.Location = New System.Drawing.Point(26, 101)
        Me.radWindowsSession_Suspend.Name = "radWindowsSession_Suspend"
        Me.radWindowsSession_Suspend.Size = New System.Drawing.Size(66, 17)
        Me.radWindowsSession_Suspend.TabIndex = 4
        Me.radWindowsSession_Suspend.Text = "Suspend"
        Me.radWindowsSession_Suspend.UseVisualStyleBackColor = True
        '
        'chkWindowsSession_Force
        '
        Me.chkWindowsSession_Force.AutoSize = True
        Me.chkWindowsSession_Force.Location = New System.Drawing.Point(26, 157)
        Me.chkWindowsSession_Force.Name = "chkWindowsSession_Force"
        Me.chkWindowsSession_Force.Size = New System.Drawing.Size(53, 17)
        Me.chkWindowsSession_Force.TabIndex = 3
        Me.chkWindowsSession_Force.Text = "Force"
        Me.chkWindowsSession_Force.UseVisualStyleBackColor = True
        '
        'radWindowsSession_Shutdown
        '
        Me.radWindowsSession_Shutdown.AutoSize = True
        Me.radWindowsSession_Shutdown.Location = New System.Drawing.Point(26, 81)
        Me.radWindowsSession_Shutdown.Name = "radWindowsSession_Shutdown"
        Me.radWindowsSession_Shutdown.Size = New System.Drawing.Size(73, 17)
        Me.radWindowsSession_Shutdown.TabIndex = 2
        Me.radWindowsSession_Shutdown.Text = "Shutdown"
        Me.radWindowsSession_Shutdown.UseVisualStyleBackColor = True
        '
        'radWindowsSession_Restart
        '
        Me.radWindowsSession_Restart.AutoSize = True
        Me.radWindowsSession_Restart.Location = New System.Drawing.Point(26, 39)
        Me.radWindowsSession_Restart.Name = "radWindowsSession_Restart"
        Me.radWindowsSession_Restart.Size = New System.Drawing.Size(61, 17)
        Me.radWindowsSession_Restart.TabIndex = 1
        Me.radWindowsSession_Restart.Text = "Restart"
        Me.radWindowsSession_Restart.UseVisualStyleBackColor = True
        '
        'radWindowsSession_LogOff
        '
        Me.radWindowsSession_LogOff.AutoSize = True
        Me.radWindowsSession_LogOff.Checked = True
        Me.radWindowsSession_LogOff.Location = New System.Drawing.Point(26, 19)
        Me.radWindowsSession_LogOff.Name = "radWindowsSession_LogOff"
        Me.radWindowsSession_LogOff.Size = New System.Drawing.Size(61, 17)
        Me.radWindowsSession_LogOff.TabIndex = 0
        Me.radWindowsSession_LogOff.TabStop = True
        Me.radWindowsSession_LogOff.Text = "Log Off"
        Me.radWindowsSession_LogOff.UseVisualStyleBackColor = True
        '
        'labBody
        '
        Me.labBody.BackColor = System.Drawing.Color.Transparent
        Me.labBody.Location = New System.Drawing.Point(59, 30)
        Me.labBody.Name = "labBody"
        Me.labBody.Size = New System.Drawing.Size(417, 17)
        Me.labBody.TabIndex = 23
        Me.labBody.Text = "Use the settings below to tell When Then what to do when the event has occured."
        '
        'labTitle
        '
        Me.labTitle.AutoSize = True
        Me.labTitle.BackColor = System.Drawing.Color.Transparent
        Me.labTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTitle.Location = New System.Drawing.Point(60, 13)
        Me.labTitle.Name = "labTitle"
        Me.labTitle.Size = New System.Drawing.Size(43, 13)
        Me.labTitle.TabIndex = 22
        Me.labTitle.Text = "Action"
        '
        'graCategory
        '
        Me.graCategory.Body = ""
        Me.graCategory.BorderColor = System.Drawing.Color.Black
        Me.graCategory.BorderHighlight = System.Drawing.SystemColors.ControlDark
        Me.graCategory.BorderLowlight = System.Drawing.SystemColors.ControlLightLight
        Me.graCategory.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.graCategory.DisplayBottomBorder = False
        Me.graCategory.DisplayTopBorder = False
        Me.graCategory.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.graCategory.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.graCategory.HAlignment = System.Drawing.StringAlignment.Near
        Me.graCategory.Image = Nothing
        Me.graCategory.ImageOffsetX = 14
        Me.graCategory.ImageOffsetY = 11
        Me.graCategory.LeftColor = System.Drawing.Color.White
        Me.graCategory.Location = New System.Drawing.Point(153, 69)
        Me.graCategory.Name = "graCategory"
        Me.graCategory.RightColor = System.Drawing.SystemColors.Control
        Me.graCategory.Size = New System.Drawing.Size(412, 19)
        Me.graCategory.TabIndex = 21
        Me.graCategory.Text3D = False
        Me.graCategory.TextColor = System.Drawing.Color.Black
        Me.graCategory.TextRenderingHint = System.Drawing.Text.TextRenderingHint.SystemDefault
        Me.graCategory.TextString = " Quickies"
        Me.graCategory.Title = ""
        Me.graCategory.TitleBodyOffsetX = 74
        Me.graCategory.TitleBodyOffsetY = 10
        Me.graCategory.VAlignment = System.Drawing.StringAlignment.Center
        '
        'cmdOkay
        '
        Me.cmdOkay.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOkay.Location = New System.Drawing.Point(479, 360)
        Me.cmdOkay.Name = "cmdOkay"
        Me.cmdOkay.Size = New System.Drawing.Size(87, 25)
        Me.cmdOkay.TabIndex = 20
        Me.cmdOkay.Text = "Okay"
        Me.cmdOkay.UseVisualStyleBackColor = True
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
        Me.graTop.LeftColor = System.Drawing.Color.White
        Me.graTop.Location = New System.Drawing.Point(0, 0)
        Me.graTop.Name = "graTop"
        Me.graTop.RightColor = System.Drawing.SystemColors.Control
        Me.graTop.Size = New System.Drawing.Size(592, 61)
        Me.graTop.TabIndex = 14
        Me.graTop.Text3D = False
        Me.graTop.TextColor = System.Drawing.Color.Black
        Me.graTop.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAliasGridFit
        Me.graTop.TextString = ""
        Me.graTop.Title = ""
        Me.graTop.TitleBodyOffsetX = 74
        Me.graTop.TitleBodyOffsetY = 10
        Me.graTop.VAlignment = System.Drawing.StringAlignment.Center
        '
        'imlImages
        '
        Me.imlImages.ImageStream = CType(resources.GetObject("imlImages.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlImages.TransparentColor = System.Drawing.Color.Transparent
        Me.imlImages.Images.SetKeyName(0, "monitor.png")
        Me.imlImages.Images.SetKeyName(1, "trafficlight_red.png")
        Me.imlImages.Images.SetKeyName(2, "component.png")
        Me.imlImages.Images.SetKeyName(3, "mail.png")
        '
        'lvwCategories
        '
        Me.lvwCategories.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colCategories_Categories})
        Me.lvwCategories.FullRowSelect = True
        Me.lvwCategories.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvwCategories.HideSelection = False
        Me.lvwCategories.Location = New System.Drawing.Point(7, 68)
        Me.lvwCategories.MultiSelect = False
        Me.lvwCategories.Name = "lvwCategories"
        Me.lvwCategories.Size = New System.Drawing.Size(140, 277)
        Me.lvwCategories.SmallImageList = Me.imlImages
        Me.lvwCategories.TabIndex = 13
        Me.lvwCategories.UseCompatibleStateImageBehavior = False
        Me.lvwCategories.View = System.Windows.Forms.View.Details
        '
        'colCategories_Categories
        '
        Me.colCategories_Categories.Text = "Categories"
        Me.colCategories_Categories.Width = 134
        '
        'tmrLogo
        '
        Me.tmrLogo.Interval = 2000
        '
        'Seperator1
        '
        Me.Seperator1.Alignment = VellaZa.Controls.Seperator.ENum_Alignment.Center
        Me.Seperator1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Seperator1.BackColor = System.Drawing.SystemColors.Control
        Me.Seperator1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Seperator1.Location = New System.Drawing.Point(-29, 344)
        Me.Seperator1.Name = "Seperator1"
        Me.Seperator1.Size = New System.Drawing.Size(621, 14)
        Me.Seperator1.Style = VellaZa.Controls.Seperator.ENum_Style.Line
        Me.Seperator1.TabIndex = 18
        Me.Seperator1.TextString = Nothing
        '
        'Panel1
        '
        Me.Panel1.Location = New System.Drawing.Point(34, 360)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(412, 253)
        Me.Panel1.TabIndex = 25
        '
        'panQuickies
        '
        Me.panQuickies.Controls.Add(Me.radQuickies_QuitWhenThen)
        Me.panQuickies.Controls.Add(Me.txtQuickies_Message)
        Me.panQuickies.Controls.Add(Me.radQuickies_DisplayAMessage)
        Me.panQuickies.Controls.Add(Me.radQuickies_DoNothing)
        Me.panQuickies.Location = New System.Drawing.Point(154, 93)
        Me.panQuickies.Name = "panQuickies"
        Me.panQuickies.Size = New System.Drawing.Size(412, 253)
        Me.panQuickies.TabIndex = 26
        '
        'radQuickies_QuitWhenThen
        '
        Me.radQuickies_QuitWhenThen.AutoSize = True
        Me.radQuickies_QuitWhenThen.Location = New System.Drawing.Point(26, 59)
        Me.radQuickies_QuitWhenThen.Name = "radQuickies_QuitWhenThen"
        Me.radQuickies_QuitWhenThen.Size = New System.Drawing.Size(107, 17)
        Me.radQuickies_QuitWhenThen.TabIndex = 3
        Me.radQuickies_QuitWhenThen.Text = "Quit When Then."
        Me.radQuickies_QuitWhenThen.UseVisualStyleBackColor = True
        '
        'txtQuickies_Message
        '
        Me.txtQuickies_Message.Location = New System.Drawing.Point(148, 38)
        Me.txtQuickies_Message.Name = "txtQuickies_Message"
        Me.txtQuickies_Message.Size = New System.Drawing.Size(213, 21)
        Me.txtQuickies_Message.TabIndex = 2
        Me.txtQuickies_Message.Text = "Your selected Event has been triggered."
        '
        'radQuickies_DisplayAMessage
        '
        Me.radQuickies_DisplayAMessage.AutoSize = True
        Me.radQuickies_DisplayAMessage.Checked = True
        Me.radQuickies_DisplayAMessage.Location = New System.Drawing.Point(26, 39)
        Me.radQuickies_DisplayAMessage.Name = "radQuickies_DisplayAMessage"
        Me.radQuickies_DisplayAMessage.Size = New System.Drawing.Size(117, 17)
        Me.radQuickies_DisplayAMessage.TabIndex = 1
        Me.radQuickies_DisplayAMessage.TabStop = True
        Me.radQuickies_DisplayAMessage.Text = "Display a message:"
        Me.radQuickies_DisplayAMessage.UseVisualStyleBackColor = True
        '
        'radQuickies_DoNothing
        '
        Me.radQuickies_DoNothing.AutoSize = True
        Me.radQuickies_DoNothing.Location = New System.Drawing.Point(26, 19)
        Me.radQuickies_DoNothing.Name = "radQuickies_DoNothing"
        Me.radQuickies_DoNothing.Size = New System.Drawing.Size(114, 17)
        Me.radQuickies_DoNothing.TabIndex = 0
        Me.radQuickies_DoNothing.Text = "Don't do anything."
        Me.radQuickies_DoNothing.UseVisualStyleBackColor = True
        '
        'panExternal
        '
        Me.panExternal.Controls.Add(Me.cmdExternal_BrowseForFile)
        Me.panExternal.Controls.Add(Me.txtExternal_File)
        Me.panExternal.Controls.Add(Me.radExternal_File)
        Me.panExternal.Location = New System.Drawing.Point(154, 93)
        Me.panExternal.Name = "panExternal"
        Me.panExternal.Size = New System.Drawing.Size(412, 253)
        Me.panExternal.TabIndex = 27
        '
        'cmdExternal_BrowseForFile
        '
        Me.cmdExternal_BrowseForFile.Image = Global.WT.My.Resources.Resources.folder
        Me.cmdExternal_BrowseForFile.Location = New System.Drawing.Point(374, 16)
        Me.cmdExternal_BrowseForFile.Name = "cmdExternal_BrowseForFile"
        Me.cmdExternal_BrowseForFile.Size = New System.Drawing.Size(26, 24)
        Me.cmdExternal_BrowseForFile.TabIndex = 2
        Me.cmdExternal_BrowseForFile.UseVisualStyleBackColor = True
        '
        'txtExternal_File
        '
        Me.txtExternal_File.Location = New System.Drawing.Point(137, 18)
        Me.txtExternal_File.Name = "txtExternal_File"
        Me.txtExternal_File.Size = New System.Drawing.Size(235, 21)
        Me.txtExternal_File.TabIndex = 1
        '
        'radExternal_File
        '
        Me.radExternal_File.AutoSize = True
        Me.radExternal_File.Checked = True
        Me.radExternal_File.Location = New System.Drawing.Point(26, 19)
        Me.radExternal_File.Name = "radExternal_File"
        Me.radExternal_File.Size = New System.Drawing.Size(108, 17)
        Me.radExternal_File.TabIndex = 0
        Me.radExternal_File.TabStop = True
        Me.radExternal_File.Text = "Run external file:"
        Me.radExternal_File.UseVisualStyleBackColor = True
        '
        'picLogo
        '
        Me.picLogo.BackColor = System.Drawing.Color.Transparent
        Me.picLogo.Image = Global.WT.My.Resources.Resources.magic_wand1
        Me.picLogo.Location = New System.Drawing.Point(21, 13)
        Me.picLogo.Name = "picLogo"
        Me.picLogo.Size = New System.Drawing.Size(32, 32)
        Me.picLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picLogo.TabIndex = 15
        Me.picLogo.TabStop = False
        '
        'dlgOpen
        '
        Me.dlgOpen.Filter = "All Files (*.*)|*.*"
        '
        'panEmail
        '
        Me.panEmail.Controls.Add(Me.GroupBox2)
        Me.panEmail.Controls.Add(Me.GroupBox1)
        Me.panEmail.Location = New System.Drawing.Point(154, 93)
        Me.panEmail.Name = "panEmail"
        Me.panEmail.Size = New System.Drawing.Size(412, 253)
        Me.panEmail.TabIndex = 28
        Me.panEmail.Tag = "panEmail"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.picEmail_TestEmail)
        Me.GroupBox2.Controls.Add(Me.txtEmail_Body)
        Me.GroupBox2.Controls.Add(Me.txtEmail_Subject)
        Me.GroupBox2.Controls.Add(Me.lnkEmail_TestEmail)
        Me.GroupBox2.Location = New System.Drawing.Point(20, 65)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(374, 169)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Email Subject, Body"
        '
        'picEmail_TestEmail
        '
        Me.picEmail_TestEmail.Image = Global.WT.My.Resources.Resources.mail_preferences
        Me.picEmail_TestEmail.Location = New System.Drawing.Point(349, 147)
        Me.picEmail_TestEmail.Name = "picEmail_TestEmail"
        Me.picEmail_TestEmail.Size = New System.Drawing.Size(16, 16)
        Me.picEmail_TestEmail.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picEmail_TestEmail.TabIndex = 3
        Me.picEmail_TestEmail.TabStop = False
        '
        'txtEmail_Body
        '
        Me.txtEmail_Body.Location = New System.Drawing.Point(10, 39)
        Me.txtEmail_Body.Multiline = True
        Me.txtEmail_Body.Name = "txtEmail_Body"
        Me.txtEmail_Body.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtEmail_Body.Size = New System.Drawing.Size(355, 104)
        Me.txtEmail_Body.TabIndex = 1
        '
        'txtEmail_Subject
        '
        Me.txtEmail_Subject.Location = New System.Drawing.Point(10, 16)
        Me.txtEmail_Subject.Name = "txtEmail_Subject"
        Me.txtEmail_Subject.Size = New System.Drawing.Size(355, 21)
        Me.txtEmail_Subject.TabIndex = 0
        '
        'lnkEmail_TestEmail
        '
        Me.lnkEmail_TestEmail.AutoSize = True
        Me.lnkEmail_TestEmail.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.lnkEmail_TestEmail.Location = New System.Drawing.Point(267, 149)
        Me.lnkEmail_TestEmail.Name = "lnkEmail_TestEmail"
        Me.lnkEmail_TestEmail.Size = New System.Drawing.Size(82, 13)
        Me.lnkEmail_TestEmail.TabIndex = 2
        Me.lnkEmail_TestEmail.TabStop = True
        Me.lnkEmail_TestEmail.Text = "Send Test Email"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cmdEmail_EditAccounts)
        Me.GroupBox1.Controls.Add(Me.cboEmail_UseAccount)
        Me.GroupBox1.Location = New System.Drawing.Point(20, 10)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(374, 47)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Use the following account"
        '
        'cmdEmail_EditAccounts
        '
        Me.cmdEmail_EditAccounts.Location = New System.Drawing.Point(266, 16)
        Me.cmdEmail_EditAccounts.Name = "cmdEmail_EditAccounts"
        Me.cmdEmail_EditAccounts.Size = New System.Drawing.Size(99, 23)
        Me.cmdEmail_EditAccounts.TabIndex = 1
        Me.cmdEmail_EditAccounts.Text = "Edit Accounts"
        Me.cmdEmail_EditAccounts.UseVisualStyleBackColor = True
        '
        'cboEmail_UseAccount
        '
        Me.cboEmail_UseAccount.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEmail_UseAccount.FormattingEnabled = True
        Me.cboEmail_UseAccount.Location = New System.Drawing.Point(10, 17)
        Me.cboEmail_UseAccount.Name = "cboEmail_UseAccount"
        Me.cboEmail_UseAccount.Size = New System.Drawing.Size(254, 21)
        Me.cboEmail_UseAccount.TabIndex = 0
        '
        'Action
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(572, 391)
        Me.Controls.Add(Me.labBody)
        Me.Controls.Add(Me.labTitle)
        Me.Controls.Add(Me.graCategory)
        Me.Controls.Add(Me.cmdOkay)
        Me.Controls.Add(Me.picLogo)
        Me.Controls.Add(Me.graTop)
        Me.Controls.Add(Me.lvwCategories)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Seperator1)
        Me.Controls.Add(Me.panEmail)
        Me.Controls.Add(Me.panQuickies)
        Me.Controls.Add(Me.panExternal)
        Me.Controls.Add(Me.panWindowsSession)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Action"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Action"
        Me.panWindowsSession.ResumeLayout(False)
        Me.panWindowsSession.PerformLayout()
        Me.panQuickies.ResumeLayout(False)
        Me.panQuickies.PerformLayout()
        Me.panExternal.ResumeLayout(False)
        Me.panExternal.PerformLayout()
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panEmail.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.picEmail_TestEmail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents panWindowsSession As System.Windows.Forms.Panel
    Friend WithEvents labBody As System.Windows.Forms.Label
    Friend WithEvents labTitle As System.Windows.Forms.Label
    Friend WithEvents graCategory As VellaZa.Controls.GradientPanel
    Friend WithEvents cmdOkay As System.Windows.Forms.Button
    Friend WithEvents picLogo As System.Windows.Forms.PictureBox
    Friend WithEvents graTop As VellaZa.Controls.GradientPanel
    Friend WithEvents imlImages As System.Windows.Forms.ImageList
    Friend WithEvents lvwCategories As System.Windows.Forms.ListView
    Friend WithEvents colCategories_Categories As System.Windows.Forms.ColumnHeader
    Friend WithEvents tmrLogo As System.Windows.Forms.Timer
    Friend WithEvents Seperator1 As VellaZa.Controls.Seperator
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents radWindowsSession_Shutdown As System.Windows.Forms.RadioButton
    Friend WithEvents radWindowsSession_Restart As System.Windows.Forms.RadioButton
    Friend WithEvents radWindowsSession_LogOff As System.Windows.Forms.RadioButton
    Friend WithEvents panQuickies As System.Windows.Forms.Panel
    Friend WithEvents txtQuickies_Message As System.Windows.Forms.TextBox
    Friend WithEvents radQuickies_DisplayAMessage As System.Windows.Forms.RadioButton
    Friend WithEvents radQuickies_DoNothing As System.Windows.Forms.RadioButton
    Friend WithEvents chkWindowsSession_Force As System.Windows.Forms.CheckBox
    Friend WithEvents radWindowsSession_Hibernate As System.Windows.Forms.RadioButton
    Friend WithEvents radWindowsSession_Suspend As System.Windows.Forms.RadioButton
    Friend WithEvents radWindowsSession_PowerOff As System.Windows.Forms.RadioButton
    Friend WithEvents panExternal As System.Windows.Forms.Panel
    Friend WithEvents radExternal_File As System.Windows.Forms.RadioButton
    Friend WithEvents cmdExternal_BrowseForFile As System.Windows.Forms.Button
    Friend WithEvents txtExternal_File As System.Windows.Forms.TextBox
    Friend WithEvents dlgOpen As System.Windows.Forms.OpenFileDialog
    Friend WithEvents radQuickies_QuitWhenThen As System.Windows.Forms.RadioButton
    Friend WithEvents panEmail As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdEmail_EditAccounts As System.Windows.Forms.Button
    Friend WithEvents cboEmail_UseAccount As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents picEmail_TestEmail As System.Windows.Forms.PictureBox
    Friend WithEvents lnkEmail_TestEmail As System.Windows.Forms.LinkLabel
    Friend WithEvents txtEmail_Body As System.Windows.Forms.TextBox
    Friend WithEvents txtEmail_Subject As System.Windows.Forms.TextBox
End Class
End Namespace
