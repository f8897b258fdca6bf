' Launches a test's file in one of two modes, either the whole test or its small list, and then
' closes. Load runs first: if remembering is on, it starts the test in the last-used mode and
' closes before the user can choose. Otherwise a click on either panel calls RunComplete or
' RunPartly. Each opens a file through the shell and, only when Test.Path exists, stores the mode
' in StartTestComplete for the next Load. If Test is never set, nothing starts, but the dialog
' still closes.
Namespace TLUserInterface
Public Class dlgStartTest
    Private objTest As TLData.Test
    Private blnPaint As Boolean
    Public Property Test As TLData.Test
        Get
            Return objTest
        End Get
        Set(ByVal value As TLData.Test)
            objTest = value
        End Set
    End Property

#Region "Event handlers"
    Private Sub pnlParts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pnlParts.Click
        RunPartly()
        Me.Close()

    End Sub

    Private Sub pnlAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pnlAll.Click
        RunComplete()
        Me.Close()
    End Sub
    ''' <summary>
    ''' Each panel swaps among three images: pressed on MouseDown, hover on MouseEnter and the
    ''' normal image on MouseLeave.
    ''' </summary>
    Private Sub pnlAll_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlAll.MouseDown

        Me.pnlAll.BackgroundImage = My.Resources.StartComplete_Click
    End Sub
    Private Sub pnlAll_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnlAll.MouseEnter
        Me.pnlAll.BackgroundImage = My.Resources.StartComplete_Hover
    End Sub
    Private Sub pnlAll_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnlAll.MouseLeave
        Me.pnlAll.BackgroundImage = My.Resources.StartComplete
    End Sub

    Private Sub pnlParts_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pnlParts.MouseDown

        Me.pnlParts.BackgroundImage = My.Resources.StartPart_Click
    End Sub
    Private Sub pnlParts_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnlParts.MouseEnter
        Me.pnlParts.BackgroundImage = My.Resources.StartPart_Hover
    End Sub
    Private Sub pnlParts_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnlParts.MouseLeave
        Me.pnlParts.BackgroundImage = My.Resources.StartPart
    End Sub
    Private Sub dlgStartTest_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' Subtracting one keeps the right and bottom lines of the one-pixel outline inside the
        ' form instead of one pixel past its edge.
        e.Graphics.DrawRectangle(Pens.Black, 0, 0, Me.Width - 1, Me.Height - 1)

    End Sub


    ''' <summary>
    ''' The setting is saved on every toggle, so unticking the box stops the automatic start the
    ''' next time Load runs.
    ''' </summary>
    Private Sub chkRemember_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRemember.CheckedChanged
        'Update configuration files
        My.Settings.RememberStartTestSetting = Me.chkRemember.Checked
    End Sub


    Private Sub dlgStartTest_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'If the configuration says to remember the start setting, start the test that way and close the form.
        If My.Settings.RememberStartTestSetting Then
            If My.Settings.StartTestComplete Then
                'Open complete test
                RunComplete()
            Else
                'open partly test
                RunPartly()
            End If
            ' Closing inside Load ends the dialog before the user sees or clicks anything.
            Me.Close()
        End If
    End Sub

#End Region

#Region "Private methods"

    'Update the configuration files after running the test
    Private Sub RunComplete()
        If Not Test Is Nothing Then
            ' If the file is missing, nothing starts and the stored mode stays as it was.
            If IO.File.Exists(Test.Path) Then
                Process.Start(Test.Path)
                My.Settings.StartTestComplete = True
            End If
        End If
    End Sub

    'Update the configuration files after running the test
    Private Sub RunPartly()
        If Not Test Is Nothing Then
            If IO.File.Exists(Test.Path) Then
                Dim fiSmallList As New IO.FileInfo(Test.GetSmallListPath)
                Process.Start(fiSmallList.FullName)
                ' The check means a test started partly a second time adds no second entry for its
                ' ID.
                If Not My.Forms.frmMain.lstSmallLists.ContainsKey(Test.ID) Then
                    My.Forms.frmMain.lstSmallLists.Add(Test.ID, fiSmallList.FullName)
                End If
                My.Settings.StartTestComplete = False
            End If
        End If
    End Sub
#End Region

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.Click
        ' Only Cancel sets DialogResult; the panel clicks close without setting it.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
End Namespace
