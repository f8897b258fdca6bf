Namespace Teachlendar
Public Class dlgStartOverhoring
    Private objToetslijst As New TLData.TestList
    Public WriteOnly Property Toetslijst() As TLData.TestList
        Set(ByVal value As TLData.TestList)
            objToetslijst = value
        End Set
    End Property
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStartGeselecteerd.Click
        Dim objVak As Object
        For Each objVak In lstOverhoringen.CheckedItems
            If System.IO.File.Exists(objToetslijst.Find(Function(t) t.Subject = objVak).Path) Then
                System.Diagnostics.Process.Start(objToetslijst.Find(Function(t) t.Subject = objVak).Path)
            Else
                MessageBox.Show("Lijst niet gevonden. De overhoring wordt niet gestart.", "Fout", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Next
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnuleren.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub dlgStartOverhoring_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        My.Forms.frmMain.TopMost = True
    End Sub

    ''' <summary>
    ''' This one instance is reused. Shown modally it is only hidden when it closes, which also gives
    ''' the owner back; otherwise a close by the user is cancelled and the form only hides, while
    ''' the program's exit or a shutdown closes it.
    ''' </summary>
    Private Sub dlgStartOverhoring_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Me.Modal OrElse e.CloseReason <> CloseReason.UserClosing Then Exit Sub
        Me.Hide()
        e.Cancel = True
    End Sub

    Public Function INIT() As Boolean
        lstOverhoringen.Items.Clear()
        Dim dtmVandaag As Date = Date.Today()
        For Each objToets As TLData.Test In objToetslijst
            ' Strict "<": with Date on the 10th and StartTesting 3, a subject is listed from
            ' the 8th on, not on the 7th. Tests whose date has passed stay listed.
            If objToets.Date.AddDays(-objToets.StartTesting) < dtmVandaag Then
                lstOverhoringen.Items.Add(objToets.Subject, True)
            End If
        Next
        ' False means nothing is due, so the caller can skip showing the dialog.
        If lstOverhoringen.Items.Count = 0 Then
            'Geen toetsen gevonden
            Return False
        End If
        Return True
    End Function

    Private Sub dlgStartOverhoring_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.TopMost = My.Settings.AlwaysOnTop
    End Sub
End Class
End Namespace
