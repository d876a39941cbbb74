''' <summary>
''' Stand-in for the shell's opening of a web address, compiled only off Windows: Mono's
''' Process.Start(url) can't open one, so the address is handed to xdg-open.
''' </summary>
Public Class Process
    Shared Function Start(ByVal Url As String) As System.Diagnostics.Process
        Return System.Diagnostics.Process.Start("xdg-open", Url)
    End Function
End Class
