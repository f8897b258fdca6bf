' Reads and writes Teach2000 list files, which are XML with a .t2k extension. Initialize loads the
' document once, remembers its path and keeps the header data: the description, the version, the
' message_data flags and the font settings. The four Get methods and WriteToFile all build
' question and result lists by initializing them from that stored path, so Initialize must run
' first. WriteToFile then puts the kept header values and the lists' own XML together into a new
' document.
Imports System.Xml.Linq

Public Class ListFileType
    Implements TLCore.ITLListFileType
    ''' <summary>
    ''' Path of the file given to Initialize. Every list this class builds reads from it, and it
    ''' stays empty until Initialize runs.
    ''' </summary>
    Private _Location As String = ""
    ''' <summary>
    ''' Raw attribute text. It becomes Nothing when the loaded file lacks the attribute, which lets
    ''' WriteToFile leave the attribute out.
    ''' </summary>
    Private _Encrypted As String = ""
    Private _FilesIncluded As String = ""
    Private _FontQuestions As String = ""
    Private _FontAnswers As String = ""
    Private _Version As String = ""
    Private _Description As String = ""

    Public ReadOnly Property Extension() As String Implements TLCore.ITLListFileType.Extension
        Get
            Return ".t2k"
        End Get
    End Property

    ''' <summary>
    ''' Each call builds a new list from the stored file rather than caching one. Edits to a
    ''' returned list are therefore not seen by other calls or by WriteToFile.
    ''' </summary>
    Public Function GetExtendedQuestionList() As Object Implements TLCore.ITLListFileType.GetExtendedQuestionList
        Dim returnvalue As New ExtendedQuestionList
        returnvalue.Initialize(_Location)
        Return returnvalue
    End Function

    Public Function GetExtendedRestultList() As Object Implements TLCore.ITLListFileType.GetExtendedRestultList
        Dim returnvalue As New ExtendedResultList
        returnvalue.Initialize(_Location)
        Return returnvalue
    End Function

    Public Function GetSimpleQuestionList() As Object Implements TLCore.ITLListFileType.GetSimpleQuestionList
        Dim returnvalue As New SimpleQuestionList
        returnvalue.Initialize(_Location)
        Return returnvalue
    End Function

    Public Function GetSimpleResultList() As Object Implements TLCore.ITLListFileType.GetSimpleResultList
        Dim returnvalue As New SimpleResultList
        returnvalue.Initialize(_Location)
        Return returnvalue
    End Function

    Public Sub Initialize(ByVal Location As String) Implements TLCore.ITLListFileType.Initialize
        ' The empty namespace makes the names below match unqualified tags.
        Dim Ns As XNamespace = XNamespace.Get("")
        Dim MessageDataName As XName = Ns.GetName("message_data")
        Dim DescriptionName As XName = Ns.GetName("description")
        Dim VersionName As XName = Ns.GetName("version")
        Dim FontQuestionName As XName = Ns.GetName("font_question")
        Dim FontAnswerName As XName = Ns.GetName("font_answer")

        Dim Doc As XDocument = XDocument.Load(Location)
        _Location = Location
        With Doc.Root
            ' On a sequence, the .@ axis reads the attribute from the first message_data element.
            ' It gives Nothing if there is no such element or that element lacks the attribute.
            _Encrypted = .Elements(MessageDataName).@encrypted
            _FilesIncluded = .Elements(MessageDataName).@mm_files_embedded
            ' On a sequence, .Value likewise takes the first matching element's text, or Nothing
            ' when there is none.
            _Description = .Elements(DescriptionName).Value
            _Version = .Elements(VersionName).Value
            _FontQuestions = .Elements(MessageDataName).Elements(FontQuestionName).Value
            _FontAnswers = .Elements(MessageDataName).Elements(FontAnswerName).Value
        End With

    End Sub

    Public ReadOnly Property IsAdvancedFileType() As Boolean Implements TLCore.ITLListFileType.IsAdvancedFileType
        Get
            Return True
        End Get
    End Property

    ''' <summary>
    ''' Passes Nothing for the indices, and ExtendedQuestionList.ToFileElement decides what that
    ''' means.
    ''' </summary>
    Public Sub WriteToFile(ByVal Location As String) Implements TLCore.ITLListFileType.WriteToFile
        WriteToFile(Location, Nothing)
    End Sub

    Public Sub WriteToFile(ByVal Location As String, ByVal IncludedQuestionIndices() As Int32) Implements TLCore.ITLListFileType.WriteToFile
        Dim Ns As XNamespace = XNamespace.Get("")
        Dim TeachName As XName = Ns.GetName("teach2000")
        Dim VersionName As XName = Ns.GetName("version")
        Dim DescriptionName As XName = Ns.GetName("description")
        Dim MessageDataName As XName = Ns.GetName("message_data")
        Dim FilesEmbeddedName As XName = Ns.GetName("mm_files_embedded")
        Dim EncryptedName As XName = Ns.GetName("encrypted")
        Dim FontQuestionName As XName = Ns.GetName("font_question")
        Dim FontAnswerName As XName = Ns.GetName("font_answer")
        Dim OnOpenTestName As XName = Ns.GetName("onopentest")

        ' Questions and results are read again from the file loaded by Initialize, not taken from
        ' lists returned earlier by the Get methods.
        Dim lstQuestions As New ExtendedQuestionList
        Dim lstResults As New ExtendedResultList
        lstQuestions.Initialize(_Location)
        lstResults.Initialize(_Location)

        ' Initialise the Document
        Dim Doc As New XDocument(New XDeclaration("1.0", "utf-8", Nothing))

        With Doc
            .Add(New XElement(TeachName, _
                              New XElement(VersionName, _Version), _
                              New XElement(DescriptionName, _Description), _
                              New XElement(MessageDataName, _
                                           If(_FilesIncluded Is Nothing, Nothing, New XAttribute(FilesEmbeddedName, _FilesIncluded)), _
                                           If(_Encrypted Is Nothing, Nothing, New XAttribute(EncryptedName, _Encrypted)), _
                                           New XElement(FontQuestionName, _FontQuestions), _
                                           New XElement(FontAnswerName, _FontAnswers), _
                                           New XElement(OnOpenTestName, "Y"), _
                                           lstQuestions.ToFileElement(IncludedQuestionIndices), _
                                           lstResults.ToFileElement())))
        End With

        ' Saves to the given Location without updating _Location, so later calls still read the
        ' file loaded by Initialize.
        Doc.Save(Location)
    End Sub

    Public ReadOnly Property ApplicationName() As String Implements TLCore.ITLListFileType.ApplicationName
        Get
            Return "Teach2000"
        End Get
    End Property
End Class
