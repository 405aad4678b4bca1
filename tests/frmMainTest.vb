<TestClass>
Public Class frmMainTest
    <TestMethod>
    Public Sub ShowsStylesOfType()
        IO.File.WriteAllLines("Dimension.txt", {"ANSI", "ISO"})
        Dim frmMain As New frmMain(0, {}, "", ".", eStyleTypes.Dimension)
        CollectionAssert.AreEqual({"ANSI", "ISO"}, frmMain.lstStyles.Items)
    End Sub
End Class
