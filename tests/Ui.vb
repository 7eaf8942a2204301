Imports System.Reflection

''' <summary>
''' Runs the KMP's windows as the program does, each test in a scratch working folder of its own,
''' where the program's paths such as C:\KMP\Veranstaltungen.ver become file names.
''' </summary>
Friend Module Ui
    Private watcher As Timer
    Private ReadOnly pending As New Queue(Of Action(Of Form))
    Private answered As Form

    ''' <summary>A new scratch folder, the shared state as at start and frm_main shown and loaded.</summary>
    Function Start(Optional eventList As String = Nothing) As frm_main
        watcher?.Dispose()
        pending.Clear()
        watcher = New Timer With {.Interval = 50}
        AddHandler watcher.Tick, AddressOf AnswerNext
        watcher.Start()
        My.MyProject.Forms.frm_main = Nothing
        My.MyProject.Forms.Form2 = Nothing
        My.MyProject.Forms.Form3 = Nothing
        Environment.CurrentDirectory = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "kmp-" & Guid.NewGuid().ToString("N"))).FullName
        If eventList IsNot Nothing Then File.WriteAllText("C:\KMP\Veranstaltungen.ver", eventList)
        GetType(SharedState).TypeInitializer.Invoke(Nothing, Nothing)
        Dim main = My.MyProject.Forms.frm_main
        main.Show()
        Pump(100)
        Return main
    End Function

    ''' <summary>Lets the windows and their timers run for the given time.</summary>
    Sub Pump(milliseconds As Integer)
        Dim until = DateTime.Now.AddMilliseconds(milliseconds)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop While DateTime.Now < until
    End Sub

    ''' <summary>
    ''' Answers the next modal window that is not answered yet: types fileName into a file dialog's
    ''' name box when one is given, then presses the button with the caption. The list gets the
    ''' window's texts.
    ''' </summary>
    Function Answer(caption As String, Optional fileName As String = Nothing) As List(Of String)
        Dim seen As New List(Of String)
        pending.Enqueue(
            Sub(dialog)
                seen.Add(dialog.Text)
                For Each field In dialog.GetType().GetFields(BindingFlags.NonPublic Or BindingFlags.Instance).Where(Function(f) f.FieldType Is GetType(String))
                    seen.Add(CStr(field.GetValue(dialog)))
                Next
                If fileName IsNot Nothing Then dialog.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = fileName
                dialog.Controls.OfType(Of Button)().First(Function(b) b.Text = caption).PerformClick()
            End Sub)
        Return seen
    End Function

    Private Sub AnswerNext(sender As Object, e As EventArgs)
        Dim dialog = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal)
        If dialog Is Nothing OrElse dialog Is answered OrElse pending.Count = 0 Then Exit Sub
        answered = dialog
        pending.Dequeue()(dialog)
    End Sub

    ''' <summary>Raises a control's event through its OnX method, as a real key, click or drag does.</summary>
    Function Raise(Of T As EventArgs)(target As Control, eventName As String, args As T) As T
        target.GetType().GetMethod("On" & eventName, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {GetType(T)}, Nothing).Invoke(target, {args})
        Return args
    End Function

    ''' <summary>Puts the program stand-in into the working folder under each of the names, as start.sh does.</summary>
    Sub InstallProgramStandIn(ParamArray names As String())
        For Each name In names
            Dim folder = Path.GetDirectoryName(name)
            If folder <> "" Then Directory.CreateDirectory(folder)
            File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "programs.exe"), name)
            Process.Start("chmod", "+x """ & name & """").WaitForExit()
        Next
    End Sub

    ''' <summary>The lines of the program stand-in's stand-ins.log, once it is written (within ten seconds).</summary>
    Function StandInLog() As String()
        Dim until = DateTime.Now.AddSeconds(10)
        Do Until File.Exists("stand-ins.log") OrElse DateTime.Now > until
            Threading.Thread.Sleep(50)
        Loop
        Pump(300)
        Return File.ReadAllLines("stand-ins.log")
    End Function

    ''' <summary>Writes a silent MP3 title of the given length: MPEG-1 layer III frames of 144 bytes
    ''' at 32 kbit/s, each 36 ms long.</summary>
    Function Title(name As String, seconds As Integer) As String
        Dim frame(143) As Byte
        frame(0) = &HFF
        frame(1) = &HFB
        frame(2) = &H18
        frame(3) = &HC0
        Using mp3 = File.Create(name)
            For i = 1 To Math.Ceiling(seconds / 0.036)
                mp3.Write(frame, 0, frame.Length)
            Next
        End Using
        Return Path.GetFullPath(name)
    End Function
End Module

''' <summary>
''' Closes a test's windows while the display is still there, so that none is left to the
''' finalizers when the runner ends.
''' </summary>
Public MustInherit Class UiTest
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each window In Application.OpenForms.Cast(Of Form)().ToList()
            window.Dispose()
        Next
        GC.Collect()
        GC.WaitForPendingFinalizers()
    End Sub
End Class
