Namespace Forms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AnEvent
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AnEvent))
        Me.lvwCategories = New System.Windows.Forms.ListView()
        Me.colCategories_Categories = New System.Windows.Forms.ColumnHeader()
        Me.imlImages = New System.Windows.Forms.ImageList(Me.components)
        Me.graTop = New VellaZa.Controls.GradientPanel()
        Me.tmrLogo = New System.Windows.Forms.Timer(Me.components)
        Me.Seperator1 = New VellaZa.Controls.Seperator()
        Me.cmdOkay = New System.Windows.Forms.Button()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.graCategory = New VellaZa.Controls.GradientPanel()
        Me.labTitle = New System.Windows.Forms.Label()
        Me.labBody = New System.Windows.Forms.Label()
        Me.panWindow = New System.Windows.Forms.Panel()
        Me.grpEvent = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cboWindow_WaitForItTo = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.grpTargetWindow = New System.Windows.Forms.GroupBox()
        Me.grpWindow_DropTarget = New System.Windows.Forms.GroupBox()
        Me.picWindow_Target = New System.Windows.Forms.PictureBox()
        Me.picTargetCursor = New System.Windows.Forms.PictureBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lnkWindow_Target = New System.Windows.Forms.LinkLabel()
        Me.labWindow_Target = New System.Windows.Forms.Label()
        Me.panTime = New System.Windows.Forms.Panel()
        Me.radTime_TargetTime = New System.Windows.Forms.RadioButton()
        Me.radTime_TimeElapsed = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.dateTimeElapsed = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cmdTimeReset = New System.Windows.Forms.Button()
        Me.dateTime = New System.Windows.Forms.DateTimePicker()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.picLogoOff = New System.Windows.Forms.PictureBox()
        Me.picLogoOn = New System.Windows.Forms.PictureBox()
        Me.picLogo = New System.Windows.Forms.PictureBox()
        Me.panProcess = New System.Windows.Forms.Panel()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cboProcess_WaitForItTo = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.picProcess_Icon = New System.Windows.Forms.PictureBox()
        Me.labProcess_Information = New System.Windows.Forms.Label()
        Me.cmdProcess_RefreshProcessList = New System.Windows.Forms.Button()
        Me.cboProcess_Process = New System.Windows.Forms.ComboBox()
        Me.panWindow.SuspendLayout()
        Me.grpEvent.SuspendLayout()
        Me.grpTargetWindow.SuspendLayout()
        Me.grpWindow_DropTarget.SuspendLayout()
        CType(Me.picWindow_Target, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTargetCursor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panTime.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.picLogoOff, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLogoOn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panProcess.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.picProcess_Icon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        Me.lvwCategories.TabIndex = 0
        Me.lvwCategories.UseCompatibleStateImageBehavior = False
        Me.lvwCategories.View = System.Windows.Forms.View.Details
        '
        'colCategories_Categories
        '
        Me.colCategories_Categories.Text = "Categories"
        Me.colCategories_Categories.Width = 134
        '
        'imlImages
        '
        Me.imlImages.ImageStream = CType(resources.GetObject("imlImages.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlImages.TransparentColor = System.Drawing.Color.Transparent
        Me.imlImages.Images.SetKeyName(0, "window.png")
        Me.imlImages.Images.SetKeyName(1, "clock.png")
        Me.imlImages.Images.SetKeyName(2, "gear.png")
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
        Me.graTop.Size = New System.Drawing.Size(590, 61)
        Me.graTop.TabIndex = 1
        Me.graTop.Text3D = False
        Me.graTop.TextColor = System.Drawing.Color.Black
        Me.graTop.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAliasGridFit
        Me.graTop.TextString = ""
        Me.graTop.Title = ""
        Me.graTop.TitleBodyOffsetX = 74
        Me.graTop.TitleBodyOffsetY = 10
        Me.graTop.VAlignment = System.Drawing.StringAlignment.Center
        '
        'tmrLogo
        '
        Me.tmrLogo.Interval = 2000
        '
        'Seperator1
        '
        Me.Seperator1.Alignment = VellaZa.Controls.Seperator.ENum_Alignment.Horizontal
        Me.Seperator1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Seperator1.BackColor = System.Drawing.SystemColors.Control
        Me.Seperator1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Seperator1.Location = New System.Drawing.Point(-29, 344)
        Me.Seperator1.Name = "Seperator1"
        Me.Seperator1.Size = New System.Drawing.Size(619, 14)
        Me.Seperator1.Style = VellaZa.Controls.Seperator.ENum_Style.EtchedCenter
        Me.Seperator1.TabIndex = 5
        Me.Seperator1.TextString = Nothing
        '
        'cmdOkay
        '
        Me.cmdOkay.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOkay.Location = New System.Drawing.Point(389, 360)
        Me.cmdOkay.Name = "cmdOkay"
        Me.cmdOkay.Size = New System.Drawing.Size(87, 25)
        Me.cmdOkay.TabIndex = 6
        Me.cmdOkay.Text = "Okay"
        Me.cmdOkay.UseVisualStyleBackColor = True
        '
        'cmdClose
        '
        Me.cmdClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdClose.Location = New System.Drawing.Point(479, 360)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(87, 25)
        Me.cmdClose.TabIndex = 7
        Me.cmdClose.Text = "Close"
        Me.cmdClose.UseVisualStyleBackColor = True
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
        Me.graCategory.TabIndex = 8
        Me.graCategory.Text3D = False
        Me.graCategory.TextColor = System.Drawing.Color.Black
        Me.graCategory.TextRenderingHint = System.Drawing.Text.TextRenderingHint.SystemDefault
        Me.graCategory.TextString = " Window"
        Me.graCategory.Title = ""
        Me.graCategory.TitleBodyOffsetX = 74
        Me.graCategory.TitleBodyOffsetY = 10
        Me.graCategory.VAlignment = System.Drawing.StringAlignment.Center
        '
        'labTitle
        '
        Me.labTitle.AutoSize = True
        Me.labTitle.BackColor = System.Drawing.Color.Transparent
        Me.labTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTitle.Location = New System.Drawing.Point(60, 13)
        Me.labTitle.Name = "labTitle"
        Me.labTitle.Size = New System.Drawing.Size(40, 13)
        Me.labTitle.TabIndex = 9
        Me.labTitle.Text = "Event"
        '
        'labBody
        '
        Me.labBody.BackColor = System.Drawing.Color.Transparent
        Me.labBody.Location = New System.Drawing.Point(60, 30)
        Me.labBody.Name = "labBody"
        Me.labBody.Size = New System.Drawing.Size(417, 17)
        Me.labBody.TabIndex = 10
        Me.labBody.Text = "Use the settings below to tell When Then what event it should react to."
        '
        'panWindow
        '
        Me.panWindow.Controls.Add(Me.grpEvent)
        Me.panWindow.Controls.Add(Me.grpTargetWindow)
        Me.panWindow.Location = New System.Drawing.Point(153, 92)
        Me.panWindow.Name = "panWindow"
        Me.panWindow.Size = New System.Drawing.Size(412, 253)
        Me.panWindow.TabIndex = 11
        '
        'grpEvent
        '
        Me.grpEvent.Controls.Add(Me.Label3)
        Me.grpEvent.Controls.Add(Me.cboWindow_WaitForItTo)
        Me.grpEvent.Controls.Add(Me.Label1)
        Me.grpEvent.Location = New System.Drawing.Point(13, 144)
        Me.grpEvent.Name = "grpEvent"
        Me.grpEvent.Size = New System.Drawing.Size(382, 85)
        Me.grpEvent.TabIndex = 9
        Me.grpEvent.TabStop = False
        Me.grpEvent.Text = "Event"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(12, 17)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(364, 28)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Once you have selected the target window above, select what event you want to rea" & _
            "ct to with that window."
        '
        'cboWindow_WaitForItTo
        '
        Me.cboWindow_WaitForItTo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboWindow_WaitForItTo.FormattingEnabled = True
        Me.cboWindow_WaitForItTo.Location = New System.Drawing.Point(105, 51)
        Me.cboWindow_WaitForItTo.Name = "cboWindow_WaitForItTo"
        Me.cboWindow_WaitForItTo.Size = New System.Drawing.Size(121, 21)
        Me.cboWindow_WaitForItTo.TabIndex = 6
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(14, 56)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(82, 13)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Wait for it to:"
        '
        'grpTargetWindow
        '
        Me.grpTargetWindow.Controls.Add(Me.grpWindow_DropTarget)
        Me.grpTargetWindow.Controls.Add(Me.Label2)
        Me.grpTargetWindow.Controls.Add(Me.lnkWindow_Target)
        Me.grpTargetWindow.Controls.Add(Me.labWindow_Target)
        Me.grpTargetWindow.Location = New System.Drawing.Point(13, 12)
        Me.grpTargetWindow.Name = "grpTargetWindow"
        Me.grpTargetWindow.Size = New System.Drawing.Size(382, 121)
        Me.grpTargetWindow.TabIndex = 8
        Me.grpTargetWindow.TabStop = False
        Me.grpTargetWindow.Text = "Target Window"
        '
        'grpWindow_DropTarget
        '
        Me.grpWindow_DropTarget.Controls.Add(Me.picWindow_Target)
        Me.grpWindow_DropTarget.Controls.Add(Me.picTargetCursor)
        Me.grpWindow_DropTarget.Location = New System.Drawing.Point(286, 55)
        Me.grpWindow_DropTarget.Name = "grpWindow_DropTarget"
        Me.grpWindow_DropTarget.Size = New System.Drawing.Size(82, 52)
        Me.grpWindow_DropTarget.TabIndex = 7
        Me.grpWindow_DropTarget.TabStop = False
        Me.grpWindow_DropTarget.Text = "Drop Target"
        '
        'picWindow_Target
        '
        Me.picWindow_Target.Cursor = System.Windows.Forms.Cursors.SizeAll
        Me.picWindow_Target.Image = Global.WT.My.Resources.Resources.target
        Me.picWindow_Target.Location = New System.Drawing.Point(26, 19)
        Me.picWindow_Target.Name = "picWindow_Target"
        Me.picWindow_Target.Size = New System.Drawing.Size(24, 24)
        Me.picWindow_Target.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picWindow_Target.TabIndex = 2
        Me.picWindow_Target.TabStop = False
        '
        'picTargetCursor
        '
        Me.picTargetCursor.Image = Global.WT.My.Resources.Resources.target1
        Me.picTargetCursor.Location = New System.Drawing.Point(48, 27)
        Me.picTargetCursor.Name = "picTargetCursor"
        Me.picTargetCursor.Size = New System.Drawing.Size(16, 16)
        Me.picTargetCursor.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picTargetCursor.TabIndex = 3
        Me.picTargetCursor.TabStop = False
        Me.picTargetCursor.Visible = False
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 17)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(364, 41)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Select the window you would like to watch for changes. Drag and drop the Drop Tar" & _
            "get symbol onto the required window, or, if using Windows Vista, click on the [None] link instead."
        '
        'lnkWindow_Target
        '
        Me.lnkWindow_Target.BackColor = System.Drawing.SystemColors.Control
        Me.lnkWindow_Target.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.lnkWindow_Target.Location = New System.Drawing.Point(70, 68)
        Me.lnkWindow_Target.Name = "lnkWindow_Target"
        Me.lnkWindow_Target.Size = New System.Drawing.Size(206, 40)
        Me.lnkWindow_Target.TabIndex = 4
        Me.lnkWindow_Target.TabStop = True
        Me.lnkWindow_Target.Text = "[None]"
        '
        'labWindow_Target
        '
        Me.labWindow_Target.AutoSize = True
        Me.labWindow_Target.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labWindow_Target.Location = New System.Drawing.Point(14, 68)
        Me.labWindow_Target.Name = "labWindow_Target"
        Me.labWindow_Target.Size = New System.Drawing.Size(56, 13)
        Me.labWindow_Target.TabIndex = 0
        Me.labWindow_Target.Text = "Window:"
        '
        'panTime
        '
        Me.panTime.Controls.Add(Me.radTime_TargetTime)
        Me.panTime.Controls.Add(Me.radTime_TimeElapsed)
        Me.panTime.Controls.Add(Me.GroupBox2)
        Me.panTime.Controls.Add(Me.GroupBox1)
        Me.panTime.Location = New System.Drawing.Point(153, 92)
        Me.panTime.Name = "panTime"
        Me.panTime.Size = New System.Drawing.Size(412, 253)
        Me.panTime.TabIndex = 13
        '
        'radTime_TargetTime
        '
        Me.radTime_TargetTime.AutoSize = True
        Me.radTime_TargetTime.Checked = True
        Me.radTime_TargetTime.Location = New System.Drawing.Point(25, 12)
        Me.radTime_TargetTime.Name = "radTime_TargetTime"
        Me.radTime_TargetTime.Size = New System.Drawing.Size(14, 13)
        Me.radTime_TargetTime.TabIndex = 16
        Me.radTime_TargetTime.TabStop = True
        Me.radTime_TargetTime.UseVisualStyleBackColor = True
        '
        'radTime_TimeElapsed
        '
        Me.radTime_TimeElapsed.AutoSize = True
        Me.radTime_TimeElapsed.Location = New System.Drawing.Point(25, 131)
        Me.radTime_TimeElapsed.Name = "radTime_TimeElapsed"
        Me.radTime_TimeElapsed.Size = New System.Drawing.Size(14, 13)
        Me.radTime_TimeElapsed.TabIndex = 15
        Me.radTime_TimeElapsed.TabStop = True
        Me.radTime_TimeElapsed.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.dateTimeElapsed)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Location = New System.Drawing.Point(13, 131)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(382, 115)
        Me.GroupBox2.TabIndex = 11
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "       Elapsed Time"
        '
        'dateTimeElapsed
        '
        Me.dateTimeElapsed.CustomFormat = "HH'h' : mm'm' : ss's'"
        Me.dateTimeElapsed.DropDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        Me.dateTimeElapsed.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dateTimeElapsed.Location = New System.Drawing.Point(90, 74)
        Me.dateTimeElapsed.Name = "dateTimeElapsed"
        Me.dateTimeElapsed.ShowUpDown = True
        Me.dateTimeElapsed.Size = New System.Drawing.Size(171, 21)
        Me.dateTimeElapsed.TabIndex = 1
        Me.dateTimeElapsed.Value = New Date(2007, 5, 9, 0, 0, 0, 0)
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(12, 17)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(364, 41)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Enter the amount of elapsed time you would like WhenThen to wait before triggerin" & _
            "g. The time is expressed in hh:mm:ss, with the default being 1 hour."
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cmdTimeReset)
        Me.GroupBox1.Controls.Add(Me.dateTime)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Location = New System.Drawing.Point(13, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(382, 115)
        Me.GroupBox1.TabIndex = 10
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "       Target Date && Time"
        '
        'cmdTimeReset
        '
        Me.cmdTimeReset.Image = Global.WT.My.Resources.Resources.refresh
        Me.cmdTimeReset.Location = New System.Drawing.Point(307, 73)
        Me.cmdTimeReset.Name = "cmdTimeReset"
        Me.cmdTimeReset.Size = New System.Drawing.Size(29, 23)
        Me.cmdTimeReset.TabIndex = 2
        Me.cmdTimeReset.UseVisualStyleBackColor = True
        '
        'dateTime
        '
        Me.dateTime.CustomFormat = "hh:mm:ss tt, ddddd MMMM yyyy"
        Me.dateTime.DropDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        Me.dateTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dateTime.Location = New System.Drawing.Point(46, 74)
        Me.dateTime.Name = "dateTime"
        Me.dateTime.Size = New System.Drawing.Size(259, 21)
        Me.dateTime.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(12, 17)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(364, 41)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Select the time and date you would like this event to be triggered. Click the Ref" & _
            "resh button to set the date && time to the current sytem values."
        '
        'picLogoOff
        '
        Me.picLogoOff.BackColor = System.Drawing.Color.Transparent
        Me.picLogoOff.Image = Global.WT.My.Resources.Resources.lightbulb
        Me.picLogoOff.Location = New System.Drawing.Point(490, 13)
        Me.picLogoOff.Name = "picLogoOff"
        Me.picLogoOff.Size = New System.Drawing.Size(32, 32)
        Me.picLogoOff.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picLogoOff.TabIndex = 4
        Me.picLogoOff.TabStop = False
        Me.picLogoOff.Visible = False
        '
        'picLogoOn
        '
        Me.picLogoOn.BackColor = System.Drawing.Color.Transparent
        Me.picLogoOn.Image = Global.WT.My.Resources.Resources.lightbulb_on
        Me.picLogoOn.Location = New System.Drawing.Point(528, 13)
        Me.picLogoOn.Name = "picLogoOn"
        Me.picLogoOn.Size = New System.Drawing.Size(32, 32)
        Me.picLogoOn.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picLogoOn.TabIndex = 3
        Me.picLogoOn.TabStop = False
        Me.picLogoOn.Visible = False
        '
        'picLogo
        '
        Me.picLogo.BackColor = System.Drawing.Color.Transparent
        Me.picLogo.Image = Global.WT.My.Resources.Resources.lightbulb
        Me.picLogo.Location = New System.Drawing.Point(21, 13)
        Me.picLogo.Name = "picLogo"
        Me.picLogo.Size = New System.Drawing.Size(32, 32)
        Me.picLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picLogo.TabIndex = 2
        Me.picLogo.TabStop = False
        '
        'panProcess
        '
        Me.panProcess.Controls.Add(Me.GroupBox3)
        Me.panProcess.Controls.Add(Me.GroupBox4)
        Me.panProcess.Location = New System.Drawing.Point(153, 92)
        Me.panProcess.Name = "panProcess"
        Me.panProcess.Size = New System.Drawing.Size(412, 253)
        Me.panProcess.TabIndex = 14
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.cboProcess_WaitForItTo)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Location = New System.Drawing.Point(13, 114)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(382, 85)
        Me.GroupBox3.TabIndex = 11
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Event"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(12, 17)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(364, 28)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "Once you have selected the target process above, select what event you want to re" & _
            "act to with that process."
        '
        'cboProcess_WaitForItTo
        '
        Me.cboProcess_WaitForItTo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboProcess_WaitForItTo.FormattingEnabled = True
        Me.cboProcess_WaitForItTo.Location = New System.Drawing.Point(105, 51)
        Me.cboProcess_WaitForItTo.Name = "cboProcess_WaitForItTo"
        Me.cboProcess_WaitForItTo.Size = New System.Drawing.Size(228, 21)
        Me.cboProcess_WaitForItTo.TabIndex = 6
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(14, 56)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(82, 13)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "Wait for it to:"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.picProcess_Icon)
        Me.GroupBox4.Controls.Add(Me.labProcess_Information)
        Me.GroupBox4.Controls.Add(Me.cmdProcess_RefreshProcessList)
        Me.GroupBox4.Controls.Add(Me.cboProcess_Process)
        Me.GroupBox4.Location = New System.Drawing.Point(13, 12)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(382, 92)
        Me.GroupBox4.TabIndex = 10
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Select Process"
        '
        'picProcess_Icon
        '
        Me.picProcess_Icon.Location = New System.Drawing.Point(18, 45)
        Me.picProcess_Icon.Name = "picProcess_Icon"
        Me.picProcess_Icon.Size = New System.Drawing.Size(16, 16)
        Me.picProcess_Icon.TabIndex = 3
        Me.picProcess_Icon.TabStop = False
        '
        'labProcess_Information
        '
        Me.labProcess_Information.Location = New System.Drawing.Point(39, 46)
        Me.labProcess_Information.Name = "labProcess_Information"
        Me.labProcess_Information.Size = New System.Drawing.Size(329, 35)
        Me.labProcess_Information.TabIndex = 2
        Me.labProcess_Information.Text = "Process Information will appear here for the selected process."
        '
        'cmdProcess_RefreshProcessList
        '
        Me.cmdProcess_RefreshProcessList.Image = Global.WT.My.Resources.Resources.refresh
        Me.cmdProcess_RefreshProcessList.Location = New System.Drawing.Point(337, 19)
        Me.cmdProcess_RefreshProcessList.Name = "cmdProcess_RefreshProcessList"
        Me.cmdProcess_RefreshProcessList.Size = New System.Drawing.Size(31, 23)
        Me.cmdProcess_RefreshProcessList.TabIndex = 1
        Me.cmdProcess_RefreshProcessList.UseVisualStyleBackColor = True
        '
        'cboProcess_Process
        '
        Me.cboProcess_Process.FormattingEnabled = True
        Me.cboProcess_Process.Location = New System.Drawing.Point(17, 20)
        Me.cboProcess_Process.Name = "cboProcess_Process"
        Me.cboProcess_Process.Size = New System.Drawing.Size(316, 21)
        Me.cboProcess_Process.TabIndex = 0
        '
        'AnEvent
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(572, 391)
        Me.Controls.Add(Me.labBody)
        Me.Controls.Add(Me.labTitle)
        Me.Controls.Add(Me.graCategory)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.cmdOkay)
        Me.Controls.Add(Me.picLogoOff)
        Me.Controls.Add(Me.picLogoOn)
        Me.Controls.Add(Me.picLogo)
        Me.Controls.Add(Me.graTop)
        Me.Controls.Add(Me.lvwCategories)
        Me.Controls.Add(Me.panWindow)
        Me.Controls.Add(Me.Seperator1)
        Me.Controls.Add(Me.panProcess)
        Me.Controls.Add(Me.panTime)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AnEvent"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Wait this for event to happen ..."
        Me.panWindow.ResumeLayout(False)
        Me.grpEvent.ResumeLayout(False)
        Me.grpEvent.PerformLayout()
        Me.grpTargetWindow.ResumeLayout(False)
        Me.grpTargetWindow.PerformLayout()
        Me.grpWindow_DropTarget.ResumeLayout(False)
        Me.grpWindow_DropTarget.PerformLayout()
        CType(Me.picWindow_Target, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTargetCursor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panTime.ResumeLayout(False)
        Me.panTime.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.picLogoOff, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLogoOn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panProcess.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        CType(Me.picProcess_Icon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lvwCategories As System.Windows.Forms.ListView
    Friend WithEvents colCategories_Categories As System.Windows.Forms.ColumnHeader
    Friend WithEvents imlImages As System.Windows.Forms.ImageList
    Friend WithEvents graTop As VellaZa.Controls.GradientPanel
    Friend WithEvents picLogo As System.Windows.Forms.PictureBox
    Friend WithEvents picLogoOn As System.Windows.Forms.PictureBox
    Friend WithEvents tmrLogo As System.Windows.Forms.Timer
    Friend WithEvents picLogoOff As System.Windows.Forms.PictureBox
    Friend WithEvents Seperator1 As VellaZa.Controls.Seperator
    Friend WithEvents cmdOkay As System.Windows.Forms.Button
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents graCategory As VellaZa.Controls.GradientPanel
    Friend WithEvents labTitle As System.Windows.Forms.Label
    Friend WithEvents labBody As System.Windows.Forms.Label
    Friend WithEvents panWindow As System.Windows.Forms.Panel
    Friend WithEvents picWindow_Target As System.Windows.Forms.PictureBox
    Friend WithEvents labWindow_Target As System.Windows.Forms.Label
    Friend WithEvents picTargetCursor As System.Windows.Forms.PictureBox
    Friend WithEvents lnkWindow_Target As System.Windows.Forms.LinkLabel
    Friend WithEvents cboWindow_WaitForItTo As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents grpWindow_DropTarget As System.Windows.Forms.GroupBox
    Friend WithEvents grpTargetWindow As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents grpEvent As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents panTime As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents dateTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmdTimeReset As System.Windows.Forms.Button
    Friend WithEvents radTime_TargetTime As System.Windows.Forms.RadioButton
    Friend WithEvents radTime_TimeElapsed As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents dateTimeElapsed As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents panProcess As System.Windows.Forms.Panel
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdProcess_RefreshProcessList As System.Windows.Forms.Button
    Friend WithEvents cboProcess_Process As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cboProcess_WaitForItTo As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents labProcess_Information As System.Windows.Forms.Label
    Friend WithEvents picProcess_Icon As System.Windows.Forms.PictureBox
End Class
End Namespace
