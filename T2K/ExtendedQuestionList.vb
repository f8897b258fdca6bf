' Loads extended questions from an XML file into a list and writes all or some of them back as an
' items element. Initialize turns each item element into an ExtendedQuestion, and the
' ToFileElement functions call each question's ToXElement in list order or in the order of the
' given indexes.
Imports TLCore
Public Class ExtendedQuestionList
    Implements TLCore.ITLQuestionList(Of T2K.ExtendedQuestion)

    Private lstQuestions As List(Of ExtendedQuestion)
    Public Sub New()
        lstQuestions = New List(Of ExtendedQuestion)
    End Sub
    ''' <summary>
    ''' Expects the root to have a message_data child holding items; every item element at any depth
    ''' under items is added, and existing questions are kept, so a second call appends again.
    ''' </summary>
    Public Sub Initialize(ByVal Location As String) Implements TLCore.ITLQuestionList(Of T2K.ExtendedQuestion).Initialize
        Dim xdoc As XDocument
        Dim ns As XNamespace = ""
        Dim rootname As XName = ns.GetName("message_data")
        Dim itemsname As XName = ns.GetName("items")
        Dim itemname As XName = ns.GetName("item")

        xdoc = XDocument.Load(Location)
        For Each xe As XElement In xdoc.Root.Elements(rootname).Elements(itemsname).Descendants(itemname)
            lstQuestions.Add(New ExtendedQuestion(xe))
        Next

    End Sub

    Public Property Questions() As System.Collections.Generic.List(Of ExtendedQuestion) Implements TLCore.ITLQuestionList(Of T2K.ExtendedQuestion).Questions
        Get
            Return lstQuestions
        End Get
        Set(ByVal value As System.Collections.Generic.List(Of ExtendedQuestion))
            lstQuestions = value
        End Set
    End Property

    Public Function ToFileElement() As Object Implements TLCore.ITLQuestionList(Of T2K.ExtendedQuestion).ToFileElement
        Dim ns As XNamespace = ""
        Dim itemlistname As XName = ns.GetName("items")
        Return New XElement(itemlistname, lstQuestions.Select(Function(question) question.ToXElement))
    End Function

    ''' <summary>
    ''' Returns file element for a subset of the current set of questions.
    ''' </summary>
    ''' <param name="Indices">an array of indices to extract from the list</param>
    Friend Function ToFileElement(ByVal Indices() As Integer) As Object
        Dim ns As XNamespace = ""
        Dim itemlistname As XName = ns.GetName("items")
        ' Nothing selects every question; indexes outside the list are left out.
        If Indices Is Nothing Then Return ToFileElement()
        ' Output follows the order of Indices and keeps repeats: with three questions, {2, 0, 2,
        ' 9} writes questions 2, 0 and 2.
        Return New XElement(itemlistname, Indices.Where(Function(index) index >= 0 AndAlso index < lstQuestions.Count).Select(Function(index) lstQuestions(index).ToXElement))
    End Function
End Class
