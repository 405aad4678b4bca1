''' <summary>
''' Writes Dimension.txt to the working folder, then checks that the form, given design folder ".",
''' lists its lines in order.
''' </summary>
<TestClass>
Public Class frmMainTest
    <TestMethod>
    Public Sub ShowsStylesOfType()
        IO.File.WriteAllLines("Dimension.txt", {"ANSI", "ISO"})
        CollectionAssert.AreEqual({"ANSI", "ISO"}, New frmMain(0, {}, "", ".", eStyleTypes.Dimension).lstStyles.Items)
    End Sub
End Class
