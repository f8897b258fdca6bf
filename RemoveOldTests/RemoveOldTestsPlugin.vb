' Plugin that deletes tests from the host's test list when they match every criterion chosen in a
' SettingsDialog. The host hands itself over through Initialize, and until then objHost is
' Nothing, so neither the menu action nor the event does anything. PerformAction runs the removal
' interactively, while the host's TestListInitialized event runs it with the saved settings when
' AutoRemove is on. RemoveTests collects matches through ShouldDelete, removes them and writes the
' list back with SetTestList.
Imports System.Windows.Forms

Public Class RemoveOldTestsPlugin : Implements TLPlugins.IPlugin

    Private WithEvents objHost As TLPlugins.IHost

    Public ReadOnly Property Creator() As String Implements TLPlugins.IPlugin.Creator
        Get
            Return "Pieter Bakker"
        End Get
    End Property

    Public ReadOnly Property Description() As String Implements TLPlugins.IPlugin.Description
        Get
            Return "Verwijdert alle overhoringen van voor een bepaalde datum, met een bepaald cijfer en/of van een bepaald vak. Hierdoor wordt Teachlendar sneller en bespaar je schijfruimte. De Teach2000-lijsten worden niet verwijderd."
        End Get
    End Property

    Public ReadOnly Property HasForm() As Boolean Implements TLPlugins.IPlugin.HasForm
        Get
            Return True
        End Get
    End Property

    Public Sub Initialize(ByVal Host As TLPlugins.IHost) Implements TLPlugins.IPlugin.Initialize
        objHost = Host
    End Sub

    Public ReadOnly Property Name() As String Implements TLPlugins.IPlugin.Name
        Get
            Return "Overhoringen verwijderen"
        End Get
    End Property

    Public Sub PerformAction() Implements TLPlugins.IPlugin.PerformAction
        Call RemoveTests(False)
    End Sub

    Private Sub RemoveTests(ByVal auto As Boolean)
        Dim settings As New SettingsDialog
        Dim tl As TLData.TestList
        Dim testsToRemove As New TLData.TestList

        If objHost IsNot Nothing Then
            'initialize testlist
            tl = objHost.GetTestList
            ' The date picker starts at the date selected in the host, so the custom cutoff
            ' defaults to it.
            settings.dtpVanVoorDatum.Value = objHost.GetSelectedDate

            ' With auto True the dialog is told to use the stored settings, but it is still shown
            ' modally and its result decides whether anything is removed.
            settings.UseSettings = auto

            Dim result As DialogResult = settings.ShowDialog()
            ' The choices stay readable through the properties once the window is released.
            settings.Dispose()

            If result = DialogResult.OK Then
                objHost.SetStatusText("Overhoringen verwijderen...")

                ' Matches are gathered into testsToRemove first so that tl is not changed while it
                ' is being enumerated.
                For Each test In tl
                    If ShouldDelete(test, settings) = True Then
                        testsToRemove.Add(test)
                    End If
                Next

                For Each test In testsToRemove
                    tl.Remove(test)
                Next
                ' If writing back fails, the failure message is shown and the success message is
                ' skipped, while the removals already made to tl stay in that in-memory list.
                Try
                    objHost.SetTestList(tl)
                Catch err As Exception
                    MessageBox.Show("De overhoringen zijn niet verwijderd.")
                    Exit Sub
                End Try

                MessageBox.Show("De overhoringen zijn verwijderd.")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns True only when the date, subject and note conditions all hold, so each chosen
    ''' criterion narrows the set of removed tests.
    ''' </summary>
    Private Function ShouldDelete(ByVal test As TLData.Test, ByVal ShownSettingsForm As SettingsDialog) As Boolean
        Dim DateDelete As Boolean = False
        Dim SubjectDelete As Boolean = False
        Dim NoteDelete As Boolean = False

        With ShownSettingsForm
            'check date condition
            Select Case .DatesOption
                Case DatesOption.All
                    DateDelete = True
                Case DatesOption.Today
                    ' Only the date parts are compared, and the test must be strictly earlier:
                    ' with a cutoff on the 5th, a test on the 4th is removed and one on the 5th is
                    ' kept.
                    If test.Date.Date < Date.Today.Date Then
                        DateDelete = True
                    End If
                Case DatesOption.Custom
                    If test.Date.Date < .DatesCustomValue.Date Then
                        DateDelete = True
                    End If
            End Select

            'check subject condition
            Select Case .SubjectsOption
                Case SubjectsOption.All
                    SubjectDelete = True
                Case SubjectsOption.Custom
                    If .SubjectsCaseSensitive Then
                        If .SubjectsCustomValue = test.Subject Then
                            SubjectDelete = True
                        End If
                    Else
                        If .SubjectsCustomValue.ToLower = test.Subject.ToLower Then
                            SubjectDelete = True
                        End If
                    End If
            End Select

            'check note condition
            Select Case .NotesOption
                Case NotesOption.All
                    NoteDelete = True
                ' For any option other than All, a test whose results file is missing or cannot be
                ' read counts as matching, so it is removed if the other conditions hold.
                Case Else
                    If System.IO.File.Exists(test.Path) Then
                        Try
                            Dim res As New TLData.t2kResults(test.Path, 3, True)

                            ' Any option other than the two custom comparisons leaves NoteDelete
                            ' False here. Both comparisons are strict, so with a limit of 6 a last
                            ' mark of exactly 6 is kept.
                            If .NotesOption = NotesOption.CustomGreaterThen Then
                                If res.LastNote > .NotesGreaterThenValue Then
                                    NoteDelete = True
                                End If
                            ElseIf .NotesOption = NotesOption.CustomLessThen Then
                                If res.LastNote < .NotesLessThenValue Then
                                    NoteDelete = True
                                End If
                            End If
                        Catch ex As Exception
                            NoteDelete = True
                        End Try
                    Else
                        NoteDelete = True
                    End If
            End Select

            'return
            If NoteDelete And DateDelete And SubjectDelete Then
                Return True
            Else
                Return False
            End If
        End With
    End Function

    Public ReadOnly Property Icon() As System.Drawing.Image Implements TLPlugins.IPlugin.Icon
        Get
            Return My.Resources.icon
        End Get
    End Property

    Public ReadOnly Property Version() As System.Version Implements TLPlugins.IPlugin.Version
        Get
            Return My.Application.Info.Version
        End Get
    End Property

    Public ReadOnly Property AddToPluginList() As Boolean Implements TLPlugins.IPlugin.AddToPluginList
        Get
            Return True
        End Get
    End Property

    Private Sub objHost_TestListInitialized(ByVal sender As Object, ByVal e As TLPlugins.TestListEventArgs) Handles objHost.TestListInitialized
        ' Runs only when the user enabled automatic removal in the options, and auto True passes
        ' that on to the dialog.
        If My.Settings.AutoRemove = True Then
            RemoveTests(True)
        End If
    End Sub
End Class
