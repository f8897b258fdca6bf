''' <summary>
''' Holds one user's account name and two location strings; the constructor alone sets them and the
''' properties only read them, so a User never changes after it is built.
''' </summary>
Public Class User
    Private _AccountName As String = ""
    Public ReadOnly Property AccountName() As String
        Get
            Return _AccountName
        End Get
    End Property
    Private _CalendarLocation As String = ""
    Public ReadOnly Property CalendarLocation() As String
        Get
            Return _CalendarLocation
        End Get
    End Property
    Private _DisplayPictureLocation As String = ""
    Public ReadOnly Property DisplayPictureLocation() As String
        Get
            Return _DisplayPictureLocation
        End Get
    End Property

    ''' <summary>
    ''' Values are stored as passed, with no checks, so passing Nothing replaces the empty-string
    ''' defaults.
    ''' </summary>
    Public Sub New(ByVal AccountName As String, ByVal CalendarLocation As String, ByVal DisplayPictureLocation As String)
        Me._AccountName = AccountName
        Me._CalendarLocation = CalendarLocation
        Me._DisplayPictureLocation = DisplayPictureLocation
    End Sub

End Class
