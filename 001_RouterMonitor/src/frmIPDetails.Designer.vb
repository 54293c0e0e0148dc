<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIPDetails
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIPDetails))
        Me.lvwDetails = New System.Windows.Forms.ListView()
        Me.colDetails_Name = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colDetails_Value = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ctxContext = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ctxContext_CopyToClipboard = CType(New System.Windows.Forms.ToolStripMenuItem(), System.Windows.Forms.ToolStripMenuItem)
        Me.tmrGetDetails = New System.Windows.Forms.Timer(Me.components)
        Me.cmdClose = CType(New System.Windows.Forms.Button(), System.Windows.Forms.Button)
        Me.cmdCopyToClipboard = CType(New System.Windows.Forms.Button(), System.Windows.Forms.Button)
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.ctxContext.SuspendLayout()
        Me.SuspendLayout()
        '
        'lvwDetails
        '
        Me.lvwDetails.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvwDetails.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colDetails_Name, Me.colDetails_Value})
        Me.lvwDetails.ContextMenuStrip = Me.ctxContext
        Me.lvwDetails.FullRowSelect = True
        Me.lvwDetails.GridLines = True
        Me.lvwDetails.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvwDetails.Location = New System.Drawing.Point(13, 13)
        Me.lvwDetails.MultiSelect = False
        Me.lvwDetails.Name = "lvwDetails"
        Me.lvwDetails.Size = New System.Drawing.Size(493, 304)
        Me.lvwDetails.TabIndex = 0
        Me.lvwDetails.UseCompatibleStateImageBehavior = False
        Me.lvwDetails.View = System.Windows.Forms.View.Details
        '
        'colDetails_Name
        '
        Me.colDetails_Name.Text = "Name"
        Me.colDetails_Name.Width = 128
        '
        'colDetails_Value
        '
        Me.colDetails_Value.Text = "Value"
        Me.colDetails_Value.Width = 340
        '
        'ctxContext
        '
        Me.ctxContext.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ctxContext_CopyToClipboard})
        Me.ctxContext.Name = "ctxContext"
        Me.ctxContext.Size = New System.Drawing.Size(161, 26)
        '
        'ctxContext_CopyToClipboard
        '
        Me.ctxContext_CopyToClipboard.Image = Global.RouterMonitor.My.Resources.Resources._16_Paste
        Me.ctxContext_CopyToClipboard.Name = "ctxContext_CopyToClipboard"
        Me.ctxContext_CopyToClipboard.Size = New System.Drawing.Size(160, 22)
        Me.ctxContext_CopyToClipboard.Text = "Copy to Clipboard"
        '
        'tmrGetDetails
        '
        Me.tmrGetDetails.Interval = 200
        '
        'cmdClose
        '
        Me.cmdClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdClose.Location = New System.Drawing.Point(387, 326)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(119, 25)
        Me.cmdClose.TabIndex = 1
        Me.cmdClose.Text = "Close"
        Me.ToolTip.SetToolTip(Me.cmdClose, "Close this window")
        Me.cmdClose.UseVisualStyleBackColor = True
        '
        'cmdCopyToClipboard
        '
        Me.cmdCopyToClipboard.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdCopyToClipboard.Location = New System.Drawing.Point(13, 326)
        Me.cmdCopyToClipboard.Name = "cmdCopyToClipboard"
        Me.cmdCopyToClipboard.Size = New System.Drawing.Size(119, 25)
        Me.cmdCopyToClipboard.TabIndex = 2
        Me.cmdCopyToClipboard.Text = "Copy to Clipboard"
        Me.ToolTip.SetToolTip(Me.cmdCopyToClipboard, "Copy to IP details to the clipboard")
        Me.cmdCopyToClipboard.UseVisualStyleBackColor = True
        '
        'frmIPDetails
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(518, 359)
        Me.Controls.Add(Me.cmdCopyToClipboard)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.lvwDetails)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmIPDetails"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "IP Details"
        Me.ctxContext.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lvwDetails As System.Windows.Forms.ListView
    Friend WithEvents colDetails_Name As System.Windows.Forms.ColumnHeader
    Friend WithEvents tmrGetDetails As System.Windows.Forms.Timer
    Friend WithEvents colDetails_Value As System.Windows.Forms.ColumnHeader
    Friend WithEvents ctxContext As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ctxContext_CopyToClipboard As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents cmdCopyToClipboard As System.Windows.Forms.Button
End Class
