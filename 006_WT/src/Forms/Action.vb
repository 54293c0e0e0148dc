' Edits the stored action settings through a category list that swaps between option panels. On
' load the form registers itself in the shared form reference, fills the list and copies the
' current Settings values into the controls. OK checks the external file if that category is
' selected, writes every panel's controls back into Settings and closes. The browse button is the
' one place that writes a setting (the filename) straight away. Every close runs GUI.DisplayAction
' and clears the shared reference.
Option Strict On
Option Explicit On

Imports WT.Core
Imports WT.Common
Imports WT.Types
Imports WT.Enumerations
Namespace Forms
Public Class Action

    ''' <summary>
    ''' Stays False while Action_Load fills the controls and becomes True only once loading has
    ''' finished.
    ''' </summary>
    Dim UserFired As Boolean = False

    Private Sub Action_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Other code can reach the open form through this shared reference until FormClosing sets
        ' it back to Nothing.
        WT.Common.Forms.Action = Me
        picLogo.Parent = graTop
        labTitle.Parent = graTop
        labBody.Parent = graTop

        ' The list is filled before the settings are shown. DisplaySettings brings a panel forward
        ' but selects no list item, so graCategory keeps its design-time text until the user
        ' clicks a category.
        PopulateCategories()
        DisplaySettings()
        UserFired = True
    End Sub

    Private Sub Action_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        WT.Core.GUI.DisplayAction()
        WT.Common.Forms.Action = Nothing
    End Sub

    Private Sub DisplaySettings()
        ' These are separate checks, so a stored value matching none of them leaves the radio
        ' buttons in their designer state.
        If Settings.ActionQuickies.Action = ActionQuickies.enumQuickie.DoNothing Then radQuickies_DoNothing.Checked = True
        If Settings.ActionQuickies.Action = ActionQuickies.enumQuickie.DisplayMessage Then radQuickies_DisplayAMessage.Checked = True
        If Settings.ActionQuickies.Action = ActionQuickies.enumQuickie.QuitWhenThen Then radQuickies_QuitWhenThen.Checked = True
        txtQuickies_Message.Text = Settings.ActionQuickies.DisplayMessageText

        txtExternal_File.Text = Settings.ActionExternal.Filename

        chkWindowsSession_Force.Checked = Settings.ActionWindowsSession.Force
        Select Case Settings.ActionWindowsSession.Action
            Case ActionWindowsSession.enumAction.LogOff
                radWindowsSession_LogOff.Checked = True
            Case ActionWindowsSession.enumAction.Restart
                radWindowsSession_Restart.Checked = True
            Case ActionWindowsSession.enumAction.PowerOff
                radWindowsSession_PowerOff.Checked = True
            Case ActionWindowsSession.enumAction.Shutdown
                radWindowsSession_Shutdown.Checked = True
            Case ActionWindowsSession.enumAction.Suspend
                radWindowsSession_Suspend.Checked = True
            Case ActionWindowsSession.enumAction.Hibernate
                radWindowsSession_Hibernate.Checked = True
        End Select

        ' None falls back to the Quickies panel. Email has a panel but no list entry, so it is
        ' reached only through a stored category.
        Select Case WT.Core.Settings.SelectedActionCategory
            Case ActionCategory.None, ActionCategory.Quickies
                panQuickies.BringToFront()
            Case ActionCategory.External
                panExternal.BringToFront()
            Case ActionCategory.Email
                panEmail.BringToFront()
            Case ActionCategory.WindowsSession
                panWindowsSession.BringToFront()
        End Select
    End Sub


    Private Sub lvwCategories_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvwCategories.SelectedIndexChanged
        ' A ListView raises this event when the old item is deselected as well as when the new one
        ' is selected, so the empty-selection pass is skipped.
        If lvwCategories.SelectedItems.Count = 0 Then Exit Sub
        Dim it As ListViewItem = lvwCategories.SelectedItems(0)
        ' This matches on display text, which must equal the strings passed to AddCategory. Any
        ' other text leaves the panel and the stored category unchanged but still updates the
        ' caption.
        Select Case it.Text
            Case "Quickies"
                panQuickies.BringToFront()
                Settings.SelectedActionCategory = ActionCategory.Quickies
            Case "External"
                panExternal.BringToFront()
                Settings.SelectedActionCategory = ActionCategory.External
            Case "Windows Session"
                panWindowsSession.BringToFront()
                Settings.SelectedActionCategory = ActionCategory.WindowsSession
        End Select

        graCategory.TextString = " " & it.Text
    End Sub

    Private Sub PopulateCategories()
        AddCategory("Quickies", "trafficlight_red.png")
        AddCategory("External", "component.png")
        AddCategory("Windows Session", "monitor.png")
    End Sub

    ''' <summary>
    ''' ImageKey looks up the icon by name in the list view's image list.
    ''' </summary>
    Private Sub AddCategory(ByVal Text As String, ByVal IconKey As String)
        Dim it As ListViewItem = New ListViewItem(Text)
        it.ImageKey = IconKey

        lvwCategories.Items.Add(it)
    End Sub

    Private Sub cmdExternal_BrowseForFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExternal_BrowseForFile.Click
        dlgOpen.Title = "Select the file to execute ..."

        ' Cancelling the dialog leaves both the text box and the setting unchanged.
        If dlgOpen.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            txtExternal_File.Text = dlgOpen.FileName
            Settings.ActionExternal.Filename = dlgOpen.FileName
        End If
    End Sub

    Private Sub cmdOkay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOkay.Click
        ' The file is checked only when External is the selected category. For example, with
        ' Quickies selected, a missing file is still saved without a warning. On failure the form
        ' stays open and nothing is written.
        If Settings.SelectedActionCategory = ActionCategory.External AndAlso IO.File.Exists(txtExternal_File.Text) = False Then
            MessageBox.Show("The selected external file does not exist; please change it.", "External File", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' Every panel is saved regardless of which category is selected, so edits made on hidden
        ' panels are kept too.
        If radQuickies_DoNothing.Checked Then Settings.ActionQuickies.Action = WT.Types.ActionQuickies.enumQuickie.DoNothing
        If radQuickies_DisplayAMessage.Checked Then Settings.ActionQuickies.Action = ActionQuickies.enumQuickie.DisplayMessage
        If radQuickies_QuitWhenThen.Checked Then Settings.ActionQuickies.Action = ActionQuickies.enumQuickie.QuitWhenThen
        Settings.ActionQuickies.DisplayMessageText = txtQuickies_Message.Text

        Settings.ActionExternal.Filename = txtExternal_File.Text

        If radWindowsSession_LogOff.Checked Then Settings.ActionWindowsSession.Action = ActionWindowsSession.enumAction.LogOff
        If radWindowsSession_Restart.Checked Then Settings.ActionWindowsSession.Action = ActionWindowsSession.enumAction.Restart
        If radWindowsSession_PowerOff.Checked Then Settings.ActionWindowsSession.Action = ActionWindowsSession.enumAction.PowerOff
        If radWindowsSession_Shutdown.Checked Then Settings.ActionWindowsSession.Action = ActionWindowsSession.enumAction.Shutdown
        If radWindowsSession_Suspend.Checked Then Settings.ActionWindowsSession.Action = ActionWindowsSession.enumAction.Suspend
        If radWindowsSession_Hibernate.Checked Then Settings.ActionWindowsSession.Action = ActionWindowsSession.enumAction.Hibernate
        Settings.ActionWindowsSession.Force = chkWindowsSession_Force.Checked


        ' Closing raises FormClosing, which refreshes the action display through
        ' GUI.DisplayAction.
        Me.Close()
    End Sub

    Private Sub cmdEmail_EditAccounts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEmail_EditAccounts.Click
        ' ShowDialog blocks until the accounts form closes, and the form is disposed once it
        ' returns.
        WT.Common.Forms.EmailAccounts = New EmailAccounts
        WT.Common.Forms.EmailAccounts.ShowDialog(Me)
        WT.Common.Forms.EmailAccounts.Dispose()
    End Sub
End Class
End Namespace
