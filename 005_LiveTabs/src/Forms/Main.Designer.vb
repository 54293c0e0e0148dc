Namespace Forms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.cboWindowList = New System.Windows.Forms.ComboBox()
        Me.cmdRemoveTab = New System.Windows.Forms.Button()
        Me.cmdAddTab = New System.Windows.Forms.Button()
        Me.ctxTab = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ctxTab_Resize = New System.Windows.Forms.ToolStripMenuItem()
        Me.tmrWindowsList = New System.Windows.Forms.Timer(Me.components)
        Me.cmdAbout = New System.Windows.Forms.Button()
        Me.ctxTab.SuspendLayout()
        Me.SuspendLayout()
        '
        'cboWindowList
        '
        Me.cboWindowList.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboWindowList.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboWindowList.FormattingEnabled = True
        Me.cboWindowList.Location = New System.Drawing.Point(11, 328)
        Me.cboWindowList.Name = "cboWindowList"
        Me.cboWindowList.Size = New System.Drawing.Size(308, 21)
        Me.cboWindowList.TabIndex = 8
        '
        'cmdRemoveTab
        '
        Me.cmdRemoveTab.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdRemoveTab.Enabled = False
        Me.cmdRemoveTab.Location = New System.Drawing.Point(396, 327)
        Me.cmdRemoveTab.Name = "cmdRemoveTab"
        Me.cmdRemoveTab.Size = New System.Drawing.Size(75, 23)
        Me.cmdRemoveTab.TabIndex = 7
        Me.cmdRemoveTab.Text = "Remove"
        Me.cmdRemoveTab.UseVisualStyleBackColor = True
        '
        'cmdAddTab
        '
        Me.cmdAddTab.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdAddTab.Location = New System.Drawing.Point(321, 327)
        Me.cmdAddTab.Name = "cmdAddTab"
        Me.cmdAddTab.Size = New System.Drawing.Size(75, 23)
        Me.cmdAddTab.TabIndex = 6
        Me.cmdAddTab.Text = "Add"
        Me.cmdAddTab.UseVisualStyleBackColor = True
        '
        'ctxTab
        '
        Me.ctxTab.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ctxTab_Resize})
        Me.ctxTab.Name = "ctxTab"
        Me.ctxTab.Size = New System.Drawing.Size(107, 26)
        '
        'ctxTab_Resize
        '
        Me.ctxTab_Resize.Image = Global.LiveTabs.My.Resources.Resources.layout_southeast
        Me.ctxTab_Resize.Name = "ctxTab_Resize"
        Me.ctxTab_Resize.Size = New System.Drawing.Size(106, 22)
        Me.ctxTab_Resize.Text = "Resize"
        '
        'tmrWindowsList
        '
        Me.tmrWindowsList.Interval = 1000
        '
        'cmdAbout
        '
        Me.cmdAbout.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdAbout.Location = New System.Drawing.Point(477, 327)
        Me.cmdAbout.Name = "cmdAbout"
        Me.cmdAbout.Size = New System.Drawing.Size(53, 23)
        Me.cmdAbout.TabIndex = 9
        Me.cmdAbout.Text = "About"
        Me.cmdAbout.UseVisualStyleBackColor = True
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(542, 362)
        Me.Controls.Add(Me.cmdAbout)
        Me.Controls.Add(Me.cboWindowList)
        Me.Controls.Add(Me.cmdRemoveTab)
        Me.Controls.Add(Me.cmdAddTab)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Live Tabs - Prototype Release 1"
        Me.ctxTab.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cboWindowList As System.Windows.Forms.ComboBox
    Friend WithEvents cmdRemoveTab As System.Windows.Forms.Button
    Friend WithEvents cmdAddTab As System.Windows.Forms.Button
    Friend WithEvents ctxTab As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ctxTab_Resize As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tmrWindowsList As System.Windows.Forms.Timer
    Friend WithEvents cmdAbout As System.Windows.Forms.Button

End Class
End Namespace
