Imports RemoveOldTests
Imports TLData.Plugins
Imports TLUserInterface

''' <summary>
''' Drives the RemoveOldTests and UserAccounts plug-ins through the program's main window, a
''' PluginHost and their stored settings. The assembly-wide attribute turns off parallel test runs,
''' which these tests rely on because they share static settings objects and program forms.
''' </summary>
Public Class PluginTests

    ''' <summary>
    ''' Both fields hold the plug-ins' shared Default settings instances. A value written in one
    ''' test is still there in the next test of the same run, so tests that switch a flag on set it
    ''' back in a Finally block.
    ''' </summary>
    Private ReadOnly RemovalSettings As Global.RemoveOldTests.My.MySettings = Global.RemoveOldTests.My.MySettings.Default
    Private ReadOnly AccountSettings As Global.UserAccounts.My.MySettings = Global.UserAccounts.My.MySettings.Default

    Public Sub New()
        ' xUnit creates a new class instance for each test, so every test calls LoadFiletypes. Its
        ' Loaded flag makes only the first call initialise the file types.
        LoadFiletypes()
    End Sub

    Private Shared Function Subjects(main As Teachlendar.frmMain) As String()
        ' Returns the subjects of the main window's current list in list order. This lets an
        ' assertion check both which tests survived a removal and the order they kept.
        Return main.objTestList.Select(Function(t) t.Subject).ToArray
    End Function

    ''' <summary>
    ''' Answers the program's question whether the plug-in may change the list, then closes the
    ''' plug-in's message.
    ''' </summary>
    Private Shared Sub AnswerListChange(answer As DialogResult)
        ' The message handler is registered inside the warning handler, before the dialog result
        ' is set. It therefore applies to the plug-in message that appears after the warning is
        ' answered, and closing that message keeps the test from blocking on it.
        WhenShown(Of dlgAllowPluginWarning)(Sub(w)
                                                WhenMessageShown(Sub(m) m.Close())
                                                w.DialogResult = answer
                                            End Sub)
    End Sub

    <Fact>
    Public Sub PluginsLoadIntoTheMainWindowAndReachItThroughTheHost()
        ' Application.StartupPath is the test host's folder, so the plug-ins are copied into a
        ' Plugins folder there. The Finally block deletes that folder even when an assertion
        ' fails, so later runs start without it.
        Dim pluginFolder As String = Path.Combine(Application.StartupPath, "Plugins")
        Directory.CreateDirectory(pluginFolder)
        For Each plugin As String In {"RemoveOldTests.dll", "UserAccounts.dll"}
            File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, plugin), Path.Combine(pluginFolder, plugin), True)
        Next
        Try
            ' FindPlugins scans the folder for .dll files that implement the named interface.
            ' Exactly two are expected, one for each copied assembly.
            Assert.Equal(2, PluginServices.FindPlugins(pluginFolder, "TLPlugins.IPlugin", ".dll").Length)
            Dim main As Teachlendar.frmMain = OpenProgramWindow()
            ' The menu texts are collected after the window opens, because the plug-ins' entries
            ' are expected among the main menu items by then.
            Dim items = main.mnuMain.Items.Cast(Of ToolStripItem).Select(Function(i) i.Text)
            Assert.Contains("Overhoringen verwijderen", items)
            Assert.Contains("UserAccounts", items)

            ' A freshly created PluginHost still reaches the open main window: the date and status
            ' text set through it read back from the window's state.
            Dim host As New PluginHost
            Dim day As Date = Date.Today.AddDays(3)
            host.SetSelectedDate(day)
            Assert.Equal(day, host.GetSelectedDate)
            host.SetStatusText("Bezig")
            Assert.Equal("Bezig", main.lblPluginStatus.Text)

            ' A one-test list dated three days ahead. Answering No must make SetTestList throw
            ' ConstraintException and leave the host's list empty; answering Yes must install this
            ' list.
            Dim replacement As New TestList From {New Test(day, "Engels", "", 4, ListPath, TestType.All)}
            WhenShown(Of dlgAllowPluginWarning)(Sub(w) w.DialogResult = DialogResult.No)
            Assert.Throws(Of Data.ConstraintException)(Sub() host.SetTestList(replacement))
            Assert.Empty(host.GetTestList)

            WhenShown(Of dlgAllowPluginWarning)(Sub(w) w.DialogResult = DialogResult.Yes)
            host.SetTestList(replacement)
            ' Assert.Same checks reference identity, so the host hands over this very list instead
            ' of a copy. The day list, bolded dates, practice menu and start dialog must then all
            ' reflect it.
            Assert.Same(replacement, main.objTestList)
            Assert.Equal("Engels", main.lstOverhoringen.Items(0).Text)
            Assert.Contains(day, main.clnCalendar.BoldedDates)
            Assert.True(main.mnuMainOverhoringen.Available)
            Assert.Equal({"Engels"}, Global.My.MyProject.Forms.dlgStartOverhoring.lstOverhoringen.Items.Cast(Of Object).Select(Function(i) i.ToString))
            main.Close()
        Finally
            Directory.Delete(pluginFolder, True)
        End Try
    End Sub

    <Fact>
    Public Sub RemovalDeletesTheTestsMatchingEveryCondition()
        ' The first two runs, Cancel and then a No answer, must leave all four tests. Only the
        ' third run removes anything.
        Dim main As Teachlendar.frmMain = OpenProgramWindow()
        Dim limit As Date = Date.Today.AddDays(20)
        ' The four tests are chosen so each meets a different mix of the third run's conditions.
        ' Two match on date and subject, differing only in case and in whether their list file
        ' exists; one is dated after the limit; one has another subject.
        main.objTestList = New TestList From {
            New Test(Date.Today.AddDays(5), "Engels", "", 3, ListPath, TestType.All),
            New Test(Date.Today.AddDays(6), "engels", "", 3, DataPath("missing.t2k"), TestType.All),
            New Test(Date.Today.AddDays(25), "Engels", "", 3, ListPath, TestType.All),
            New Test(Date.Today.AddDays(5), "Frans", "", 3, ListPath, TestType.All)}
        ' Selecting the limit in the calendar is what the removal dialog's date picker starts
        ' from, as the pickerDate check shows.
        main.clnCalendar.SetDate(limit)
        Dim plugin As New RemoveOldTestsPlugin
        plugin.Initialize(New PluginHost)

        ' Cancel closes the settings dialog without touching the list.
        WhenShown(Of SettingsDialog)(Sub(d) d.btnAnnuleren.PerformClick())
        plugin.PerformAction()
        Assert.Equal(4, main.objTestList.Count)

        ' All dates are chosen, but the list-change question is answered No, so clicking
        ' btnVerwijderen still leaves the list intact.
        WhenShown(Of SettingsDialog)(Sub(d)
                                         d.rdoAlleData.Checked = True
                                         AnswerListChange(DialogResult.No)
                                         d.btnVerwijderen.PerformClick()
                                     End Sub)
        plugin.PerformAction()
        Assert.Equal(4, main.objTestList.Count)

        ' Before the picked date, subject Engels in any case, last grade above 6 (70, or no results).
        Dim pickerDate As Date
        ' Worked case: the day-5 Engels test (grade 70) and the day-6 engels test (absent list
        ' file) both match. The day-25 test lies after the day-20 limit and Frans has another
        ' subject, so those two stay, with the day-25 test first.
        WhenShown(Of SettingsDialog)(Sub(d)
                                         pickerDate = d.dtpVanVoorDatum.Value
                                         d.rdoVanVoorDatum.Checked = True
                                         d.rdoEenVak.Checked = True
                                         d.txtVak.Text = "ENGELS"
                                         d.chkCaseSensitive.Checked = False
                                         d.rdoHogerDan.Checked = True
                                         d.nudHogerDan.Value = 6
                                         AnswerListChange(DialogResult.Yes)
                                         d.btnVerwijderen.PerformClick()
                                     End Sub)
        plugin.PerformAction()
        ' The picker value is read before any change, so it shows the dialog's initial date, which
        ' must equal the calendar selection.
        Assert.Equal(limit, pickerDate.Date)
        Assert.Equal({"Engels", "Frans"}, Subjects(main))
        Assert.Equal(Date.Today.AddDays(25), main.objTestList(0).Date)
        ' The status text the plug-in set during the action is still shown after the action
        ' returns.
        Assert.Equal("Overhoringen verwijderen...", main.lblPluginStatus.Text)
        main.Close()
    End Sub

    <Fact>
    Public Sub RemovalKeepsTestsOutsideACaseSensitiveSubjectOrAGradeLimit()
        ' Worked case: test 1's subject Engels differs in case from the typed engels, and test 3
        ' is dated today rather than before it. That leaves only test 2 matching all three
        ' conditions.
        Dim main As Teachlendar.frmMain = OpenProgramWindow()
        main.objTestList = New TestList From {
            New Test(Date.Today.AddDays(-1), "Engels", "", 3, ListPath, TestType.All),
            New Test(Date.Today.AddDays(-1), "engels", "", 3, ListPath, TestType.All),
            New Test(Date.Today, "engels", "", 3, ListPath, TestType.All)}
        Dim plugin As New RemoveOldTestsPlugin
        plugin.Initialize(New PluginHost)

        ' Before today, exactly "engels", last grade below 80 (70): only the second test.
        WhenShown(Of SettingsDialog)(Sub(d)
                                         d.rdoVanVoorVandaag.Checked = True
                                         d.rdoEenVak.Checked = True
                                         d.txtVak.Text = "engels"
                                         d.chkCaseSensitive.Checked = True
                                         d.rdoLagerDan.Checked = True
                                         ' Maximum is set before Value, because NumericUpDown
                                         ' throws when Value is set above the current Maximum.
                                         d.nudLagerDan.Maximum = 100
                                         d.nudLagerDan.Value = 80
                                         AnswerListChange(DialogResult.Yes)
                                         d.btnVerwijderen.PerformClick()
                                     End Sub)
        plugin.PerformAction()
        Assert.Equal({"Engels", "engels"}, Subjects(main))
        Assert.Equal(Date.Today, main.objTestList(1).Date)

        ' A last grade of 70 is not below 6: nothing goes.
        WhenShown(Of SettingsDialog)(Sub(d)
                                         d.rdoAlleData.Checked = True
                                         d.rdoLagerDan.Checked = True
                                         d.nudLagerDan.Value = 6
                                         AnswerListChange(DialogResult.Yes)
                                         d.btnVerwijderen.PerformClick()
                                     End Sub)
        plugin.PerformAction()
        ' Both remaining tests read grade 70, which is not below 6, so both stay.
        Assert.Equal(2, main.objTestList.Count)
        main.Close()
    End Sub

    <Fact>
    Public Sub RemovalOptionsAreStoredAndRemembered()
        Dim main As Teachlendar.frmMain = OpenProgramWindow()
        ' Clearing the stored custom subject keeps a value left by an earlier test from making the
        ' later remembered check pass.
        RemovalSettings.SubjectsCustomValue = ""
        Dim plugin As New RemoveOldTestsPlugin
        plugin.Initialize(New PluginHost)
        ' The options handler is registered inside the settings handler and before btnOptions is
        ' clicked. It therefore runs when the options dialog opens from within the settings
        ' dialog.
        WhenShown(Of SettingsDialog)(Sub(d)
                                         WhenShown(Of OptionsDialog)(Sub(o)
                                                                         o.chkAutoRemove.Checked = False
                                                                         o.nudAutoRemoveDayCount.Value = 12
                                                                         o.chkRememberSettings.Checked = True
                                                                         o.chkRememberDates.Checked = True
                                                                         o.chkRememberSubjects.Checked = True
                                                                         o.chkRememberNotes.Checked = False
                                                                         o.OK_Button.PerformClick()
                                                                     End Sub)
                                         d.btnOptions.PerformClick()
                                         d.rdoVanVoorDatum.Checked = True
                                         d.dtpVanVoorDatum.Value = Date.Today.AddDays(9)
                                         d.rdoEenVak.Checked = True
                                         d.txtVak.Text = "Engels"
                                         AnswerListChange(DialogResult.Yes)
                                         d.btnVerwijderen.PerformClick()
                                     End Sub)
        plugin.PerformAction()
        ' Read straight from the shared settings object, these values show that OK in the options
        ' dialog stored its choices.
        Assert.Equal(12, RemovalSettings.AutoRemoveDayCount)
        Assert.True(RemovalSettings.RememberDates)

        ' The remembered choices survive a restart and show checked.
        RemovalSettings.Reload()
        ' Reload rereads the saved settings, so the choices must have been persisted, not only
        ' kept in memory. The flag is computed inside the handler, before Cancel closes the
        ' dialog, and asserted afterwards.
        Dim remembered As Boolean
        WhenShown(Of SettingsDialog)(Sub(d)
                                         remembered = d.rdoVanVoorDatum.Checked And d.dtpVanVoorDatum.Value.Date = Date.Today.AddDays(9) And d.rdoEenVak.Checked And d.txtVak.Text = "Engels"
                                         d.btnAnnuleren.PerformClick()
                                     End Sub)
        plugin.PerformAction()
        Assert.True(remembered)
        main.Close()
    End Sub

    <Fact>
    Public Sub AutoRemoveRunsWhenTheTestListIsLoaded()
        ' Worked case: with a 30-day limit, the test dated 40 days ago is removed and the one
        ' dated 10 days ago stays.
        Dim main As Teachlendar.frmMain = OpenProgramWindow()
        main.objTestList = New TestList From {
            New Test(Date.Today.AddDays(-40), "Engels", "", 3, ListPath, TestType.All),
            New Test(Date.Today.AddDays(-10), "Frans", "", 3, ListPath, TestType.All)}
        ' AutoRemove is reset in Finally, because the settings object is shared with later tests.
        RemovalSettings.AutoRemove = True
        RemovalSettings.AutoRemoveDayCount = 30
        Try
            Dim host As New PluginHost
            Dim plugin As New RemoveOldTestsPlugin
            plugin.Initialize(host)
            ' The answer is registered before the event is raised, because raising
            ' TestListInitialized runs the automatic removal and its list-change question.
            AnswerListChange(DialogResult.Yes)
            host.RaiseTestListInitialized()
            Assert.Equal({"Frans"}, Subjects(main))
        Finally
            RemovalSettings.AutoRemove = False
        End Try
        main.Close()
    End Sub

    <Fact>
    Public Sub GlobalAndRemovalSettingsDialogsStoreTheirChoices()
        ' Both dialogs are created directly, without the main window, and write into the same
        ' removal settings object.
        Dim globalSettings As New GlobalSettingsDialog
        globalSettings.Show()
        globalSettings.chkAddEditItem.Checked = True
        globalSettings.rdoAskCreateBackup.Checked = True
        globalSettings.OK_Button.PerformClick()
        Assert.True(RemovalSettings.AddToEdit)
        Assert.True(RemovalSettings.AskCreateBackup)
        ' Picking the ask option stores AskCreateBackup as true and CreateBackup as false, so the
        ' two choices are kept separately.
        Assert.False(RemovalSettings.CreateBackup)

        ' With RememberSelected on, clicking btnVerwijderen stores the three radio choices. A
        ' second, new dialog instance must then show them checked.
        RemovalSettings.RememberSelected = True
        Dim removal As New RemovalSettingsDialog
        removal.Show()
        removal.rdoAlleData.Checked = True
        removal.rdoEenVak.Checked = True
        removal.rdoLagerDan.Checked = True
        removal.btnVerwijderen.PerformClick()
        removal = New RemovalSettingsDialog
        removal.Show()
        Assert.True(removal.rdoAlleData.Checked And removal.rdoEenVak.Checked And removal.rdoLagerDan.Checked)
        removal.Close()
    End Sub

    <Fact>
    Public Sub AccountsPluginItemOpensItsOptionsWhichAreStored()
        ' Starting with accounts disabled and the List login style means both values visibly
        ' change after Submit.
        AccountSettings.EnableUserAccounts = False
        AccountSettings.LoginStyle = UserAccounts.LoginStyle.List
        Dim plugin As New UserAccounts.Plugin
        plugin.Initialize(New PluginHost)
        Assert.True(plugin.AddToPluginList)
        Assert.Equal("UserAccounts", plugin.Name)

        plugin.PerformAction()
        ' The options form is reached through a shared member of UserAccounts.Plugin once
        ' PerformAction has opened it.
        Dim options = UserAccounts.Plugin.frmUsersOptions
        Assert.False(options.chkEnableUserAccounts.Checked)
        options.chkEnableUserAccounts.Checked = True
        options.rdoLoginStyleDP.Checked = True
        options.btnSubmit.PerformClick()
        Try
            Assert.True(AccountSettings.EnableUserAccounts)
            ' Checking rdoLoginStyleDP stores the Tiles style. The stored setting is compared as a
            ' byte.
            Assert.Equal(CByte(UserAccounts.LoginStyle.Tiles), AccountSettings.LoginStyle)
            ' A second PerformAction must show the stored choices already checked.
            plugin.PerformAction()
            Assert.True(UserAccounts.Plugin.frmUsersOptions.chkEnableUserAccounts.Checked)
            Assert.True(UserAccounts.Plugin.frmUsersOptions.rdoLoginStyleDP.Checked)
            UserAccounts.Plugin.frmUsersOptions.Close()
        Finally
            ' Save writes the reset flag, so a later run does not start with accounts enabled.
            AccountSettings.EnableUserAccounts = False
            AccountSettings.Save()
        End Try
    End Sub

    <Fact>
    Public Sub EnabledAccountsGetTheirOwnMenu()
        Dim main As Teachlendar.frmMain = OpenProgramWindow()
        ' The flag is on only while Initialize runs and is switched off before the check.
        ' AddToPluginList still reads false, so the plug-in takes the flag into account during
        ' initialisation.
        AccountSettings.EnableUserAccounts = True
        Dim plugin As New UserAccounts.Plugin
        plugin.Initialize(New PluginHost)
        AccountSettings.EnableUserAccounts = False
        Assert.False(plugin.AddToPluginList)

        ' The accounts menu is expected as the last ToolStripMenuItem in the main menu.
        Dim menu As ToolStripMenuItem = main.mnuMain.Items.OfType(Of ToolStripMenuItem).Last
        Assert.Equal("UserAccounts", menu.Text)
        ' The empty entry sits at index 2, which puts Help at index 3 and Info at index 4.
        Assert.Equal({"Opties", "Gebruikers", "", "Help", "Info"}, menu.DropDownItems.Cast(Of ToolStripItem).Select(Function(i) i.Text))

        Dim message As Boolean
        WhenMessageShown(Sub(m)
                             message = True
                             m.Close()
                         End Sub)
        ' Help shows a message box, which the registered handler records and closes.
        menu.DropDownItems(3).PerformClick()
        Assert.True(message)

        ' Opties, Gebruikers and Info each open again after they were closed.
        For Each item As Integer In {0, 1, 4}
            menu.DropDownItems(item).PerformClick()
        Next
        ' The about label must contain the plug-in's Creator and start with its name.
        Assert.Contains(plugin.Creator, UserAccounts.Plugin.dlgAbout.lblAbout.Text)
        Assert.StartsWith("UserAccounts", UserAccounts.Plugin.dlgAbout.lblAbout.Text)
        ' Each of the three forms is closed here and then opened again from the menu below.
        For Each window As Form In {UserAccounts.Plugin.frmOptions, UserAccounts.Plugin.frmUsers, UserAccounts.Plugin.dlgAbout}
            window.Close()
        Next
        For Each item As Integer In {0, 1, 4}
            menu.DropDownItems(item).PerformClick()
        Next
        Assert.True(UserAccounts.Plugin.frmOptions.Visible And UserAccounts.Plugin.dlgAbout.Visible)
        ' After reopening, the users form must start with tabGebruikers as its selected tab.
        Assert.Same(UserAccounts.Plugin.frmUsers.tabGebruikers, UserAccounts.Plugin.frmUsers.TabControl1.SelectedTab)
        main.Close()
    End Sub
End Class
