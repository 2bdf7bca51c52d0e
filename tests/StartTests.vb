''' <summary>
''' Starts the program through its application framework and checks that the startup window is a
''' Form1 whose only top-level menus are File and Help. The answer closes the window so that Run
''' returns.
''' </summary>
Public Class StartTests
    <Test> Public Sub StartOpensForm1WithTitleAndMenus()
        Dim main As Form = Nothing, menus As String() = Nothing
        Ui.Answer("Dorvovex Bingo Console",
                  Sub(window)
                      main = window
                      menus = (From item As ToolStripItem In DirectCast(window, Bingo_Console.Form1).MenuStrip1.Items Select item.Text).ToArray()
                      window.Close()
                  End Sub)
        Bingo_Console.My.MyProject.Application.Run(New String() {})
        Assert.IsInstanceOf(Of Bingo_Console.Form1)(main)
        Assert.AreEqual({"&File", "&Help"}, menus)
    End Sub
End Class
