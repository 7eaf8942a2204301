' Stand-in for the Windows programs that the KMP starts: the sound control panel (rundll32.exe),
' the light scenes (PC_DIMMER_CMD.exe), the folder of a title (explorer.exe), the IP
' configuration (cmd) and the web browser. One console program serves under each of these names:
' it prints the name it was started under and what it was asked, and adds the same line to
' stand-ins.log in the working folder.
Module Programs
    Sub Main(args As String())
        Dim line = IO.Path.GetFileName(Environment.GetCommandLineArgs()(0)) & " " & String.Join(" ", args)
        Console.WriteLine(line)
        IO.File.AppendAllText("stand-ins.log", line & Environment.NewLine)
    End Sub
End Module
