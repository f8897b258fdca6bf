''' <summary>
''' One stored result of a list: the grade and when it was made.
''' </summary>
Public Structure Result
    Public Result As Integer
    Public [Date] As Date
End Structure
