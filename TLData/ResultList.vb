' Loads dated results from a file through its file type and tracks the highest score and the score
' with the latest date. SetRecords rescans the whole list after loading and after each Add made
' through this class. Add is Shadows, so adding through a List(Of Result) reference skips that
' rescan.
Imports TLData.Plugins
Imports TLCore
Imports System.IO
Public Class ResultList
    Inherits List(Of Result)

    Private _HighestResult As Integer
    Public ReadOnly Property HighestResult() As Integer
        Get
            Return _HighestResult
        End Get
    End Property

    Private _LatestResult As Integer
    Public ReadOnly Property LatestResult() As Integer
        Get
            Return _LatestResult
        End Get
    End Property

    ''' <summary>
    ''' Unlike the question lists, a missing file throws FileNotFoundException here.
    ''' </summary>
    Public Sub New(ResultListLocation As String)
        If File.Exists(ResultListLocation) Then

            Dim FileType As ITLListFileType = FileTypeContainer.GetITLListFileType(Path.GetExtension(ResultListLocation))
            FileType.Initialize(ResultListLocation)
            Dim sr As ITLSimpleResult
            Dim r As Result

            For Each sr In FileType.GetSimpleResultList.Results
                With r
                    .Result = sr.Result
                    .Date = sr.Date
                End With
                ' MyBase.Add avoids a rescan for every item; a single SetRecords call follows the
                ' loop.
                MyBase.Add(r)
            Next

            SetRecords()
        Else
            Throw New FileNotFoundException("File not found", ResultListLocation)
        End If
    End Sub

    Default Public Shadows ReadOnly Property Item(index As Object) As Object
        Get
            Return MyBase.Item(index)
        End Get
    End Property

    Public Shadows Sub Add(item As Result)
        MyBase.Add(item)
        SetRecords()
    End Sub

    Private Sub SetRecords()
        ' Starting at 0 means an empty list, or one holding only negative results, reports 0.
        Dim TmpHighestResult As Integer = 0
        Dim TmpLatestResult As Integer = 0
        ' A result dated on or before this floor never becomes the latest.
        Dim TmpLatestDate As DateTime = #1/1/1800#

        For Each r As Result In Me
            If r.Result > TmpHighestResult Then
                TmpHighestResult = r.Result
            End If
            ' The comparison is strict, so on equal dates the earlier entry wins. For example, (5,
            ' Mon), (8, Tue), (6, Tue) gives highest 8 and latest 8.
            If r.Date > TmpLatestDate Then
                TmpLatestDate = r.Date
                TmpLatestResult = r.Result
            End If
        Next

        _HighestResult = TmpHighestResult
        _LatestResult = TmpLatestResult
    End Sub

End Class
