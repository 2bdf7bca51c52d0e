Public Class Form2
    ''' <summary>
    ''' Counts the sheets printed since the form loaded; the load loop stops once this reaches the
    ''' requested count.
    ''' </summary>
    Dim noofruns As Integer
    Dim printdialog1 As New PrintDialog
    ' The numbers already on the sheet being made, so that none is drawn twice.
    Dim onsheet As New List(Of Integer)
    ''' <summary>
    ''' Clears onsheet first, so numbers never repeat within one sheet but may recur on the next,
    ''' then builds six rows of six numbers (36 draws) and prints them. The text must be set before
    ''' printing, because the page handler draws TextBox1.Text.
    ''' </summary>
    Private Sub run()
        noofruns += 1
        onsheet.Clear()
        TextBox1.Text = "Dorvovex Software Bingo Console" & vbNewLine & vbNewLine & " -" & GetRandom() & "-  -" & GetRandom() & "-  -" & GetRandom() & "-  -" & GetRandom() & "-  -" & GetRandom() & "-  -" & GetRandom() & "- " & vbNewLine & " -" & GetRandom() & "-  -" & GetRandom() & "-  -" & GetRandom() & "-  -" & GetRandom() & "-  -" & GetRandom() & "-  -" & GetRandom() & "- " & vbNewLine & " -" & GetRandom() & "-  -" & GetRandom() & "-  -" & GetRandom() & "-  -" & GetRandom() & "-  -" & GetRandom() & "-  -" & GetRandom() & "- " & vbNewLine & " -" & GetRandom() & "-  -" & GetRandom() & "-  -" & GetRandom() & "-  -" & GetRandom() & "-  -" & GetRandom() & "-  -" & GetRandom() & "- " & vbNewLine & " -" & GetRandom() & "-  -" & GetRandom() & "-  -" & GetRandom() & "-  -" & GetRandom() & "-  -" & GetRandom() & "-  -" & GetRandom() & "- " & vbNewLine & " -" & GetRandom() & "-  -" & GetRandom() & "-  -" & GetRandom() & "-  -" & GetRandom() & "-  -" & GetRandom() & "-  -" & GetRandom() & "- " & vbNewLine
        print()
    End Sub
    Private Sub print()
        Try
            PrintDocument1.Print()
        Catch ex As Exception
            ' The exception text is passed as the caption. A failed sheet is reported and the
            ' loading loop goes on to the next sheet.
            MessageBox.Show("Sorry there is a problem printing", ex.ToString)
        End Try
    End Sub
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Using sheetfont As New Font("Courier New", 12, FontStyle.Regular)
            ' A monospaced font keeps the padded numbers in straight columns.
            e.Graphics.DrawString(TextBox1.Text, sheetfont, Brushes.Black, 100, 100)
        End Using
        ' Each sheet is one page and one print job.
        e.HasMorePages = False
    End Sub
    Public Function GetRandom() As String
        Static generator As New Random
        ' The upper bound of Next is exclusive, so numbers run from 1 to 98, none twice on a sheet.
        Dim number As Integer
        Do
            ' At most 36 of the 98 values are taken on a sheet, so this retry loop always finds a
            ' free number.
            number = generator.Next(1, 99)
        Loop While onsheet.Contains(number)
        onsheet.Add(number)
        Dim result As String
        result = number.ToString
        ' Pads one-digit numbers, so 7 becomes "07" while 10 to 98 stay as they are, keeping every
        ' cell two characters wide.
        If result = "1" Then
            result = "01"
        ElseIf result = "2" Then
            result = "02"
        ElseIf result = "3" Then
            result = "03"
        ElseIf result = "4" Then
            result = "04"
        ElseIf result = "5" Then
            result = "05"
        ElseIf result = "6" Then
            result = "06"
        ElseIf result = "7" Then
            result = "07"
        ElseIf result = "8" Then
            result = "08"
        ElseIf result = "9" Then
            result = "09"
        Else
        End If
        Return result
    End Function
    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Cancelling the dialog closes the form without printing.
        If printdialog1.ShowDialog() <> DialogResult.OK Then
            Close()
            Exit Sub
        End If
        PrintDocument1.PrinterSettings = printdialog1.PrinterSettings
        noofruns = 0
        Me.Visible = True
        ' Val reads leading digits, so "3" gives three sheets; empty or non-numeric text gives 0,
        ' and nothing prints.
        Do Until noofruns >= Val(Form1.NumberOfSheets.Text)
            run()
        Loop
    End Sub
End Class
