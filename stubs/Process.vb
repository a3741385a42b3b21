' Stand-in for Windows' shell opening a web or mail address, for running the program under Mono, where
' Process.Start with such an address throws "Cannot find the specified file" (a known runtime fault)
' and so ends the program from the About tab's click handlers. The build compiles it into the program
' only where the OS is not Windows. An unqualified Process.Start in the program finds the one here
' before System.Diagnostics': it gives http, https and mailto addresses to xdg-open, the desktop's
' opener, and hands every other call on unchanged.
Class Process

    Shared Function Start(ByVal fileName As String) As System.Diagnostics.Process
        If IsAddress(fileName) Then Return System.Diagnostics.Process.Start("xdg-open", """" & fileName & """")
        Return System.Diagnostics.Process.Start(fileName)
    End Function

    Shared Function Start(ByVal fileName As String, ByVal arguments As String) As System.Diagnostics.Process
        ' xdg-open takes the address alone.
        If IsAddress(fileName) Then Return Start(fileName)
        Return System.Diagnostics.Process.Start(fileName, arguments)
    End Function

    Private Shared Function IsAddress(ByVal fileName As String) As Boolean
        For Each scheme In {"http:", "https:", "mailto:"}
            If fileName.StartsWith(scheme, StringComparison.OrdinalIgnoreCase) Then Return True
        Next
        Return False
    End Function

End Class
