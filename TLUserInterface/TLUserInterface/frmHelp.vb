' Loads topic and url pairs from helpfile.xml beside the executable into a sorted lookup and the
' topic list. Picking a topic then points the browser at its url.
Imports System.Xml.Linq
Imports System.Collections.Generic

Namespace TLUserInterface
Public Class frmHelp

    Private objTopics As New SortedList(Of String, String)

    Private Sub frmHelp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If IO.File.Exists(Application.StartupPath & "\helpfile.xml") Then
            Dim objFile As XDocument = XDocument.Load(Application.StartupPath & "\helpfile.xml")
            For Each singleEl As XElement In objFile.Root.Descendants("helplink")
                ' A repeated topic makes SortedList.Add throw.
                objTopics.Add(singleEl.Element("topic").Value, singleEl.Element("url").Value)
                Me.lstTopics.Items.Add(singleEl.Element("topic").Value)
            Next
        End If
    End Sub

    Private Sub lstTopics_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstTopics.SelectedIndexChanged
        ' The selected topic string is the lookup key, and its url must parse as an absolute Uri.
        Me.webContent.Url = New Uri(objTopics.Item(Me.lstTopics.SelectedItem))
    End Sub
End Class
End Namespace
