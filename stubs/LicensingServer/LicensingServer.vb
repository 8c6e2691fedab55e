' Stand-in for the licensing server that the subscription e-mail check (btnCheckEmail) asks. It
' listens on 127.0.0.1 (or the prefix given as the first argument) and refuses every address: no
' request is ever answered "active".
Module LicensingServer
    Sub Main(ByVal args As String())
        Dim listener As New Net.HttpListener
        listener.Prefixes.Add(If(args.Length > 0, args(0), "http://127.0.0.1:8765/"))
        listener.Start()
        Do
            Dim context As Net.HttpListenerContext = listener.GetContext()
            Dim answer As Byte() = Text.Encoding.UTF8.GetBytes("inactive")
            context.Response.OutputStream.Write(answer, 0, answer.Length)
            context.Response.Close()
        Loop
    End Sub
End Module
