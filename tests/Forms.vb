''' <summary>
''' Drives the program's windows in tests: answers a dialog once it shows (also inside a modal
''' loop) and writes the calendar file the main window reads at start.
''' </summary>
Public Module Forms

    ''' <summary>
    ''' Runs action on the first modal form of type T (a dialog or message box) as soon as one shows.
    ''' </summary>
    Public Sub WhenShown(Of T As Form)(action As Action(Of T))
        Dim poll As New Timer With {.Interval = 50}
        AddHandler poll.Tick, Sub()
                                  Dim shown As T = Application.OpenForms.OfType(Of T).FirstOrDefault(Function(f) f.Visible And f.Modal)
                                  If shown Is Nothing Then Exit Sub
                                  poll.Stop()
                                  poll.Dispose()
                                  action(shown)
                              End Sub
        poll.Start()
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
        Dim main As New Teachlendar.frmMain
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
