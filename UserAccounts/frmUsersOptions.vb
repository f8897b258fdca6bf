''' <summary>
''' Settings window for the plugin. Its controls and layout are defined in the designer partial.
''' </summary>
Public Class frmUsersOptions
    ''' <summary>
    ''' Shows the stored options.
    ''' </summary>
    Private Sub frmUsersOptions_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        chkEnableUserAccounts.Checked = My.Settings.EnableUserAccounts
        rdoLoginStyleList.Checked = (My.Settings.LoginStyle = LoginStyle.List)
        rdoLoginStyleDP.Checked = (My.Settings.LoginStyle = LoginStyle.Tiles)
    End Sub

    ''' <summary>
    ''' Stores the two options; the plug-in reads EnableUserAccounts at its next start.
    ''' </summary>
    Private Sub btnSubmit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubmit.Click
        My.Settings.EnableUserAccounts = chkEnableUserAccounts.Checked
        My.Settings.LoginStyle = If(rdoLoginStyleDP.Checked, LoginStyle.Tiles, LoginStyle.List)
        My.Settings.Save()
        Close()
    End Sub


    Private Sub btnAddUser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddUser.Click
        MessageBox.Show("yay")
    End Sub


End Class
