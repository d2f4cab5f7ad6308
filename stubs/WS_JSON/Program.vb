' A stand-in for the WS_JSON SOAP web service, which can't be had here. It answers the operations of
' src/WebReference/Service.vb at http://127.0.0.1:8080/WS_JSON/ in SOAP 1.1, computing each answer from
' Service.ini and Kayitlar.csv in the folder it is started in, and takes any credentials.
Module Program
    Sub Main()
        Dim listener As New HttpListener()
        listener.Prefixes.Add("http://127.0.0.1:8080/WS_JSON/")
        listener.Start()
        Dim tempuri As XNamespace = "http://tempuri.org/"
        Dim soap As XNamespace = "http://schemas.xmlsoap.org/soap/envelope/"
        Do
            Dim context = listener.GetContext()
            Dim operation = context.Request.Headers("SOAPAction").Trim(""""c).Replace("http://tempuri.org/", "")
            Dim response As New XElement(tempuri + (operation & "Response"))
            Dim result = Answer(operation)
            If result IsNot Nothing Then response.Add(New XElement(tempuri + (operation & "Result"), result))
            Dim body = Text.Encoding.UTF8.GetBytes(New XElement(soap + "Envelope", New XElement(soap + "Body", response)).ToString())
            context.Response.ContentType = "text/xml; charset=utf-8"
            context.Response.OutputStream.Write(body, 0, body.Length)
            context.Response.Close()
        Loop
    End Sub

    Function Answer(operation As String) As String
        Select Case operation
            Case "HelloWorld" : Return "Hello World"
            Case "IniFileOku" : Return File.ReadAllText("Service.ini")
            Case "Kayit_Oku_Deneme" : Return File.ReadAllLines("Kayitlar.csv").Skip(1).FirstOrDefault()
            Case "getjSon" : Return New Web.Script.Serialization.JavaScriptSerializer().Serialize(Records())
        End Select
        Return Nothing
    End Function

    ' Each line after the header is one record, its fields keyed by the header's names.
    Function Records() As List(Of Dictionary(Of String, String))
        Dim lines = File.ReadAllLines("Kayitlar.csv")
        Dim names = lines(0).Split(","c)
        Return lines.Skip(1).Select(Function(line) names.Zip(line.Split(","c), Function(name, value) New KeyValuePair(Of String, String)(name, value)).ToDictionary(Function(field) field.Key, Function(field) field.Value)).ToList()
    End Function
End Module
