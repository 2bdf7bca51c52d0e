' Prints bingo sheets through the File menu to a real print queue, then reads each printed page
' back as text to check its layout. PrintSheets answers the count prompt and then the print
' dialog. It waits until the queue is empty and returns the text of each PDF that appeared in the
' output folder after the call began.
Imports System.IO
Imports System.Text.RegularExpressions

Public Class PrintTests
    Inherits WindowTest

    ' The printer stand-in (stubs/pdf-printer.sh) writes each printed job as a PDF here.
    Shared ReadOnly Pdfs As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")

    ' File > Print Bingo Sheets as a user answers it; returns the text of each PDF printed.
    Shared Function PrintSheets(count As String, Optional main As Bingo_Console.Form1 = Nothing, Optional print As String = "OK") As String()
        Directory.CreateDirectory(Pdfs)
        ' Files present before printing are left out later, so output from earlier tests is not
        ' counted.
        Dim before = Directory.GetFiles(Pdfs)
        main = If(main, Bingo_Console.My.MyProject.Forms.Form1)
        main.Show()
        Ui.Answer("BingoConsole", Sub(prompt)
                                      Ui.Find(Of TextBox)(prompt).Text = count
                                      Ui.Find(Of Button)(prompt, "OK").PerformClick()
                                  End Sub)
        ' The sheet window shows behind the print dialog, so it is closed only once printing is chosen;
        ' Cancel closes it by itself.
        Ui.Answer("Print", Sub(dialog)
                               Ui.Find(Of Button)(dialog, print).PerformClick()
                               If print = "OK" Then Ui.Answer("Making Sheets", Sub(sheets) sheets.Close())
                           End Sub)
        main.PrintToolStripMenuItem.PerformClick()
        ' lpstat -o lists pending jobs, so polling until its output is empty waits for every job
        ' to be written.
        Do While Output("lpstat", "-o") <> ""
            Threading.Thread.Sleep(200)
        Loop
        ' pdftotext with -layout keeps the column spacing, "-" sends the text to standard output,
        ' and sorting by path keeps the order stable.
        Return (From pdf In Directory.GetFiles(Pdfs).Except(before) Order By pdf Select Output("pdftotext", "-layout """ & pdf & """ -")).ToArray()
    End Function

    Shared Function Output(command As String, arguments As String) As String
        Dim run = Process.Start(New ProcessStartInfo(command, arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Return run.StandardOutput.ReadToEnd()
    End Function

    <Test> Public Sub TwoSheetsPrintTwoPagesOfSixRowsOfSixNumbers()
        Dim sheets = PrintSheets("2")
        Assert.AreEqual(2, sheets.Length)
        For Each sheet In sheets
            ' Blank lines and lines holding only a form feed are dropped, which should leave a
            ' title line and six rows.
            Dim lines = sheet.Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).Where(Function(line) line.Trim() <> "" AndAlso line.Trim() <> vbFormFeed).ToArray()
            Assert.AreEqual("Dorvovex Software Bingo Console", lines(0).Trim())
            Assert.AreEqual(7, lines.Length, sheet)
            Dim onSheet As New List(Of Integer)
            For Each row In lines.Skip(1)
                ' Each number on a row is printed between hyphens, such as -12-, and the pattern
                ' captures the digits.
                Dim numbers = (From m As Match In Regex.Matches(row, "-(\d+)-") Select CInt(m.Groups(1).Value)).ToArray()
                Assert.AreEqual(6, numbers.Length, row)
                Assert.That(numbers, Has.All.InRange(1, 98))
                onSheet.AddRange(numbers)
            Next
            ' No number may repeat within one sheet.
            Assert.That(onSheet, [Is].Unique)
        Next
    End Sub

    <Test> Public Sub ANewWindowPrintsTheCountAskedThere()
        Dim main = Bingo_Console.My.MyProject.Forms.Form1
        main.Show()
        main.NewToolStripMenuItem.PerformClick()
        Dim second = Ui.OtherMainWindow(main)
        Assert.AreEqual(1, PrintSheets("1", second).Length)
    End Sub

    <Test> Public Sub NoSheetsOrNoCountPrintNothing()
        Assert.IsEmpty(PrintSheets("0"))
        ' A count of zero and an empty count should both produce no PDF.
        Assert.IsEmpty(PrintSheets(""))
    End Sub

    <Test> Public Sub CancellingThePrintDialogPrintsNothingAndPrintingLaterStillWorks()
        Assert.IsEmpty(PrintSheets("2", print:="Cancel"))
        Assert.AreEqual(1, PrintSheets("1").Length)
    End Sub
End Class
