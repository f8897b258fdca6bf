''' <summary>
''' Collects removal criteria for dates, subjects and notes from radio buttons and input controls,
''' and exposes them as read-only properties once the user confirms. Each radio button's
''' CheckedChanged handler records the chosen mode in a private option field and enables only the
''' input that mode uses. On confirmation, the click handler copies those fields and the control
''' values into a keyed SortedList, and the properties read them back by name. Before that click the
''' list is empty, so every property yields its type's default. When the RememberSelected setting is
''' on, the three modes are saved to application settings on confirmation. On load they are restored
''' by checking the matching radio buttons, which fires the handlers that set the fields.
''' </summary>
Friend Class RemovalSettingsDialog

    ''' <summary>
    ''' Keyed by property name and filled only when removal is confirmed, so callers get meaningful
    ''' values only after the dialog returns OK.
    ''' </summary>
    Private objSettings As New SortedList
    Private objDatesOption As DatesOption
    Private objSubjectsOption As SubjectsOption
    Private objNotesOption As NotesOption
    Private blnUseSettings As Boolean

#Region " Individual properties "

    ''' <summary>
    ''' Returns Nothing for an absent key, and the properties' CType turns that into the enum's zero
    ''' value, DateTime.MinValue, False, 0 or a null String rather than throwing.
    ''' </summary>
    Private Function GetValue(ByVal key As String) As Object
        If objSettings.ContainsKey(key) = True Then
            Return objSettings.Item(key)
        Else
            Return Nothing
        End If
    End Function

    Friend ReadOnly Property DatesOption() As DatesOption
        Get
            Return CType(GetValue("DatesOption"), DatesOption)
        End Get
    End Property

    Friend ReadOnly Property DatesCustomValue() As DateTime
        Get
            Return CType(GetValue("DatesCustomValue"), DateTime)
        End Get
    End Property

    Friend ReadOnly Property SubjectsOption() As SubjectsOption
        Get
            Return CType(GetValue("SubjectsOption"), SubjectsOption)
        End Get
    End Property

    Friend ReadOnly Property SubjectsCustomValue() As String
        Get
            Return CType(GetValue("SubjectsCustomValue"), String)
        End Get
    End Property

    Friend ReadOnly Property SubjectsCaseSensitive() As Boolean
        Get
            Return CType(GetValue("SubjectsCaseSensitive"), Boolean)
        End Get
    End Property

    Friend ReadOnly Property NotesOption() As NotesOption
        Get
            Return CType(GetValue("NotesOption"), NotesOption)
        End Get
    End Property

    ''' <summary>
    ''' The stored value is the Decimal from the up-down control, and CType converts it to Integer
    ''' by rounding half to even, so 6.5 becomes 6 and 7.5 becomes 8.
    ''' </summary>
    Friend ReadOnly Property NotesLessThenValue() As Integer
        Get
            Return CType(GetValue("NotesLessThenValue"), Integer)
        End Get
    End Property

    Friend ReadOnly Property NotesGreaterThenValue() As Integer
        Get
            Return CType(GetValue("NotesGreaterThenValue"), Integer)
        End Get
    End Property

#End Region

#Region " Own events "

    Private Sub btnVerwijderen_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnVerwijderen.Click
        Try
            With objSettings
                ' Add throws on a key already present, so the list is emptied before refilling on
                ' each confirmation.
                .Clear()

                .Add("DatesOption", objDatesOption)
                .Add("DatesCustomValue", dtpVanVoorDatum.Value)

                .Add("SubjectsOption", objSubjectsOption)
                .Add("SubjectsCustomValue", txtVak.Text)
                .Add("SubjectsCaseSensitive", chkCaseSensitive.Checked)

                .Add("NotesOption", objNotesOption)
                ' Both note thresholds are stored whatever mode is chosen, and a consumer tells
                ' which one applies from NotesOption.
                .Add("NotesGreaterThenValue", nudHogerDan.Value)
                .Add("NotesLessThenValue", nudLagerDan.Value)
            End With

            ' These properties read from the list just filled above, so the saved modes match what
            ' the caller receives, narrowed to Byte for storage.
            If My.Settings.RememberSelected Then
                My.Settings.NotesOption = CByte(Me.NotesOption)
                My.Settings.DatesOption = CByte(Me.DatesOption)
                My.Settings.SubjectsOption = CByte(Me.SubjectsOption)
                My.Settings.Save()
            End If
        Catch ex As Exception

        End Try
        ' Any exception from filling the list or saving settings is dropped, and the dialog still
        ' closes with OK.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnAnnuleren_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAnnuleren.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' CheckedChanged fires on both check and uncheck, so the input's enabled state follows either
    ''' way, but only the checked button writes the mode.
    ''' </summary>
    Private Sub rdoVanVoorDatum_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rdoVanVoorDatum.CheckedChanged
        dtpVanVoorDatum.Enabled = rdoVanVoorDatum.Checked
        If rdoVanVoorDatum.Checked Then
            objDatesOption = DatesOption.Custom
        End If
    End Sub

    Private Sub rdoEenVak_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rdoEenVak.CheckedChanged
        txtVak.Enabled = rdoEenVak.Checked
        chkCaseSensitive.Enabled = rdoEenVak.Checked
        If rdoEenVak.Checked Then
            objSubjectsOption = SubjectsOption.Custom
        End If
    End Sub

    Private Sub rdoHogerDan_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rdoHogerDan.CheckedChanged
        nudHogerDan.Enabled = rdoHogerDan.Checked
        If rdoHogerDan.Checked Then
            objNotesOption = NotesOption.CustomGreaterThen
        End If
    End Sub

    Private Sub rdoLagerDan_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rdoLagerDan.CheckedChanged
        nudLagerDan.Enabled = rdoLagerDan.Checked
        If rdoLagerDan.Checked Then
            objNotesOption = NotesOption.CustomLessThen
        End If
    End Sub

    ''' <summary>
    ''' The Today and All modes need no extra input, so these handlers only record the mode.
    ''' </summary>
    Private Sub rdoVanVoorVandaag_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rdoVanVoorVandaag.CheckedChanged
        If rdoVanVoorVandaag.Checked Then
            objDatesOption = DatesOption.Today
        End If
    End Sub

    Private Sub rdoAlleData_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rdoAlleData.CheckedChanged
        If rdoAlleData.Checked Then
            objDatesOption = DatesOption.All
        End If
    End Sub

    Private Sub rdoAlleVakken_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rdoAlleVakken.CheckedChanged
        If rdoAlleVakken.Checked Then
            objSubjectsOption = SubjectsOption.All
        End If
    End Sub

    Private Sub rdoAlleCijfers_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rdoAlleCijfers.CheckedChanged
        If rdoAlleCijfers.Checked Then
            objNotesOption = NotesOption.All
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Setting Checked here raises the CheckedChanged handlers, which is what sets the option
    ''' fields and enables the matching inputs. A stored value that matches no case, or
    ''' RememberSelected being off, leaves the radio buttons as they were.
    ''' </summary>
    Private Sub SettingsDialog_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        If My.Settings.RememberSelected Then
            Dim objCurrentDatesOption As DatesOption = CType(My.Settings.DatesOption, DatesOption)
            Dim objCurrentSubjectsOption As SubjectsOption = CType(My.Settings.SubjectsOption, SubjectsOption)
            Dim objCurrentNotesOption As NotesOption = CType(My.Settings.NotesOption, NotesOption)

            ' dates
            Select Case objCurrentDatesOption
                Case DatesOption.All
                    rdoAlleData.Checked = True
                Case DatesOption.Custom
                    rdoVanVoorDatum.Checked = True
                Case DatesOption.Today
                    rdoVanVoorVandaag.Checked = True
                Case Else
            End Select

            ' subjects
            Select Case objCurrentSubjectsOption
                Case SubjectsOption.All
                    rdoAlleVakken.Checked = True
                Case SubjectsOption.Custom
                    rdoEenVak.Checked = True
                Case Else
            End Select

            ' notes
            Select Case objCurrentNotesOption
                Case NotesOption.All
                    rdoAlleCijfers.Checked = True
                Case NotesOption.CustomGreaterThen
                    rdoHogerDan.Checked = True
                Case NotesOption.CustomLessThen
                    rdoLagerDan.Checked = True
                Case Else
            End Select
        End If
    End Sub
End Class
