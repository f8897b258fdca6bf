''' <summary>
''' Holds one test result read from an element's score and dt children, converted to Integer and
''' Date. ToString pads results below ten with a leading zero, so 7 gives "07" and 12 gives "12".
''' </summary>
Public Class SimpleResult
    Implements TLCore.ITLSimpleResult
    Private _Date As Date
    Private _Result As Integer
    Public Sub New(ByVal TestResultElement As XElement)
        Dim ns As XNamespace = ""
        Dim testresultname As XName = ns.GetName("score")
        Dim datename As XName = ns.GetName("dt")

        _Result = TestResultElement.Elements(testresultname).Value
        _Date = TestResultElement.Elements(datename).Value

    End Sub
    Public ReadOnly Property [Date]() As Date Implements TLCore.ITLSimpleResult.Date
        Get
            Return _Date
        End Get
    End Property

    Public ReadOnly Property Result() As Integer Implements TLCore.ITLSimpleResult.Result
        Get
            Return _Result
        End Get
    End Property
    Public Overrides Function ToString() As String Implements TLCore.ITLSimpleResult.ToString
        If _Result >= 10 Then Return _Result
        Return "0" & _Result
    End Function
End Class
