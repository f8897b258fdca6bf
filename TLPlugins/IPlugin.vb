''' <summary>
''' A plug-in that the program loads from its Plugins folder and hands its IHost.
''' </summary>
Public Interface IPlugin
    ReadOnly Property Name() As String
    ReadOnly Property Description() As String
    ReadOnly Property Creator() As String
    ReadOnly Property Version() As Version
    ReadOnly Property Icon() As Drawing.Image
    ReadOnly Property HasForm() As Boolean
    ''' <summary>
    ''' True when the program should give the plug-in an item in its menu that calls PerformAction.
    ''' </summary>
    ReadOnly Property AddToPluginList() As Boolean
    Sub Initialize(ByVal Host As IHost)
    Sub PerformAction()
End Interface
