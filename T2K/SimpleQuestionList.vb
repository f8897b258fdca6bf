' Loads simple questions from an XML file with the same message_data, items and item layout as the
' extended list, and exposes them as a replaceable list.
Imports TLCore
Public Class SimpleQuestionList
    Implements TLCore.ITLQuestionList(Of T2K.SimpleQuestion)

    Private lstQuestions As List(Of SimpleQuestion)
    Public Sub New()

        lstQuestions = New List(Of SimpleQuestion)
    End Sub
    ''' <summary>
    ''' Appends to the current list rather than replacing it, adding one SimpleQuestion for each
    ''' item element found at any depth under items.
    ''' </summary>
    Public Sub Initialize(ByVal TestListLocation As String) Implements TLCore.ITLQuestionList(Of T2K.SimpleQuestion).Initialize

        Dim xdoc As XDocument
        Dim ns As XNamespace = ""
        Dim rootname As XName = ns.GetName("message_data")
        Dim itemsname As XName = ns.GetName("items")
        Dim itemname As XName = ns.GetName("item")

        xdoc = XDocument.Load(TestListLocation)
        For Each xe As XElement In xdoc.Root.Elements(rootname).Elements(itemsname).Descendants(itemname)
            lstQuestions.Add(New SimpleQuestion(xe))
        Next

    End Sub

    Public Property Questions() As System.Collections.Generic.List(Of SimpleQuestion) Implements TLCore.ITLQuestionList(Of T2K.SimpleQuestion).Questions
        Get
            Return lstQuestions
        End Get
        Set(ByVal value As System.Collections.Generic.List(Of SimpleQuestion))
            lstQuestions = value
        End Set
    End Property

    Public Function ToFileElement() As Object Implements TLCore.ITLQuestionList(Of T2K.SimpleQuestion).ToFileElement

        ' Gives Nothing instead of an element, so callers must check the result before writing it.
        Return Nothing
    End Function
End Class
