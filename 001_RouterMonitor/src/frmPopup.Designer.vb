<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPopup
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
        Me.picClose = New System.Windows.Forms.PictureBox
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.tmrFade = New System.Windows.Forms.Timer(Me.components)
        Me.tmrBeginFade = New System.Windows.Forms.Timer(Me.components)
        Me.labBody = New System.Windows.Forms.Label
        Me.ctxContext = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.itmCopyToClipboard = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.itmClose = New System.Windows.Forms.ToolStripMenuItem
        Me.labTitle = New System.Windows.Forms.Label
        Me.tmrAutoClose = New System.Windows.Forms.Timer(Me.components)
        CType(Me.picClose, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctxContext.SuspendLayout()
        Me.SuspendLayout()
        '
        'picClose
        '
        Me.picClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picClose.Image = My.Resources.Resources._16_PowerOff
        Me.picClose.Location = New System.Drawing.Point(251, 4)
        Me.picClose.Name = "picClose"
        Me.picClose.Size = New System.Drawing.Size(16, 16)
        Me.picClose.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picClose.TabIndex = 0
        Me.picClose.TabStop = False
        Me.ToolTip.SetToolTip(Me.picClose, "Close this alert")
        '
        'tmrFade
        '
        Me.tmrFade.Interval = 50
        '
        'labBody
        '
        Me.labBody.BackColor = System.Drawing.Color.Transparent
        Me.labBody.ContextMenuStrip = Me.ctxContext
        Me.labBody.Location = New System.Drawing.Point(5, 28)
        Me.labBody.Name = "labBody"
        Me.labBody.Size = New System.Drawing.Size(259, 87)
        Me.labBody.TabIndex = 1
        '
        'ctxContext
        '
        Me.ctxContext.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.itmCopyToClipboard, Me.ToolStripSeparator1, Me.itmClose})
        Me.ctxContext.Name = "ctxContext"
        Me.ctxContext.Size = New System.Drawing.Size(161, 76)
        '
        'itmCopyToClipboard
        '
        Me.itmCopyToClipboard.Image = My.Resources.Resources._16_Paste
        Me.itmCopyToClipboard.Name = "itmCopyToClipboard"
        Me.itmCopyToClipboard.Size = New System.Drawing.Size(160, 22)
        Me.itmCopyToClipboard.Text = "Copy to Clipboard"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(157, 6)
        '
        'itmClose
        '
        Me.itmClose.Image = My.Resources.Resources._16_PowerOff
        Me.itmClose.Name = "itmClose"
        Me.itmClose.Size = New System.Drawing.Size(160, 22)
        Me.itmClose.Text = "Close"
        '
        'labTitle
        '
        Me.labTitle.AutoEllipsis = True
        Me.labTitle.BackColor = System.Drawing.Color.Transparent
        Me.labTitle.ContextMenuStrip = Me.ctxContext
        Me.labTitle.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTitle.Location = New System.Drawing.Point(5, 5)
        Me.labTitle.Name = "labTitle"
        Me.labTitle.Size = New System.Drawing.Size(240, 13)
        Me.labTitle.TabIndex = 2
        '
        'tmrAutoClose
        '
        Me.tmrAutoClose.Interval = 10000
        '
        'frmPopup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(271, 121)
        Me.ControlBox = False
        Me.Controls.Add(Me.labTitle)
        Me.Controls.Add(Me.labBody)
        Me.Controls.Add(Me.picClose)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmPopup"
        CType(Me.picClose, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctxContext.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents picClose As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents tmrFade As System.Windows.Forms.Timer
    Friend WithEvents tmrBeginFade As System.Windows.Forms.Timer
    Friend WithEvents labBody As System.Windows.Forms.Label
    Friend WithEvents labTitle As System.Windows.Forms.Label
    Friend WithEvents tmrAutoClose As System.Windows.Forms.Timer
    Friend WithEvents ctxContext As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents itmCopyToClipboard As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents itmClose As System.Windows.Forms.ToolStripMenuItem
End Class
