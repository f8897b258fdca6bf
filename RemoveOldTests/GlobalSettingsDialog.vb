''' <summary>
''' Edits the application's user settings: on load it copies the stored values into the check boxes
''' and backup radio buttons, and OK writes them back and saves them. Cancel closes the dialog
''' without writing anything.
''' </summary>
Public Class GlobalSettingsDialog

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        My.Settings.AddToEdit = chkAddEditItem.Checked
        ' The three radio buttons map onto two flags: Always sets only CreateBackup, Ask sets only
        ' AskCreateBackup, and Never clears both. If no button is checked, both flags keep their
        ' stored values.
        If rdoAlwaysCreateBackup.Checked Then
            My.Settings.CreateBackup = True
            My.Settings.AskCreateBackup = False
        ElseIf rdoAskCreateBackup.Checked Then
            My.Settings.CreateBackup = False
            My.Settings.AskCreateBackup = True
        ElseIf rdoNeverCreateBackup.Checked Then
            My.Settings.CreateBackup = False
            My.Settings.AskCreateBackup = False
        End If
        My.Settings.RememberSelected = chkRememberSelected.Checked
        My.Settings.Save()
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub


    Private Sub GlobalSettingsDialog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        chkAddEditItem.Checked = My.Settings.AddToEdit
        chkRememberSelected.Checked = My.Settings.RememberSelected
        ' CreateBackup is checked first, so if both flags are true the Always button is selected.
        If My.Settings.CreateBackup Then
            rdoAlwaysCreateBackup.Checked = True
        ElseIf My.Settings.AskCreateBackup Then
            rdoAskCreateBackup.Checked = True
        Else
            rdoNeverCreateBackup.Checked = True
        End If
    End Sub
End Class
