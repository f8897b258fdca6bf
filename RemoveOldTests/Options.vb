''' <summary>
''' Byte-valued choices for date, note and subject filters; every All option equals 3.
''' </summary>
Public Enum DatesOption As Byte
    Today = 1
    Custom = 2
    All = 3
End Enum
Public Enum NotesOption As Byte
    CustomGreaterThen = 2
    CustomLessThen = 4
    All = 3
End Enum
Public Enum SubjectsOption As Byte
    Custom = 2
    All = 3
End Enum
