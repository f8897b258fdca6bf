' Loads question and answer text pairs from a list file, kept sorted by question, through the
' matching file type.
Imports TLCore
Imports TLData.Plugins
Imports System.IO
Public Class SimpleQuestionList : Inherits SortedList(Of String, String)

    Public Sub New(QuestionListLocation As String)
        ' A missing file leaves the list empty.
        If File.Exists(QuestionListLocation) Then
            Dim FileType As ITLListFileType = FileTypeContainer.GetITLListFileType(Path.GetExtension(QuestionListLocation))
            FileType.Initialize(QuestionListLocation)
            For Each q As ITLSimpleQuestion In FileType.GetSimpleQuestionList.Questions
                ' SortedList.Add throws ArgumentException on a duplicate key, so a repeated
                ' question text stops loading.
                Me.Add(q.QuestionsToString, q.AnswersToString)
            Next
        End If
    End Sub

End Class
