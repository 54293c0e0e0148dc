Namespace Forms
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(About))
        Me.lnkWebsite = New System.Windows.Forms.LinkLabel
        Me.graBkg = New VellaZa.Controls.GradientPanel
        Me.labVersion = New System.Windows.Forms.Label
        Me.labInformation = New System.Windows.Forms.Label
        Me.labDisclaimer = New System.Windows.Forms.Label
        Me.picLogo = New System.Windows.Forms.PictureBox
        Me.labAuthor = New System.Windows.Forms.Label
        Me.lnkTimelineWebsite = New System.Windows.Forms.LinkLabel
        Me.lnkCheckForUpdate = New System.Windows.Forms.LinkLabel
        Me.graBkg.SuspendLayout()
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lnkWebsite
        '
        Me.lnkWebsite.AutoSize = True
        Me.lnkWebsite.BackColor = System.Drawing.Color.Transparent
        Me.lnkWebsite.Location = New System.Drawing.Point(300, 153)
        Me.lnkWebsite.Name = "lnkWebsite"
        Me.lnkWebsite.Size = New System.Drawing.Size(111, 13)
        Me.lnkWebsite.TabIndex = 0
        Me.lnkWebsite.TabStop = True
        Me.lnkWebsite.Text = "www.developer.example"
        '
        'graBkg
        '
        Me.graBkg.Body = ""
        Me.graBkg.BorderColor = System.Drawing.Color.Black
        Me.graBkg.BorderHighlight = System.Drawing.SystemColors.ControlDark
        Me.graBkg.BorderLowlight = System.Drawing.SystemColors.ControlLightLight
        Me.graBkg.Controls.Add(Me.lnkCheckForUpdate)
        Me.graBkg.Controls.Add(Me.lnkTimelineWebsite)
        Me.graBkg.Controls.Add(Me.labAuthor)
        Me.graBkg.Controls.Add(Me.lnkWebsite)
        Me.graBkg.DisplayBottomBorder = False
        Me.graBkg.DisplayTopBorder = False
        Me.graBkg.Dock = System.Windows.Forms.DockStyle.Fill
        Me.graBkg.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.graBkg.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.graBkg.HAlignment = System.Drawing.StringAlignment.Center
        Me.graBkg.Image = Nothing
        Me.graBkg.ImageOffsetX = 14
        Me.graBkg.ImageOffsetY = 11
        Me.graBkg.LeftColor = System.Drawing.SystemColors.ControlLightLight
        Me.graBkg.Location = New System.Drawing.Point(0, 0)
        Me.graBkg.Name = "graBkg"
        Me.graBkg.RightColor = System.Drawing.SystemColors.Control
        Me.graBkg.Size = New System.Drawing.Size(427, 196)
        Me.graBkg.TabIndex = 2
        Me.graBkg.Text3D = False
        Me.graBkg.TextColor = System.Drawing.Color.Black
        Me.graBkg.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAliasGridFit
        Me.graBkg.TextString = ""
        Me.graBkg.Title = ""
        Me.graBkg.TitleBodyOffsetX = 74
        Me.graBkg.TitleBodyOffsetY = 10
        Me.graBkg.VAlignment = System.Drawing.StringAlignment.Center
        '
        'labVersion
        '
        Me.labVersion.AutoSize = True
        Me.labVersion.BackColor = System.Drawing.Color.Transparent
        Me.labVersion.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labVersion.Location = New System.Drawing.Point(69, 11)
        Me.labVersion.Name = "labVersion"
        Me.labVersion.Size = New System.Drawing.Size(183, 15)
        Me.labVersion.TabIndex = 3
        Me.labVersion.Text = "When Then v?.?? pre-Alpha"
        '
        'labInformation
        '
        Me.labInformation.BackColor = System.Drawing.Color.Transparent
        Me.labInformation.Cursor = System.Windows.Forms.Cursors.Hand
        Me.labInformation.Location = New System.Drawing.Point(72, 99)
        Me.labInformation.Name = "labInformation"
        Me.labInformation.Size = New System.Drawing.Size(345, 42)
        Me.labInformation.TabIndex = 20
        Me.labInformation.Text = "When Then is the freeware version of the Timeline application. Timeline has been " & _
            "rewritten from the ground up with a much more powerful engine and featureset."
        '
        'labDisclaimer
        '
        Me.labDisclaimer.BackColor = System.Drawing.Color.Transparent
        Me.labDisclaimer.Location = New System.Drawing.Point(69, 30)
        Me.labDisclaimer.Name = "labDisclaimer"
        Me.labDisclaimer.Size = New System.Drawing.Size(339, 56)
        Me.labDisclaimer.TabIndex = 18
        Me.labDisclaimer.Text = resources.GetString("labDisclaimer.Text")
        '
        'picLogo
        '
        Me.picLogo.BackColor = System.Drawing.Color.Transparent
        Me.picLogo.Image = My.Resources.Resources.clock_run
        Me.picLogo.Location = New System.Drawing.Point(15, 13)
        Me.picLogo.Name = "picLogo"
        Me.picLogo.Size = New System.Drawing.Size(48, 48)
        Me.picLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picLogo.TabIndex = 1
        Me.picLogo.TabStop = False
        '
        'labAuthor
        '
        Me.labAuthor.AutoSize = True
        Me.labAuthor.BackColor = System.Drawing.Color.Transparent
        Me.labAuthor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAuthor.Location = New System.Drawing.Point(336, 169)
        Me.labAuthor.Name = "labAuthor"
        Me.labAuthor.Size = New System.Drawing.Size(72, 13)
        Me.labAuthor.TabIndex = 21
        Me.labAuthor.Text = "Alex Sample"
        '
        'lnkTimelineWebsite
        '
        Me.lnkTimelineWebsite.AutoSize = True
        Me.lnkTimelineWebsite.BackColor = System.Drawing.Color.Transparent
        Me.lnkTimelineWebsite.Location = New System.Drawing.Point(72, 153)
        Me.lnkTimelineWebsite.Name = "lnkTimelineWebsite"
        Me.lnkTimelineWebsite.Size = New System.Drawing.Size(109, 13)
        Me.lnkTimelineWebsite.TabIndex = 22
        Me.lnkTimelineWebsite.TabStop = True
        Me.lnkTimelineWebsite.Text = "Visit Timeline Website"
        '
        'lnkCheckForUpdate
        '
        Me.lnkCheckForUpdate.AutoSize = True
        Me.lnkCheckForUpdate.BackColor = System.Drawing.Color.Transparent
        Me.lnkCheckForUpdate.Location = New System.Drawing.Point(195, 153)
        Me.lnkCheckForUpdate.Name = "lnkCheckForUpdate"
        Me.lnkCheckForUpdate.Size = New System.Drawing.Size(91, 13)
        Me.lnkCheckForUpdate.TabIndex = 23
        Me.lnkCheckForUpdate.TabStop = True
        Me.lnkCheckForUpdate.Text = "Check for Update"
        '
        'About
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(427, 196)
        Me.Controls.Add(Me.labDisclaimer)
        Me.Controls.Add(Me.labVersion)
        Me.Controls.Add(Me.picLogo)
        Me.Controls.Add(Me.labInformation)
        Me.Controls.Add(Me.graBkg)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "About"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "About"
        Me.graBkg.ResumeLayout(False)
        Me.graBkg.PerformLayout()
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lnkWebsite As System.Windows.Forms.LinkLabel
    Friend WithEvents picLogo As System.Windows.Forms.PictureBox
    Friend WithEvents graBkg As VellaZa.Controls.GradientPanel
    Friend WithEvents labVersion As System.Windows.Forms.Label
    Friend WithEvents labInformation As System.Windows.Forms.Label
    Friend WithEvents labDisclaimer As System.Windows.Forms.Label
    Friend WithEvents labAuthor As System.Windows.Forms.Label
    Friend WithEvents lnkCheckForUpdate As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkTimelineWebsite As System.Windows.Forms.LinkLabel
End Class
End Namespace
