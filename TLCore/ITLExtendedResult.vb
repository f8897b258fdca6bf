''' <summary>
''' Extends a simple result with a Date-typed time, a difficulty and answer tallies.
''' </summary>
Public Interface ITLExtendedResult
    Inherits ITLSimpleResult

    ReadOnly Property TimeUsed() As Date
    ReadOnly Property Difficulty() As Integer
    ReadOnly Property CorrectAnswerCount() As Integer
    ReadOnly Property WrongAnswerCount() As Integer

End Interface
