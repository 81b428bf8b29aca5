' Stand-in for the shell's ShellExecute, which Process.Start(String) calls to open a URL: Mono's
' own does not here (Debian's Mono finds xdg-open but never runs it, and throws "Cannot find the
' specified file"). W7TIC.vbproj compiles it in only where $(OS) is not Windows_NT, so that
' Main.vb's Diagnostics.Process.Start binds to it. It hands the URL to xdg-open, which opens the
' user's browser, and returns without waiting.
Namespace Diagnostics
    Friend Class Process
        Public Shared Function Start(ByVal FileName As String) As System.Diagnostics.Process
            Return System.Diagnostics.Process.Start(New System.Diagnostics.ProcessStartInfo("xdg-open", """" & FileName & """") With {.UseShellExecute = False})
        End Function
    End Class
End Namespace
