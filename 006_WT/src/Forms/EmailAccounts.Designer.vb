Namespace Forms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EmailAccounts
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EmailAccounts))
        Me.lvwAccounts = New System.Windows.Forms.ListView
        Me.colAccounts_Accounts = New System.Windows.Forms.ColumnHeader
        Me.sepBottom = New VellaZa.Controls.Seperator
        Me.cmdSave = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lvwAccounts
        '
        Me.lvwAccounts.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colAccounts_Accounts})
        Me.lvwAccounts.FullRowSelect = True
        Me.lvwAccounts.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvwAccounts.Location = New System.Drawing.Point(7, 7)
        Me.lvwAccounts.Name = "lvwAccounts"
        Me.lvwAccounts.Size = New System.Drawing.Size(152, 266)
        Me.lvwAccounts.TabIndex = 0
        Me.lvwAccounts.UseCompatibleStateImageBehavior = False
        Me.lvwAccounts.View = System.Windows.Forms.View.Details
        '
        'colAccounts_Accounts
        '
        Me.colAccounts_Accounts.Text = "Accounts"
        Me.colAccounts_Accounts.Width = 148
        '
        'sepBottom
        '
        Me.sepBottom.Alignment = VellaZa.Controls.Seperator.ENum_Alignment.Left
        Me.sepBottom.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.sepBottom.BackColor = System.Drawing.SystemColors.Control
        Me.sepBottom.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sepBottom.Location = New System.Drawing.Point(-15, 272)
        Me.sepBottom.Name = "sepBottom"
        Me.sepBottom.Size = New System.Drawing.Size(618, 14)
        Me.sepBottom.Style = VellaZa.Controls.Seperator.ENum_Style.Horizontal
        Me.sepBottom.TabIndex = 1
        Me.sepBottom.TextString = Nothing
        '
        'cmdSave
        '
        Me.cmdSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSave.Location = New System.Drawing.Point(415, 288)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(75, 23)
        Me.cmdSave.TabIndex = 2
        Me.cmdSave.Text = "Save"
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCancel.Location = New System.Drawing.Point(491, 288)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 23)
        Me.cmdCancel.TabIndex = 3
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'EmailAccounts
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(572, 317)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.lvwAccounts)
        Me.Controls.Add(Me.sepBottom)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "EmailAccounts"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Email Accounts"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lvwAccounts As System.Windows.Forms.ListView
    Friend WithEvents colAccounts_Accounts As System.Windows.Forms.ColumnHeader
    Friend WithEvents sepBottom As VellaZa.Controls.Seperator
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
End Class
End Namespace
