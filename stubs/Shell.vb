' Stand-in for Microsoft.VisualBasic's Interaction.Shell off Windows, where Mono's Shell can't start
' a batch file. W7TIC.vbproj compiles it in only where $(OS) is not Windows_NT, so that Main.vb's
' call binds to it. It runs PathName with Wine's cmd and returns the process id without waiting.
' Wine's current drive is the one that holds its working folder, the root folder (Z:), so a path
' rooted at "\", as the program makes under Mono, reaches the same file that the program wrote.
' Mono splits Arguments as a POSIX shell does, where a backslash escapes, so each one is doubled.
Module WineShell
    Public Function Shell(ByVal PathName As String, Optional ByVal Style As AppWinStyle = AppWinStyle.MinimizedFocus) As Integer
        Dim Info As New System.Diagnostics.ProcessStartInfo("wine", "cmd /c " & PathName.Replace("\", "\\"))
        Info.UseShellExecute = False
        Info.WorkingDirectory = "/"
        Info.EnvironmentVariables("WINEDEBUG") = "-all"
        Info.EnvironmentVariables("WINEDLLOVERRIDES") = "mscoree,mshtml="
        Return System.Diagnostics.Process.Start(Info).Id
    End Function
End Module
