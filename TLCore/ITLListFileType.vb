''' <summary>
''' Describes a list file format: Initialize takes a location, getters return question and result
''' lists as Object, and WriteToFile targets a location, optionally limited to included question
''' indices.
''' </summary>
Public Interface ITLListFileType

    Sub Initialize(ByVal Location As String)
    ReadOnly Property IsAdvancedFileType() As Boolean
    ReadOnly Property Extension() As String
    ReadOnly Property ApplicationName() As String
    Function GetSimpleQuestionList() As Object
    Function GetExtendedQuestionList() As Object
    Function GetSimpleResultList() As Object
    Function GetExtendedRestultList() As Object
    Sub WriteToFile(ByVal Location As String)
    Sub WriteToFile(ByVal Location As String, ByVal IncludedQuestionIndices() As Integer)

End Interface
