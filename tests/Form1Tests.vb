Public Class Form1Tests
    ' The built program, started as a user starts it, stays up showing its window.
    <Fact>
    Sub ProgramStartsAndStaysUp()
        Dim program = Diagnostics.Process.Start("mono", """" & IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "DeviceApplication1.exe") & """")
        Try
            Assert.False(program.WaitForExit(5000))
        Finally
            If Not program.HasExited Then program.Kill()
        End Try
    End Sub

    <Fact>
    Sub IniOkuButtonShowsIniText()
        Dim form As New Form1()
        form.Show()
        form.Button1.PerformClick()
        Assert.Equal("[Service]" & vbLf & "Sunucu=127.0.0.1" & vbLf & "Veritabani=Kayitlar.csv" & vbLf, form.Label1.Text)
    End Sub

    <Fact>
    Sub DataOkuButtonShowsJsonOfRecords()
        Dim form As New Form1()
        form.Show()
        form.Button2.PerformClick()
        Assert.Equal("[{""No"":""1"",""Ad"":""Ali"",""Soyad"":""Yilmaz""},{""No"":""2"",""Ad"":""Ayse"",""Soyad"":""Demir""}]", form.Label2.Text)
    End Sub

    <Fact>
    Sub KayitOkuReturnsFirstRecord()
        Assert.Equal("1,Ali,Yilmaz", New Form1().KayitOku())
    End Sub

    <Fact>
    Sub HelloWorldGreets()
        Assert.Equal("Hello World", New Form1().FenbedorWebService.HelloWorld())
    End Sub

    ' Off the form's thread: there, Mono posts the call's completion to the form's message loop,
    ' which a waiting EndgetjSon blocks. A LongRunning task gets its own thread, and .Result never
    ' runs it inline on this one, as it may a Task.Run task.
    <Fact>
    Sub BeginEndGivesWhatTheCallGives()
        Dim service = New Form1().FenbedorWebService
        Assert.Equal(service.getjSon(), Threading.Tasks.Task.Factory.StartNew(Function() service.EndgetjSon(service.BegingetjSon(Nothing, Nothing)), Threading.Tasks.TaskCreationOptions.LongRunning).Result)
    End Sub

    ' The calls' error path: with nothing listening at the address, the exception escapes the click.
    <Fact>
    Sub CallThrowsWhenNothingListens()
        Dim form As New Form1()
        form.FenbedorWebService.Url = "http://127.0.0.1:9/WS_JSON/Service.asmx"
        form.Show()
        Assert.Throws(Of Net.WebException)(Sub() form.Button1.PerformClick())
    End Sub
End Class
