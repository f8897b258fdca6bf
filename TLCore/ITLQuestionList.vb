''' <summary>
''' Holds a settable list of questions of type T, initialized from a location and exported as
''' Object.
''' </summary>
Public Interface ITLQuestionList(Of T As {ITLSimpleQuestion})

    Property Questions() As List(Of T)
    Sub Initialize(ByVal TestListLocation As String)
    Function ToFileElement() As Object

End Interface
