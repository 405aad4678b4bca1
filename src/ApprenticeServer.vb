' Opens an Inventor Apprentice session, reads its project file list, design data path and project
' locations file, and passes them to frmMain shown modally, reporting any exception in a message
' box.
Imports InventorApprentice

Public Enum eStyleTypes
    Balloon
    CenterMark
    DatumTarget
    Dimension
    FeatureControlFrame
    Hatch
    Id
    Layers
    Leader
    ObjectDefaults
    PartsList
    Standard
    SurfaceTexture
    Text
    WeldBead
    WeldSymbol
End Enum

Public Class Main
    ''' <summary>
    ''' Windows Forms dialogs and COM components expect a single-threaded apartment.
    ''' </summary>
    <STAThread()> _
    Public Shared Sub Main()
        Try
            Dim icApp As ApprenticeServerComponent
            icApp = New ApprenticeServerComponentClass

            Dim listProject() As String
            ' ReDim gives indices 0 to 100 before ProjectFiles receives the array with
            ' projectCount.
            ReDim listProject(100)

            Dim fileloc As FileLocations
            fileloc = icApp.FileLocations

            Dim projectCount As Integer
            fileloc.ProjectFiles(projectCount, listProject)

            Dim lLocale As Integer
            lLocale = icApp.Locale

            Dim sDesignFileLoc As String
            sDesignFileLoc = icApp.FileOptions.DesignDataPath

            Dim sProjectFile As String
            sProjectFile = fileloc.FileLocationsFile

            Dim frmMain As New frmMain(projectCount, listProject, sProjectFile, sDesignFileLoc, -1)
            frmMain.ShowDialog()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
End Class
