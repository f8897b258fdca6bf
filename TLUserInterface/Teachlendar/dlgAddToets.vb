' Dialog that collects a test entry (subject, lead time, list file path and description) and hands
' it to the caller. Clicking OK copies the controls into the public fields and closes with an OK
' result, so the caller should read those fields only after ShowDialog returns OK.
Namespace Teachlendar
Public Class dlgAddToets
    ''' <summary>
    ''' These fields are set only in OK_Button_Click, so after Cancel they keep whatever values they
    ''' held before.
    ''' </summary>
    Public Vak As String
    Public StartBefore As Integer
    Public Pad As String
    Public Beschrijving As String
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.Vak = Me.txtVak.Text
        ' The NumericUpDown value is a Decimal and is narrowed to Integer here.
        Me.StartBefore = Me.nudStartVanTevoren.Value
        Me.Pad = Me.txtLijstPad.Text
        Me.Beschrijving = Me.txtBeschrijving.Text
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        ' The path is replaced only when the file dialog is confirmed, so cancelling it keeps the
        ' text already in the box.
        If dlgOpenLijst.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Me.txtLijstPad.Text = Me.dlgOpenLijst.FileName
        End If
    End Sub

    Private Sub dlgAddToets_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Load resets the lead time from settings and clears the subject and path, but it leaves
        ' the description as it was.
        Me.nudStartVanTevoren.Value = My.Settings.StartTesting
        Me.txtLijstPad.Text = ""
        Me.txtVak.Text = ""
        Me.TopMost = My.Settings.AlwaysOnTop
    End Sub


    Private Sub txtVak_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtVak.TextChanged
        ' The title follows the subject as it is typed, so "Wiskunde" gives "Toets toevoegen voor
        ' Wiskunde".
        If Me.txtVak.Text = "" Then
            Me.Text = "Toets toevoegen"
        Else
            Me.Text = "Toets toevoegen voor " + Me.txtVak.Text
        End If

    End Sub
End Class
End Namespace
