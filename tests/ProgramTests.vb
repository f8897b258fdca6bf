Imports Microsoft.Win32
Imports Teachlendar
Imports TLUserInterface

''' <summary>
''' Runs the program's main window and dialogs through whole user flows: start-up from the calendar
''' file, adding, removing and practising tests, options, the tray, test details and help.
''' </summary>
Public Class ProgramTests

    ''' <summary>
    ''' The program's Default settings object is shared across tests, so values such as FIRSTSTART
    ''' and the window position persist from one test to the next.
    ''' </summary>
    Private ReadOnly Settings As Global.My.MySettings = Global.My.MySettings.Default

    Public Sub New()
        ' xUnit builds one instance per test, and LoadFiletypes does its work only on the first
        ' call.
        LoadFiletypes()
    End Sub

    <Fact>
    Public Sub StartLoadsTheCalendarAndRegistersAutostart()
        Dim soon As Date = Date.Today.AddDays(2)
        ' The calendar file is written before the window opens, so start-up reads these two tests.
        WriteCalendar(New Test(soon, "Engels", "woordjes", 3, ListPath, TestType.All),
                      New Test(Date.Today.AddDays(-1), "Frans", "", 3, ListPath, TestType.All))
        ' With FIRSTSTART true, opening the window must clear the flag and write the autostart
        ' entry, both checked further down.
        Settings.FIRSTSTART = True

        Dim main As frmMain = OpenMain()
        ' The test dated before today is dropped; the other is bold and due for practice.
        Assert.Equal({"Engels"}, main.objTestList.Select(Function(t) t.Subject))
        Assert.Contains(soon, main.clnCalendar.BoldedDates)
        Assert.True(main.mnuMainOverhoringen.Available)
        Assert.Equal({"Engels"}, Global.My.MyProject.Forms.dlgStartOverhoring.lstOverhoringen.Items.Cast(Of Object).Select(Function(i) i.ToString))
        ' The due-tests dialog gives the main window back after either button, and opens again.
        WhenShown(Of dlgStartOverhoring)(Sub(d) d.btnAnnuleren.PerformClick())
        ' Each handler is registered before the menu click that shows the dialog. In the second
        ' run the only item is unchecked before the start button is clicked, and the main window
        ' must still be enabled afterwards.
        main.mnuMainOverhoringen.PerformClick()
        WhenShown(Of dlgStartOverhoring)(Sub(d)
                                             d.lstOverhoringen.SetItemChecked(0, False)
                                             d.btnStartGeselecteerd.PerformClick()
                                         End Sub)
        main.mnuMainOverhoringen.PerformClick()
        Assert.True(main.Enabled)
        ' Hidden, the dialog does not hold up the program's exit.
        Dim exitClose As New FormClosingEventArgs(CloseReason.ApplicationExitCall, False)
        ' OnFormClosing is protected, so it is invoked through reflection with an
        ' ApplicationExitCall reason. The dialog must leave Cancel false.
        GetType(Form).GetMethod("OnFormClosing", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Global.My.MyProject.Forms.dlgStartOverhoring, {exitClose})
        Assert.False(exitClose.Cancel)

        Assert.False(Settings.FIRSTSTART)
        ' The current user's Run key holds the autostart command. Its value must end with the
        ' quoted program path followed by -startwithwin.
        Using run As RegistryKey = Registry.CurrentUser.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run")
            Assert.EndsWith(""" -startwithwin", CStr(run.GetValue("Teachlendar")))
        End Using
        main.Close()

        ' Without the calendar file the program says so and starts with an empty one.
        File.Delete(CalendarFile)
        ' The handler is registered before the window opens, because the message appears during
        ' start-up.
        Dim caption As String = Nothing
        WhenMessageShown(Sub(m)
                             caption = m.Text
                             m.Close()
                         End Sub)
        main = OpenMain()
        Assert.Equal("Fout", caption)
        Assert.Empty(main.objTestList)
        ' Start-up must also write a fresh calendar file whose root element is named teachlendar.
        Assert.Equal("teachlendar", XDocument.Load(CalendarFile).Root.Name.LocalName)
        main.Close()
    End Sub

    <Fact>
    Public Sub AddedAndRemovedTestsShowInTheDayListAndTheCalendarFile()
        WriteCalendar()
        Dim main As frmMain = OpenMain()
        Dim day As Date = NextWeekday(3)
        main.clnCalendar.SetDate(day)
        ' The day label follows the calendar selection and uses the short date format.
        Assert.Equal("Overhoringen op " & day.ToShortDateString, main.lblDezeDatum.Text)

        ' Cancelling the add dialog must add nothing to the day list.
        WhenShown(Of dlgAddToets)(Sub(d) d.Cancel_Button.PerformClick())
        main.btnToevoegen.PerformClick()
        Assert.Empty(main.lstOverhoringen.Items)

        WhenShown(Of dlgAddToets)(Sub(d)
                                      d.txtVak.Text = "Biologie"
                                      d.txtLijstPad.Text = ListPath()
                                      d.OK_Button.PerformClick()
                                  End Sub)
        main.btnToevoegen.PerformClick()
        Assert.Equal("Biologie", main.lstOverhoringen.Items(0).Text)
        Assert.Contains(day, main.clnCalendar.BoldedDates)

        ' With an item selected, btnToevoegen removes it instead of opening the add dialog, and
        ' the day loses its bold mark.
        main.lstOverhoringen.Items(0).Selected = True
        main.btnToevoegen.PerformClick()
        Assert.Empty(main.lstOverhoringen.Items)
        Assert.DoesNotContain(day, main.clnCalendar.BoldedDates)

        ' This test gets neither a description nor a list path, yet it must be saved on close and
        ' reloaded on the next open.
        WhenShown(Of dlgAddToets)(Sub(d)
                                      d.txtVak.Text = "Aardrijkskunde"
                                      d.OK_Button.PerformClick()
                                  End Sub)
        main.btnToevoegen.PerformClick()
        main.Close()

        ' A test without description or list survives a restart.
        main = OpenMain()
        main.clnCalendar.SetDate(day)
        Assert.Equal("Aardrijkskunde", main.lstOverhoringen.Items(0).Text)
        main.Close()
    End Sub

    <Fact>
    Public Sub OverhorenOpensTheStartDialogOrReportsAMissingList()
        Dim day As Date = NextWeekday(4)
        ' Both tests share one day, so both appear in that day's list and are picked by their
        ' subject text.
        WriteCalendar(New Test(day, "Engels", "", 3, ListPath, TestType.All),
                      New Test(day, "Duits", "", 3, DataPath("missing.t2k"), TestType.All))
        Dim main As frmMain = OpenMain()
        main.clnCalendar.SetDate(day)

        Dim caption As String = Nothing
        WhenMessageShown(Sub(f)
                             caption = f.Text
                             f.Close()
                         End Sub)
        main.lstOverhoringen.Items.Cast(Of ListViewItem).First(Function(i) i.Text = "Duits").Selected = True
        ' The Duits test's list path names an absent file, so practising it must show a message
        ' instead of the start dialog.
        main.btnOverhoren.PerformClick()
        Assert.Equal("Fout", caption)

        Dim started As Test = Nothing
        WhenShown(Of dlgStartTest)(Sub(d)
                                       started = d.Test
                                       d.btnCancel.PerformClick()
                                   End Sub)
        main.lstOverhoringen.Items.Cast(Of ListViewItem).First(Function(i) i.Text = "Engels").Selected = True
        main.btnOverhoren.PerformClick()
        ' The start dialog receives the selected Test object, whose Path is the list file.
        Assert.Equal(ListPath, started.Path)
        main.Close()
    End Sub

    <Fact>
    Public Sub OptionsAreStoredAndUsedForNewTests()
        WriteCalendar()
        Dim main As frmMain = OpenMain()
        WhenShown(Of dlgOptions)(Sub(d)
                                     d.nudStartTesting.Value = 5
                                     ' Index 2 of the test type box must map to EqualParts, as the
                                     ' new test's type shows.
                                     d.cmbTestType.SelectedIndex = 2
                                     d.OK_Button.PerformClick()
                                 End Sub)
        main.mnuMainOptions.PerformClick()
        Assert.Equal(5, Settings.StartTesting)

        main.clnCalendar.SetDate(NextWeekday(5))
        Dim startDays As Decimal
        WhenShown(Of dlgAddToets)(Sub(d)
                                      ' The value is read as the add dialog opens, so it shows the
                                      ' default the dialog takes from the stored StartTesting
                                      ' option.
                                      startDays = d.nudStartVanTevoren.Value
                                      d.txtVak.Text = "Latijn"
                                      d.OK_Button.PerformClick()
                                  End Sub)
        main.btnToevoegen.PerformClick()
        Assert.Equal(5D, startDays)
        Assert.Equal(TestType.EqualParts, main.objTestList.Single.TestType)
        main.Close()
    End Sub

    <Fact>
    Public Sub MinimiseReopenAndCloseKeepThePosition()
        WriteCalendar()
        Dim main As frmMain = OpenMain()
        ' Minimising hides the window, and the tray menu's open item shows it again.
        main.btnMinimize.PerformClick()
        Assert.False(main.Visible)
        Assert.True(main.mnuTrayOpen.Enabled)
        main.mnuTrayOpen.PerformClick()
        Assert.True(main.Visible)

        ' Closing must store the location in Position_X and Position_Y and save the calendar file.
        main.Location = New Drawing.Point(40, 30)
        main.Close()
        Assert.Equal(40, Settings.Position_X)
        Assert.Equal(30, Settings.Position_Y)
        Assert.True(File.Exists(CalendarFile))
    End Sub

    <Fact>
    Public Sub TestDetailsShowItemsAndLastGrade()
        ' The list file must yield a last grade of 70 and two items in each of the two groups.
        Dim details As New dlgTestDetails With {.Test = New Test(#6/10/2026#, "Engels", "woordjes", 3, ListPath, TestType.All)}
        details.Show()
        Assert.Equal("Engels", details.lblVak.Text)
        Assert.Equal("woordjes", details.txtBeschrijving.Text)
        Assert.Equal("70", details.lblCijfer.Text)
        Assert.Equal(2, details.lstItems.Groups("grpAlGeleerd").Items.Count)
        Assert.Equal(2, details.lstItems.Groups("grpNogNietGeleerd").Items.Count)
        details.Close()

        ' With an absent list file, the grade shows X and the item list is disabled.
        details = New dlgTestDetails With {.Test = New Test(#6/10/2026#, "Engels", "", 3, DataPath("missing.t2k"), TestType.All)}
        details.Show()
        Assert.Equal("X", details.lblCijfer.Text)
        Assert.False(details.lstItems.Enabled)
        details.Close()
    End Sub

    <Fact>
    Public Sub HelpListsTopicsAndOpensTheirAddress()
        ' The program reads helpfile.xml beside its exe; here that is the test host's folder.
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "helpfile.xml"), Path.Combine(Application.StartupPath, "helpfile.xml"), True)
        ' The expected topic count of 2 comes from the copied helpfile.xml.
        Dim help As New frmHelp
        help.Show()
        Assert.Equal(2, help.lstTopics.Items.Count)
        ' Mono's browser keeps no address; a topic whose url is not absolute throws here.
        For i As Integer = 0 To help.lstTopics.Items.Count - 1
            ' Selecting each topic in turn loads its address. Any exception thrown here fails the
            ' test.
            help.lstTopics.SelectedIndex = i
        Next
        help.Close()
    End Sub
End Class
