''' <summary>
''' Builds a form with a project drop-down holding the first projectCount names, a list of the
''' eStyleTypes names and a list of styles. Choosing a type loads the lines of "&lt;type&gt;.txt"
''' from the design folder into the styles list, or leaves it empty when that file is absent.
''' Selecting iStyleType in the constructor triggers the first load, so the folder must be set
''' before that selection.
''' </summary>
Public Class frmMain
    Inherits Form

    Public lstStyles As New ListBox With {.Dock = DockStyle.Fill}
    Private WithEvents lstTypes As New ListBox With {.Dock = DockStyle.Left}
    Private sDesignFileLoc As String

    Public Sub New(projectCount As Integer, listProject() As String, sProjectFile As String, sDesignFileLoc As String, iStyleType As Integer)
        Me.sDesignFileLoc = sDesignFileLoc
        Dim cboProject As New ComboBox With {.Dock = DockStyle.Top}
        Controls.AddRange(New Control() {lstStyles, lstTypes, cboProject})

        cboProject.Items.AddRange(listProject.Take(projectCount).ToArray)
        cboProject.SelectedItem = sProjectFile
        lstTypes.Items.AddRange([Enum].GetNames(GetType(eStyleTypes)))
        lstTypes.SelectedIndex = iStyleType
    End Sub

    Private Sub lstTypes_SelectedIndexChanged() Handles lstTypes.SelectedIndexChanged
        lstStyles.Items.Clear()
        Dim sFile As String = Path.Combine(sDesignFileLoc, lstTypes.SelectedItem & ".txt")
        If File.Exists(sFile) Then lstStyles.Items.AddRange(File.ReadAllLines(sFile))
    End Sub
End Class
