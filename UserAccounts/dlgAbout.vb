''' <summary>
''' About box: the plug-in's name, version and creator.
''' </summary>
Public Class dlgAbout
    Inherits Form

    ''' <summary>
    ''' Friend, so code in the same assembly can reach the label. Its text is overwritten by the
    ''' Load handler when the form first shows.
    ''' </summary>
    Friend lblAbout As New Label With {.Location = New Point(12, 12), .Size = New Size(260, 60)}

    Public Sub New()
        Dim btnOK As New Button With {.Text = "OK", .DialogResult = DialogResult.OK, .Location = New Point(197, 80)}
        ' DialogResult alone closes the box only when it is shown modally. This handler also
        ' closes it after a plain Show.
        AddHandler btnOK.Click, Sub() Close()
        Text = "Info"
        ClientSize = New Size(284, 115)
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        AcceptButton = btnOK
        Controls.AddRange({lblAbout, btnOK})
    End Sub

    Private Sub dlgAbout_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Dim objPlugin As New Plugin
        lblAbout.Text = objPlugin.Name & Environment.NewLine & "Versie " & objPlugin.Version.ToString & Environment.NewLine & objPlugin.Creator
    End Sub
End Class
