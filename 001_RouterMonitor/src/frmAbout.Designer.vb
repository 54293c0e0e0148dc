<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAbout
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAbout))
        Me.graMain = New VellaZa.Controls.GradientPanel()
        Me.picLogo = New System.Windows.Forms.PictureBox()
        Me.labApplicationName = New System.Windows.Forms.Label()
        Me.labApplicationVersion = New System.Windows.Forms.Label()
        Me.labDisclaimer = New System.Windows.Forms.Label()
        Me.lnkWebsite = New System.Windows.Forms.LinkLabel()
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'graMain
        '
        Me.graMain.BorderColor = System.Drawing.Color.Black
        Me.graMain.BorderHighlight = System.Drawing.SystemColors.ControlDark
        Me.graMain.BorderLowlight = System.Drawing.SystemColors.ControlLightLight
        Me.graMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.graMain.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.graMain.GradientDirection = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.graMain.HAlignment = System.Drawing.StringAlignment.Center
        Me.graMain.Image = Nothing
        Me.graMain.ImageOffsetX = 2
        Me.graMain.ImageOffsetY = 6
        Me.graMain.LeftColor = System.Drawing.Color.White
        Me.graMain.Location = New System.Drawing.Point(0, 0)
        Me.graMain.Name = "graMain"
        Me.graMain.RightColor = System.Drawing.Color.PowderBlue
        Me.graMain.Size = New System.Drawing.Size(430, 186)
        Me.graMain.TabIndex = 0
        Me.graMain.TextColor = System.Drawing.Color.Black
        Me.graMain.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAliasGridFit
        Me.graMain.TextString = ""
        Me.graMain.VAlignment = System.Drawing.StringAlignment.Center
        '
        'picLogo
        '
        Me.picLogo.BackColor = System.Drawing.Color.Transparent
        Me.picLogo.Image = My.Resources.Resources._48_GlobeConnection
        Me.picLogo.Location = New System.Drawing.Point(32, 22)
        Me.picLogo.Name = "picLogo"
        Me.picLogo.Size = New System.Drawing.Size(48, 48)
        Me.picLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picLogo.TabIndex = 1
        Me.picLogo.TabStop = False
        '
        'labApplicationName
        '
        Me.labApplicationName.AutoSize = True
        Me.labApplicationName.BackColor = System.Drawing.Color.Transparent
        Me.labApplicationName.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labApplicationName.Location = New System.Drawing.Point(240, 19)
        Me.labApplicationName.Name = "labApplicationName"
        Me.labApplicationName.Size = New System.Drawing.Size(173, 23)
        Me.labApplicationName.TabIndex = 2
        Me.labApplicationName.Text = "Router Monitor"
        '
        'labApplicationVersion
        '
        Me.labApplicationVersion.BackColor = System.Drawing.Color.Transparent
        Me.labApplicationVersion.Location = New System.Drawing.Point(309, 40)
        Me.labApplicationVersion.Name = "labApplicationVersion"
        Me.labApplicationVersion.Size = New System.Drawing.Size(101, 15)
        Me.labApplicationVersion.TabIndex = 3
        Me.labApplicationVersion.Text = "...."
        Me.labApplicationVersion.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'labDisclaimer
        '
        Me.labDisclaimer.BackColor = System.Drawing.Color.Transparent
        Me.labDisclaimer.Location = New System.Drawing.Point(31, 83)
        Me.labDisclaimer.Name = "labDisclaimer"
        Me.labDisclaimer.Size = New System.Drawing.Size(379, 58)
        Me.labDisclaimer.TabIndex = 4
        Me.labDisclaimer.Text = resources.GetString("labDisclaimer.Text")
        '
        'lnkWebsite
        '
        Me.lnkWebsite.AutoSize = True
        Me.lnkWebsite.BackColor = System.Drawing.Color.Transparent
        Me.lnkWebsite.Location = New System.Drawing.Point(141, 156)
        Me.lnkWebsite.Name = "lnkWebsite"
        Me.lnkWebsite.Size = New System.Drawing.Size(158, 13)
        Me.lnkWebsite.TabIndex = 5
        Me.lnkWebsite.TabStop = True
        Me.lnkWebsite.Text = "www.routermonitor.example"
        '
        'frmAbout
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(430, 186)
        Me.Controls.Add(Me.lnkWebsite)
        Me.Controls.Add(Me.labDisclaimer)
        Me.Controls.Add(Me.labApplicationVersion)
        Me.Controls.Add(Me.labApplicationName)
        Me.Controls.Add(Me.picLogo)
        Me.Controls.Add(Me.graMain)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAbout"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "About"
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents graMain As VellaZa.Controls.GradientPanel
    Friend WithEvents picLogo As System.Windows.Forms.PictureBox
    Friend WithEvents labApplicationName As System.Windows.Forms.Label
    Friend WithEvents labApplicationVersion As System.Windows.Forms.Label
    Friend WithEvents labDisclaimer As System.Windows.Forms.Label
    Friend WithEvents lnkWebsite As System.Windows.Forms.LinkLabel

End Class
