''' <summary>
''' The results stored in a list file: every testresult element under message_data/testresults.
''' </summary>
Public Class SimpleResultList
    Implements TLCore.ITLResultList(Of T2K.SimpleResult)

    Private lstResults As New List(Of SimpleResult)
    ''' <summary>
    ''' The results element as read, so ToFileElement writes back everything it held.
    ''' </summary>
    Private objResultsElement As New XElement("testresults")

    Public Sub Initialize(ByVal TestListLocation As String) Implements TLCore.ITLResultList(Of T2K.SimpleResult).Initialize
        Dim xdoc As XDocument = XDocument.Load(TestListLocation)
        Dim found As XElement = xdoc.Root.Elements("message_data").Elements("testresults").FirstOrDefault
        If found Is Nothing Then Exit Sub
        objResultsElement = found
        For Each xe As XElement In objResultsElement.Elements("testresult")
            lstResults.Add(New SimpleResult(xe))
        Next
    End Sub

    Public Property Results() As List(Of SimpleResult) Implements TLCore.ITLResultList(Of T2K.SimpleResult).Results
        Get
            Return lstResults
        End Get
        Set(ByVal value As List(Of SimpleResult))
            lstResults = value
        End Set
    End Property

    Public Function ToFileElement() As Object Implements TLCore.ITLResultList(Of T2K.SimpleResult).ToFileElement
        Return New XElement(objResultsElement)
    End Function
End Class
