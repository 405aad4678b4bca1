' Stands in for the CAD host's Apprentice server.
Namespace Global.InventorApprentice
    Public Class ApprenticeServerComponent
        Public FileLocations As New FileLocations
        Public Locale As Integer
        Public FileOptions As New FileOptions
    End Class

    Public Class ApprenticeServerComponentClass
        Inherits ApprenticeServerComponent
    End Class

    Public Class FileLocations
        Private sFiles() As String = Directory.GetFiles(CurDir, "*.ipj")
        ''' <summary>
        ''' Here the active project is simply the first .ipj file in the current directory, not the
        ''' active project Inventor has set.
        ''' </summary>
        Public FileLocationsFile As String = sFiles(0)

        Public Sub ProjectFiles(ByRef count As Integer, names() As String)
            count = sFiles.Length
            sFiles.CopyTo(names, 0)
        End Sub
    End Class

    Public Class FileOptions
        Public DesignDataPath As String = "Design Data"
    End Class
End Namespace
