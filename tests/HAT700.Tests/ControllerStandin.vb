''' <summary>
''' Runs stubs/controller.py for one test and points the program's line at it.
''' </summary>
Public Class ControllerStandin
    Implements IDisposable

    Private ReadOnly Proc As Process
    Private ReadOnly Log As New List(Of String)
    Public ReadOnly Link As String
    Public ReadOnly UsbLink As String

    Public Sub New(Optional ByVal Model As String = "HAT700", Optional ByVal Addr As Integer = 1)
        Dim root As String = AppDomain.CurrentDomain.BaseDirectory
        Do Until IO.File.Exists(IO.Path.Combine(root, "stubs/controller.py"))
            root = IO.Path.GetDirectoryName(root.TrimEnd("/"c))
        Loop
        Dim dir As String = IO.Path.Combine(IO.Path.GetTempPath(), "hat700-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(dir)
        Link = dir & "/ttyHAT"
        UsbLink = dir & "/usbHAT"
        Dim psi As New ProcessStartInfo("python3", String.Format("""{0}"" --link {1} --usb-link {2} --model {3} --addr {4}",
                                         IO.Path.Combine(root, "stubs/controller.py"), Link, UsbLink, Model, Addr))
        psi.UseShellExecute = False
        psi.RedirectStandardInput = True
        psi.RedirectStandardOutput = True
        Proc = Process.Start(psi)
        AddHandler Proc.OutputDataReceived, Sub(s, e) If e.Data IsNot Nothing Then SyncLock Log : Log.Add(e.Data) : End SyncLock
        Proc.BeginOutputReadLine()
        Dim t As DateTime = Now
        Do Until Lines.Contains("ready " & Model & " " & Addr) OrElse (Now - t).TotalSeconds > 10
            Threading.Thread.Sleep(20)
        Loop
    End Sub

    ''' <summary>Sets the port and address as the tool strip does and opens the line.</summary>
    Public Sub Connect(Optional ByVal Usb As Boolean = False)
        ComPort = IIf(Usb, "USB", Link)
        USB_Com = Usb
        Environment.SetEnvironmentVariable("HAT700_USB_DEVICE", UsbLink)
        ModAddr = 1
        Assert.True(OpenCom())
    End Sub

    Public Function Lines() As List(Of String)
        SyncLock Log
            Return New List(Of String)(Log)
        End SyncLock
    End Function

    ''' <summary>How many requests with function code Fn the stand-in has answered or refused.</summary>
    Public Function Requests(ByVal Fn As Integer) As Integer
        Threading.Thread.Sleep(300) ' the log line of the last reply may still be on its way
        Return Lines().FindAll(Function(l) l.StartsWith("fn=" & Fn & " ")).Count
    End Function

    Public Sub Send(ByVal Command As String)
        Dim n As Integer = Lines().Count
        Proc.StandardInput.WriteLine(Command)
        Proc.StandardInput.Flush()
        Dim t As DateTime = Now
        Do Until Lines().Count > n OrElse (Now - t).TotalSeconds > 5
            Threading.Thread.Sleep(20)
        Loop
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If Not Proc.HasExited Then Proc.Kill()
        Proc.WaitForExit()
    End Sub

End Class
