''' <summary>
''' Question kinds stored as Byte values numbered zero through five.
''' </summary>
Public Enum QuestionType As Byte
    Normal = 0
    SingleMultipleChoice = 1
    MultiMultipleChoice = 2
    Grammar = 3
    MapQuiz = 4
    Other = 5
End Enum
