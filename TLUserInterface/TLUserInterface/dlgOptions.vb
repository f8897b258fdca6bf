' Loads the saved options into the controls when the dialog opens and writes them back to
' My.Settings only on OK, while Cancel closes without saving. The Remember choice decides whether
' its panel can be edited.
Imports TLData

Namespace TLUserInterface
Public Class dlgOptions

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' CInt rounds the Decimal to the nearest whole number, halves to even, so 2.5 becomes 2.
        My.Settings.StartTesting = CInt(nudStartTesting.Value)
        ' The list position is cast straight to TestType, so the combo box items must stay in the
        ' order of the enum's numeric values.
        My.Settings.TestType = CType(cmbTestType.SelectedIndex, TestType)
        My.Settings.TitleText = txtTitleText.Text
        My.Settings.RememberStartTestSetting = rdoRemember.Checked
        My.Settings.StartTestComplete = rdoAll.Checked
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub dlgOptions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A stored value outside the control's Minimum and Maximum makes this assignment throw.
        nudStartTesting.Value = My.Settings.StartTesting
        Select Case My.Settings.TestType
            Case TestType.All
                cmbTestType.Text = "Altijd alles"
                cmbTestType.SelectedIndex = 0
            Case TestType.IncreasingParts
                cmbTestType.Text = "Alles tot nu"
                cmbTestType.SelectedIndex = 1
            Case TestType.EqualParts
                cmbTestType.Text = "In stukjes"
                cmbTestType.SelectedIndex = 2
        End Select
        txtTitleText.Text = My.Settings.TitleText
        rdoRemember.Checked = My.Settings.RememberStartTestSetting
        ' Set here as well, because CheckedChanged does not fire if Checked keeps its current
        ' value.
        pnlRemember.Enabled = My.Settings.RememberStartTestSetting
        rdoAll.Checked = My.Settings.StartTestComplete
    End Sub

    ''' <summary>
    ''' Show a colorpicker and return the selected color
    ''' </summary>
    Private Function GetUserColor(ByVal CurrentColor As Color) As Color
        dlgPickColor.Color = CurrentColor
        ' On cancel the color passed in comes back unchanged, so callers can always assign the
        ' result.
        If dlgPickColor.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Return dlgPickColor.Color
        End If
        Return CurrentColor
    End Function

    Private Sub rdoRemember_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoRemember.CheckedChanged
        pnlRemember.Enabled = rdoRemember.Checked
    End Sub
End Class
End Namespace
