Public Class StartTests

    <Fact>
    Sub StartShowsMyMemoWithTheBoxFillingTheForm()
        Dim app As New 印刷プログラミング２.My.MyApplication()
        Dim shown As Form = Nothing
        Dim timer As New Timer With {.Interval = 200}
        AddHandler timer.Tick, Sub()
                                   timer.Dispose()
                                   shown = Application.OpenForms(0)
                                   shown.Close()
                               End Sub
        timer.Start()
        app.Run(New String() {})

        Dim main = Assert.IsType(Of 印刷プログラミング２.Form1)(shown)
        Assert.Equal("MyMemo", main.Text)
        Assert.Equal(DockStyle.Fill, main.TextBox1.Dock)
        Assert.Equal(main.ClientSize.Width, main.TextBox1.Width)
    End Sub
End Class
