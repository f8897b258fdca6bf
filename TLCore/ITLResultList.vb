''' <summary>
''' Result counterpart of the question list: settable results, initialization from a location,
''' Object export.
''' </summary>
Public Interface ITLResultList(Of T As {ITLSimpleResult})

    Property Results() As List(Of T)
    Sub Initialize(ByVal TestListLocation As String)
    Function ToFileElement() As Object

End Interface
