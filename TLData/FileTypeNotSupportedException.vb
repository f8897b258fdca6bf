''' <summary>
''' Raised when no registered file type handles an extension. It keeps that extension for callers,
''' alongside a message naming it.
''' </summary>
Public Class FileTypeNotSupportedException : Inherits Exception

    Private _FileTypeExtension As String
    Public ReadOnly Property FileTypeExtension() As String
        Get
            Return _FileTypeExtension
        End Get
    End Property

    Public Sub New(Extension As String)
        MyBase.New(String.Format("Files with extension {0} are not supported.", Extension))
        _FileTypeExtension = Extension
    End Sub

End Class
