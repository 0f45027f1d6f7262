' Stand-in for the shell's "open" behind Process.Start(String) (ShellExecute of the Windows
' shell): Mono 6.8's Process.Start with shell execute finds xdg-open but never runs it. This class
' stands in namespace Energieprofil, so the program's calls Process.Start(...) reach it before
' System.Diagnostics.Process. It hands the file or the address to xdg-open; without xdg-open it
' throws as Process.Start does. A file path's Windows backslashes become '/', because Mono's
' MONO_IOMAP does not map program arguments.
Public Class Process

    Public Shared Function Start(ByVal fileName As String) As System.Diagnostics.Process
        Dim info As New System.Diagnostics.ProcessStartInfo("xdg-open", """" & fileName.Replace("\"c, "/"c) & """")
        info.UseShellExecute = False
        Return System.Diagnostics.Process.Start(info)
    End Function

End Class
