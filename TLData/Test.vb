' Describes one scheduled test: its date, subject, question list path, lead days and split mode.
' It also builds a day's practice subset. GetSmallListPath loads the list through its file type,
' and GetNumbers picks question indices from the day's position in the lead period. The file type
' then writes those indices to a new temporary file. FileTypeContainer must already be
' initialised.
Imports TLData.Plugins
Imports TLCore
Imports System.IO
Public Class Test

    Private _ID As String = ""
    Public ReadOnly Property ID() As String
        Get
            Return _ID
        End Get
    End Property

    Public Sub New(ByVal [Date] As Date, ByVal Subject As String, ByVal Description As String, ByVal StartTesting As Integer, ByVal Path As String, ByVal TestType As TestType)
        Me._Date = [Date]
        Me._Subject = Subject
        Me._Description = Description
        Me._StartTesting = StartTesting
        Me._Path = Path
        Me._TestType = TestType
        ' The ID joins a random number below 1000, the date text and the subject. Nothing checks
        ' it against other tests.
        Me._ID = Rnd() * 1000 & _Date.ToString & Subject
    End Sub

    Private _TestType As TestType
    Public Property TestType() As TestType
        Get
            Return _TestType
        End Get
        Set(ByVal value As TestType)
            _TestType = value
        End Set
    End Property

    Private _Path As String = ""
    Public Property Path() As String
        Get
            Return _Path
        End Get
        Set(ByVal value As String)
            _Path = value
        End Set
    End Property

    Private _Description As String = ""
    Public Property Description() As String
        Get
            Return _Description
        End Get
        Set(ByVal value As String)
            _Description = value
        End Set
    End Property

    Private _StartTesting As Integer
    Public Property StartTesting() As Integer
        Get
            Return _StartTesting
        End Get
        Set(ByVal value As Integer)
            _StartTesting = value
        End Set
    End Property

    Private _Date As Date
    Public Property [Date]() As Date
        Get
            Return _Date
        End Get
        Set(ByVal value As Date)
            _Date = value
        End Set
    End Property

    Private _Subject As String = ""
    Public Property Subject() As String
        Get
            Return _Subject
        End Get
        Set(ByVal value As String)
            _Subject = value
        End Set
    End Property

    Public Function GetSmallListPath() As String
        ' Uses today as the practice day.
        Return GetSmallListPath(DateTime.Today)
    End Function

    Public Function GetSmallListPath([Date] As DateTime) As String
        Dim FileType As ITLListFileType = FileTypeContainer.GetITLListFileType(System.IO.Path.GetExtension(_Path))
        FileType.Initialize(_Path)
        Dim QuestionIndices() As Integer = GetNumbers(FileType, [Date])
        ' GetTempFileName creates an empty file. Appending the file type's extension gives a
        ' different path, which WriteToFile then fills.
        Dim newFilePath As String = System.IO.Path.GetTempFileName & FileType.Extension
        FileType.WriteToFile(newFilePath, QuestionIndices)
        Return newFilePath
    End Function

    Public Function GetAssignedApplicationName() As String
        ' Any failure, including an unknown extension, yields Nothing.
        Try
            Dim FileType As ITLListFileType = FileTypeContainer.GetITLListFileType(System.IO.Path.GetExtension(_Path))
            Return FileType.ApplicationName
        Catch ex As Exception
        End Try
        Return Nothing
    End Function

    Private Function GetNumbers(ByVal FileType As ITLListFileType, ByVal [Date] As Date) As Integer()
        ' This is the 1-based practice day. For example, with StartTesting 5 and the test on the
        ' 10th, the 6th gives 5 - 4 + 1 = 2, and the test day itself gives 6.
        Dim hParts As Integer = _StartTesting - (Me._Date.Date - [Date].Date).Days + 1

        Dim I As Integer = 0
        Dim Start As Integer, stop_ As Integer
        ' A date before the first practice day, more than StartTesting days before the test,
        ' returns Nothing.
        If hParts < 1 Then
            ' Keine
            Return Nothing
        Else
            Select Case _TestType
                Case TestType.All
                    Start = 0
                    ' Every question index is used, from 0 to Count - 1, on each day.
                    stop_ = FileType.GetSimpleQuestionList.Questions.Count - 1
                Case TestType.EqualParts
                    ' StartTesting also serves as the block size. With StartTesting 5, day 1
                    ' covers indices 0 to 5 and day 2 covers 5 to 10, both inclusive.
                    Start = _StartTesting * (hParts - 1)
                    stop_ = _StartTesting * hParts
                Case TestType.IncreasingParts
                    Start = 0
                    ' The range grows from 0, so day 2 with StartTesting 5 covers indices 0 to 10.
                    stop_ = _StartTesting * hParts
            End Select
        End If
        ' VB array bounds are upper bounds, so this holds stop_ - Start + 1 indices.
        Dim Numbers(stop_ - Start) As Integer
        For i2 As Integer = Start To stop_
            Numbers(I) = i2
            I += 1
        Next

        Return Numbers
    End Function
End Class
