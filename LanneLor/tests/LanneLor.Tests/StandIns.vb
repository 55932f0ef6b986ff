Imports System.IO

''' <summary>
''' Starts or stops the controller stand-ins (stubs/devices, copied beside the tests) with their
''' lines in dir.
''' </summary>
Friend Module StandIns
    Sub Devices(ByVal script As String, ByVal dir As String)
        Dim info As New ProcessStartInfo("/bin/sh", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "devices", script) & """ """ & dir & """")
        info.UseShellExecute = False
        Dim p As Process = Process.Start(info)
        Assert.True(p.WaitForExit(10000) AndAlso p.ExitCode = 0, script & " failed")
    End Sub
End Module
