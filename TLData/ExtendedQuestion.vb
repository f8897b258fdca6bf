' Wraps one extended question from a file type add-in as fixed question and answer text. It also
' records, once at construction, whether the question counts as known.
Imports TLCore
Public Class ExtendedQuestion

    Private _Question As String = ""
    Public ReadOnly Property Question() As String
        Get
            Return _Question
        End Get
    End Property

    Private _Answer As String = ""
    Public ReadOnly Property Answer() As String
        Get
            Return _Answer
        End Get
    End Property

    Private _IsKnown As Boolean
    Public ReadOnly Property IsKnown() As Boolean
        Get
            Return _IsKnown
        End Get
    End Property

    Public Sub New(ExtendedQuestion As ITLExtendedQuestion, Optional CorrectCount As Integer = 3)
        ' The test is strictly greater than the threshold. With the default 3, a question answered
        ' correctly 4 times is known, but 3 times is not.
        If ExtendedQuestion.CorrectCount > CorrectCount Then
            _IsKnown = True
        Else
            _IsKnown = False
        End If
        _Question = ExtendedQuestion.QuestionsToString
        _Answer = ExtendedQuestion.AnswersToString
    End Sub

End Class
