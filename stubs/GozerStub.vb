' STAND-IN, not the real service: the activation web service (WebReference.Gozer) is a licence
' server and can't be had here. This small console program listens on this machine, at the address
' that src/app.config gives the service, and answers every SOAP call with that operation's response
' element and no result in it. The client reads that as False, 0 or Nothing: a refusal, always.
Imports System.Net
Imports System.Text
Imports System.Text.RegularExpressions

Module GozerStub
    Const ServiceNamespace As String = "http://services.example/Services/Gozer"
    Const ListenPrefix As String = "http://localhost:8642/"

    Sub Main()
        Dim listener As New HttpListener()
        listener.Prefixes.Add(ListenPrefix)
        listener.Start()
        Console.WriteLine("Gozer stand-in listening on " & ListenPrefix)
        Do
            Dim context As HttpListenerContext = listener.GetContext()
            ' Gozer names the operation in the SOAPAction header, as "<namespace>/<operation>".
            Dim action As Match = Regex.Match(If(context.Request.Headers("SOAPAction"), ""), "^""?" & Regex.Escape(ServiceNamespace) & "/(\w+)""?$")
            If action.Success Then
                Dim operation As String = action.Groups(1).Value
                Dim reply As Byte() = Encoding.UTF8.GetBytes(
                    "<?xml version=""1.0"" encoding=""utf-8""?>" &
                    "<soap:Envelope xmlns:soap=""http://schemas.xmlsoap.org/soap/envelope/""><soap:Body>" &
                    "<" & operation & "Response xmlns=""" & ServiceNamespace & """ />" &
                    "</soap:Body></soap:Envelope>")
                Console.WriteLine(operation)
                context.Response.ContentType = "text/xml; charset=utf-8"
                context.Response.OutputStream.Write(reply, 0, reply.Length)
            Else
                context.Response.StatusCode = 400
            End If
            context.Response.Close()
        Loop
    End Sub
End Module
