Imports TLCore
Imports TLData.Plugins

Public Class LibraryTests

    ''' <summary>
    ''' xUnit creates a new instance for every test, so LoadFiletypes runs again before each test
    ''' method.
    ''' </summary>
    Public Sub New()
        LoadFiletypes()
    End Sub

    <Fact>
    Public Sub ReadsQuestionListsAndEachQuestionKind()
        ' The simple list is indexed by question text and yields the answer. For "cat" it gives
        ' "muis; kat", while the extended list below gives "A. muis; B. kat" for the same item.
        Dim simple As New SimpleQuestionList(ListPath)
        Assert.Equal("hond; reu", simple("dog; hound"))
        Assert.Equal("muis; kat", simple("cat"))

        Dim extended As New ExtendedQuestionList(ListPath)
        Assert.Equal({"dog; hound", "cat", "go", "Amsterdam"}, extended.Select(Function(q) q.Question))
        Assert.Equal({"hond; reu", "A. muis; B. kat", "past=went; participle=gone", "capital"}, extended.Select(Function(q) q.Answer))
        ' Known means strictly more correct answers than the threshold of 3.
        Assert.Equal({True, False, False, True}, extended.Select(Function(q) q.IsKnown))
        ' A path that does not exist gives an empty list rather than an error, because the
        ' constructor checks File.Exists first.
        Assert.Empty(New ExtendedQuestionList(DataPath("missing.t2k")))
    End Sub

    <Fact>
    Public Sub LookupFailsForUnknownAndPlainFileTypes()
        ' Lookup ignores case and a missing leading dot, so "T2K" returns the very instance found
        ' for ".t2k".
        Assert.Same(FileTypeContainer.GetITLListFileType(".t2k"), FileTypeContainer.GetITLListFileType("T2K"))
        Dim unknown = Assert.Throws(Of FileTypeNotSupportedException)(Function() FileTypeContainer.GetITLListFileType("xyz"))
        ' The exception reports the extension with the dot added, although the lookup was given
        ' "xyz".
        Assert.Equal(".xyz", unknown.FileTypeExtension)

        Dim plainFile As String = Path.Combine(Path.GetTempPath(), "questions.plain")
        File.WriteAllText(plainFile, "")
        ' The type is added to the shared registry and removed again in Finally, so later tests
        ' don't see it. RemoveAt takes the last entry, which assumes nothing else was appended in
        ' between.
        FileTypeContainer.Filetypes.Add(New PlainFileType)
        Try
            ' PlainFileType reports IsAdvancedFileType as False, so the constructor throws before
            ' the Nothing from GetExtendedQuestionList could be used.
            Assert.Throws(Of NotSupportedByFileTypeException)(Function() New ExtendedQuestionList(plainFile))
        Finally
            FileTypeContainer.Filetypes.RemoveAt(FileTypeContainer.Filetypes.Count - 1)
        End Try

        ' A file type that cannot be created is left out, so lookups still answer.
        Dim folder As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid.ToString)
        Directory.CreateDirectory(folder)
        ' The folder given to InitFiletypes then holds an assembly whose file type has no public
        ' constructor.
        File.Copy(GetType(PlainFileType).Assembly.Location, Path.Combine(folder, "Plain.tlft"))
        FileTypeContainer.InitFiletypes(folder)
        Assert.Throws(Of FileTypeNotSupportedException)(Function() FileTypeContainer.GetITLListFileType("xyz"))
    End Sub

    <Fact>
    Public Sub ResultListKeepsHighestAndLatest()
        Dim results As New ResultList(ListPath)
        ' The file holds three results. The highest (80) and the latest (70) differ, so the two
        ' properties don't give the same grade.
        Assert.Equal(3, results.Count)
        Assert.Equal(80, results.HighestResult)
        Assert.Equal(70, results.LatestResult)
        ' Unlike ExtendedQuestionList, a missing file is an error here.
        Assert.Throws(Of FileNotFoundException)(Function() New ResultList(DataPath("missing.t2k")))
    End Sub

    ''' <summary>
    ''' Each case gives the test type, startTesting, the day's offset from the test day and the
    ''' expected questions joined by "|". For example, with IncreasingParts and startTesting 1 the
    ''' test day itself gets the first three of the four questions, while startTesting 3 gets all
    ''' four.
    ''' </summary>
    <Theory>
    <InlineData(TestType.All, 1, -1, "dog; hound|cat|go|Amsterdam")>
    <InlineData(TestType.EqualParts, 1, -1, "dog; hound|cat")>
    <InlineData(TestType.EqualParts, 1, 0, "cat|go")>
    <InlineData(TestType.IncreasingParts, 1, 0, "dog; hound|cat|go")>
    <InlineData(TestType.IncreasingParts, 3, 0, "dog; hound|cat|go|Amsterdam")>
    <InlineData(TestType.EqualParts, 3, -2, "Amsterdam")>
    <InlineData(TestType.EqualParts, 3, -4, "dog; hound|cat|go|Amsterdam")>
    Public Sub SmallListHoldsTheQuestionsOfTheDay(type As TestType, startTesting As Integer, dayOffset As Integer, expected As String)
        Dim testDay As Date = #6/10/2026#
        Dim t As New Test(testDay, "Biologie", "", startTesting, ListPath, type)
        ' The returned path is read back as a list file, so it must exist and keep the source's
        ' description and results.
        Dim smallList As String = t.GetSmallListPath(testDay.AddDays(dayOffset))

        Assert.Equal(expected.Split("|"c), New ExtendedQuestionList(smallList).Select(Function(q) q.Question))
        Assert.Equal("Animals", XDocument.Load(smallList).Root.Element("description").Value)
        Assert.Equal(70, New ResultList(smallList).LatestResult)
    End Sub

    <Fact>
    Public Sub AssignedApplicationNameIsNothingForUnknownLists()
        ' A .t2k path resolves to a registered file type and gets an application name. An
        ' unregistered extension gives Nothing rather than the exception the lookup throws.
        Assert.NotNull(New Test(Date.Today, "Engels", "", 1, ListPath, TestType.All).GetAssignedApplicationName)
        Assert.Null(New Test(Date.Today, "Engels", "", 1, "list.xyz", TestType.All).GetAssignedApplicationName)
    End Sub

    <Fact>
    Public Sub TestListFindsDueTestsAndSurvivesTheCalendarFile()
        Dim day As Date = #6/10/2026#
        Dim list As New TestList From {
            New Test(day, "Engels", "words", 3, "/lists/en.t2k", TestType.EqualParts),
            New Test(day.AddDays(10), "Frans", "", 3, "/lists/fr.t2k", TestType.All),
            New Test(day.AddDays(-1), "Duits", "", 2, "/lists/de.t2k", TestType.IncreasingParts)}

        ' Two days before day falls within three days of the Engels test and two days of the Duits
        ' test (one day earlier). The Frans test is still ten days away.
        Assert.Equal({"Engels", "Duits"}, list.GetToDoAtDate(day.AddDays(-2)).Select(Function(t) t.Subject))
        ' The test day itself is no practice day.
        Assert.Empty(list.GetToDoAtDate(day).Where(Function(t) t.Subject = "Engels"))
        ' GetTestsAtDate matches the test date itself, which GetToDoAtDate leaves out.
        Assert.Equal({"Engels"}, list.GetTestsAtDate(day).Select(Function(t) t.Subject))

        ' The Guid folder is not created here, so TestListToXml must create it before writing.
        Dim calendarFile As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid.ToString, "calendar.xml")
        Calendar.TestListToXml(calendarFile, list)
        Dim read As TestList = Calendar.XmlToTestList(calendarFile)
        ' Each test is flattened to one string of all six fields, so the round trip must keep
        ' order, dates, descriptions and test types alike.
        Assert.Equal(list.Select(Function(t) String.Join("|", t.Date, t.Subject, t.Description, t.StartTesting, t.Path, t.TestType)),
                     read.Select(Function(t) String.Join("|", t.Date, t.Subject, t.Description, t.StartTesting, t.Path, t.TestType)))
        ' A damaged file is reported, not read as an empty list.
        File.WriteAllText(calendarFile, "<teachlendar><tests>")
        Assert.Throws(Of System.Xml.XmlException)(Function() Calendar.XmlToTestList(calendarFile))
    End Sub

    <Fact>
    Public Sub ResultsSplitKnownAndUnknownItems()
        Dim results As New t2kResults(ListPath, 3, True)
        Assert.Equal({"dog; hound", "Amsterdam"}, results.KnownItems.Keys)
        Assert.Equal("A. muis; B. kat", results.UnknownItems("cat"))
        Assert.Equal(70, results.LastNote)
        ' Lowering the threshold to 2 moves "cat" to the known items. Its correct count is
        ' therefore 3: above 2 but not above 3.
        Assert.Contains("cat", New t2kResults(ListPath, 2, False).KnownItems.Keys)
    End Sub
End Class

''' <summary>
''' A file type that offers no extended questions.
''' </summary>
Public Class PlainFileType
    Implements ITLListFileType
    ' Not public, so the file-type loader cannot create it.
    Friend Sub New()
    End Sub
    ''' <summary>
    ''' The location is ignored, so even an empty file is accepted.
    ''' </summary>
    Public Sub Initialize(Location As String) Implements ITLListFileType.Initialize
    End Sub
    Public ReadOnly Property IsAdvancedFileType As Boolean Implements ITLListFileType.IsAdvancedFileType
        Get
            Return False
        End Get
    End Property
    Public ReadOnly Property Extension As String Implements ITLListFileType.Extension
        Get
            ' The extension has no dot, yet the lookup for ".plain" in the test above still found
            ' this type.
            Return "plain"
        End Get
    End Property
    Public ReadOnly Property ApplicationName As String Implements ITLListFileType.ApplicationName
        Get
            Return ""
        End Get
    End Property
    Public Function GetSimpleQuestionList() As Object Implements ITLListFileType.GetSimpleQuestionList
        Return Nothing
    End Function
    ''' <summary>
    ''' ExtendedQuestionList checks IsAdvancedFileType before calling this, so the Nothing is not
    ''' used there.
    ''' </summary>
    Public Function GetExtendedQuestionList() As Object Implements ITLListFileType.GetExtendedQuestionList
        Return Nothing
    End Function
    Public Function GetSimpleResultList() As Object Implements ITLListFileType.GetSimpleResultList
        Return Nothing
    End Function
    Public Function GetExtendedRestultList() As Object Implements ITLListFileType.GetExtendedRestultList
        Return Nothing
    End Function
    ''' <summary>
    ''' Writing does nothing, so no file is created.
    ''' </summary>
    Public Sub WriteToFile(Location As String) Implements ITLListFileType.WriteToFile
    End Sub
    Public Sub WriteToFile(Location As String, IncludedQuestionIndices() As Integer) Implements ITLListFileType.WriteToFile
    End Sub
End Class
