' Stand-in for the controller's USB HID device, which is not to be had here. It carries each
' frame to and from the USB pseudo-terminal of the controller stand-in (stubs/controller.py),
' named by the environment variable HAT700_USB_DEVICE.
Imports System.IO.Ports

Module USB_HID

    Private Port As SerialPort

    Private Function Device() As SerialPort
        If Port Is Nothing OrElse Not Port.IsOpen Then
            Port = New SerialPort(Environment.GetEnvironmentVariable("HAT700_USB_DEVICE"))
            Port.Open()
        End If
        Return Port
    End Function

    ''' <summary>Sends one frame; returns the bytes sent, 0 when it failed.</summary>
    Public Function WriteReport(ByVal Report As Byte()) As Integer
        Try
            Device().DiscardInBuffer()
            Device().Write(Report, 0, Report.Length)
            Return Report.Length
        Catch ex As Exception
            Return 0
        End Try
    End Function

    ''' <summary>True when a whole reply, as long as Report, has arrived and filled it.</summary>
    Public Function ReadReport(ByVal Report As Byte()) As Boolean
        Try
            If Device().BytesToRead < Report.Length Then Return False
            Device().Read(Report, 0, Report.Length)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

End Module
