' Keeps the test list for the calendar: it loads the tests from calendar.xml beside the
' executable, shows their dates in bold and the selected day's tests in the list view, and writes
' the whole list back to that file when the form closes. Load runs in a fixed order: file types,
' plug-ins, settings and calendar, then the XML read, removal of past tests, display and the
' plug-in notification. After loading, adding, removing or a plug-in setting objTestList, the list
' is handed to dlgStartOverhoring and the result of its INIT sets whether both due-tests menu
' items are visible. The window fades in and out, hides to the tray icon, and can be dragged by
' any point of its surface.
Imports Teachlendar

Namespace Teachlendar
Public Class frmMain
    ''' <summary>
    ''' The one list that loading fills, adding and removing change and closing writes out;
    ''' dlgStartOverhoring is given this same reference.
    ''' </summary>
    Dim Toetslijst As New TLData.TestList
    ' Part lists written for a test, by test ID (dlgStartTest).
    Friend lstSmallLists As New Dictionary(Of String, String)
    ' The one host every plug-in is handed.
    Private objPluginHost As New PluginHost

    Public Sub New()
        InitializeComponent()
        ' MouseDown is wired here by hand; with the Handles on MouseMove it gives the window-drag
        ' behaviour.
        AddHandler Me.MouseDown, AddressOf frmMain_MouseDown
    End Sub

    'Zet alle toetsen voor de betreffende dag in de listview
    Private Sub clnCalendar_DateChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles clnCalendar.DateChanged
        lblDezeDatum.Text = "Overhoringen op " & clnCalendar.SelectionStart.ToShortDateString
        InitializeOverhoringLijst()
    End Sub

    ''' <summary>
    ''' Rebuilds the list view from the tests on the selected date. The item text is the subject,
    ''' which the start and remove handlers later use to find the test again. The start button is
    ''' enabled only when the day has at least one test.
    ''' </summary>
    Private Sub InitializeOverhoringLijst()
        Dim item As ListViewItem
        lstOverhoringen.Items.Clear()
        For Each i As TLData.Test In Toetslijst.GetTestsAtDate(clnCalendar.SelectionStart)
            item = New ListViewItem(i.Subject, 0)
            item.SubItems.Add(i.Description)
            lstOverhoringen.Items.Add(item)
        Next
        If lstOverhoringen.Items.Count = 0 Then
            btnOverhoren.Enabled = False
        Else
            btnOverhoren.Enabled = True
        End If
    End Sub

    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        TLData.Plugins.FileTypeContainer.InitFiletypes(IO.Path.Combine(Application.StartupPath, "Filetypes"))
        LoadPlugins()
        Me.BackColor = My.Settings.BackColor

        'Standaard op vandaag zetten
        clnCalendar.TodayDate = Date.Today
        'Een kleine fix, zodat de nu-toegevoegde toetsen ook van de start geld
        clnCalendar.SetDate(Date.Today.AddDays(-1))
        ' Selecting yesterday and then today changes the selection even when today was already
        ' selected, so DateChanged runs and the label shows today's date; the list view is filled
        ' again by ShowTestList once the tests are loaded.
        clnCalendar.SetDate(Date.Today)

        ' When the file is missing, an empty document with just the teachlendar root is written,
        ' so the reader below always has a file to open and simply finds no tests.
        If Not IO.File.Exists(Application.StartupPath & "\" & "calendar.xml") Then
            MessageBox.Show("Essentiele bestanden missen. Alle toetsen zijn gewist.", "Fout",  _
            MessageBoxButtons.OK, MessageBoxIcon.Error)
            Dim makeXML As New Xml.XmlTextWriter(Application.StartupPath & "\" & "calendar.xml", System.Text.Encoding.UTF8)
            With makeXML
                .WriteStartDocument()
                .WriteStartElement("teachlendar")
                .WriteEndElement()
                .WriteEndDocument()
            End With
            makeXML.Close()
        End If

        'Inladen van de toetsen uit XML
        Dim readXML As New Xml.XmlTextReader(Application.StartupPath & "\" & "calendar.xml")
        ' With no resolver, the reader does not fetch external entities or DTDs named in the file.
        readXML.XmlResolver = Nothing
        'Standaardwaarden voor de eigenschappen van een toets:
        'Indien niet ingevuld treden er fouten op tijdens het inladen, dit is een
        'mogelijke oplossing.
        Dim vak As String = "", datum As Date
        Dim begin As Integer = 0
        Dim pad As String = "", beschrijving As String = ""

        ' The reader walks every element flat and carries values across records: a test is created
        ' only when a padlijst element is read, using whatever vak, datum, startoverhoren and
        ' beschrijving were read last. FormClosing writes padlijst as the last child of each
        ' toets, which is what makes this work. A record that lacks, say, beschrijving takes the
        ' previous record's value, or the empty default for the first record.
        With readXML
            Do While .Read
                If .NodeType = Xml.XmlNodeType.Element Then
                    Select Case .Name
                        Case "vak"
                            vak = .ReadString()
                        Case "datum"
                            ' The date text is parsed with the current culture, matching the
                            ' implicit Date-to-String conversion used when FormClosing writes it.
                            datum = CDate(.ReadString())
                        Case "startoverhoren"
                            begin = CInt(.ReadString())
                        Case "beschrijving"
                            beschrijving = .ReadString()
                        Case "padlijst"
                            pad = .ReadString()
                            'Toets definieren, wanneer deze aan onze lijst wordt toegevoegd.
                            Toetslijst.Add(New TLData.Test(datum, vak, beschrijving, begin, pad, My.Settings.TestType))
                    End Select
                End If
            Loop
            .Close()
        End With

        'Alle toetsen wissen, die eerder zijn dan vandaag
        For Each i As TLData.Test In Toetslijst.FindAll(Function(t) t.Date < Date.Today)
            ' Only tests dated before today are removed; one dated today stays. The loop runs over
            ' the FindAll result rather than over Toetslijst itself.
            Toetslijst.Remove(i)
        Next

        ShowTestList()
        ' Plug-ins are told the list is ready only after past tests are dropped and the calendar
        ' shows the rest.
        objPluginHost.RaiseTestListInitialized()

        ' The form starts fully transparent; frmMain_Shown fades it in, or leaves it hidden at
        ' startup with Windows.
        Me.Opacity = 0

        'Geeft de overhoring dialoog een toetslijst, zodat deze dit niet zelf hoeft uit te lezen.
        'Maakt de toetslijst van deze klasse vertrouwd aan die van dlgStartover
        dlgStartOverhoring.Toetslijst = Toetslijst

        'Alle toetsen laten zien die in het overhorenbestand staan
        'Als er overhoringen staan, dan wordt de melding weergegeven
        If dlgStartOverhoring.INIT() Then
            ' The balloon stays for 10000 ms; clicking it opens the due-tests dialog through
            ' mnuTrayOverhoringen_Click.
            nfiTray.ShowBalloonTip(10000, "Teachlendar", "Je hebt opgegeven dat je vandaag overhoringen wil leren." & Environment.NewLine & "Klik hier voor meer opties.", ToolTipIcon.Info)
            mnuTrayOverhoringen.Visible = True
            mnuMainOverhoringen.Visible = True
        Else
            mnuTrayOverhoringen.Visible = False
            mnuMainOverhoringen.Visible = False
        End If

        ' On the first run only, a Run entry is written with the quoted executable path and
        ' -startwithwin, the argument that frmMain_Shown checks to start hidden; clearing
        ' FIRSTSTART stops this from repeating.
        If My.Settings.FIRSTSTART Then
            'Registry van de gebruiker kopieren, naar de startlijst van Windows
            Dim startup As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run", True)
            'Applicatie in de startlijst stoppen
            startup.SetValue("Teachlendar", """" & Application.ExecutablePath & """" & " -startwithwin")
            startup.Close()
            My.Settings.StartWithWindows = True
            My.Settings.FIRSTSTART = False
        End If

        Me.TopMost = My.Settings.AlwaysOnTop

        ' On Vista the window is widened by 60 and made 7 taller, the info panel is moved and
        ' resized, and the Vista background is used.
        If My.Computer.Info.OSFullName.Contains("Vista") Then
            pnlInfo.Location = New Point(213, pnlInfo.Location.Y)
            pnlInfo.Size = New Point(193, 162)

            Me.Size = New Point(Me.Size.Width + 60, Me.Size.Height + 7)
            Me.BackgroundImage = My.Resources.back_vista
        End If

        ' Restores the position that FormClosing saved.
        Me.Location = New Point(My.Settings.Position_X, My.Settings.Position_Y)
    End Sub

    ''' <summary>
    ''' The test list; a list set here (by a plug-in) shows at once in the calendar, the day list
    ''' and the due-tests dialog with its menu items.
    ''' </summary>
    Friend Property objTestList() As TLData.TestList
        Get
            Return Toetslijst
        End Get
        Set(ByVal value As TLData.TestList)
            ' The old bold dates are cleared first because ShowTestList only adds dates; without
            ' this, dates from the previous list would stay bold.
            Toetslijst = value
            clnCalendar.RemoveAllBoldedDates()
            ShowTestList()
            dlgStartOverhoring.Toetslijst = Toetslijst
            Dim blnOverhoringen As Boolean = dlgStartOverhoring.INIT()
            mnuTrayOverhoringen.Visible = blnOverhoringen
            mnuMainOverhoringen.Visible = blnOverhoringen
        End Set
    End Property

    ''' <summary>
    ''' Loads the plug-ins in the Plugins folder beside the program and hands each the host; one
    ''' that asks for it gets an item in the main menu that starts its action.
    ''' </summary>
    Private Sub LoadPlugins()
        ' Searches the Plugins folder for .dll files that offer TLPlugins.IPlugin; Nothing means
        ' there is nothing to load.
        Dim objAvailable() As TLData.Plugins.PluginServices.AvailablePlugin = TLData.Plugins.PluginServices.FindPlugins(IO.Path.Combine(Application.StartupPath, "Plugins"), "TLPlugins.IPlugin", ".dll")
        If objAvailable Is Nothing Then Exit Sub
        For Each objAvailablePlugin As TLData.Plugins.PluginServices.AvailablePlugin In objAvailable
            Dim objPlugin As TLPlugins.IPlugin = TLData.Plugins.PluginServices.CreateInstance(objAvailablePlugin)
            ' A plug-in that cannot be created is skipped and the rest still load.
            If objPlugin Is Nothing Then Continue For
            objPlugin.Initialize(objPluginHost)
            If objPlugin.AddToPluginList Then
                ' objPlugin is declared inside the loop, so each menu item's lambda calls its own
                ' plug-in, not the last one loaded.
                mnuMain.Items.Add(objPlugin.Name, objPlugin.Icon, Sub() objPlugin.PerformAction())
            End If
        Next
    End Sub

    ''' <summary>
    ''' Marks every test date in bold and then refreshes the day list. It never clears dates, so
    ''' callers that replace the list clear them first.
    ''' </summary>
    Private Sub ShowTestList()
        For Each i As TLData.Test In Toetslijst
            clnCalendar.AddBoldedDate(i.Date)
        Next
        clnCalendar.UpdateBoldedDates()

        InitializeOverhoringLijst()
    End Sub

    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'XML netjes wegschrijven. :D
        'Dit bestand komt te staan in de uitvoer-map van Teachlendar
        Dim makeXML As New Xml.XmlTextWriter(Application.StartupPath & "\" & "calendar.xml", System.Text.Encoding.UTF8)

        ' The file is rewritten from scratch on every close. Each toets holds its fields in the
        ' order the loader expects, with padlijst last because reading it creates the test.
        With makeXML
            .WriteStartDocument()
            .WriteStartElement("teachlendar")
            'Doorloop de lijst met toetsen en zet ze stuk-voor-stuk in een XML
            For Each i As TLData.Test In Toetslijst
                .WriteStartElement("toets")
                    .WriteElementString("vak", i.Subject)
                    ' Date and StartTesting go through implicit string conversion, so the date
                    ' text follows the current culture.
                    .WriteElementString("datum", i.Date)
                    .WriteElementString("startoverhoren", i.StartTesting)
                    .WriteElementString("beschrijving", i.Description)
                    .WriteElementString("padlijst", i.Path)
                .WriteEndElement()
            Next
            .WriteEndElement()
            .WriteEndDocument()
            .Close()
        End With

        Dim opac As Integer
        ' Fades from the current opacity down to 10% in steps of 10 with 50 ms pauses; from 0.9
        ' this runs 90, 80 and so on down to 10, nine steps of about 450 ms in all.
        For opac = (Me.Opacity * 100) To 10 Step -10
            Me.Opacity = opac / 100
            Me.Refresh()
            System.Threading.Thread.Sleep(50)
        Next

        My.Settings.Position_X = Me.Location.X
        My.Settings.Position_Y = Me.Location.Y
    End Sub

    Private Sub lstOverhoringen_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstOverhoringen.SelectedIndexChanged
        ' The Tag switches btnToevoegen between adding (T) and removing (V); a selection puts it
        ' in remove mode and no selection puts it back in add mode.
        If Not lstOverhoringen.SelectedIndices.Count = 0 Then
            btnOverhoren.Enabled = True
            btnToevoegen.Text = "Verwijderen"
            btnToevoegen.Tag = "V"
        Else
            btnToevoegen.Text = "Toevoegen"
            btnToevoegen.Tag = "T"
        End If
    End Sub

    Private Sub btnToevoegen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnToevoegen.Click
        ' Or evaluates both weekday checks, and AndAlso asks the question only on a weekend; any
        ' answer but Yes cancels the add.
        If btnToevoegen.Tag = "T" Then
            If (clnCalendar.SelectionStart.DayOfWeek = DayOfWeek.Saturday Or _
               clnCalendar.SelectionStart.DayOfWeek = DayOfWeek.Sunday) _
            AndAlso _
              Not MessageBox.Show("Deze datum is in het weekend. Wil je doorgaan?", "Waarschuwing", MessageBoxButtons.YesNo, _
             MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Yes Then Exit Sub

            With dlgAddToets
                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                    ' The new test gets the selected calendar date, the dialog's values and the
                    ' TestType setting.
                    Dim toevoegen As New TLData.Test(clnCalendar.SelectionStart, .Vak, .Beschrijving, .StartBefore, .Pad, My.Settings.TestType)
                    Toetslijst.Add(toevoegen)
                    clnCalendar.AddBoldedDate(clnCalendar.SelectionStart)
                    clnCalendar.UpdateBoldedDates()
                    InitializeOverhoringLijst()

                    dlgStartOverhoring.Toetslijst = Toetslijst
                    If dlgStartOverhoring.INIT() Then
                        mnuTrayOverhoringen.Visible = True
                        mnuMainOverhoringen.Visible = True
                    Else
                        mnuTrayOverhoringen.Visible = False
                        mnuMainOverhoringen.Visible = False
                    End If
                End If
            End With
        Else
            ' Every test on the selected day whose subject equals the selected item's text is
            ' removed, so two tests with the same subject on that day both go.
            Dim toetsenOpDag As TLData.TestList = Toetslijst.GetTestsAtDate(clnCalendar.SelectionStart)

            For Each i As TLData.Test In toetsenOpDag
                If i.Subject = lstOverhoringen.SelectedItems(0).Text Then
                    Toetslijst.Remove(i)
                End If
            Next

            ' The item is removed directly instead of rebuilding the view, and the bold mark is
            ' removed only when the day has no tests left.
            lstOverhoringen.Items.Remove(lstOverhoringen.SelectedItems(0))
            toetsenOpDag = Toetslijst.GetTestsAtDate(clnCalendar.SelectionStart)
            If toetsenOpDag.Count = 0 Then
                clnCalendar.RemoveBoldedDate(clnCalendar.SelectionStart)
                clnCalendar.UpdateBoldedDates()
            End If

            dlgStartOverhoring.Toetslijst = Toetslijst
            If dlgStartOverhoring.INIT() Then
                mnuTrayOverhoringen.Visible = True
                mnuMainOverhoringen.Visible = True
            Else
                mnuTrayOverhoringen.Visible = False
                mnuMainOverhoringen.Visible = False
            End If
        End If
    End Sub

    Private mouseOffset As Point
    Private Sub frmMain_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' Stores the negative of the click point inside the form. MouseMove adds it to the screen
        ' cursor position, so the grabbed point stays under the cursor: a click at (30,10) with
        ' the cursor at screen (500,300) puts the form at (470,290).
        mouseOffset = New Point(-e.X, -e.Y)
    End Sub

    Private Sub frmMain_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Dim mousePos As Point = MousePosition
            mousePos.Offset(mouseOffset.X, mouseOffset.Y)
            Location = mousePos
        End If
    End Sub

    Private Sub mnuMainOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMainOptions.Click
        ' After OK, the opacity steps by 10 toward the Transparantie setting. From 90 to 60 it
        ' runs 90, 80, 70, 60; when the gap is not a multiple of 10 it stops at the last step
        ' before the target, so 90 toward 65 ends at 70.
        If dlgOptions.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Me.BackColor = My.Settings.BackColor
            'Indien de vensterstand is veranderd, wachten we (zoals de gebruiker weet)
            Me.TopMost = My.Settings.AlwaysOnTop

            Dim opac As Integer
            'Indien de doorzichtigheid *lager* is dan die uit de instellingen,
            'wordt de doorzichtigheid stap-voor-stap verhoogt
            'naar een bepaalde instelling
            If (Me.Opacity * 100) > My.Settings.Transparantie Then
                For opac = (Me.Opacity * 100) To My.Settings.Transparantie Step -10
                    Me.Opacity = opac / 100
                    Me.Refresh()
                    System.Threading.Thread.Sleep(50)
                Next
            ElseIf (Me.Opacity * 100) < My.Settings.Transparantie Then
                'Indien de doorzichtigheid *hoger* is dan die uit de instellingen,
                'wordt de doorzichtigheid stap-voor-stap verlaagt
                'naar een bepaalde instelling
                For opac = (Me.Opacity * 100) To My.Settings.Transparantie Step 10
                    Me.Opacity = opac / 100
                    Me.Refresh()
                    System.Threading.Thread.Sleep(50)
                Next
            End If
        End If
    End Sub

    Private Sub btnOverhoren_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOverhoren.Click
        ' Nothing starts without a selected item. The first test that day with the selected
        ' subject is used, and its list file must exist.
        If lstOverhoringen.SelectedItems.Count = 0 Then Exit Sub
        Dim lijst As TLData.TestList = Toetslijst.GetTestsAtDate(clnCalendar.SelectionStart)
        For Each i As TLData.Test In lijst
            If i.Subject = lstOverhoringen.SelectedItems(0).Text Then
                If IO.File.Exists(i.Path) Then
                    ' The first test with the selected subject wins; dlgStartTest starts its list,
                    ' whole or in part, and the window then hides.
                    Dim dlg As New dlgStartTest With {.Test = i}
                    dlg.ShowDialog()
                    ' The minimize handler is reused so the window fades out and hides once the
                    ' dialog closes.
                    btnMinimize_Click("", EventArgs.Empty)
                    Exit Sub
                Else
                    MessageBox.Show("Lijst niet gevonden. De overhoring wordt niet gestart.", "Fout", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
            End If
        Next
    End Sub

    Private Sub btnMinimize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMinimize.Click, mnuMainMinimize.Click
        Dim opac As Integer
        For opac = (Me.Opacity * 100) To 10 Step -10
            Me.Opacity = opac / 100
            Me.Refresh()
            System.Threading.Thread.Sleep(50)
        Next
        ' Hiding leaves the tray icon as the way back, so its Open item is enabled here;
        ' mnuTrayOpen_Click disables it again.
        Me.Hide()

        mnuTrayOpen.Enabled = True
    End Sub

    Private Sub mnuTrayOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nfiTray.DoubleClick, mnuTrayOpen.Click
        ' Shown fires only the first time, so each later reopen from the tray does its own fade in
        ' from 10% to the Transparantie setting.
        If Not Me.Visible Then
            Me.Show()
            Dim opac As Integer
            For opac = 10 To (My.Settings.Transparantie) Step 10
                Me.Opacity = opac / 100
                Me.Refresh()
                System.Threading.Thread.Sleep(50)
            Next

            mnuTrayOpen.Enabled = False
        End If
    End Sub

    Private Sub mnuTrayAfsluiten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTrayAfsluiten.Click, btnClose.Click, mnuMainClose.Click
        Me.Close()
    End Sub

    Private Sub frmMain_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        For Each i As String In My.Application.CommandLineArgs
            ' When started by the Run entry, the form hides right away and keeps the zero opacity
            ' set in Load until it is opened from the tray.
            If i = "-startwithwin" Then
                Me.Hide()
                mnuTrayOpen.Enabled = True
                Exit Sub
            End If
        Next

        Dim opac As Integer
        For opac = 10 To (My.Settings.Transparantie) Step 10
            Me.Opacity = opac / 100
            Me.Refresh()
            System.Threading.Thread.Sleep(50)
        Next
    End Sub

    Private Sub mnuTrayOverhoringen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nfiTray.BalloonTipClicked, mnuTrayOverhoringen.Click, mnuMainOverhoringen.Click
        ' The due-tests dialog is shared by the tray item, the main menu item and the balloon
        ' click.
        dlgStartOverhoring.ShowDialog()
    End Sub
End Class
End Namespace
