' Stand-in for System.Diagnostics.Process.Start(address): since 6.6, Mono on Linux no longer hands an
' address to the desktop's browser, so this hands it to xdg-open (xdg-utils), which uses $BROWSER where set.
Public Class Process
    Public Shared Function Start(ByVal address As String) As System.Diagnostics.Process
        Return System.Diagnostics.Process.Start("xdg-open", address)
    End Function
End Class
