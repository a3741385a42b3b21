' Stand-in for Windows' System Restore, for running the program under Mono, where
' GetObject("winmgmts:...") always fails. The build compiles it into the program only where the OS is
' not Windows. An unqualified GetObject in the program finds the one here before
' Microsoft.VisualBasic's: it answers the System Restore moniker with SystemRestore below and hands
' every other call on.
Imports Microsoft.Win32

Module SystemRestoreMoniker

    Function GetObject(Optional ByVal PathName As String = Nothing, Optional ByVal [Class] As String = Nothing) As Object
        If String.Equals(PathName, "winmgmts:\\.\root\default:Systemrestore", StringComparison.OrdinalIgnoreCase) Then Return New SystemRestore()
        Return Interaction.GetObject(PathName, [Class])
    End Function

End Module

''' <summary>
''' Records restore points, one line each, in SystemRestore/restorepoints.txt under the user's local
''' application data folder ($XDG_DATA_HOME or ~/.local/share), where the rstrui.exe stand-in lists
''' them. Nothing is ever restored from them.
''' </summary>
Public Class SystemRestore

    Public Shared ReadOnly PointsFile As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "SystemRestore", "restorepoints.txt")

    ''' <summary>Returns 0 once the point is recorded; while DisableSR is 1, records nothing and returns ERROR_SERVICE_DISABLED.</summary>
    Public Function CreateRestorePoint(ByVal Description As String, ByVal RestorePointType As Integer, ByVal EventType As Integer) As Integer
        If CInt(Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows NT\CurrentVersion\SystemRestore", "DisableSR", 0)) = 1 Then Return 1058
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(PointsFile))
        IO.File.AppendAllText(PointsFile, Now.ToString("yyyy-MM-dd HH:mm:ss") & "  " & Description & "  (type " & RestorePointType & ", event " & EventType & ")" & vbLf)
        Return 0
    End Function

End Class
