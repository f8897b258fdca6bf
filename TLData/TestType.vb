''' <summary>
''' How a test picks its questions for a practice day; the values follow the order of the options
''' dialog's list.
''' </summary>
Public Enum TestType As Byte
    All = 0
    IncreasingParts = 1
    EqualParts = 2
End Enum
