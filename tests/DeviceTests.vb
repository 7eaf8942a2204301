''' <summary>The device stand-in on the port that the tests' app.config names, with what it printed.</summary>
Public Class DeviceStandIn
    Implements IDisposable

    Private ReadOnly lines As New List(Of String)
    Private ReadOnly devices As Process

    Public Sub New()
        ' The devices program runs under mono on port 8091. Its output is redirected so that it
        ' can be read here.
        Dim start As New ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "devices.exe") & """ 8091")
        start.UseShellExecute = False
        start.RedirectStandardOutput = True
        devices = Process.Start(start)
        ' OutputDataReceived is raised on a different thread from the test's, which is why the
        ' list is locked.
        AddHandler devices.OutputDataReceived, Sub(sender, e)
                                                   SyncLock lines
                                                       lines.Add(e.Data)
                                                   End SyncLock
                                               End Sub
        devices.BeginOutputReadLine()
        Assert.True(Printed("Rollo und Licht auf http://127.0.0.1:8091/"))
    End Sub

    ''' <summary>Whether the stand-in prints the line within ten seconds.</summary>
    Function Printed(line As String) As Boolean
        Dim until = DateTime.Now.AddSeconds(10)
        Do
            SyncLock lines
                If lines.Contains(line) Then Return True
            End SyncLock
            Threading.Thread.Sleep(20)
        Loop While DateTime.Now < until
        Return False
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' WaitForExit after Kill means Dispose returns only once the process has ended.
        devices.Kill()
        devices.WaitForExit()
    End Sub
End Class

Public Class DeviceTests
    Inherits UiTest
    Implements IClassFixture(Of DeviceStandIn)

    Private ReadOnly devices As DeviceStandIn

    ''' <summary>
    ''' xUnit creates one DeviceStandIn for the class and passes it to each test's constructor.
    ''' </summary>
    Public Sub New(devices As DeviceStandIn)
        Me.devices = devices
    End Sub

    <Fact>
    Sub TheShutterGoesDownAndUp()
        Dim main = Start()
        main.btn_rollo_runter.PerformClick()
        ' The two shutter buttons send close and open to roller 0.
        Assert.True(devices.Printed("POST /roller/0?go=close"))
        main.btn_rollo_hoch.PerformClick()
        Assert.True(devices.Printed("POST /roller/0?go=open"))
    End Sub

    <Fact>
    Sub TheDimmerSliderSendsItsValue()
        Dim main = Start()
        main.TrackBar_Dimmer.Value = 40
        ' Both Scroll and Click send the slider's current value as the brightness of light 0, here
        ' 40 and then 60.
        Raise(main.TrackBar_Dimmer, "Scroll", EventArgs.Empty)
        Assert.True(devices.Printed("POST /light/0?brightness=40"))
        main.TrackBar_Dimmer.Value = 60
        Raise(main.TrackBar_Dimmer, "Click", EventArgs.Empty)
        Assert.True(devices.Printed("POST /light/0?brightness=60"))
    End Sub

    <Fact>
    Sub TheLightGoesUpAndDown()
        Dim main = Start()
        main.cmd_dimmer_up.PerformClick()
        ' Up brightens to 100 with a transition of 5000, and down dims to 1 with a transition of
        ' 2000.
        Assert.True(devices.Printed("POST /light/0?brightness=100&transition=5000"))
        main.cmd_dimmer_down.PerformClick()
        Assert.True(devices.Printed("POST /light/0?brightness=1&transition=2000"))
    End Sub

    <Fact>
    Sub ALightSceneStartsPcDimmerWithItsScene()
        Dim main = Start()
        InstallProgramStandIn("C:\PC_DIMMER\PC_DIMMER_CMD.exe", "C:/PC_DIMMER/PC_DIMMER_CMD.exe")
        main.Button10.PerformClick()
        ' The log must hold exactly one line: the program path followed by the arguments shown.
        Assert.Equal({"C:\PC_DIMMER\PC_DIMMER_CMD.exe 127.0.0.1 10160 start_scene {AF280019-1752-4506-98B0-987DEDF854E3}"}, StandInLog())
    End Sub
End Class

''' <summary>Without the device stand-in nothing answers at the devices' addresses.</summary>
Public Class OfflineDeviceTests
    Inherits UiTest

    <Fact>
    Sub AnOfflineShutterOrLightIsReported()
        Dim main = Start()
        For Each device In New(Control, String, String)() {
            (main.btn_rollo_runter, "Click", "Das Rollo"), (main.btn_rollo_hoch, "Click", "Das Rollo"),
            (main.TrackBar_Dimmer, "Scroll", "Das Licht"), (main.TrackBar_Dimmer, "Click", "Das Licht"),
            (main.cmd_dimmer_up, "Click", "Das Licht"), (main.cmd_dimmer_down, "Click", "Das Licht")}
            ' An OK answer is set up before each event is raised. The message must start with the
            ' device's name followed by antwortet nicht.
            Dim message = Answer("OK")
            Raise(device.Item1, device.Item2, EventArgs.Empty)
            Assert.Contains(message, Function(text) text IsNot Nothing AndAlso text.StartsWith(device.Item3 & " antwortet nicht"))
        Next
    End Sub
End Class
