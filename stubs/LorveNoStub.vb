' Stand-in for the LorveNo update and licence servers, which can't be reached here.
' Usage: dotnet run --project stubs -- <port> <latest version>, on 127.0.0.1.
'   EasyReg.php answers the latest version given at start.
'   logit.php writes each call (email, action) to the output and answers as a licence server that accepts no licence.
'   Anything else: not found.
Module LorveNoStub
    Sub Main(args As String())
        Dim listener As New System.Net.HttpListener()
        listener.Prefixes.Add("http://127.0.0.1:" & args(0) & "/")
        listener.Start()
        Console.WriteLine("LorveNo stand-in on http://127.0.0.1:" & args(0) & "/, latest version " & args(1))
        Do
            Dim context = listener.GetContext()
            Dim body As String
            Select Case context.Request.Url.AbsolutePath
                Case "/EasyReg.php"
                    body = args(1)
                Case "/logit.php"
                    Console.WriteLine("logit.php email=" & context.Request.QueryString("email") & " action=" & context.Request.QueryString("action"))
                    body = "INVALID"
                Case Else
                    context.Response.StatusCode = 404
                    body = "Not found"
            End Select
            Dim bytes = System.Text.Encoding.UTF8.GetBytes(body)
            context.Response.OutputStream.Write(bytes, 0, bytes.Length)
            context.Response.Close()
        Loop
    End Sub
End Module
