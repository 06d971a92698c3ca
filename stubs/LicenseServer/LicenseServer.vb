' Stand-in for the licensing web service that the wizard's WebRegister client calls (SOAP 1.1,
' namespace SeltanorWebRegister). The real service can't be had here. It is a licence server, so
' this one always refuses: no purchase code is found, no product is valid, every status is "X" and
' every other operation answers "err".
' Start: mono LicenseServer.exe [port]   (port 8731 by default, as in app.config and rs.ini)
Imports System.Net
Imports System.Text

Module LicenseServer

    Sub Main(ByVal args() As String)
        Dim Listener As New HttpListener
        Listener.Prefixes.Add("http://localhost:" & If(args.Length > 0, args(0), "8731") & "/")
        Listener.Start()
        Console.WriteLine("Licence-server stand-in listening on " & Listener.Prefixes(0))
        Do
            Dim Context As HttpListenerContext = Listener.GetContext()
            Dim Operation As String = If(Context.Request.Headers("SOAPAction"), "").Trim(""""c)
            Operation = Operation.Substring(Operation.LastIndexOf("/"c) + 1)
            Dim Body As Byte() = Encoding.UTF8.GetBytes(Envelope(Operation, Refusal(Operation)))
            Context.Response.ContentType = "text/xml; charset=utf-8"
            Context.Response.OutputStream.Write(Body, 0, Body.Length)
            Context.Response.Close()
        Loop
    End Sub

    Function Refusal(ByVal operation As String) As String
        Select Case operation
            Case "LocateCustomer", "IsProductValid"
                Return "false"
            Case "CheckStatus"
                Return "X"
            Case Else
                Return "err"
        End Select
    End Function

    Function Envelope(ByVal operation As String, ByVal result As String) As String
        Return "<?xml version=""1.0"" encoding=""utf-8""?>" & _
            "<soap:Envelope xmlns:soap=""http://schemas.xmlsoap.org/soap/envelope/""><soap:Body>" & _
            "<" & operation & "Response xmlns=""SeltanorWebRegister""><" & operation & "Result>" & result & _
            "</" & operation & "Result></" & operation & "Response></soap:Body></soap:Envelope>"
    End Function

End Module
