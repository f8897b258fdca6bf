''' <summary>
''' The questions of a list split into known and unknown (question -> answer), and the last grade.
''' A question is known when its correct count is above KnownCount.
''' </summary>
Public Class t2kResults

    Private _KnownItems As New Dictionary(Of String, String)
    Public ReadOnly Property KnownItems() As Dictionary(Of String, String)
        Get
            Return _KnownItems
        End Get
    End Property

    Private _UnknownItems As New Dictionary(Of String, String)
    Public ReadOnly Property UnknownItems() As Dictionary(Of String, String)
        Get
            Return _UnknownItems
        End Get
    End Property

    Private _LastNote As Integer
    Public ReadOnly Property LastNote() As Integer
        Get
            Return _LastNote
        End Get
    End Property

    Public Sub New(ListPath As String, KnownCount As Integer, ReadLastNote As Boolean)
        For Each q As ExtendedQuestion In New ExtendedQuestionList(ListPath, KnownCount)
            If q.IsKnown Then
                _KnownItems(q.Question) = q.Answer
            Else
                _UnknownItems(q.Question) = q.Answer
            End If
        Next
        If ReadLastNote Then _LastNote = New ResultList(ListPath).LatestResult
    End Sub

End Class
