''' <summary>
''' Draws bingo numbers from 1 to 98 without repeats and keeps every called number in lbllist, one
''' per line. That list text is the only record of what was called: GetRandom excludes by reading
''' its lines, Save writes it out and Open replaces it. savefilename holds the current path, set by
''' Open or a confirmed Save As, so plain Save shows a dialog only until a path is known.
''' </summary>
Public Class Form1


    Dim savefilename As String

    Function GetRandom() As Integer
        ' One Random for every call, drawing from 1 to 98 only the numbers not in the list yet; 0 once
        ' all of them are there.
        Static generator As New Random
        Dim called As String() = lbllist.Lines
        ' Matching is on each line's text, e.g. with lines "5" and "17", left has the other 96
        ' numbers.
        Dim left As Integer() = Enumerable.Range(1, 98).Where(Function(number) Not called.Contains(number.ToString)).ToArray
        If left.Length = 0 Then Return 0
        ' Next(n) returns 0 to n-1, always a valid index into left.
        Return left(generator.Next(left.Length))
    End Function

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim number As Integer = GetRandom()
        ' 0 means all 98 are called, so nothing on the form changes.
        If number = 0 Then Exit Sub
        lblcurrentno.Text = number
        ' The trailing CRLF makes Lines yield one entry per number, plus an empty last one that
        ' matches no number.
        lbllist.Text = lbllist.Text & lblcurrentno.Text & vbCrLf
    End Sub

    Private Sub NewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolStripMenuItem.Click
        ' The new window starts with an empty list and no path, while this one stays open.
        Dim form As New Form1
        form.Visible = True
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click
        If savefilename = "" Then
            SaveAs()
        Else
            Save()
        End If
    End Sub

    Private Sub SaveAs()
        Try
            Dim saveto As New SaveFileDialog
            saveto.Filter = "Dorvovex Bingo File|*.mbin"
            ' Cancelling keeps the previous savefilename.
            If saveto.ShowDialog() <> DialogResult.OK Then Exit Sub
            savefilename = saveto.FileName

            Save()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub Save()
        Try
            ' False overwrites the file instead of appending.
            My.Computer.FileSystem.WriteAllText(savefilename, lbllist.Text, False)

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Sorry there is a problem saving")
        End Try
    End Sub

    Private Sub SaveAsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAsToolStripMenuItem.Click
        SaveAs()
    End Sub

    Private Sub PrintToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintToolStripMenuItem.Click
        My.Forms.Form1.NumberOfSheets.Text = InputBox("How Many Sheets?")
        Form2.ShowDialog()
    End Sub

    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click
        Try
            Dim opener As New OpenFileDialog
            opener.Filter = "Dorvovex Bingo File|*.mbin"
            opener.Title = "Open Dorvovex Software Bingo File"
            If opener.ShowDialog() <> DialogResult.OK Then Exit Sub
            savefilename = opener.FileName
            ' Numbers read from the file count as called for the next draw, but lblcurrentno keeps
            ' its old value.
            lbllist.Text = My.Computer.FileSystem.ReadAllText(opener.FileName)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        AboutBox1.ShowDialog()
    End Sub
End Class
