' Holds one vocabulary test item (its question texts, its answers, one extra value per answer and
' running error, test and correct counts) and moves it to and from an XML item element. The
' constructor reads the answers block by its numeric type attribute and hands the parsed lists to
' init, which keeps them as the live state; ToXElement writes those same lists back. The string
' functions format that state for display, joining entries with a (sep) marker that is trimmed and
' then turned into "; ". The answer list and the extra-info list share indexes, so each answer
' position needs a matching key.
Imports System.Drawing

''' <summary>
''' Note: Do not change ordering of attributes in ToFileElement() function. The ordering is used to construct and parse the vocabulary list files.
''' </summary>
Public Class ExtendedQuestion
    Implements TLCore.ITLExtendedQuestion

    Private lstAnswers As List(Of String)
    Private lstQuestions As List(Of String)
    ''' <summary>
    ''' Keys are answer indexes 0..n-1 as filled by the Get*Answers readers; values are empty for
    ''' normal and map answers, the ok text for multiple choice and the label for grammar.
    ''' </summary>
    Private lstExtraAnswerInfo As SortedList(Of Integer, String) 'holds extra information for the answer of the same index. ie: grammar form for grammar answers. 
    Private objQuestionType As TLCore.QuestionType
    Private intErrorCount As Integer
    Private intTestCount As Integer
    Private intCorrectCount As Integer
    Private objMapQuizLoc As Point


    Private intID As Integer
#Region "Properties"


    ''' <summary>
    ''' Returns the live list rather than a copy, so changes made through it alter what ToXElement
    ''' writes.
    ''' </summary>
    Public ReadOnly Property AnswerInfo() As SortedList(Of Integer, String) Implements TLCore.ITLExtendedQuestion.AnswerInfo
        Get
            Return lstExtraAnswerInfo
        End Get
    End Property

    Public ReadOnly Property CorrectCount() As Integer Implements TLCore.ITLExtendedQuestion.CorrectCount
        Get
            Return intCorrectCount
        End Get
    End Property

    Public ReadOnly Property ErrorCount() As Integer Implements TLCore.ITLExtendedQuestion.ErrorCount
        Get
            Return intErrorCount
        End Get
    End Property

    Public ReadOnly Property MapQuizLocation() As Point Implements TLCore.ITLExtendedQuestion.MapQuizLocation
        Get
            Return objMapQuizLoc
        End Get
    End Property


    Public ReadOnly Property QuestionType() As TLCore.QuestionType Implements TLCore.ITLExtendedQuestion.QuestionType
        Get
            Return objQuestionType
        End Get
    End Property


    Public ReadOnly Property TestCount() As Integer Implements TLCore.ITLExtendedQuestion.TestCount
        Get
            Return intTestCount
        End Get
    End Property
#End Region


#Region "String Conversions"

    ''' <summary>
    ''' Picks a formatter by type; a type not listed here leaves the result empty.
    ''' </summary>
    Public Function AnswersToString() As String Implements TLCore.ITLExtendedQuestion.AnswersToString
        Dim str As String = ""

        Select Case QuestionType
            Case TLCore.QuestionType.Normal, TLCore.QuestionType.MapQuiz

                str = GetNormalAnswerString(lstAnswers)
            Case TLCore.QuestionType.SingleMultipleChoice, TLCore.QuestionType.MultiMultipleChoice

                str = GetMultipleChoiceAnswerString(lstAnswers)
            Case TLCore.QuestionType.Grammar

                str = GetGrammarAnswerString(lstAnswers, lstExtraAnswerInfo)

        End Select

        Return str
    End Function

    ''' <summary>
    ''' Appends each answer plus (sep), drops the trailing five-character marker and swaps the rest
    ''' for "; ": {"cat","dog"} gives "cat(sep)dog(sep)", then "cat(sep)dog", then "cat; dog". Needs
    ''' at least one answer, since Remove is given Length - 5.
    ''' </summary>
    Private Function GetNormalAnswerString(ByVal Answers As List(Of String)) As String
        Dim str As String = ""
        Dim ans As String = ""
        For i As Integer = 0 To Answers.Count - 1 Step 1
            ans = Answers(i)
            str &= ans & "(sep)"
        Next
        str = str.Remove(str.Length - 5) 'remove last (sep)
        str = str.Replace("(sep)", "; ")
        Return str
    End Function

    ''' <summary>
    ''' Letters each answer by adding its index to the code of A: index 0 gives "A. " and index 2
    ''' gives "C. ", so {"red","blue"} becomes "A. red; B. blue".
    ''' </summary>
    Private Function GetMultipleChoiceAnswerString(ByVal Answers As List(Of String)) As String
        Dim str As String = ""

        For i As Integer = 0 To lstAnswers.Count - 1 Step 1
            str &= ChrW(AscW("A"c) + i) & ". " & lstAnswers(i) & "(sep)"
        Next
        str = str.Remove(str.Length - 5) 'remove last (sep)
        str = str.Replace("(sep)", "; ")
        Return str
    End Function

    ''' <summary>
    ''' Prefixes each answer with the extra value stored under the same index, so every answer index
    ''' must be a key: labels {0:"past",1:"plural"} with answers {"ran","mice"} give "past=ran;
    ''' plural=mice".
    ''' </summary>
    Private Function GetGrammarAnswerString(ByVal Answers As List(Of String), ByVal ExtraInfo As SortedList(Of Integer, String)) As String

        Dim str As String = ""
        Dim ans As String = ""
        For i As Integer = 0 To Answers.Count - 1 Step 1
            ans = Answers(i)
            str &= ExtraInfo.Item(i) & "=" & ans & "(sep)"
        Next
        str = str.Remove(str.Length - 5) 'remove last (sep)
        str = str.Replace("(sep)", "; ")
        Return str
    End Function

    Public Overrides Function ToString() As String Implements TLCore.ITLExtendedQuestion.ToString
        Return QuestionsToString() & " = " & AnswersToString()
    End Function


#End Region


#Region "Methods"
    ''' <summary>
    ''' Builds the item element: an id attribute, then questions, errors, testcount and correctcount
    ''' children, then an answers child whose type attribute holds the question type as a byte.
    ''' Answers are written by walking the extra-info keys and looking up the answer at each key, so
    ''' an answer with no key is left out. Multiple-choice answers carry their ok text and grammar
    ''' answers their label; map-quiz answers put the x and y coordinates on the answers element.
    ''' </summary>
    Friend Function ToXElement() As XElement
        Dim ns As XNamespace = ""
        Dim itemname As XName = ns.GetName("item")
        Dim idname As XName = ns.GetName("id")
        Dim questionsname As XName = ns.GetName("questions")
        Dim questionname As XName = ns.GetName("question")
        Dim errorsname As XName = ns.GetName("errors")
        Dim testcountname As XName = ns.GetName("testcount")
        Dim correctcountname As XName = ns.GetName("correctcount")
        Dim answersname As XName = ns.GetName("answers")
        Dim answername As XName = ns.GetName("answer")
        Dim typename As XName = ns.GetName("type")
        Dim labelname As XName = ns.GetName("label")
        Dim okname As XName = ns.GetName("ok")
        Dim xcoordname As XName = ns.GetName("x")
        Dim ycoordname As XName = ns.GetName("y")


        Dim retxml As XElement = New XElement(itemname)
        retxml.Add(New XAttribute(idname, intID))

        retxml.Add(New XElement(questionsname, lstQuestions.Select(Function(question) New XElement(questionname, question))))
        retxml.Add(New XElement(errorsname, intErrorCount))
        retxml.Add(New XElement(testcountname, intTestCount))
        retxml.Add(New XElement(correctcountname, intCorrectCount))

        Dim el As XElement

        Select Case objQuestionType
            Case TLCore.QuestionType.Normal
                el = New XElement(answersname, New XAttribute(typename, CByte(TLCore.QuestionType.Normal)))
                el.Add(lstExtraAnswerInfo.Keys. _
                    Select(Function(index) New XElement(answername, New XAttribute(idname, index), lstAnswers(index))))
            Case TLCore.QuestionType.SingleMultipleChoice, TLCore.QuestionType.MultiMultipleChoice
                el = New XElement(answersname, New XAttribute(typename, CByte(objQuestionType)))
                el.Add(lstExtraAnswerInfo.Keys. _
                   Select(Function(index) New XElement(answername, New XAttribute(idname, index), New XAttribute(okname, lstExtraAnswerInfo.Item(index)), lstAnswers(index))))
            Case TLCore.QuestionType.Grammar
                el = New XElement(answersname, New XAttribute(typename, CByte(TLCore.QuestionType.Grammar)))
                el.Add(lstExtraAnswerInfo.Keys. _
                    Select(Function(index) New XElement(answername, New XAttribute(idname, index), New XAttribute(labelname, lstExtraAnswerInfo.Item(index)), lstAnswers(index))))

            Case TLCore.QuestionType.MapQuiz
                el = New XElement(answersname, New XAttribute(typename, CByte(TLCore.QuestionType.MapQuiz)), New XAttribute(xcoordname, objMapQuizLoc.X), New XAttribute(ycoordname, objMapQuizLoc.Y))
                el.Add(lstExtraAnswerInfo.Keys. _
                    Select(Function(index) New XElement(answername, New XAttribute(idname, index), lstAnswers(index))))
            ' An unknown type yields an answers element with no type attribute and no answers.
            Case Else
                el = New XElement(answersname)

        End Select

        retxml.Add(el)

        Return retxml
    End Function

    ''' <summary>
    ''' Reads an item element in the layout ToXElement writes: question texts from the questions
    ''' block, the type from the answers block, answers through the reader for that type, and the
    ''' three counts. Parsing goes into local lists that init then adopts, replacing the empty lists
    ''' created just above.
    ''' </summary>
    Public Sub New(ByVal QuestionElement As XElement)
        Dim ns As XNamespace = ""
        Dim questionsname As XName = ns.GetName("questions")
        Dim answersname As XName = ns.GetName("answers")
        Dim typename As XName = ns.GetName("type")
        Dim xcoordname As XName = ns.GetName("x")
        Dim ycoordname As XName = ns.GetName("y")
        Dim errorsname As XName = ns.GetName("errors")
        Dim testcountname As XName = ns.GetName("testcount")
        Dim correctcountname As XName = ns.GetName("correctcount")
        lstAnswers = New List(Of String)
        lstQuestions = New List(Of String)
        lstExtraAnswerInfo = New SortedList(Of Integer, String)

        Dim qtlist As New List(Of String)
        Dim antlist As New List(Of String)
        Dim antlistextra As New SortedList(Of Integer, String)
        Dim qt As XElement
        Dim loc As Point
        Dim qtype As TLCore.QuestionType
        Dim errcount, testcount, correctcount As Integer
        With QuestionElement
            ' Only children named question are kept; other children of questions are skipped.
            For Each qt In .Elements(questionsname).Elements
                If qt.Name = "question" Then
                    qtlist.Add(qt.Value)
                End If
            Next

            ' The type attribute text is converted to the enum by its number; a type not handled
            ' below leaves both answer lists empty.
            qtype = CType(My.InternalXmlHelper.AttributeValue(.Elements(answersname), typename), TLCore.QuestionType) 'getting type attribute

            Select Case qtype
                Case TLCore.QuestionType.Normal

                    GetNormalAnswers(.Element(XName.Get("answers", "")), antlist, antlistextra)
                Case TLCore.QuestionType.SingleMultipleChoice, TLCore.QuestionType.MultiMultipleChoice
                    GetMultipleChoiceAnswers(.Element(XName.Get("answers", "")), antlist, antlistextra)
                Case TLCore.QuestionType.Grammar
                    GetGrammerAnswers(.Element(XName.Get("answers", "")), antlist, antlistextra)

                Case TLCore.QuestionType.MapQuiz
                    GetNormalAnswers(.Element(XName.Get("answers", "")), antlist, antlistextra)
                    ' Coordinates come from the x and y attributes of the answers element and must
                    ' be numeric text; other types keep the default Point of (0,0).
                    loc = New Point(My.InternalXmlHelper.AttributeValue(.Elements(answersname), xcoordname), My.InternalXmlHelper.AttributeValue(.Elements(answersname), ycoordname))
            End Select

            ' Each count is the text of the first matching child converted to Integer, so these
            ' children must hold numeric text.
            errcount = .Elements(errorsname).Value
            testcount = .Elements(testcountname).Value
            correctcount = .Elements(correctcountname).Value


        End With
        init(qtlist, antlist, antlistextra, qtype, errcount, testcount, correctcount)
        objMapQuizLoc = loc
    End Sub

    ''' <summary>
    ''' Stores the given lists themselves, so the caller's lists become this question's state; the
    ''' optional defaults are a normal type and zero counts.
    ''' </summary>
    Private Sub init(ByVal Questions As List(Of String), ByVal Answers As List(Of String), ByVal ExtraAnswerInfo As SortedList(Of Integer, String), Optional ByVal QuestionType As TLCore.QuestionType = TLCore.QuestionType.Normal, Optional ByVal ErrorCount As Integer = 0, Optional ByVal TestCount As Integer = 0, Optional ByVal CorrectCount As Integer = 0)
        lstQuestions = Questions
        lstAnswers = Answers
        lstExtraAnswerInfo = ExtraAnswerInfo
        objQuestionType = QuestionType
        intErrorCount = ErrorCount
        intTestCount = TestCount
        intCorrectCount = CorrectCount
    End Sub
#Region "Specialized Answer Elements"
    ''' <summary>
    ''' Clears both output lists, then takes every child of answers in document order regardless of
    ''' its name, storing its text and an empty extra value under the same index so ToXElement's key
    ''' walk finds each answer.
    ''' </summary>
    Private Sub GetNormalAnswers(ByVal AnswersElement As XElement, ByRef answerlist As List(Of String), ByRef extrainfolist As SortedList(Of Integer, String))
        answerlist.Clear()
        extrainfolist.Clear()
        For i As Integer = 0 To AnswersElement.Elements.Count - 1 Step 1
            Dim xe As XElement = AnswersElement.Elements.ElementAt(i)
            answerlist.Add(xe.Value)
            extrainfolist.Add(i, "")
        Next

    End Sub
    ''' <summary>
    ''' Same walk as GetNormalAnswers, storing each answer's ok attribute text as its extra value.
    ''' </summary>
    Private Sub GetMultipleChoiceAnswers(ByVal AnswersElement As XElement, ByRef answerlist As List(Of String), ByRef extrainfolist As SortedList(Of Integer, String))
        Dim ns As XNamespace = ""
        Dim okname As XName = ns.GetName("ok")
        answerlist.Clear()
        extrainfolist.Clear()
        For i As Integer = 0 To AnswersElement.Elements.Count - 1 Step 1
            Dim xe As XElement = AnswersElement.Elements.ElementAt(i)
            answerlist.Add(xe.Value)
            extrainfolist.Add(i, My.InternalXmlHelper.AttributeValue(xe, okname))
        Next

    End Sub
    ''' <summary>
    ''' Same walk, storing each answer's label attribute, which GetGrammarAnswerString prints before
    ''' the answer.
    ''' </summary>
    Private Sub GetGrammerAnswers(ByVal AnswersElement As XElement, ByRef answerlist As List(Of String), ByRef extrainfolist As SortedList(Of Integer, String))
        Dim ns As XNamespace = ""
        Dim labelname As XName = ns.GetName("label")
        answerlist.Clear()
        extrainfolist.Clear()
        For i As Integer = 0 To AnswersElement.Elements.Count - 1 Step 1
            Dim xe As XElement = AnswersElement.Elements.ElementAt(i)
            answerlist.Add(xe.Value)
            extrainfolist.Add(i, My.InternalXmlHelper.AttributeValue(xe, labelname))
        Next
    End Sub
#End Region
#End Region

    Public ReadOnly Property Answers() As List(Of String) Implements TLCore.ITLExtendedQuestion.Answers
        Get
            Return lstAnswers
        End Get
    End Property

    Public ReadOnly Property Questions() As List(Of String) Implements TLCore.ITLExtendedQuestion.Questions
        Get
            Return lstQuestions
        End Get
    End Property

    ''' <summary>
    ''' Puts "; " before every question and strips the first two characters: {"a","b"} gives "; a;
    ''' b", then "a; b". Needs at least one question, since Remove(0, 2) needs two characters.
    ''' </summary>
    Public Function QuestionsToString() As String Implements TLCore.ITLExtendedQuestion.QuestionsToString
        Dim str As String = ""
        For Each q As String In lstQuestions
            str &= "; " & q
        Next
        str = str.Remove(0, 2)
        Return str
    End Function
End Class
