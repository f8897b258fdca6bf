''' <summary>
''' Settings window for the plugin. Its controls and layout are defined in the designer partial.
''' </summary>
Public Class frmUsersOptions

    Private Sub btnAddUser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddUser.Click
        MessageBox.Show("yay")
    End Sub


End Class
