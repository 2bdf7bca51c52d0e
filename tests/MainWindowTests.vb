' Drives the main window through button and menu clicks, then checks the number list and the files
' on disk. Each test gets its own temporary folder at setup, and teardown deletes it with its
' contents. Any dialog a click opens is answered by queuing Choose or Refuse before that click,
' since a modal dialog blocks it. The list text holds each called number followed by CRLF, which
' is also what a saved file is expected to contain.
Imports System.IO

Public Class MainWindowTests
    Inherits WindowTest

    Private folder As String, main As Bingo_Console.Form1

    <SetUp> Public Sub ShowMainWindow()
        ' A random name keeps tests from sharing files, and the created directory's full path is
        ' kept for later use.
        folder = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
        main = Bingo_Console.My.MyProject.Forms.Form1
        main.Show()
    End Sub

    <TearDown> Public Sub DeleteFiles()
        ' The delete is recursive, since tests leave files and even a directory inside the folder.
        Directory.Delete(folder, True)
    End Sub

    ' Answers Mono's file dialog as a user does: types the path as the file name and accepts it.
    Shared Sub Choose(title As String, file As String, accept As String)
        Ui.Answer(title, Sub(dialog)
                             ' The file name box is the first combo box with empty text found in a
                             ' depth-first search of the dialog.
                             Dim name = Ui.Find(Of ComboBox)(dialog, "")
                             name.Text = file
                             Ui.Find(Of Button)(dialog, accept).PerformClick()
                         End Sub)
    End Sub

    ' Fails the test, instead of hanging it, if a dialog with this title shows.
    Shared Sub Refuse(title As String)
        Ui.Answer(title, Sub(dialog)
                             Ui.Find(Of Button)(dialog, "Cancel").PerformClick()
                             ' Cancel is pressed first so the dialog closes and the blocked click
                             ' can return before the failure is raised.
                             Assert.Fail(title & " was shown")
                         End Sub)
    End Sub

    ' File > Save As, answered with the given file and button.
    Sub SaveAs(file As String, Optional accept As String = "Save")
        ' The answer is queued first, and the menu click then waits until it has run.
        Choose("Save As", file, accept)
        main.SaveAsToolStripMenuItem.PerformClick()
    End Sub

    ' File > Save writes the list to the file already chosen, without asking where.
    Sub SaveWritesWithoutAsking(file As String)
        Refuse("Save As")
        main.SaveToolStripMenuItem.PerformClick()
        Assert.AreEqual(main.lbllist.Text, System.IO.File.ReadAllText(file))
    End Sub

    <Test> Public Sub GenerateNumberShowsANumberAndAddsItToTheList()
        Dim shown = ""
        For press = 1 To 3
            main.Button1.PerformClick()
            Assert.That(CInt(main.lblcurrentno.Text), [Is].InRange(1, 98))
            shown &= main.lblcurrentno.Text & vbCrLf
        Next
        ' Three presses should give three CRLF-ended lines in call order, matching what was shown.
        Assert.AreEqual(shown, main.lbllist.Text)
    End Sub

    <Test> Public Sub GenerateNumberCallsEachNumberOnceUntilAllAreCalled()
        For press = 1 To 99
            main.Button1.PerformClick()
        Next
        ' EquivalentTo demands exactly the numbers 1 to 98 once each, so the 99th press must leave
        ' the list unchanged.
        Dim called = main.lbllist.Text.Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries).Select(Function(number) CInt(number))
        Assert.That(called, [Is].EquivalentTo(Enumerable.Range(1, 98)))
    End Sub

    <Test> Public Sub NewOpensASecondVisibleWindowWithAnEmptyList()
        main.Button1.PerformClick()
        Dim list = main.lbllist.Text
        main.NewToolStripMenuItem.PerformClick()
        Dim second = Ui.OtherMainWindow(main)
        Assert.IsTrue(second.Visible)
        Assert.AreEqual("", second.lbllist.Text)
        second.Button1.PerformClick()
        ' A press in the second window must not touch the first window's list.
        Assert.AreEqual(list, main.lbllist.Text)
    End Sub

    <Test> Public Sub OpenReadsTheChosenFileThatSaveThenWritesBack()
        Dim file = Path.Combine(folder, "game.mbin")
        ' The file uses the same CRLF-ended lines as the list, so Open should show it unchanged.
        System.IO.File.WriteAllText(file, "12" & vbCrLf & "7" & vbCrLf)
        Choose("Open Dorvovex Software Bingo File", file, "Open")
        main.OpenToolStripMenuItem.PerformClick()
        Assert.AreEqual("12" & vbCrLf & "7" & vbCrLf, main.lbllist.Text)
        main.Button1.PerformClick()
        ' After one more number, Save must write to the opened file without showing Save As.
        SaveWritesWithoutAsking(file)
    End Sub

    <Test> Public Sub SaveWithNoFileYetAsksWhereToSave()
        main.Button1.PerformClick()
        Dim file = Path.Combine(folder, "first.mbin")
        Choose("Save As", file, "Save")
        main.SaveToolStripMenuItem.PerformClick()
        Assert.AreEqual(main.lbllist.Text, System.IO.File.ReadAllText(file))
    End Sub

    <Test> Public Sub SaveAsWritesTheChosenFileThatSaveThenUses()
        main.Button1.PerformClick()
        Dim file = Path.Combine(folder, "game.mbin")
        SaveAs(file)
        Assert.AreEqual(main.lbllist.Text, System.IO.File.ReadAllText(file))
        main.Button1.PerformClick()
        SaveWritesWithoutAsking(file)
    End Sub

    <Test> Public Sub SaveThatCannotWriteSaysSo()
        main.Button1.PerformClick()
        Dim file = Path.Combine(folder, "game.mbin")
        SaveAs(file)
        System.IO.File.Delete(file)
        ' A directory with the same name as the file makes the next write fail, which must bring
        ' up the problem message.
        Directory.CreateDirectory(file)
        Dim told = False
        Ui.Answer("Sorry there is a problem saving", Sub(message)
                                                          told = True
                                                          Ui.Find(Of Button)(message, "OK").PerformClick()
                                                      End Sub)
        main.SaveToolStripMenuItem.PerformClick()
        Assert.IsTrue(told)
    End Sub

    <Test> Public Sub CancellingOpenOrSaveAsChangesNothing()
        main.Button1.PerformClick()
        Dim file = Path.Combine(folder, "game.mbin")
        SaveAs(file)
        Dim saved = main.lbllist.Text
        main.Button1.PerformClick()
        Dim list = main.lbllist.Text
        ' Cancelling with an empty name must keep the list, and cancelling Save As must keep the
        ' saved content.
        Choose("Open Dorvovex Software Bingo File", "", "Cancel")
        main.OpenToolStripMenuItem.PerformClick()
        Assert.AreEqual(list, main.lbllist.Text)
        SaveAs("", "Cancel")
        Assert.AreEqual(saved, System.IO.File.ReadAllText(file))
    End Sub

    <Test> Public Sub ExitClosesItsWindowAndClosingTheMainWindowEndsTheProgram()
        ' The window shown by setup is closed before the application run starts its own main
        ' window.
        main.Close()
        Dim secondClosed As Boolean, mainStayed As Boolean
        Ui.Answer("Dorvovex Bingo Console",
                  Sub(window)
                      DirectCast(window, Bingo_Console.Form1).NewToolStripMenuItem.PerformClick()
                      Dim second = Ui.OtherMainWindow(window)
                      second.ExitToolStripMenuItem.PerformClick()
                      secondClosed = Not Application.OpenForms.Cast(Of Form)().Contains(second)
                      mainStayed = window.Visible
                      ' A second window is left open before Exit on the main window, and Run must
                      ' still return.
                      DirectCast(window, Bingo_Console.Form1).NewToolStripMenuItem.PerformClick()
                      DirectCast(window, Bingo_Console.Form1).ExitToolStripMenuItem.PerformClick()
                  End Sub)
        ' Run blocks until the program ends, so the flags are checked only after the answer has
        ' finished.
        Bingo_Console.My.MyProject.Application.Run(New String() {})
        Assert.IsTrue(secondClosed)
        Assert.IsTrue(mainStayed)
    End Sub
End Class
