' Adds sorted answer details, a question type, tally counts and a map point to a simple question.
Imports System.Drawing

Public Interface ITLExtendedQuestion
    Inherits ITLSimpleQuestion

    ''' <summary>
    ''' Entries stay ordered by their integer key.
    ''' </summary>
    ReadOnly Property AnswerInfo() As SortedList(Of Integer, String)
    ReadOnly Property QuestionType() As QuestionType
    ReadOnly Property ErrorCount() As Integer
    ReadOnly Property TestCount() As Integer
    ReadOnly Property CorrectCount() As Integer
    ReadOnly Property MapQuizLocation() As Point

End Interface
