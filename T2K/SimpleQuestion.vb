' Holds one question entry read from an XML element: the text of each question tag under its
' questions children and of each answer tag under its answers children, in document order. Both
' lists are exposed directly and joined with "; " for display, and ToString puts the two sides
' around " = ".
Imports System.Xml.Linq

Public Class SimpleQuestion
    Implements TLCore.ITLSimpleQuestion
    Public Sub New(ByVal QuestionElement As XElement)
        Dim Ns As XNamespace = XNamespace.Get("")
        Dim QuestionsName As XName = Ns.GetName("questions")
        Dim QuestionName As XName = Ns.GetName("question")
        Dim AnswersName As XName = Ns.GetName("answers")
        Dim AnswerName As XName = Ns.GetName("answer")

        lstAnswers = New List(Of String)
        lstQuestions = New List(Of String)
        With QuestionElement
            ' Descendants, not Elements, so question tags at any depth below questions are
            ' collected.
            For Each Q As XElement In .Elements(QuestionsName).Descendants(QuestionName)
                lstQuestions.Add(Q.Value)
            Next
            For Each A As XElement In .Elements(AnswersName).Descendants(AnswerName)
                lstAnswers.Add(A.Value)
            Next
        End With
    End Sub


    Private lstAnswers As List(Of String)

    ''' <summary>
    ''' Returns the live list, so callers that add or remove answers change what AnswersToString and
    ''' ToString show.
    ''' </summary>
    Public ReadOnly Property Answers() As List(Of String) Implements TLCore.ITLSimpleQuestion.Answers
        Get
            Return lstAnswers
        End Get
    End Property

    ''' <summary>
    ''' For answers "a" and "b" the loop builds "; a; b", and removing the first two characters
    ''' gives "a; b". An empty list returns "".
    ''' </summary>
    Function AnswersToString() As String Implements TLCore.ITLSimpleQuestion.AnswersToString
        Dim ReturnValue As String = ""

        For Each A As String In lstAnswers
            ReturnValue &= "; " & A
        Next

        If ReturnValue = "" Then Return ""
        Return ReturnValue.Remove(0, 2)
    End Function


    Private lstQuestions As List(Of String)

    Public ReadOnly Property Questions() As List(Of String) Implements TLCore.ITLSimpleQuestion.Questions
        Get
            Return lstQuestions
        End Get
    End Property


    Function QuestionsToString() As String Implements TLCore.ITLSimpleQuestion.QuestionsToString
        Dim ReturnValue As String = ""

        For Each Q As String In lstQuestions
            ReturnValue &= "; " & Q
        Next

        If ReturnValue = "" Then Return ""
        Return ReturnValue.Remove(0, 2)
    End Function

    ''' <summary>
    ''' For questions "cat" and "kitten" and answer "kat" this gives "cat; kitten = kat".
    ''' </summary>
    Public Overrides Function ToString() As String Implements TLCore.ITLSimpleQuestion.ToString
        Return QuestionsToString() & " = " & AnswersToString()
    End Function
End Class
