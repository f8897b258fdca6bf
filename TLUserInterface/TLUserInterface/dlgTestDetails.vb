' Shows the details of one test in a dialog. The caller sets Test before the form loads, because
' Load reads it only once. Load fills the subject, long date and description labels. If the test's
' file exists, Load parses it with t2kResults, and its known and unknown items feed both the chart
' and the grouped item list.
Namespace TLUserInterface
Public Class dlgTestDetails

    Private _Test As TLData.Test
    Public Property Test() As TLData.Test
        Get
            Return _Test
        End Get
        Set(ByVal value As TLData.Test)
            _Test = value
        End Set
    End Property

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub dlgTestDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' With no Test set, every control keeps its designer state.
        If Not _Test Is Nothing Then
            Me.lblVak.Text = _Test.Subject
            Me.lblDatum.Text = _Test.Date.ToLongDateString
            Me.txtBeschrijving.Text = _Test.Description

            If IO.File.Exists(_Test.Path) Then
                Me.lstItems.ShowGroups = True
                Me.lstItems.Enabled = True
                Me.lstItems.Items.Clear()

                ' The settings value and the True flag are passed straight through to t2kResults,
                ' which supplies the KnownItems, UnknownItems and LastNote read below.
                Dim tempDocument As New TLData.t2kResults(_Test.Path, My.Settings.KnownItemsRightCount, True)
                Me.crtGraph.Series("Vragen").Points.Clear()

                ' The x and y arrays pair by index. For example, 3 unknown and 7 known items give
                ' the points Niet geleerd=3 and Geleerd=7, and the #PERCENT tooltip then shows 30%
                ' and 70%.
                Dim yVals() As Double = {tempDocument.UnknownItems.Count, tempDocument.KnownItems.Count}
                Dim xVals() As String = {"Niet geleerd", "Geleerd"}

                Me.crtGraph.Series("Vragen").Points.DataBindXY(xVals, yVals)

                Me.crtGraph.Series("Vragen")("PieDrawingStyle") = "Concave"
                Me.crtGraph.Series("Vragen").ToolTip = "#PERCENT"

                Dim newItem As ListViewItem

                ' Each pair becomes one row, with its key in the first column and its value as a
                ' subitem.
                For Each singleItem As KeyValuePair(Of String, String) In tempDocument.KnownItems
                    newItem = New ListViewItem(singleItem.Key)
                    newItem.SubItems.Add(singleItem.Value)
                    newItem.Group = Me.lstItems.Groups.Item("grpAlGeleerd")
                    Me.lstItems.Items.Add(newItem)
                Next

                For Each singleItem As KeyValuePair(Of String, String) In tempDocument.UnknownItems
                    newItem = New ListViewItem(singleItem.Key)
                    newItem.SubItems.Add(singleItem.Value)
                    newItem.Group = Me.lstItems.Groups.Item("grpNogNietGeleerd")
                    Me.lstItems.Items.Add(newItem)
                Next

                ' A LastNote of zero or below is shown as X, the same mark used when the file is
                ' missing.
                If tempDocument.LastNote > 0 Then
                    Me.lblCijfer.Text = tempDocument.LastNote
                Else
                    Me.lblCijfer.Text = "X"
                End If
            Else
                ' This needs at least one chart title defined on the form.
                Me.crtGraph.Titles.Item(0).Text = "Geen vragen"
                Me.lblCijfer.Text = "X"
                Me.lstItems.Items.Add("Geen vragen")
                Me.lstItems.Enabled = False
                Me.lstItems.ShowGroups = False
            End If
        End If
    End Sub
End Class
End Namespace
