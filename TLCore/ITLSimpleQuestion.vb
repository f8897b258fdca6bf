''' <summary>
''' Exposes question and answer string lists and string renderings of each.
''' </summary>
Public Interface ITLSimpleQuestion

    ReadOnly Property Questions() As List(Of String)
    ReadOnly Property Answers() As List(Of String)
    Function ToString() As String
    Function AnswersToString() As String
    Function QuestionsToString() As String

End Interface
