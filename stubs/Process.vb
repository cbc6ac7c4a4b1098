' Stand-in for the one member of System.Diagnostics.Process that the program calls, Start(String).
' Debian's Mono 6.8 throws Win32Exception "Access denied" when its shell execute is asked to open a
' document, where it means to fall back to xdg-open. Under Mono on Linux this hands the file to
' xdg-open itself; elsewhere it calls System.Diagnostics.Process.Start unchanged.
Public Class Process
    Public Shared Function Start(ByVal fileName As String) As System.Diagnostics.Process
        If Type.GetType("Mono.Runtime") IsNot Nothing AndAlso Environment.OSVersion.Platform = PlatformID.Unix Then
            Dim info As New ProcessStartInfo("xdg-open", """" & fileName & """")
            info.UseShellExecute = False
            Return System.Diagnostics.Process.Start(info)
        End If
        Return System.Diagnostics.Process.Start(fileName)
    End Function
End Class
