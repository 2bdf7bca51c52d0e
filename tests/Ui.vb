' Answers windows as a user would: a timer waits for the window to show, since a modal dialog
' holds the test's own thread until it closes.
Friend Module Ui
    Friend ReadOnly Waiting As New List(Of Timer)

    Sub Answer(title As String, act As Action(Of Form))
        Dim timer As New Timer With {.Interval = 200}
        Waiting.Add(timer)
        AddHandler timer.Tick,
            Sub()
                For Each window As Form In Application.OpenForms
                    If window.Visible AndAlso window.Text = title Then
                        timer.Dispose()
                        act(window)
                        Return
                    End If
                Next
            End Sub
        timer.Start()
    End Sub

    ' The one open main window besides the given one, such as File > New opens.
    Function OtherMainWindow(main As Form) As Bingo_Console.Form1
        Return Application.OpenForms.OfType(Of Bingo_Console.Form1)().Single(Function(window) window IsNot main)
    End Function

    Function Find(Of T As Control)(parent As Control, Optional text As String = Nothing) As T
        For Each child As Control In parent.Controls
            If TypeOf child Is T AndAlso (text Is Nothing OrElse child.Text = text) Then Return child
            Dim inner As T = Find(Of T)(child, text)
            If inner IsNot Nothing Then Return inner
        Next
        Return Nothing
    End Function
End Module

' Closes what a test left open, so that no window outlives it.
Public MustInherit Class WindowTest
    <TearDown> Public Sub CloseWindows()
        Ui.Waiting.ForEach(Sub(timer) timer.Dispose())
        For Each window As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            window.Close()
        Next
    End Sub
End Class
