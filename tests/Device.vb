Imports System.IO.Ports

''' <summary>
''' The stand-in timer device (stubs/TimerDevice) on the device end of the port made by
''' stubs/timer-port.sh, with the lines it prints.
''' </summary>
Public Class Device
    Implements IDisposable

    Public Const PORT As String = "/dev/ttyUSB0"
    Public Const DEVICE_END As String = "/dev/timer-device"
    Private ReadOnly process As Process
    Private ReadOnly lines As New List(Of String)

    Public Sub New()
        process = Process.Start(New ProcessStartInfo("mono", Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "TimerDevice.exe") & " " & DEVICE_END) With {
            .UseShellExecute = False, .RedirectStandardOutput = True})
        AddHandler process.OutputDataReceived, Sub(sender, e)
                                                   SyncLock lines
                                                       If e.Data IsNot Nothing Then lines.Add(e.Data)
                                                   End SyncLock
                                               End Sub
        process.BeginOutputReadLine()
        Line("CIHAZ HAZIR")
    End Sub

    ''' <summary>The first printed line that starts with the prefix, waited for up to 20 s.</summary>
    Public Function Line(ByVal prefix As String) As String
        For i = 1 To 200
            SyncLock lines
                Dim found = lines.FirstOrDefault(Function(l) l.StartsWith(prefix & " "))
                If found IsNot Nothing Then Return found
            End SyncLock
            Pump(100)
        Next
        Throw New TimeoutException("the device printed no " & prefix)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        process.Kill()
        process.WaitForExit()
    End Sub
End Class
