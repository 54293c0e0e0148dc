<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class About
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(About))
        Me.graBkg = New VellaZa.Controls.GradientPanel
        Me.graTop = New VellaZa.Controls.GradientPanel
        Me.graRight = New VellaZa.Controls.GradientPanel
        Me.GradientPanel2 = New VellaZa.Controls.GradientPanel
        Me.labTopLeftColourPatch = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.graBottom = New VellaZa.Controls.GradientPanel
        Me.labBottomRightColourPatch = New System.Windows.Forms.Label
        Me.graCentre = New VellaZa.Controls.GradientPanel
        Me.labDisclaimer = New System.Windows.Forms.Label
        Me.labDonate = New System.Windows.Forms.Label
        Me.picPayPal = New System.Windows.Forms.PictureBox
        Me.picLogo = New System.Windows.Forms.PictureBox
        Me.lnkWebsite = New System.Windows.Forms.LinkLabel
        Me.tmrUpdateColours = New System.Windows.Forms.Timer(Me.components)
        CType(Me.picPayPal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'graBkg
        '
        Me.graBkg.BorderColor = System.Drawing.Color.Black
        Me.graBkg.BorderHighlight = System.Drawing.SystemColors.ControlDark
        Me.graBkg.BorderLowlight = System.Drawing.SystemColors.ControlLightLight
        Me.graBkg.DisplayBottomBorder = False
        Me.graBkg.Dock = System.Windows.Forms.DockStyle.Fill
        Me.graBkg.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.graBkg.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.graBkg.HAlignment = System.Drawing.StringAlignment.Center
        Me.graBkg.Image = Nothing
        Me.graBkg.ImageOffsetX = 14
        Me.graBkg.ImageOffsetY = 11
        Me.graBkg.LeftColor = System.Drawing.SystemColors.ControlLightLight
        Me.graBkg.Location = New System.Drawing.Point(0, 0)
        Me.graBkg.Name = "graBkg"
        Me.graBkg.RightColor = System.Drawing.SystemColors.Control
        Me.graBkg.Size = New System.Drawing.Size(478, 260)
        Me.graBkg.TabIndex = 0
        Me.graBkg.Text3D = False
        Me.graBkg.TextColor = System.Drawing.Color.Black
        Me.graBkg.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAliasGridFit
        Me.graBkg.TextString = ""
        Me.graBkg.VAlignment = System.Drawing.StringAlignment.Center
        '
        'graTop
        '
        Me.graTop.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.graTop.BorderColor = System.Drawing.Color.Black
        Me.graTop.BorderHighlight = System.Drawing.SystemColors.ControlDark
        Me.graTop.BorderLowlight = System.Drawing.SystemColors.ControlLightLight
        Me.graTop.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.graTop.DisplayBottomBorder = False
        Me.graTop.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.graTop.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.graTop.HAlignment = System.Drawing.StringAlignment.Center
        Me.graTop.Image = Nothing
        Me.graTop.ImageOffsetX = 14
        Me.graTop.ImageOffsetY = 0
        Me.graTop.LeftColor = System.Drawing.SystemColors.Control
        Me.graTop.Location = New System.Drawing.Point(12, 12)
        Me.graTop.Name = "graTop"
        Me.graTop.RightColor = System.Drawing.SystemColors.ControlLightLight
        Me.graTop.Size = New System.Drawing.Size(454, 32)
        Me.graTop.TabIndex = 1
        Me.graTop.Text3D = False
        Me.graTop.TextColor = System.Drawing.Color.Black
        Me.graTop.TextRenderingHint = System.Drawing.Text.TextRenderingHint.SystemDefault
        Me.graTop.TextString = "SnoopFS v0.00"
        Me.graTop.VAlignment = System.Drawing.StringAlignment.Center
        '
        'graRight
        '
        Me.graRight.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.graRight.BorderColor = System.Drawing.Color.Black
        Me.graRight.BorderHighlight = System.Drawing.SystemColors.ControlDark
        Me.graRight.BorderLowlight = System.Drawing.SystemColors.ControlLightLight
        Me.graRight.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.graRight.DisplayBottomBorder = False
        Me.graRight.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.graRight.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.graRight.HAlignment = System.Drawing.StringAlignment.Center
        Me.graRight.Image = Nothing
        Me.graRight.ImageOffsetX = 14
        Me.graRight.ImageOffsetY = 11
        Me.graRight.LeftColor = System.Drawing.SystemColors.ControlLightLight
        Me.graRight.Location = New System.Drawing.Point(434, 36)
        Me.graRight.Name = "graRight"
        Me.graRight.RightColor = System.Drawing.SystemColors.Control
        Me.graRight.Size = New System.Drawing.Size(32, 212)
        Me.graRight.TabIndex = 2
        Me.graRight.Text3D = False
        Me.graRight.TextColor = System.Drawing.Color.Black
        Me.graRight.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAliasGridFit
        Me.graRight.TextString = ""
        Me.graRight.VAlignment = System.Drawing.StringAlignment.Center
        '
        'GradientPanel2
        '
        Me.GradientPanel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GradientPanel2.BorderColor = System.Drawing.Color.Black
        Me.GradientPanel2.BorderHighlight = System.Drawing.SystemColors.ControlDark
        Me.GradientPanel2.BorderLowlight = System.Drawing.SystemColors.ControlLightLight
        Me.GradientPanel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.GradientPanel2.DisplayBottomBorder = False
        Me.GradientPanel2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GradientPanel2.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.GradientPanel2.HAlignment = System.Drawing.StringAlignment.Center
        Me.GradientPanel2.Image = Nothing
        Me.GradientPanel2.ImageOffsetX = 14
        Me.GradientPanel2.ImageOffsetY = 11
        Me.GradientPanel2.LeftColor = System.Drawing.SystemColors.Control
        Me.GradientPanel2.Location = New System.Drawing.Point(12, 42)
        Me.GradientPanel2.Name = "GradientPanel2"
        Me.GradientPanel2.RightColor = System.Drawing.SystemColors.ControlLightLight
        Me.GradientPanel2.Size = New System.Drawing.Size(32, 206)
        Me.GradientPanel2.TabIndex = 3
        Me.GradientPanel2.Text3D = False
        Me.GradientPanel2.TextColor = System.Drawing.Color.Black
        Me.GradientPanel2.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAliasGridFit
        Me.GradientPanel2.TextString = ""
        Me.GradientPanel2.VAlignment = System.Drawing.StringAlignment.Center
        '
        'labTopLeftColourPatch
        '
        Me.labTopLeftColourPatch.Location = New System.Drawing.Point(13, 42)
        Me.labTopLeftColourPatch.Name = "labTopLeftColourPatch"
        Me.labTopLeftColourPatch.Size = New System.Drawing.Size(30, 13)
        Me.labTopLeftColourPatch.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.ControlDark
        Me.Label2.Location = New System.Drawing.Point(12, 43)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(1, 1)
        Me.Label2.TabIndex = 5
        '
        'graBottom
        '
        Me.graBottom.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.graBottom.BorderColor = System.Drawing.Color.Black
        Me.graBottom.BorderHighlight = System.Drawing.SystemColors.ControlDark
        Me.graBottom.BorderLowlight = System.Drawing.SystemColors.ControlLightLight
        Me.graBottom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.graBottom.DisplayBottomBorder = False
        Me.graBottom.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.graBottom.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.graBottom.HAlignment = System.Drawing.StringAlignment.Center
        Me.graBottom.Image = Nothing
        Me.graBottom.ImageOffsetX = 14
        Me.graBottom.ImageOffsetY = 0
        Me.graBottom.LeftColor = System.Drawing.SystemColors.ControlLightLight
        Me.graBottom.Location = New System.Drawing.Point(12, 216)
        Me.graBottom.Name = "graBottom"
        Me.graBottom.RightColor = System.Drawing.SystemColors.Control
        Me.graBottom.Size = New System.Drawing.Size(454, 32)
        Me.graBottom.TabIndex = 6
        Me.graBottom.Text3D = False
        Me.graBottom.TextColor = System.Drawing.Color.Black
        Me.graBottom.TextRenderingHint = System.Drawing.Text.TextRenderingHint.SystemDefault
        Me.graBottom.TextString = "by Alex Sample"
        Me.graBottom.VAlignment = System.Drawing.StringAlignment.Center
        '
        'labBottomRightColourPatch
        '
        Me.labBottomRightColourPatch.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.labBottomRightColourPatch.Location = New System.Drawing.Point(431, 217)
        Me.labBottomRightColourPatch.Name = "labBottomRightColourPatch"
        Me.labBottomRightColourPatch.Size = New System.Drawing.Size(8, 30)
        Me.labBottomRightColourPatch.TabIndex = 7
        '
        'graCentre
        '
        Me.graCentre.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.graCentre.BorderColor = System.Drawing.Color.Black
        Me.graCentre.BorderHighlight = System.Drawing.SystemColors.ControlDark
        Me.graCentre.BorderLowlight = System.Drawing.SystemColors.ControlLightLight
        Me.graCentre.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.graCentre.DisplayBottomBorder = False
        Me.graCentre.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.graCentre.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.BackwardDiagonal
        Me.graCentre.HAlignment = System.Drawing.StringAlignment.Center
        Me.graCentre.Image = Nothing
        Me.graCentre.ImageOffsetX = 14
        Me.graCentre.ImageOffsetY = 11
        Me.graCentre.LeftColor = System.Drawing.SystemColors.Control
        Me.graCentre.Location = New System.Drawing.Point(44, 44)
        Me.graCentre.Name = "graCentre"
        Me.graCentre.RightColor = System.Drawing.SystemColors.ControlLightLight
        Me.graCentre.Size = New System.Drawing.Size(390, 172)
        Me.graCentre.TabIndex = 8
        Me.graCentre.Text3D = False
        Me.graCentre.TextColor = System.Drawing.Color.Black
        Me.graCentre.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAliasGridFit
        Me.graCentre.TextString = ""
        Me.graCentre.VAlignment = System.Drawing.StringAlignment.Center
        '
        'labDisclaimer
        '
        Me.labDisclaimer.BackColor = System.Drawing.Color.Transparent
        Me.labDisclaimer.Location = New System.Drawing.Point(109, 50)
        Me.labDisclaimer.Name = "labDisclaimer"
        Me.labDisclaimer.Size = New System.Drawing.Size(325, 57)
        Me.labDisclaimer.TabIndex = 19
        Me.labDisclaimer.Text = resources.GetString("labDisclaimer.Text")
        '
        'labDonate
        '
        Me.labDonate.BackColor = System.Drawing.Color.Transparent
        Me.labDonate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.labDonate.Location = New System.Drawing.Point(174, 169)
        Me.labDonate.Name = "labDonate"
        Me.labDonate.Size = New System.Drawing.Size(254, 42)
        Me.labDonate.TabIndex = 22
        Me.labDonate.Text = "This application is donationware. If you feel that it is worth using, then you ar" & _
            "e encouraged to make a donation by clicking on the PayPal donation button."
        '
        'picPayPal
        '
        Me.picPayPal.BackColor = System.Drawing.Color.Transparent
        Me.picPayPal.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picPayPal.Image = My.Resources.Resources.PayPal
        Me.picPayPal.Location = New System.Drawing.Point(106, 174)
        Me.picPayPal.Name = "picPayPal"
        Me.picPayPal.Size = New System.Drawing.Size(62, 31)
        Me.picPayPal.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picPayPal.TabIndex = 21
        Me.picPayPal.TabStop = False
        '
        'picLogo
        '
        Me.picLogo.BackColor = System.Drawing.Color.Transparent
        Me.picLogo.Image = CType(resources.GetObject("picLogo.Image"), System.Drawing.Image)
        Me.picLogo.Location = New System.Drawing.Point(55, 51)
        Me.picLogo.Name = "picLogo"
        Me.picLogo.Size = New System.Drawing.Size(48, 48)
        Me.picLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picLogo.TabIndex = 9
        Me.picLogo.TabStop = False
        '
        'lnkWebsite
        '
        Me.lnkWebsite.AutoSize = True
        Me.lnkWebsite.BackColor = System.Drawing.Color.Transparent
        Me.lnkWebsite.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.lnkWebsite.Location = New System.Drawing.Point(172, 131)
        Me.lnkWebsite.Name = "lnkWebsite"
        Me.lnkWebsite.Size = New System.Drawing.Size(134, 13)
        Me.lnkWebsite.TabIndex = 23
        Me.lnkWebsite.TabStop = True
        Me.lnkWebsite.Text = "www.author-site.example"
        '
        'About
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(478, 260)
        Me.Controls.Add(Me.lnkWebsite)
        Me.Controls.Add(Me.labDonate)
        Me.Controls.Add(Me.picPayPal)
        Me.Controls.Add(Me.labDisclaimer)
        Me.Controls.Add(Me.picLogo)
        Me.Controls.Add(Me.graCentre)
        Me.Controls.Add(Me.labBottomRightColourPatch)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.labTopLeftColourPatch)
        Me.Controls.Add(Me.graTop)
        Me.Controls.Add(Me.GradientPanel2)
        Me.Controls.Add(Me.graRight)
        Me.Controls.Add(Me.graBottom)
        Me.Controls.Add(Me.graBkg)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "About"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "About"
        CType(Me.picPayPal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents graBkg As VellaZa.Controls.GradientPanel
    Friend WithEvents graTop As VellaZa.Controls.GradientPanel
    Friend WithEvents graRight As VellaZa.Controls.GradientPanel
    Friend WithEvents GradientPanel2 As VellaZa.Controls.GradientPanel
    Friend WithEvents labTopLeftColourPatch As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents graBottom As VellaZa.Controls.GradientPanel
    Friend WithEvents labBottomRightColourPatch As System.Windows.Forms.Label
    Friend WithEvents graCentre As VellaZa.Controls.GradientPanel
    Friend WithEvents picLogo As System.Windows.Forms.PictureBox
    Friend WithEvents labDisclaimer As System.Windows.Forms.Label
    Friend WithEvents labDonate As System.Windows.Forms.Label
    Friend WithEvents picPayPal As System.Windows.Forms.PictureBox
    Friend WithEvents lnkWebsite As System.Windows.Forms.LinkLabel
    Friend WithEvents tmrUpdateColours As System.Windows.Forms.Timer
End Class
