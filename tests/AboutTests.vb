' Opens the about box from the main window's Help menu and checks its labels against the product
' and version of the program's assembly. The answer is queued before the click because the modal
' box holds the thread until it closes.
Imports System.Reflection

Public Class AboutTests
    Inherits WindowTest

    <Test> Public Sub AboutShowsProductAndVersionAndOkClosesIt()
        Dim main = Bingo_Console.My.MyProject.Forms.Form1
        main.Show()
        Dim texts As String() = Nothing, box As Form = Nothing
        Ui.Answer("About Dorvovex Bingo Console",
                  Sub(window)
                      box = window
                      texts = (From label As Control In window.Controls Select label.Text).ToArray()
                      Ui.Find(Of Button)(window, "&OK").PerformClick()
                  End Sub)
        main.AboutToolStripMenuItem.PerformClick()
        Dim program = GetType(Bingo_Console.Form1).Assembly
        Assert.Contains(program.GetCustomAttribute(Of AssemblyProductAttribute)().Product, texts)
        Assert.Contains("Version " & program.GetName().Version.ToString(), texts)
        ' OK must have closed the box and left the main window shown.
        Assert.IsFalse(box.Visible)
        Assert.IsTrue(main.Visible)
    End Sub
End Class
