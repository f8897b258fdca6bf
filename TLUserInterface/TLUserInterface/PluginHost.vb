Imports TLPlugins
Namespace TLUserInterface
    ''' <summary>
    ''' Gives add-ons the main form's date, test list and status text through IHost.
    ''' </summary>
    Public Class PluginHost

        Implements IHost

        Public Event TestListInitialized(ByVal sender As Object, ByVal e As TestListEventArgs) Implements TLPlugins.IHost.TestListInitialized

        ''' <summary>
        ''' Tells the plug-ins that the program has loaded its test list.
        ''' </summary>
        Friend Sub RaiseTestListInitialized()
            RaiseEvent TestListInitialized(Me, New TestListEventArgs)
        End Sub

        ''' <summary>
        ''' Adds a plug-in's menu to the main window's context menu.
        ''' </summary>
        Public Sub AddMenu(ByVal Menu As ToolStripMenuItem) Implements TLPlugins.IHost.AddMenu
            frmMain.mnuMain.Items.Add(Menu)
        End Sub

        Public Function GetSelectedDate() As Date Implements TLPlugins.IHost.GetSelectedDate
            Return frmMain.clnCalendar.SelectionStart
        End Function

        Public Function GetTestList() As TLData.TestList Implements TLPlugins.IHost.GetTestList
            ' A copy, so a plug-in changes the program's list only through SetTestList.
            Dim objCopy As New TLData.TestList
            objCopy.AddRange(frmMain.objTestList) 'Get the current test list
            Return objCopy
        End Function

        Public Function GetVersion() As System.Version Implements TLPlugins.IHost.GetVersion
            Return (My.Application.Info.Version) 'Return the current application version
        End Function

        Public Sub SetSelectedDate(ByVal NewDate As Date) Implements TLPlugins.IHost.SetSelectedDate
            frmMain.clnCalendar.SetDate(NewDate) 'Set the currently selected date
        End Sub

        Public Sub SetStatusText(ByVal Text As String) Implements TLPlugins.IHost.SetStatusText
            frmMain.lblPluginStatus.Text = Text 'Update the plugin status text
        End Sub

        Public Sub SetTestList(ByVal NewTestList As TLData.TestList) Implements TLPlugins.IHost.SetTestList
            ' Only a Yes result replaces the list. Closing the dialog or any other answer counts
            ' as refusal.
            If dlgAllowPluginWarning.ShowDialog = DialogResult.Yes Then
                'The user approved
                frmMain.objTestList = NewTestList
            Else
                ' A refusal reaches the add-on as a ConstraintException, so callers of SetTestList
                ' must catch it. The current list stays unchanged.
                Throw New Data.ConstraintException("User did not approve editing list items.")
            End If

        End Sub
    End Class
End Namespace
