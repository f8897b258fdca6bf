' Holds a shared registry of file type add-ins, filled by InitFiletypes from assemblies in a
' folder and searched by extension. InitFiletypes must run first; until then every lookup throws
' FileTypeNotSupportedException. Filetypes returns the shared list itself, so changes made through
' it alter later lookups.
Imports TLCore
Imports TLData.Plugins.PluginServices
Namespace Plugins
Public Class FileTypeContainer

    Private Shared objAvailablePlugins() As AvailablePlugin
    Private Shared lstFiletypes As New List(Of ITLListFileType)
    Private Shared ReadOnly objPluginsFolderName As String = "Filetypes"

    Public Shared ReadOnly Property Filetypes() As List(Of ITLListFileType)
        Get
            Return lstFiletypes
        End Get
    End Property

    ''' <summary>
    ''' Each call appends to the shared list without clearing it, so calling twice registers every
    ''' add-in twice. An add-in that cannot be created is left out.
    ''' </summary>
    Public Shared Sub InitFiletypes(FileTypesLocation As String)
        objAvailablePlugins = Nothing
        ' Gathers ".tlft" files whose public, non-abstract types implement TLCore.ITLListFileType.
        ' The result is Nothing when none are found or the folder cannot be read.
        objAvailablePlugins = FindPlugins(FileTypesLocation, "TLCore.ITLListFileType", ".tlft")

        If Not objAvailablePlugins Is Nothing Then
            For i As Integer = 0 To objAvailablePlugins.Length - 1
                Dim objFiletype As ITLListFileType = CreateInstance(objAvailablePlugins(i))
                If objFiletype IsNot Nothing Then lstFiletypes.Add(objFiletype)
            Next
        End If
    End Sub

    Public Shared Function GetITLListFileType(Extension As String) As ITLListFileType
        Dim ext As String = ""
        ' Both sides are normalised to a leading dot and compared in lower case. For example,
        ' "xml" becomes ".xml" and matches a type declaring "XML".
        If Not Extension.StartsWith(".") Then
            Extension = "." & Extension
        End If
        ' The first registered match wins, so after repeated initialisation the earliest instance
        ' is returned.
        For Each filetype As ITLListFileType In lstFiletypes
            If Not filetype.Extension.StartsWith(".") Then
                ext = "." & filetype.Extension
            Else
                ext = filetype.Extension
            End If
            If ext.ToLower = Extension.ToLower Then
                Return filetype
            End If
        Next
        Throw New FileTypeNotSupportedException(Extension)
    End Function

End Class
End Namespace
