' Loads every extended question of a list file through the file type matched to the file's
' extension. Each question is wrapped with the same known threshold.
Imports TLCore
Imports TLData.Plugins
Imports System.IO
Public Class ExtendedQuestionList : Inherits List(Of ExtendedQuestion)

    Public Sub New(QuestionListPath As String, Optional CorrectCount As Integer = 3)
        ' A missing file leaves the list empty without an error.
        If File.Exists(QuestionListPath) Then
            ' Throws FileTypeNotSupportedException when no registered file type handles the
            ' extension.
            Dim FileType As ITLListFileType = FileTypeContainer.GetITLListFileType(Path.GetExtension(QuestionListPath))
            FileType.Initialize(QuestionListPath)
            ' Only advanced file types can supply extended questions.
            If FileType.IsAdvancedFileType Then
                For Each q As ITLExtendedQuestion In FileType.GetExtendedQuestionList.Questions
                    Add(New ExtendedQuestion(q, CorrectCount))
                Next
            Else
                Throw New NotSupportedByFileTypeException(Path.GetExtension(QuestionListPath))
            End If
        End If
    End Sub

End Class
