Imports System.Linq
Imports 印刷プログラミング２

''' <summary>The program run as My.Application runs it.</summary>
Public Class StartTests

    ''' <summary>
    ''' Runs the program and hands its main form to act once it shows. Returns False when the
    ''' program hadn't ended five seconds later, and the test closed it.
    ''' </summary>
    Private Shared Function RunProgram(act As Action(Of Form1)) As Boolean
        Dim main As Form1 = Nothing
        Dim ticks = 0
        Dim ended = True
        Dim timer As New Timer With {.Interval = 200}
        AddHandler timer.Tick, Sub()
                                   ticks += 1
                                   If ticks = 1 Then
                                       main = Application.OpenForms.OfType(Of Form1)().Last()
                                       act(main)
                                   ElseIf ticks = 25 Then
                                       ended = False
                                       main.Close()
                                   End If
                               End Sub
        timer.Start()
        Call New 印刷プログラミング２.My.MyApplication().Run(New String() {})
        timer.Dispose()
        Return ended
    End Function

    <Fact>
    Sub StartShowsMyMemoWithTheBoxFillingTheForm()
        Dim title = ""
        Dim dock As DockStyle
        RunProgram(Sub(main)
                       title = main.Text
                       dock = main.TextBox1.Dock
                       main.Close()
                   End Sub)
        Assert.Equal("MyMemo", title)
        Assert.Equal(DockStyle.Fill, dock)
    End Sub

    <Fact>
    Sub ExitEndsTheApplication()
        Assert.True(RunProgram(Sub(main) main.終了XToolStripMenuItem.PerformClick()))
    End Sub
End Class
