Imports System.Net

' Stand-in for the two devices that the KMP commands over HTTP: the roller shutter
' (POST /roller/0?go=open or close) and the dimmable light (POST /light/0?brightness=N, with an
' optional transition=ms). It listens on 127.0.0.1 at the port given as its argument (8090
' without one), keeps each device's state, prints each request and answers it with that state as
' JSON; a request that neither device knows gets 400.
Module Devices
    Sub Main(args As String())
        Dim port = If(args.Length > 0, args(0), "8090")
        Dim listener As New HttpListener()
        listener.Prefixes.Add("http://127.0.0.1:" & port & "/")
        listener.Start()
        Console.WriteLine("Rollo und Licht auf http://127.0.0.1:" & port & "/")
        Dim lastMove = "keine"
        Dim brightness = 0
        Do
            Dim context = listener.GetContext()
            Dim request = context.Request
            Console.WriteLine(request.HttpMethod & " " & request.Url.PathAndQuery)
            Dim query = request.QueryString
            Dim level, milliseconds As Integer
            Dim answer As String
            If request.HttpMethod = "POST" AndAlso request.Url.AbsolutePath = "/roller/0" AndAlso {"open", "close"}.Contains(query("go")) Then
                lastMove = query("go")
                answer = "{""roller"":""" & lastMove & """}"
            ElseIf request.HttpMethod = "POST" AndAlso request.Url.AbsolutePath = "/light/0" AndAlso Integer.TryParse(query("brightness"), level) AndAlso level >= 0 AndAlso level <= 100 AndAlso
                   (query("transition") Is Nothing OrElse Integer.TryParse(query("transition"), milliseconds)) Then
                brightness = level
                answer = "{""brightness"":" & brightness & "}"
            Else
                context.Response.StatusCode = 400
                answer = "{""error"":""unbekannte Anfrage""}"
            End If
            Dim bytes = Text.Encoding.UTF8.GetBytes(answer)
            context.Response.ContentType = "application/json"
            context.Response.OutputStream.Write(bytes, 0, bytes.Length)
            context.Response.Close()
        Loop
    End Sub
End Module
