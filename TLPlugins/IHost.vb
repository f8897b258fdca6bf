''' <summary>
''' What the program offers its plug-ins: the selected date, the test list, the status text and its
''' menu.
''' </summary>
Public Interface IHost
    Function GetSelectedDate() As Date
    Sub SetSelectedDate(ByVal NewDate As Date)
    Function GetTestList() As TLData.TestList
    Sub SetTestList(ByVal NewTestList As TLData.TestList)
    Sub SetStatusText(ByVal Text As String)
    Function GetVersion() As Version
    Sub AddMenu(ByVal Menu As Windows.Forms.ToolStripMenuItem)
    ''' <summary>
    ''' Raised once the program has loaded its test list.
    ''' </summary>
    Event TestListInitialized(ByVal sender As Object, ByVal e As TestListEventArgs)
End Interface
