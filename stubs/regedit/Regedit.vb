' Stand-in for Windows' regedit.exe, so the program's backups run under Mono. It does only what the
' program asks of regedit: "/e FILE KEY" writes KEY with its values and subkeys to FILE in the .reg
' text format, and "/s FILE" merges such a file into the registry (it adds and overwrites, it
' deletes nothing). Only string and DWORD values are carried, the kinds the program writes.
Imports Microsoft.Win32

Module Regedit

    Function Main(ByVal args() As String) As Integer
        If args.Length >= 3 AndAlso args(0).ToLower() = "/e" Then
            Dim output As New Text.StringBuilder("Windows Registry Editor Version 5.00" & vbCrLf & vbCrLf)
            Dim key = OpenKey(args(2), False)
            If key Is Nothing Then
                Console.Error.WriteLine("regedit: no key " & args(2))
                Return 1
            End If
            Export(key, args(2).TrimEnd("\"c), output)
            IO.File.WriteAllText(FindFile(args(1)), output.ToString(), Text.Encoding.Unicode)
        ElseIf args.Length >= 2 AndAlso args(0).ToLower() = "/s" Then
            Import(FindFile(args(1)))
        Else
            Console.Error.WriteLine("usage: regedit /e FILE KEY | regedit /s FILE")
            Return 1
        End If
        Return 0
    End Function

    ' Windows file names ignore case: an existing file whose name differs only in case is the one meant.
    Function FindFile(ByVal path As String) As String
        Dim full = IO.Path.GetFullPath(path)
        Dim folder = IO.Path.GetDirectoryName(full)
        If IO.Directory.Exists(folder) Then
            For Each entry In IO.Directory.GetFiles(folder)
                If String.Equals(IO.Path.GetFileName(entry), IO.Path.GetFileName(full), StringComparison.OrdinalIgnoreCase) Then Return entry
            Next
        End If
        Return full
    End Function

    Function OpenKey(ByVal path As String, ByVal create As Boolean) As RegistryKey
        Dim parts = path.Split(New Char() {"\"c}, 2)
        Dim root As RegistryKey
        Select Case parts(0).ToUpper()
            Case "HKEY_CLASSES_ROOT" : root = Registry.ClassesRoot
            Case "HKEY_CURRENT_USER" : root = Registry.CurrentUser
            Case "HKEY_LOCAL_MACHINE" : root = Registry.LocalMachine
            Case "HKEY_USERS" : root = Registry.Users
            Case "HKEY_CURRENT_CONFIG" : root = Registry.CurrentConfig
            Case Else : Return Nothing
        End Select
        Dim subkey = If(parts.Length = 1, "", parts(1).Trim("\"c))
        If subkey = "" Then Return root
        If create Then Return root.CreateSubKey(subkey)
        Return root.OpenSubKey(subkey)
    End Function

    Sub Export(ByVal key As RegistryKey, ByVal path As String, ByVal output As Text.StringBuilder)
        output.Append("[" & path & "]" & vbCrLf)
        For Each name In key.GetValueNames()
            Dim data As String
            Select Case key.GetValueKind(name)
                Case RegistryValueKind.String : data = Quote(CStr(key.GetValue(name)))
                Case RegistryValueKind.DWord : data = "dword:" & CInt(key.GetValue(name)).ToString("x8")
                Case Else : Continue For
            End Select
            output.Append(If(name = "", "@", Quote(name)) & "=" & data & vbCrLf)
        Next
        output.Append(vbCrLf)
        For Each subkeyname In key.GetSubKeyNames()
            Using subkey = key.OpenSubKey(subkeyname)
                Export(subkey, path & "\" & subkeyname, output)
            End Using
        Next
    End Sub

    Sub Import(ByVal file As String)
        Dim key As RegistryKey = Nothing
        For Each line In IO.File.ReadAllLines(file)
            line = line.Trim()
            If line.StartsWith("[") AndAlso line.EndsWith("]") Then
                key = OpenKey(line.Substring(1, line.Length - 2), True)
            ElseIf key IsNot Nothing AndAlso (line.StartsWith("@=") OrElse line.StartsWith("""")) Then
                Dim pos = 1
                Dim name = ""
                If line.StartsWith("""") Then pos = 0 : name = Unquote(line, pos)
                Dim data = line.Substring(pos + 1)
                If data.StartsWith("""") Then
                    key.SetValue(name, Unquote(data, 0))
                ElseIf data.ToLower().StartsWith("dword:") Then
                    key.SetValue(name, Convert.ToInt32(data.Substring(6), 16), RegistryValueKind.DWord)
                End If
            End If
        Next
    End Sub

    Function Quote(ByVal value As String) As String
        Return """" & value.Replace("\", "\\").Replace("""", "\""") & """"
    End Function

    ' Reads the quoted string that starts at text(pos), and leaves pos just after its closing quote.
    Function Unquote(ByVal text As String, ByRef pos As Integer) As String
        Dim value As New Text.StringBuilder()
        pos += 1
        Do While pos < text.Length AndAlso text(pos) <> """"c
            If text(pos) = "\"c AndAlso pos + 1 < text.Length Then pos += 1
            value.Append(text(pos))
            pos += 1
        Loop
        pos += 1
        Return value.ToString()
    End Function

End Module
