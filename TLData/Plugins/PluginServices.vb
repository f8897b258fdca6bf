Namespace Plugins
Public Class PluginServices

    Public Structure AvailablePlugin
        Public AssemblyPath As String
        Public ClassName As String
    End Structure

    ''' <summary>
    ''' Returns one entry per public, non-abstract type that implements strInterface in any matching
    ''' file under strPath. Returns Nothing, not an empty array, when nothing is found or the folder
    ''' cannot be listed.
    ''' </summary>
    Public Shared Function FindPlugins(ByVal strPath As String, _
    ByVal strInterface As String, _
    ByVal Extension As String) As AvailablePlugin()

        Dim intFileNum As Integer
        Dim objAvailablePlugins As AvailablePlugin()
        Dim alPlugins As New ArrayList()
        Dim objPluginDLL As Reflection.Assembly

        ' Turns "tlft" or ".tlft" into the search pattern "*.tlft".
        If Not Extension.StartsWith(".") Then
            Extension = "*." & Extension
        Else
            Extension = "*" & Extension
        End If

        Try
            ' Directories whose names match the pattern are listed too; loading them fails and
            ' they are skipped below.
            Dim strFiles As String() = IO.Directory.GetFileSystemEntries(strPath, Extension)
            For intFileNum = 0 To strFiles.Length - 1
                Try
                    ' Try to load it as an assembly.
                    ' Will raise an exception if this isn't
                    ' a .NET DLL.
                    objPluginDLL =
                        Reflection.Assembly.LoadFrom(strFiles(intFileNum))

                    ' Examine its types.
                    ExamineAssembly(
                        objPluginDLL,
                        strInterface,
                        alPlugins)
                Catch ex As Exception
                    ' This wasn't a valid .NET DLL. Skip it.
                End Try
            Next intFileNum

            ' Copy the references into an array of AvailablePlugin's.
            ' Otherwise we can't return them because alPlugins does
            ' not exist outside this function.
            ReDim objAvailablePlugins(alPlugins.Count - 1)

            ' Count is an Integer here, so any non-zero count reads as True.
            If alPlugins.Count Then
                alPlugins.CopyTo(objAvailablePlugins)
                Return objAvailablePlugins
            Else
                ' We didn't find any. Leave the array unallocated
                ' and return Nothing.
                Return Nothing
            End If
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' GetTypes throws if any type in the assembly cannot be loaded, and the caller's Catch then
    ''' skips the whole file.
    ''' </summary>
    Private Shared Sub ExamineAssembly(ByVal objDLL As Reflection.Assembly, ByVal strInterface As String, ByVal Plugins As ArrayList)
        Dim objTypes As Type() = objDLL.GetTypes()
        For Each objType As Type In objTypes
            If objType.IsPublic Then
                If (objType.Attributes And _
                Reflection.TypeAttributes.Abstract) <> _
                Reflection.TypeAttributes.Abstract Then
                    ' The interface is found by name with case ignored, not by Type identity.
                    Dim objInterface As Type =
                        objType.GetInterface(
                            strInterface, True)
                    If objInterface IsNot Nothing Then
                        Dim objPlugin As New AvailablePlugin()
                        ' Location is the file LoadFrom read, so CreateInstance can load the same
                        ' file again.
                        objPlugin.AssemblyPath = objDLL.Location
                        objPlugin.ClassName = objType.FullName
                        Plugins.Add(objPlugin)
                    End If
                End If
            End If
        Next objType
    End Sub

    ' Given an AvailablePlugin
    ' structure, create an instance of that class.
    Public Shared Function CreateInstance( _
        ByVal Plugin As AvailablePlugin) As Object

        ' Loading the same path again gives back the already loaded assembly. Nothing is returned
        ' if the class has no public parameterless constructor or anything else fails.
        Try
            ' Load the assembly.
            Dim objAssembly As Reflection.Assembly =
            Reflection.Assembly.LoadFrom(Plugin.AssemblyPath)

            ' Create an instance of the desired
            ' class and return it.
            Return objAssembly.CreateInstance(Plugin.ClassName)
        Catch ex As Exception
            ' We failed. Return Nothing.
            Return Nothing
        End Try
    End Function
End Class
End Namespace
