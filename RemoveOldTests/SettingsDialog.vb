''' <summary>
''' A modal dialog that gathers three removal criteria (dates, subjects and notes) and hands them to
''' its caller through read-only properties backed by a keyed list. Radio-button handlers record the
''' chosen option in three fields, and the confirm handler copies those fields and the input
''' controls into the list and into My.Settings. On load it either restores remembered choices into
''' the controls or, when UseSettings is set, fills the list with automatic values and closes at
''' once with OK. Callers should read the properties only after the dialog returns OK.
''' </summary>
Public Class SettingsDialog
    ''' <summary>
    ''' Holds the confirmed criteria by key; it stays empty until confirm or the automatic load path
    ''' fills it, so every property reads a default until then.
    ''' </summary>
    Private objSettings As New SortedList

#Region "Instance varibale"
    ''' <summary>
    ''' Updated only by the radio-button handlers and the load restore; copied into objSettings and
    ''' My.Settings on confirm.
    ''' </summary>
    Private objDatesOption As DatesOption
    Private objSubjectsOption As SubjectsOption
    Private objNotesOption As NotesOption

    ''' <summary>
    ''' Must be set before the form loads to take the automatic path in SettingsDialog_Load.
    ''' </summary>
    Private blnUseSettings As Boolean
#End Region

#Region "Properties"
    Public Property UseSettings() As Boolean
        Get
            Return blnUseSettings
        End Get
        Set(ByVal value As Boolean)
            blnUseSettings = value
        End Set
    End Property
#End Region

#Region "Public propertys"
#Region "Dates options"
    ''' <summary>
    ''' Returns Nothing for a missing key, which CType turns into 0, False, Date.MinValue or
    ''' Nothing, so an unfilled list yields default values, not an exception.
    ''' </summary>
    Private Function GetValue(ByVal key As String) As Object
        If objSettings.ContainsKey(key) Then
            Return objSettings(key)
        End If

        Return Nothing
    End Function

    ''' <summary>
    ''' Retirieves the option for what to remove in the date
    ''' </summary>
    Public ReadOnly Property DatesOption() As DatesOption
        Get
            ' The option is stored as an enum value, read back as a Byte and widened to the enum
            ' return type.
            Return CType(GetValue("DatesOption"), Byte)
        End Get
    End Property

    ''' <summary>
    ''' Returns the custom value for old data
    ''' </summary>
    Public ReadOnly Property DatesCustomValue() As Date
        Get
            Return CType(GetValue("DatesCustomValue"), Date)
        End Get
    End Property
#End Region

#Region "Subjects options"
    ''' <summary>
    ''' Retirieves the option for what to remove for the subject
    ''' </summary>
    Public ReadOnly Property SubjectsOption() As SubjectsOption
        Get
            Return CType(GetValue("SubjectsOption"), Byte)
        End Get
    End Property

    Public ReadOnly Property SubjectsCustomValue() As String
        Get
            Return CType(GetValue("SubjectsCustomValue"), String)
        End Get
    End Property

    Public ReadOnly Property SubjectsCaseSensitive() As Boolean
        Get
            Return CType(GetValue("SubjectsCaseSensitive"), Boolean)
        End Get
    End Property
#End Region

#Region "Notes options"
    Public ReadOnly Property NotesOption() As NotesOption
        Get
            Return CType(GetValue("NotesOption"), Byte)
        End Get
    End Property

    Public ReadOnly Property NotesLessThenValue() As Integer
        Get
            ' The list holds the NumericUpDown Value as a Decimal, so this CType rounds any
            ' fraction to the nearest integer.
            Return CType(GetValue("NotesLessThenValue"), Integer)
        End Get
    End Property

    Public ReadOnly Property NotesGreaterThenValue() As Integer
        Get
            Return CType(GetValue("NotesGreaterThenValue"), Integer)
        End Get
    End Property
#End Region
#End Region

    Private Sub btnVerwijderen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVerwijderen.Click
        Try
            With objSettings
                ' SortedList.Add throws on an existing key, so clearing first lets a dialog
                ' instance be confirmed again.
                .Clear()

                'Date settings
                .Add("DatesOption", objDatesOption)
                .Add("DatesCustomValue", dtpVanVoorDatum.Value)

                'Subject settings
                .Add("SubjectsOption", objSubjectsOption)
                .Add("SubjectsCustomValue", txtVak.Text)
                .Add("SubjectsCaseSensitive", chkCaseSensitive.Checked)

                'Notes settings
                .Add("NotesOption", objNotesOption)
                ' Both numeric values are stored whatever notes option is chosen; consumers pick
                ' one by NotesOption.
                .Add("NotesGreaterThenValue", nudHogerDan.Value)
                .Add("NotesLessThenValue", nudLagerDan.Value)
            End With

            'Remember the value's
            My.Settings.DatesOption = objDatesOption
            My.Settings.SubjectsOption = objSubjectsOption
            My.Settings.NotesOption = objNotesOption

            My.Settings.DatesCustomValue = dtpVanVoorDatum.Value
            My.Settings.SubjectsCustomValue = txtVak.Text
            My.Settings.SubjectsCustomCaseSensitive = chkCaseSensitive.Checked

            ' Only one notes number is persisted, taken from whichever of the two controls matches
            ' the checked radio button; the load code writes it back into the control for the
            ' restored option.
            If rdoHogerDan.Checked Then
                My.Settings.NotesCustomValue = Convert.ToInt32(nudHogerDan.Value)
            Else
                My.Settings.NotesCustomValue = Convert.ToInt32(nudLagerDan.Value)
            End If
            ' An exception anywhere in the Try skips the remaining steps, yet the dialog still
            ' closes with OK below.
            My.Settings.Save()
        Catch ex As Exception
        End Try

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnAnnuleren_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnuleren.Click
        ' objSettings is left as it was, so the properties keep returning the last confirmed
        ' values.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

#Region "Symbol clicks"
    ''' <summary>
    ''' CheckedChanged fires both when a button is checked and when it is unchecked; the Enabled
    ''' line follows both, while the option field is written only on the checked event.
    ''' </summary>
    Private Sub rdoVanVoorDatum_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoVanVoorDatum.CheckedChanged
        dtpVanVoorDatum.Enabled = rdoVanVoorDatum.Checked
        If rdoVanVoorDatum.Checked Then
            objDatesOption = DatesOption.Custom
        End If
    End Sub

    ''' <summary>
    ''' The text box and the case-sensitivity box are usable only while the single-subject option is
    ''' chosen.
    ''' </summary>
    Private Sub rdoEenVak_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoEenVak.CheckedChanged
        txtVak.Enabled = rdoEenVak.Checked
        chkCaseSensitive.Enabled = rdoEenVak.Checked

        If rdoEenVak.Checked Then
            objSubjectsOption = SubjectsOption.Custom
        End If
    End Sub

    Private Sub rdoHogerDan_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoHogerDan.CheckedChanged
        nudHogerDan.Enabled = rdoHogerDan.Checked
        If rdoHogerDan.Checked Then
            objNotesOption = NotesOption.CustomGreaterThen
        End If
    End Sub

    Private Sub rdoLagerDan_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoLagerDan.CheckedChanged
        nudLagerDan.Enabled = rdoLagerDan.Checked
        If rdoLagerDan.Checked Then
            objNotesOption = NotesOption.CustomLessThen
        End If
    End Sub

    Private Sub rdoVanVoorVandaag_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoVanVoorVandaag.CheckedChanged
        If rdoVanVoorVandaag.Checked Then
            objDatesOption = DatesOption.Today
        End If
    End Sub

    Private Sub rdoAlleData_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoAlleData.CheckedChanged
        If rdoAlleData.Checked Then
            objDatesOption = DatesOption.All
        End If
    End Sub

    Private Sub rdoAlleVakken_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoAlleVakken.CheckedChanged
        If rdoAlleVakken.Checked Then
            objSubjectsOption = SubjectsOption.All
        End If
    End Sub

    Private Sub rdoAlleCijfers_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoAlleCijfers.CheckedChanged
        If rdoAlleCijfers.Checked Then
            objNotesOption = NotesOption.All
        End If
    End Sub
#End Region


    Private Sub btnOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOptions.Click
        Dim objOptions As New OptionsDialog
        ' ShowDialog does not dispose the form when it closes, so it is disposed explicitly
        ' afterwards.
        objOptions.ShowDialog()
        objOptions.Dispose()
    End Sub

    Private Sub SettingsDialog_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If UseSettings Then
            ' The indexer adds or replaces keys, unlike Add, so no Clear is needed here; subject
            ' and notes custom keys are left unset and read as defaults.
            objSettings("DatesOption") = DatesOption.Custom
            ' The cutoff is today minus the stored day count; with a count of 30 and today being
            ' the 31st of a month, the cutoff is the 1st of that month.
            objSettings("DatesCustomValue") = Date.Today.AddDays(-My.Settings.AutoRemoveDayCount)

            objSettings("SubjectsOption") = SubjectsOption.All

            objSettings("NotesOption") = NotesOption.All

            ' Closing inside Load ends ShowDialog with OK before the form is shown, so the caller
            ' reads these values without user input.
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()

            Exit Sub
        End If

        ' With RememberSettings off, no radio button is checked and the option fields keep their
        ' zero default until the user picks one.
        If My.Settings.RememberSettings Then
            If My.Settings.RememberDates Then
                ' Checking a radio button below also runs its CheckedChanged handler, which sets
                ' this same field and enables the matching input control.
                objDatesOption = CType(My.Settings.DatesOption, DatesOption)
                ' A stored value matching no Case leaves every date button unchecked while the
                ' field still holds that value.
                Select Case objDatesOption
                    Case RemoveOldTests.DatesOption.All
                        rdoAlleData.Checked = True
                    Case RemoveOldTests.DatesOption.Today
                        rdoVanVoorVandaag.Checked = True
                    Case RemoveOldTests.DatesOption.Custom
                        rdoVanVoorDatum.Checked = True
                        dtpVanVoorDatum.Value = My.Settings.DatesCustomValue
                End Select
            Else
                rdoVanVoorVandaag.Checked = True
            End If
            If My.Settings.RememberSubjects Then
                objSubjectsOption = CType(My.Settings.SubjectsOption, SubjectsOption)
                Select Case objSubjectsOption
                    Case RemoveOldTests.SubjectsOption.All
                        rdoAlleVakken.Checked = True
                    Case RemoveOldTests.SubjectsOption.Custom
                        rdoEenVak.Checked = True
                        txtVak.Text = My.Settings.SubjectsCustomValue
                        chkCaseSensitive.Checked = My.Settings.SubjectsCustomCaseSensitive
                End Select
            Else
                rdoAlleVakken.Checked = True
            End If

            If My.Settings.RememberNotes Then
                objNotesOption = CType(My.Settings.NotesOption, NotesOption)
                Select Case objNotesOption
                    Case RemoveOldTests.NotesOption.All
                        rdoAlleCijfers.Checked = True
                    Case RemoveOldTests.NotesOption.CustomGreaterThen
                        rdoHogerDan.Checked = True
                        ' Assigning a value outside the control's Minimum or Maximum throws from
                        ' NumericUpDown.
                        nudHogerDan.Value = My.Settings.NotesCustomValue
                    Case RemoveOldTests.NotesOption.CustomLessThen
                        rdoLagerDan.Checked = True
                        nudLagerDan.Value = My.Settings.NotesCustomValue
                End Select
            Else
                rdoAlleCijfers.Checked = True
            End If
        End If

    End Sub
End Class
