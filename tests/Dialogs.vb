Imports System.Linq

''' <summary>
''' Answers the program's dialogs from inside the test. Mono's dialogs (file, print, page setup,
''' InputBox) are modal forms, so a timer on the test's thread hands each new one to a reply.
''' </summary>
Module Dialogs
    Private pending As Timer

    ''' <summary>
    ''' Hands each modal dialog that opens, in turn, to the next of the replies. Replies still
    ''' waiting from an earlier call are dropped.
    ''' </summary>
    Sub Answer(ParamArray replies As Action(Of Form)())
        pending?.Dispose()
        Dim timer As New Timer With {.Interval = 100}
        pending = timer
        Dim answered As Form = Nothing
        Dim index = 0
        AddHandler timer.Tick,
            Sub()
                Dim dialog = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal AndAlso f.Visible AndAlso f IsNot answered)
                If dialog Is Nothing Then Return
                answered = dialog
                If index = replies.Length - 1 Then timer.Dispose()
                index += 1
                ' After this tick returns: a reply may open the next dialog, and a timer doesn't
                ' tick again while its Tick handler runs.
                dialog.BeginInvoke(replies(index - 1), dialog)
            End Sub
        timer.Start()
    End Sub

    Sub Accept(dialog As Form)
        CType(dialog.AcceptButton, Button).PerformClick()
    End Sub

    Sub Cancel(dialog As Form)
        dialog.DialogResult = DialogResult.Cancel
    End Sub

    ''' <summary>
    ''' Types text into the topmost box of exactly type T on the dialog (the file name in a file
    ''' dialog, the answer in an InputBox), then presses its OK button.
    ''' </summary>
    Function Enter(Of T As Control)(text As String) As Action(Of Form)
        Return Sub(dialog)
                   dialog.Controls.OfType(Of T)().Where(Function(c) c.GetType() Is GetType(T)).OrderBy(Function(c) c.Top).First().Text = text
                   Accept(dialog)
               End Sub
    End Function
End Module
