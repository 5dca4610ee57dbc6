Imports System.Diagnostics

''' <summary>
''' For one test: the stand-in meter (stubs/AquaMeter) on /dev/ttyUSB0 serving an .amf file, or,
''' with no file, a serial line on which nothing answers, as with the meter switched off.
''' </summary>
Public Class StandInMeter
    Implements IDisposable

    Private ReadOnly line As Process

    Public Sub New(Optional file As String = Nothing, Optional options As String = "")
        If file Is Nothing Then
            line = Process.Start(New ProcessStartInfo("socat", "pty,raw,echo=0,link=/dev/ttyUSB0 pty,raw,echo=0") With {.UseShellExecute = False})
            Dim limit = Date.Now.AddSeconds(10)
            Do Until IO.File.Exists("/dev/ttyUSB0") Or Date.Now > limit
                Threading.Thread.Sleep(50)
            Loop
        Else
            Dim meter = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "AquaMeter.exe")
            line = Process.Start(New ProcessStartInfo("mono", """" & meter & """ """ & file & """ " & options) With {
                .UseShellExecute = False, .RedirectStandardInput = True, .RedirectStandardOutput = True})
            ' The stand-in says that it is on once its line is linked.
            Assert.StartsWith("Aquameter model", line.StandardOutput.ReadLine())
        End If
    End Sub

    ''' <summary>Switches the meter off: Enter for the stand-in, the end signal for socat.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        If line.StartInfo.RedirectStandardInput Then
            line.StandardInput.Close()
        Else
            Process.Start("kill", CStr(line.Id)).WaitForExit()
        End If
        line.WaitForExit(10000)
    End Sub
End Class
