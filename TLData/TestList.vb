''' <summary>
''' Filters tests by calendar day. Each filter returns a new TestList and leaves this one unchanged.
''' </summary>
Public Class TestList
    Inherits List(Of Test)

    Public Function GetToDoAtDate(ByVal [Date] As Date) As TestList
        Dim temptestlist As New TestList
        For Each t As Test In Me
            ' A test is due for practice within StartTesting days before it, but not on the test
            ' day. For example, a test on the 10th with StartTesting 3 is due from the 7th to the
            ' 9th.
            If [Date].AddDays(t.StartTesting) >= t.Date And t.Date > [Date] Then
                temptestlist.Add(t)
            End If
        Next
        Return temptestlist
    End Function

    Public Function GetTestsAtDate(ByVal [Date] As Date) As TestList
        Dim temptestlist As New TestList
        For Each t As Test In Me
            ' Equality is exact, so a differing time of day prevents a match.
            If t.Date = [Date] Then
                temptestlist.Add(t)
            End If
        Next
        Return temptestlist
    End Function

End Class
