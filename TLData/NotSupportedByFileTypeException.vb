''' <summary>
''' Raised when a file type exists but cannot perform the requested action, such as supplying
''' extended questions. It keeps the extension.
''' </summary>
Public Class NotSupportedByFileTypeException : Inherits Exception

    Private _FileTypeExtension As String
    Public ReadOnly Property FileTypeExtension() As String
        Get
            Return _FileTypeExtension
        End Get
    End Property

    Public Sub New(Extension As String)
        MyBase.New(String.Format("Files with extension {0} do not support this action.", Extension))
        _FileTypeExtension = Extension
    End Sub

End Class
