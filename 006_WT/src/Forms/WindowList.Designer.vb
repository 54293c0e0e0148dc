Namespace Forms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WindowList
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
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(WindowList))
		Me.lvwWindows = New System.Windows.Forms.ListView
		Me.colTitle = New System.Windows.Forms.ColumnHeader
		Me.cmdRefresh = New System.Windows.Forms.Button
		Me.cmdSelect = New System.Windows.Forms.Button
		Me.SuspendLayout()
		'lvwWindows
		Me.lvwWindows.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
					Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.lvwWindows.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colTitle})
		Me.lvwWindows.FullRowSelect = True
		Me.lvwWindows.Location = New System.Drawing.Point(12, 12)
		Me.lvwWindows.Name = "lvwWindows"
		Me.lvwWindows.Size = New System.Drawing.Size(456, 204)
		Me.lvwWindows.TabIndex = 0
		Me.lvwWindows.UseCompatibleStateImageBehavior = False
		Me.lvwWindows.View = System.Windows.Forms.View.Details
		'colTitle
		Me.colTitle.Text = "Title"
		Me.colTitle.Width = 431
		'cmdRefresh
		Me.cmdRefresh.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.cmdRefresh.Location = New System.Drawing.Point(394, 220)
		Me.cmdRefresh.Name = "cmdRefresh"
		Me.cmdRefresh.Size = New System.Drawing.Size(75, 23)
		Me.cmdRefresh.TabIndex = 1
		Me.cmdRefresh.Text = "Refresh"
		Me.cmdRefresh.UseVisualStyleBackColor = True
		'cmdSelect
		Me.cmdSelect.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.cmdSelect.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdSelect.Location = New System.Drawing.Point(11, 220)
		Me.cmdSelect.Name = "cmdSelect"
		Me.cmdSelect.Size = New System.Drawing.Size(75, 23)
		Me.cmdSelect.TabIndex = 2
		Me.cmdSelect.Text = "Select"
		Me.cmdSelect.UseVisualStyleBackColor = True
		'WindowList
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(480, 251)
		Me.Controls.Add(Me.cmdSelect)
		Me.Controls.Add(Me.cmdRefresh)
		Me.Controls.Add(Me.lvwWindows)
		Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "WindowList"
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "Open Windows"
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents lvwWindows As System.Windows.Forms.ListView
	Friend WithEvents colTitle As System.Windows.Forms.ColumnHeader
	Friend WithEvents cmdRefresh As System.Windows.Forms.Button
	Friend WithEvents cmdSelect As System.Windows.Forms.Button
End Class
End Namespace
