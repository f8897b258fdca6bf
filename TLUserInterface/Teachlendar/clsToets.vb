' Holds test records: Toets stores a subject, date, lead-time count, path, description and answer
' type, and builds a fixed ID in its constructor. tpeOverhoortype keeps the answer type as one of
' three constant strings, replacing any other input with "geheel". Two of them are equal when
' their stored strings match.
Namespace Teachlendar
Public Class tpeOverhoortype
    Private Const geheel As String = "geheel"
    Private Const gedeeltelijk As String = "gedeeltelijk"
    Private Const additie As String = "additie"
    Private strValue As String
	''' <summary>
	''' Value is typed Object, but only the three constant strings are kept, and any other input,
	''' such as "toets", stores "geheel" instead.
	''' </summary>
	Public Property Value() As Object
		Get
			Return strValue
		End Get
		Set(ByVal Value As Object)
			Select Case Value
				Case geheel, gedeeltelijk, additie
					strValue = Value
				Case Else
					strValue = geheel
			End Select
		End Set
	End Property
	''' <summary>
	''' Uses the same rule as the Value setter: New("additie") keeps "additie", while New("") gives
	''' "geheel".
	''' </summary>
	Public Sub New(ByVal Value As String)
        strValue = ""
        Select Case Value
            Case geheel, gedeeltelijk, additie
                strValue = Value
            Case Else
                strValue = geheel
        End Select
    End Sub
    ''' <summary>
    ''' Both operands must be non-Nothing, since Value is read on each; the stored strings are
    ''' compared, not object identity.
    ''' </summary>
    Public Shared Operator =(ByVal a As tpeOverhoortype, ByVal b As tpeOverhoortype) As Boolean
        If a.Value = b.Value Then
            Return True
        Else
            Return False
        End If
    End Operator
    ''' <summary>
    ''' Defined as the negation of =, so it follows the same rules.
    ''' </summary>
    Public Shared Operator <>(ByVal a As tpeOverhoortype, ByVal b As tpeOverhoortype) As Boolean
        If a = b Then
            Return False
        Else
            Return True
        End If
    End Operator

End Class
Public Class Toets
    Private strVak As String = ""
    Private dteDatum As Date
    Private intStartVantevoren As Integer
    Private strPath As String = ""
    Private strBeschrijving As String = ""
    Private objOverhoortype As tpeOverhoortype
    Private strID As String = ""
    ''' <summary>
    ''' Vak must not be Nothing, because the ID calls ToLower on it.
    ''' </summary>
    Public Sub New(ByVal Vak As String, ByVal Datum As Date, ByVal StartVanTevoren As Integer, ByVal Pad As String, ByVal Beschrijving As String, ByVal Overhoortype As tpeOverhoortype)
        strVak = Vak
        dteDatum = Datum
        intStartVantevoren = StartVanTevoren
        strPath = Pad
        strBeschrijving = Beschrijving
        objOverhoortype = Overhoortype
        ' With Vak "Engels" and StartVanTevoren 5, ID is "ID-engels", then the date text in the
        ' current culture's format, then "5". It is set only here, so later changes to Vak, Datum
        ' or StartVantevoren leave ID unchanged.
        strID = "ID-" + strVak.ToLower + dteDatum.ToString + intStartVantevoren.ToString
    End Sub
    Public ReadOnly Property ID() As String
        Get
            Return strID
        End Get
    End Property
    Public Property Vak() As String
        Get
            Return strVak
        End Get
        Set(ByVal Value As String)
            strVak = Value
        End Set
    End Property
    Public Property Datum() As Date
        Get
            Return dteDatum
        End Get
        Set(ByVal Value As Date)
            dteDatum = Value
        End Set
    End Property
    Public Property StartVantevoren() As Integer
        Get
            Return intStartVantevoren
        End Get
        Set(ByVal Value As Integer)
            intStartVantevoren = Value
        End Set
    End Property
    Public Property Pad() As String
        Get
            Return strPath
        End Get
        Set(ByVal Value As String)
            strPath = Value
        End Set
    End Property
    Public Property Beschrijving() As String
        Get
            Return strBeschrijving
        End Get
        Set(ByVal Value As String)
            strBeschrijving = Value
        End Set
    End Property
    Public Property Overhoortype() As tpeOverhoortype
        Get
            Return objOverhoortype
        End Get
        Set(ByVal Value As tpeOverhoortype)
            objOverhoortype = Value
        End Set
    End Property
End Class
End Namespace
