<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHighlighter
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
        Me.txtLocalHostFilter = New System.Windows.Forms.TextBox
        Me.labLocalHostFilter = New System.Windows.Forms.Label
        Me.labRemoteHostFilter = New System.Windows.Forms.Label
        Me.txtRemoteHostFilter = New System.Windows.Forms.TextBox
        Me.labPortFilter = New System.Windows.Forms.Label
        Me.txtPortFilter = New System.Windows.Forms.TextBox
        Me.cmdSave = New System.Windows.Forms.Button
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.lnkCodes = New System.Windows.Forms.LinkLabel
        Me.chkLocalHostFilterPopup = New System.Windows.Forms.CheckBox
        Me.chkRemoteHostFilterPopup = New System.Windows.Forms.CheckBox
        Me.chkPortFilterPopup = New System.Windows.Forms.CheckBox
        Me.SuspendLayout()
        '
        'txtLocalHostFilter
        '
        Me.txtLocalHostFilter.Location = New System.Drawing.Point(104, 6)
        Me.txtLocalHostFilter.Name = "txtLocalHostFilter"
        Me.txtLocalHostFilter.Size = New System.Drawing.Size(169, 21)
        Me.txtLocalHostFilter.TabIndex = 0
        Me.ToolTip.SetToolTip(Me.txtLocalHostFilter, "Enter the string to match in the LocalHost column")
        '
        'labLocalHostFilter
        '
        Me.labLocalHostFilter.AutoSize = True
        Me.labLocalHostFilter.BackColor = System.Drawing.Color.Transparent
        Me.labLocalHostFilter.Location = New System.Drawing.Point(7, 9)
        Me.labLocalHostFilter.Name = "labLocalHostFilter"
        Me.labLocalHostFilter.Size = New System.Drawing.Size(80, 13)
        Me.labLocalHostFilter.TabIndex = 1
        Me.labLocalHostFilter.Text = "LocalHost Filter"
        '
        'labRemoteHostFilter
        '
        Me.labRemoteHostFilter.AutoSize = True
        Me.labRemoteHostFilter.BackColor = System.Drawing.Color.Transparent
        Me.labRemoteHostFilter.Location = New System.Drawing.Point(7, 33)
        Me.labRemoteHostFilter.Name = "labRemoteHostFilter"
        Me.labRemoteHostFilter.Size = New System.Drawing.Size(93, 13)
        Me.labRemoteHostFilter.TabIndex = 3
        Me.labRemoteHostFilter.Text = "RemoteHost Filter"
        '
        'txtRemoteHostFilter
        '
        Me.txtRemoteHostFilter.Location = New System.Drawing.Point(104, 31)
        Me.txtRemoteHostFilter.Name = "txtRemoteHostFilter"
        Me.txtRemoteHostFilter.Size = New System.Drawing.Size(169, 21)
        Me.txtRemoteHostFilter.TabIndex = 2
        Me.ToolTip.SetToolTip(Me.txtRemoteHostFilter, "Enter the string to match in the RemoteHost column")
        '
        'labPortFilter
        '
        Me.labPortFilter.AutoSize = True
        Me.labPortFilter.BackColor = System.Drawing.Color.Transparent
        Me.labPortFilter.Location = New System.Drawing.Point(7, 58)
        Me.labPortFilter.Name = "labPortFilter"
        Me.labPortFilter.Size = New System.Drawing.Size(54, 13)
        Me.labPortFilter.TabIndex = 5
        Me.labPortFilter.Text = "Port Filter"
        '
        'txtPortFilter
        '
        Me.txtPortFilter.Location = New System.Drawing.Point(104, 55)
        Me.txtPortFilter.Name = "txtPortFilter"
        Me.txtPortFilter.Size = New System.Drawing.Size(169, 21)
        Me.txtPortFilter.TabIndex = 4
        Me.ToolTip.SetToolTip(Me.txtPortFilter, "Enter the string to match in the Port column")
        '
        'cmdSave
        '
        Me.cmdSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSave.Location = New System.Drawing.Point(198, 79)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(75, 21)
        Me.cmdSave.TabIndex = 6
        Me.cmdSave.Text = "Save"
        Me.ToolTip.SetToolTip(Me.cmdSave, "Save the entered settings")
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'lnkCodes
        '
        Me.lnkCodes.AutoSize = True
        Me.lnkCodes.BackColor = System.Drawing.Color.Transparent
        Me.lnkCodes.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.lnkCodes.Location = New System.Drawing.Point(7, 86)
        Me.lnkCodes.Name = "lnkCodes"
        Me.lnkCodes.Size = New System.Drawing.Size(37, 13)
        Me.lnkCodes.TabIndex = 7
        Me.lnkCodes.TabStop = True
        Me.lnkCodes.Text = "Codes"
        Me.ToolTip.SetToolTip(Me.lnkCodes, "Display the filtering help")
        '
        'chkLocalHostFilterPopup
        '
        Me.chkLocalHostFilterPopup.AutoSize = True
        Me.chkLocalHostFilterPopup.BackColor = System.Drawing.Color.Transparent
        Me.chkLocalHostFilterPopup.Location = New System.Drawing.Point(280, 7)
        Me.chkLocalHostFilterPopup.Name = "chkLocalHostFilterPopup"
        Me.chkLocalHostFilterPopup.Size = New System.Drawing.Size(56, 17)
        Me.chkLocalHostFilterPopup.TabIndex = 8
        Me.chkLocalHostFilterPopup.Text = "Popup"
        Me.ToolTip.SetToolTip(Me.chkLocalHostFilterPopup, "If this matches, display a popup indicating this")
        Me.chkLocalHostFilterPopup.UseVisualStyleBackColor = False
        '
        'chkRemoteHostFilterPopup
        '
        Me.chkRemoteHostFilterPopup.AutoSize = True
        Me.chkRemoteHostFilterPopup.BackColor = System.Drawing.Color.Transparent
        Me.chkRemoteHostFilterPopup.Location = New System.Drawing.Point(280, 32)
        Me.chkRemoteHostFilterPopup.Name = "chkRemoteHostFilterPopup"
        Me.chkRemoteHostFilterPopup.Size = New System.Drawing.Size(56, 17)
        Me.chkRemoteHostFilterPopup.TabIndex = 9
        Me.chkRemoteHostFilterPopup.Text = "Popup"
        Me.ToolTip.SetToolTip(Me.chkRemoteHostFilterPopup, "If this matches, display a popup indicating this")
        Me.chkRemoteHostFilterPopup.UseVisualStyleBackColor = False
        '
        'chkPortFilterPopup
        '
        Me.chkPortFilterPopup.AutoSize = True
        Me.chkPortFilterPopup.BackColor = System.Drawing.Color.Transparent
        Me.chkPortFilterPopup.Location = New System.Drawing.Point(279, 57)
        Me.chkPortFilterPopup.Name = "chkPortFilterPopup"
        Me.chkPortFilterPopup.Size = New System.Drawing.Size(56, 17)
        Me.chkPortFilterPopup.TabIndex = 10
        Me.chkPortFilterPopup.Text = "Popup"
        Me.ToolTip.SetToolTip(Me.chkPortFilterPopup, "If this matches, display a popup indicating this")
        Me.chkPortFilterPopup.UseVisualStyleBackColor = False
        '
        'frmHighlighter
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(337, 106)
        Me.ControlBox = False
        Me.Controls.Add(Me.chkPortFilterPopup)
        Me.Controls.Add(Me.chkRemoteHostFilterPopup)
        Me.Controls.Add(Me.chkLocalHostFilterPopup)
        Me.Controls.Add(Me.lnkCodes)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.labPortFilter)
        Me.Controls.Add(Me.txtPortFilter)
        Me.Controls.Add(Me.labRemoteHostFilter)
        Me.Controls.Add(Me.txtRemoteHostFilter)
        Me.Controls.Add(Me.labLocalHostFilter)
        Me.Controls.Add(Me.txtLocalHostFilter)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmHighlighter"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtLocalHostFilter As System.Windows.Forms.TextBox
    Friend WithEvents labLocalHostFilter As System.Windows.Forms.Label
    Friend WithEvents labRemoteHostFilter As System.Windows.Forms.Label
    Friend WithEvents txtRemoteHostFilter As System.Windows.Forms.TextBox
    Friend WithEvents labPortFilter As System.Windows.Forms.Label
    Friend WithEvents txtPortFilter As System.Windows.Forms.TextBox
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents lnkCodes As System.Windows.Forms.LinkLabel
    Friend WithEvents chkLocalHostFilterPopup As System.Windows.Forms.CheckBox
    Friend WithEvents chkRemoteHostFilterPopup As System.Windows.Forms.CheckBox
    Friend WithEvents chkPortFilterPopup As System.Windows.Forms.CheckBox
End Class
