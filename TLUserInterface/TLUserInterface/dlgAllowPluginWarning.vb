Namespace TLUserInterface
''' <summary>
''' Asks whether a plug-in may replace the test list: Yes or No.
''' </summary>
Public Class dlgAllowPluginWarning
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each button sets a DialogResult, so a click closes the modal dialog and ShowDialog returns
    ''' that value without a Click handler.
    ''' </summary>
    Public Sub New()
        Dim lblQuestion As New Label With {.Text = "Een plugin wil de lijst met overhoringen wijzigen. Toestaan?", .Location = New Point(12, 12), .Size = New Size(300, 40)}
        Dim btnYes As New Button With {.Text = "Ja", .DialogResult = DialogResult.Yes, .Location = New Point(156, 60)}
        Dim btnNo As New Button With {.Text = "Nee", .DialogResult = DialogResult.No, .Location = New Point(237, 60)}
        Text = "Plugin"
        ClientSize = New Size(324, 95)
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterScreen
        MaximizeBox = False
        MinimizeBox = False
        ' Enter answers Yes and Escape answers No. Closing with the title bar's box gives Cancel
        ' instead, so callers can get a third result.
        AcceptButton = btnYes
        CancelButton = btnNo
        Controls.AddRange({lblQuestion, btnYes, btnNo})
    End Sub
End Class
End Namespace
