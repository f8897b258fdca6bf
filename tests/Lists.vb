Imports TLData.Plugins

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Loads the file types the way the program does (InitFiletypes on a folder holding T2K.tlft) and
''' names the test data.
''' </summary>
Public Module Lists
    Private Loaded As Boolean

    Public Sub LoadFiletypes()
        If Loaded Then Exit Sub
        FileTypeContainer.InitFiletypes(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Filetypes"))
        Loaded = True
    End Sub

    Public Function DataPath(name As String) As String
        Return Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data", name)
    End Function

    Public Function ListPath() As String
        Return DataPath("list.t2k")
    End Function
End Module
