''' <summary>
''' Exposes an integer result, its date and a string rendering.
''' </summary>
Public Interface ITLSimpleResult

    ReadOnly Property Result() As Integer
    ReadOnly Property [Date]() As Date
    Function ToString() As String

End Interface
