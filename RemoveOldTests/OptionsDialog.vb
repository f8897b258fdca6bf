''' <summary>
''' Lets the user edit the automatic removal and remember options. The constructor copies the saved
''' My.Settings values into the controls, OK writes them back and saves them, and Cancel closes
''' without touching the settings, so a cancelled edit leaves the stored values as they were.
''' </summary>
Public Class OptionsDialog

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        My.Settings.AutoRemove = chkAutoRemove.Checked
        My.Settings.AutoRemoveDayCount = nudAutoRemoveDayCount.Value
        My.Settings.RememberSettings = chkRememberSettings.Checked
        My.Settings.RememberDates = chkRememberDates.Checked
        My.Settings.RememberSubjects = chkRememberSubjects.Checked
        My.Settings.RememberNotes = chkRememberNotes.Checked
        ' Stored for later starts too, as the other settings dialogs do.
        My.Settings.Save()

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        chkAutoRemove.Checked = My.Settings.AutoRemove
        ' NumericUpDown throws if the saved day count lies outside its Minimum and Maximum, so
        ' those bounds must cover any value the setting can hold.
        nudAutoRemoveDayCount.Value = My.Settings.AutoRemoveDayCount
        chkRememberSettings.Checked = My.Settings.RememberSettings
        chkRememberDates.Checked = My.Settings.RememberDates
        chkRememberSubjects.Checked = My.Settings.RememberSubjects
        chkRememberNotes.Checked = My.Settings.RememberNotes
    End Sub
End Class
