''' <summary>
''' Drives the program's windows in tests: answers a dialog once it shows (also inside a modal
''' loop) and writes the calendar file the main window reads at start.
''' </summary>
Public Module Forms

    ''' <summary>
    ''' Runs action on the first modal form of type T (a dialog) as soon as one shows.
    ''' </summary>
    Public Sub WhenShown(Of T As Form)(action As Action(Of T))
        Poll(Function(f) TypeOf f Is T, Sub(f) action(DirectCast(f, T)))
    End Sub

    ''' <summary>
    ''' Runs action on the next message box (a modal form of the Windows Forms library itself).
    ''' </summary>
    Public Sub WhenMessageShown(action As Action(Of Form))
        Poll(Function(f) f.GetType.Assembly Is GetType(Form).Assembly, action)
    End Sub

    Private Sub Poll(match As Func(Of Form, Boolean), action As Action(Of Form))
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   Dim shown As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Visible And f.Modal AndAlso match(f))
                                   If shown Is Nothing Then Exit Sub
                                   timer.Stop()
                                   timer.Dispose()
                                   action(shown)
                               End Sub
        timer.Start()
    End Sub

    Public Function CalendarFile() As String
        Return Path.Combine(Application.StartupPath, "calendar.xml")
    End Function

    ''' <summary>
    ''' Writes calendar.xml in the main window's own format: one toets element a test.
    ''' </summary>
    Public Sub WriteCalendar(ParamArray tests As Test())
        Dim root As New XElement("teachlendar", From t In tests Select New XElement("toets",
            New XElement("vak", t.Subject), New XElement("datum", CStr(t.Date)),
            New XElement("startoverhoren", t.StartTesting), New XElement("beschrijving", t.Description),
            New XElement("padlijst", t.Path)))
        root.Save(CalendarFile)
    End Sub

    ''' <summary>
    ''' A new main window, loaded and shown.
    ''' </summary>
    Public Function OpenMain() As Teachlendar.frmMain
        Return Show(New Teachlendar.frmMain)
    End Function

    ''' <summary>
    ''' The program's own main window (the one PluginHost reaches), loaded with no tests.
    ''' </summary>
    Public Function OpenProgramWindow() As Teachlendar.frmMain
        WriteCalendar()
        Return Show(Global.My.MyProject.Forms.frmMain)
    End Function

    Private Function Show(main As Teachlendar.frmMain) As Teachlendar.frmMain
        main.Show()
        Application.DoEvents()
        Return main
    End Function

    ''' <summary>
    ''' The next weekday from today on, so adding a test asks no weekend question.
    ''' </summary>
    Public Function NextWeekday(fromDays As Integer) As Date
        Dim day As Date = Date.Today.AddDays(fromDays)
        Do While day.DayOfWeek = DayOfWeek.Saturday Or day.DayOfWeek = DayOfWeek.Sunday
            day = day.AddDays(1)
        Loop
        Return day
    End Function
End Module
