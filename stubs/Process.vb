' Stand-in for the Windows shell's "open this document" (Process.Start with a file name), which
' Mono on Linux does not do: the file is handed to xdg-open (Debian's xdg-utils), which opens it
' in the desktop's program, and the call returns without waiting, as the shell does.
Public Class Process
    Public Shared Function Start(ByVal fileName As String) As System.Diagnostics.Process
        Dim info As New System.Diagnostics.ProcessStartInfo("xdg-open")
        info.Arguments = """" & fileName & """"
        info.UseShellExecute = False
        Return System.Diagnostics.Process.Start(info)
    End Function
End Class
