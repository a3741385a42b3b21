' Reads and writes the registry entries behind a set of Explorer right-click menu items, and
' mirrors them into checkboxes on the main form. menuexists and its per-item icon and extended
' helpers read the registry and check each box when a key or value is present. menuapply,
' menuiconapply and menuextendedapply work the other way: they create entries for checked boxes
' and delete them for cleared ones. On the read side, an item's icon and extended helpers run only
' after the item's own key is found, because those helpers open that key without a null test.
' Every item sits in its own Try, so one failing item does not stop the rest; reads report errors
' in a message box, while the apply methods drop them silently.
Imports Microsoft.Win32
''' <summary>
''' The module holds no fields. All state lives in the registry and in the checkboxes on main, and
''' members are called without an instance.
''' </summary>
Module filemenus

    '------------------File Registry Exists Sub
    Public Function menuexists()

        ' Every key is opened read-only before the first Try, and later only its presence is
        ' tested. OpenSubKey returns Nothing for an absent subkey, which clears that item's box.
        Dim filemenuadminexists As RegistryKey = Registry.ClassesRoot.OpenSubKey("Directory\shell\runas")
        Dim filemenufileindexing As RegistryKey = Registry.ClassesRoot.OpenSubKey("Directory\shell\FileListing")
        Dim filemenuhidefile As RegistryKey = Registry.ClassesRoot.OpenSubKey("*\shell\Hide File")
        Dim filemenuhidefile2 As RegistryKey = Registry.ClassesRoot.OpenSubKey("Directory\shell\Hide Folder")
        Dim filemenuopenwithnotepad As RegistryKey = Registry.ClassesRoot.OpenSubKey("*\shell\OpenWithNotepad")
        Dim filemenutakeown As RegistryKey = Registry.ClassesRoot.OpenSubKey("Directory\shell\TakeOwn")
        Dim filemenuregister As RegistryKey = Registry.ClassesRoot.OpenSubKey("exefile\shell\Register")
        ' The copy-to and move-to items are handler entries named by a class ID under
        ' AllFilesystemObjects. They have no icon or extended settings, so their blocks below set
        ' a single checkbox.
        Dim filemenucopyto As RegistryKey = Registry.ClassesRoot.OpenSubKey("AllFilesystemObjects\shellex\ContextMenuHandlers\{C2FBB630-2971-11D1-A18C-00C04FD75D13}")
        ' These two read a value, not a subkey. Any value present checks the box, whatever its
        ' data, even 0. The Policies key may be missing, which reads as no value.
        Dim filemenuendec = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced", True).GetValue("EncryptionContextMenu")
        Dim filemenusendtodrives = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", True)?.GetValue("NoDrivesInSendToMenu")
        Dim filemenumoveto As RegistryKey = Registry.ClassesRoot.OpenSubKey("AllFilesystemObjects\shellex\ContextMenuHandlers\{C2FBB631-2971-11D1-A18C-00C04FD75D13}")
        ' Toggle and Select All sit under Directory\Background, the menu shown on a folder's empty
        ' space rather than on an item in it.
        Dim filemenutoggle As RegistryKey = Registry.ClassesRoot.OpenSubKey("Directory\Background\shell\Toggle")
        ' Registry key names ignore case, so SelectAll here opens the same key that the helpers
        ' and apply code spell Selectall.
        Dim filemenuselectall As RegistryKey = Registry.ClassesRoot.OpenSubKey("Directory\Background\shell\SelectAll")

        ' When the key is found, the icon and extended helpers run inside this same Try. When it
        ' is absent they are not called, so their checkboxes keep whatever state they already had.
        Try
            If filemenuadminexists Is Nothing Then
                main.chkfileadmin.Checked = False
            Else
                main.chkfileadmin.Checked = True
                ' Both helpers reopen runas and call GetValue directly on the result, so they
                ' depend on the presence test above having found the key.
                menuadminiconexists()
                menuadminextendedexists()
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Try
            If filemenuselectall Is Nothing Then
                main.chkfileselectall.Checked = False
            Else
                main.chkfileselectall.Checked = True
                menuselectalliconexists()
                menuselectallextendedexists()
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Try
            If filemenufileindexing Is Nothing Then
                main.chkfilefilelist.Checked = False
            Else
                main.chkfilefilelist.Checked = True
                menufilelisticonexists()
                menufilelistextendedexists()
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Try
            If filemenuhidefile Is Nothing Then
                main.chkfilehidefile.Checked = False
            Else
                main.chkfilehidefile.Checked = True
                menuhidefileiconexists()
                menuhidefileextendedexists()
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Try
            If filemenuhidefile2 Is Nothing Then
                main.chkfilehidefile2.Checked = False
            Else
                main.chkfilehidefile2.Checked = True
                menuhidefileicon2exists()
                menuhidefileextended2exists()
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Try
            If filemenuopenwithnotepad Is Nothing Then
                main.chkfilenotepad.Checked = False
            Else
                main.chkfilenotepad.Checked = True
                menuopenwithnotepadiconexists()
                menuopenwithnotepadextendedexists()
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Try
            If filemenutakeown Is Nothing Then
                main.chkfileown.Checked = False
            Else
                main.chkfileown.Checked = True
                menutakeowniconexists()
                menutakeownextendedexists()
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Try
            If filemenuregister Is Nothing Then
                main.chkfileregister.Checked = False
            Else
                main.chkfileregister.Checked = True
                menuregistericonexists()
                menuregisterextendedexists()
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Try
            ' No helper calls follow for copy-to, move-to, encryption or send-to-drives, because
            ' menuiconapply and menuextendedapply have no settings for these items either.
            If filemenucopyto Is Nothing Then
                main.chkfilecopyto.Checked = False
            Else
                main.chkfilecopyto.Checked = True
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Try
            ' filemenuendec holds the value's data, not a key. Any data counts as present,
            ' including the 1 that menuapply writes.
            If filemenuendec Is Nothing Then
                main.chkfileendec.Checked = False
            Else
                main.chkfileendec.Checked = True
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Try
            ' The box follows only whether NoDrivesInSendToMenu exists. For that reason menuapply
            ' clears the item by deleting the value, not by writing 0.
            If filemenusendtodrives Is Nothing Then
                main.chkfilesendtodrives.Checked = False
            Else
                main.chkfilesendtodrives.Checked = True
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Try
            If filemenumoveto Is Nothing Then
                main.chkfilemoveto.Checked = False
            Else
                main.chkfilemoveto.Checked = True
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Try
            If filemenutoggle Is Nothing Then
                main.chkfiletoggle.Checked = False
            Else
                main.chkfiletoggle.Checked = True
                menutoggleiconexists()
                menutoggleextendedexists()
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        ' A Function with no As clause returns Object. Every function here returns Nothing, so
        ' callers get no status, and read errors reach the user only through the message boxes.
        Return Nothing
    End Function

    '-------------File Registry Icons Exist Sub
    Public Function menuadminiconexists()
        ' Precondition: Directory\shell\runas must exist, since GetValue is called straight on the
        ' OpenSubKey result, outside the Try. The key is opened writable although it is only read,
        ' so the open asks for write access to HKEY_CLASSES_ROOT. Any icon value, whatever its
        ' data, checks the box.
        Dim filemenuadminiconexists = Registry.ClassesRoot.OpenSubKey("Directory\shell\runas", True).GetValue("icon")
        Try
            If filemenuadminiconexists Is Nothing Then
                main.chkfileadminicon.Checked = False
            Else
                main.chkfileadminicon.Checked = True
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Return Nothing
    End Function
    Public Function menuselectalliconexists()
        ' Selectall resolves to the same key that menuexists opened as SelectAll, because lookups
        ' ignore case.
        Dim filemenuselectalliconexists = Registry.ClassesRoot.OpenSubKey("Directory\Background\shell\Selectall", True).GetValue("icon")
        Try
            If filemenuselectalliconexists Is Nothing Then
                main.chkfileselectallicon.Checked = False
            Else
                main.chkfileselectallicon.Checked = True
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Return Nothing
    End Function
    Public Function menufilelisticonexists()
        ' menuiconapply stores a program name in this icon value, but only the value's presence is
        ' read, so any data checks the box.
        Dim filemenufilelisticonexists = Registry.ClassesRoot.OpenSubKey("Directory\shell\FileListing", True).GetValue("icon")
        Try
            If filemenufilelisticonexists Is Nothing Then
                main.chkfilefilelisticon.Checked = False
            Else
                main.chkfilefilelisticon.Checked = True
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Return Nothing
    End Function
    Public Function menuhidefileiconexists()
        ' The file variant sits under *, the class that applies to every file type. The folder
        ' variant below sits under Directory.
        Dim filemenuhidefileiconexists = Registry.ClassesRoot.OpenSubKey("*\shell\Hide File", True).GetValue("icon")
        Try
            If filemenuhidefileiconexists Is Nothing Then
                main.chkfilehidefileicon.Checked = False
            Else
                main.chkfilehidefileicon.Checked = True
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Return Nothing
    End Function

    Public Function menuhidefileicon2exists()
        ' Only the Hide Folder icon is read. The Unhide Folder icon, which menuiconapply writes
        ' alongside it, is not read, so this one box stands for both.
        Dim filemenuhidefileiconexists = Registry.ClassesRoot.OpenSubKey("Directory\shell\Hide Folder", True).GetValue("icon")
        Try
            If filemenuhidefileiconexists Is Nothing Then
                main.chkfilehidefileicon2.Checked = False
            Else
                main.chkfilehidefileicon2.Checked = True
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Return Nothing
    End Function

    Public Function menuopenwithnotepadiconexists()
        ' OpenwithNotepad and OpenWithNotepad name the same key, since registry names ignore case.
        Dim filemenuopenwithnotepadiconexists = Registry.ClassesRoot.OpenSubKey("*\shell\OpenwithNotepad", True).GetValue("icon")
        Try
            If filemenuopenwithnotepadiconexists Is Nothing Then
                main.chkfilenotepadicon.Checked = False
            Else
                main.chkfilenotepadicon.Checked = True
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Return Nothing
    End Function
    Public Function menutakeowniconexists()
        ' Only Directory\shell\TakeOwn is read, although menuapply writes TakeOwn under both * and
        ' Directory. The one box therefore reflects the folder entry.
        Dim filemenutakeowniconexists = Registry.ClassesRoot.OpenSubKey("Directory\shell\TakeOwn", True).GetValue("icon")
        Try
            If filemenutakeowniconexists Is Nothing Then
                main.chkfileownicon.Checked = False
            Else
                main.chkfileownicon.Checked = True
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Return Nothing
    End Function
    Public Function menuregistericonexists()
        ' The register verb of exefile alone decides this box. It stands for the six register and
        ' unregister verbs that menuiconapply writes across exefile, dllfile and ocxfile.
        Dim filemenuregistericonexists = Registry.ClassesRoot.OpenSubKey("exefile\shell\register", True).GetValue("icon")
        Try
            If filemenuregistericonexists Is Nothing Then
                main.chkfileregistericon.Checked = False
            Else
                main.chkfileregistericon.Checked = True
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Return Nothing
    End Function

    Public Function menutoggleiconexists()
        ' Only the Toggle key under Directory\Background is read. The icons that menuiconapply
        ' writes for the two subcommands under HKEY_LOCAL_MACHINE are not read.
        Dim filemenutoggleiconexists = Registry.ClassesRoot.OpenSubKey("Directory\Background\shell\Toggle", True).GetValue("icon")
        Try
            If filemenutoggleiconexists Is Nothing Then
                main.chkfiletoggleicon.Checked = False
            Else
                main.chkfiletoggleicon.Checked = True
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Return Nothing
    End Function

    '-----------------File Registry Extendeds Exist Sub
    Public Function menuadminextendedexists()
        ' A shell verb with an extended value is shown only when Shift is held during the
        ' right-click. Its data is ignored: menuextendedapply writes an empty string, and only
        ' presence is tested here.
        Dim filemenuadminextendedexists = Registry.ClassesRoot.OpenSubKey("Directory\shell\runas", True).GetValue("extended")
        Try
            If filemenuadminextendedexists Is Nothing Then
                main.chkfileadminclick.Checked = False
            Else
                main.chkfileadminclick.Checked = True
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Return Nothing
    End Function
    Public Function menuselectallextendedexists()
        ' Same precondition as the icon helper: the Selectall key must exist before GetValue runs.
        Dim filemenuselectallextendedexists = Registry.ClassesRoot.OpenSubKey("Directory\Background\shell\Selectall", True).GetValue("extended")
        Try
            If filemenuselectallextendedexists Is Nothing Then
                main.chkfileselectallclick.Checked = False
            Else
                main.chkfileselectallclick.Checked = True
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Return Nothing
    End Function
    Public Function menufilelistextendedexists()
        ' The FileListing key must exist. menuexists calls this only after its own open of
        ' Directory\shell\FileListing succeeded.
        Dim filemenufilelistextendedexists = Registry.ClassesRoot.OpenSubKey("Directory\shell\FileListing", True).GetValue("extended")
        Try
            If filemenufilelistextendedexists Is Nothing Then
                main.chkfilefilelistclick.Checked = False
            Else
                main.chkfilefilelistclick.Checked = True
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Return Nothing
    End Function
    Public Function menuhidefileextendedexists()
        ' Reads only the Hide File key. The UnHide File extended value written with it is not
        ' consulted.
        Dim filemenuhidefileextendedexists = Registry.ClassesRoot.OpenSubKey("*\shell\Hide File", True).GetValue("extended")
        Try
            If filemenuhidefileextendedexists Is Nothing Then
                main.chkfilehidefileclick.Checked = False
            Else
                main.chkfilehidefileclick.Checked = True
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Return Nothing
    End Function

    Public Function menuhidefileextended2exists()
        ' Hide Folder alone decides the box. The matching Unhide Folder value is written and
        ' removed with it but never read.
        Dim filemenuhidefileextended2exists = Registry.ClassesRoot.OpenSubKey("Directory\shell\Hide Folder", True).GetValue("extended")
        Try
            If filemenuhidefileextended2exists Is Nothing Then
                main.chkfilehidefileclick2.Checked = False
            Else
                main.chkfilehidefileclick2.Checked = True
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Return Nothing
    End Function

    Public Function menuopenwithnotepadextendedexists()
        ' The key must exist, and any extended data checks the box.
        Dim filemenuopenwithnotepadextendedexists = Registry.ClassesRoot.OpenSubKey("*\shell\OpenWithNotepad", True).GetValue("extended")
        Try
            If filemenuopenwithnotepadextendedexists Is Nothing Then
                main.chkfilenotepadclick.Checked = False
            Else
                main.chkfilenotepadclick.Checked = True
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Return Nothing
    End Function
    Public Function menutakeownextendedexists()
        ' As with the icon, only the folder entry is read, not the TakeOwn key under *.
        Dim filemenutakeownextendedexists = Registry.ClassesRoot.OpenSubKey("Directory\shell\TakeOwn", True).GetValue("extended")
        Try
            If filemenutakeownextendedexists Is Nothing Then
                main.chkfileownclick.Checked = False
            Else
                main.chkfileownclick.Checked = True
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Return Nothing
    End Function
    Public Function menuregisterextendedexists()
        ' The exefile register verb decides the box for all six register and unregister verbs.
        Dim filemenuregisterextendedexists = Registry.ClassesRoot.OpenSubKey("exefile\shell\register", True).GetValue("extended")
        Try
            If filemenuregisterextendedexists Is Nothing Then
                main.chkfileregisterclick.Checked = False
            Else
                main.chkfileregisterclick.Checked = True
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Return Nothing
    End Function

    Public Function menutoggleextendedexists()
        ' Reads only the Toggle parent. The extended values on the two CommandStore subcommands
        ' are not checked.
        Dim filemenutoggleextendedexists = Registry.ClassesRoot.OpenSubKey("Directory\Background\shell\Toggle", True).GetValue("extended")
        Try
            If filemenutoggleextendedexists Is Nothing Then
                main.chkfiletoggleclick.Checked = False
            Else
                main.chkfiletoggleclick.Checked = True
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Return Nothing
    End Function
    

    '-------File Menu Menu Apply
    Public Function menuapply()
        ' Each item follows one pattern. A checked box writes the verb key, its menu text and its
        ' command through SetValue, which creates any missing keys on the path. A cleared box
        ' deletes the key tree, but only after checking that it exists, because DeleteSubKeyTree
        ' throws on a missing subkey. The empty Catch drops any error, such as access denied when
        ' not elevated, and the next item still runs.
        Try
        If main.chkfileadmin.Checked = True Then
            ' An empty value name sets the key's default value, which the shell shows as the
            ' verb's menu text.
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\Directory\shell\runas", "", "Open Admin Command Prompt Here")
            ' NoWorkingDirectory is read by presence, so an empty string is enough to set it.
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\Directory\shell\runas", "NoWorkingDirectory", "")
            ' %L is the selected folder's long path. pushd changes to it, mapping a drive letter
            ' for a UNC path, before the window title is set. /k keeps the prompt open afterwards.
            ' Chr(34) is the double quote. The quotes around %L keep a folder name with & or
            ' other command characters one path for pushd.
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\Directory\shell\runas\command", "", "cmd.exe /k " & Chr(34) & "pushd " & Chr(34) & "%L" & Chr(34) & " && title Command Prompt" & Chr(34))
        Else
            If main.chkfileadmin.Checked = False Then
                ' A separate read-only open tests for the key, so the writable parent is opened
                ' only when there is something to delete.
                If My.Computer.Registry.ClassesRoot.OpenSubKey("Directory\shell\runas") Is Nothing Then
                Else
                    Dim DirectoryShell As Microsoft.Win32.RegistryKey
                    DirectoryShell = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey("Directory\shell", True)
                    DirectoryShell.DeleteSubKeyTree("runas")
                End If
            End If
        End If
        Catch
        End Try
        Try
        If main.chkfileselectall.Checked = True Then
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\Directory\Background\shell\Selectall", "", "Select All")
            ' The command runs a script at a fixed path under System32 through wscript.exe. This
            ' method writes only the menu entry and does not create that script, so the menu item
            ' works only if the file is already there.
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\Directory\Background\shell\Selectall\command", "", "C:\windows\system32\wscript.exe " & Chr(34) & "C:\Windows\System32\RightClickFiles\SelectAll.vbs" & Chr(34))
        Else
            If main.chkfileselectall.Checked = False Then
                If My.Computer.Registry.ClassesRoot.OpenSubKey("Directory\Background\shell\Selectall") Is Nothing Then
                Else
                    Dim DirectoryBackgroundShell As Microsoft.Win32.RegistryKey
                    DirectoryBackgroundShell = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey("Directory\Background\shell", True)
                    DirectoryBackgroundShell.DeleteSubKeyTree("Selectall")
                End If
            End If
        End If
        Catch
        End Try
        Try
        If main.chkfilefilelist.Checked = True Then
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\Directory\shell\FileListing", "", "Create FileListing Text")
            ' In the dir command, /a includes hidden and system entries, /-p turns off pausing,
            ' and /o:gen lists folders first, then sorts by extension and name. The output file
            ' name has no folder, so it is written to the directory cmd starts in. /c closes the
            ' window once dir ends.
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\Directory\shell\FileListing\command", "", "cmd /c dir " & Chr(34) & "%L" & Chr(34) & " /a /-p /o:gen >  File_Listing.txt")
        Else
            If main.chkfilefilelist.Checked = False Then
                If My.Computer.Registry.ClassesRoot.OpenSubKey("Directory\shell\FileListing") Is Nothing Then
                Else
                    Dim DirectoryShell As Microsoft.Win32.RegistryKey
                    DirectoryShell = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey("Directory\shell", True)
                    DirectoryShell.DeleteSubKeyTree("FileListing")
                    ' Close releases the writable handle to Directory\shell once the delete is
                    ' done.
                    DirectoryShell.Close()
                End If
            End If
        End If
        Catch
        End Try
        Try
        If main.chkfilehidefile.Checked = True Then
            ' HasLUAShield works by presence and puts the elevation shield beside the entry. The
            ' default value, the menu text, is left empty here, unlike most other items.
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\*\shell\Hide File", "", "")
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\*\shell\Hide File", "HasLUAShield", "")
            ' %1 is the clicked file's path. attrib +h sets its hidden attribute, and the Unhide
            ' verb below clears it with -h. The quotes keep a path with spaces as one argument.
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\*\shell\Hide File\command", "", "attrib +h " & Chr(34) & "%1" & Chr(34))
            ' Hide and Unhide are written as a pair. Removal below tests only Hide File but
            ' deletes both.
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\*\shell\Unhide File", "", "")
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\*\shell\Unhide File", "HasLUAShield", "")
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\*\shell\Unhide File\command", "", "attrib -h " & Chr(34) & "%1" & Chr(34))
        Else
            If main.chkfilehidefile.Checked = False Then
                If My.Computer.Registry.ClassesRoot.OpenSubKey("*\shell\Hide File") Is Nothing Then
                Else
                    Dim ShellShell As Microsoft.Win32.RegistryKey
                    ' Hide File is deleted before Unhide File. If Unhide File is missing, its
                    ' DeleteSubKeyTree throws and the block ends in the Catch with Hide File
                    ' already gone.
                    ShellShell = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey("*\shell", True)
                    ShellShell.DeleteSubKeyTree("Hide File")
                    ShellShell.Close()
                    ShellShell = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey("*\shell", True)
                    ShellShell.DeleteSubKeyTree("Unhide File")
                    ShellShell.Close()
                End If
            End If
        End If
        Catch
        End Try
        Try
        If main.chkfilehidefile2.Checked = True Then
            ' Same pair as the file variant, but under Directory, so it appears on folders and %1
            ' is the folder path.
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\Directory\shell\Hide Folder", "", "")
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\Directory\shell\Hide Folder", "HasLUAShield", "")
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\Directory\shell\Hide Folder\command", "", "attrib +h " & Chr(34) & "%1" & Chr(34))
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\Directory\shell\Unhide Folder", "", "")
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\Directory\shell\Unhide Folder", "HasLUAShield", "")
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\Directory\shell\Unhide Folder\command", "", "attrib -h " & Chr(34) & "%1" & Chr(34))
        Else
            If main.chkfilehidefile2.Checked = False Then
                If My.Computer.Registry.ClassesRoot.OpenSubKey("Directory\shell\Hide Folder") Is Nothing Then
                Else
                    Dim ShellShell As Microsoft.Win32.RegistryKey
                    ShellShell = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey("Directory\shell", True)
                    ShellShell.DeleteSubKeyTree("Hide Folder")
                    ShellShell.Close()
                    ShellShell = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey("Directory\shell", True)
                    ShellShell.DeleteSubKeyTree("Unhide Folder")
                    ShellShell.Close()
                End If
            End If
        End If
        Catch
        End Try
        Try
        If main.chkfilenotepad.Checked = True Then
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\*\shell\OpenWithNotepad", "", "Open With Notepad")
            ' notepad.exe is named without a folder, so it is found through the system search path
            ' when the command runs.
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\*\shell\OpenWithNotepad\command", "", "notepad.exe %1")
        Else
            If main.chkfilenotepad.Checked = False Then
                If My.Computer.Registry.ClassesRoot.OpenSubKey("*\shell\OpenWithNotepad") Is Nothing Then
                Else
                    Dim ShellShell As Microsoft.Win32.RegistryKey
                    ShellShell = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey("*\shell", True)
                    ShellShell.DeleteSubKeyTree("OpenWithNotepad")
                    ShellShell.Close()
                End If
            End If
        End If
        Catch
        End Try
        Try
        If main.chkfileown.Checked = True Then
            ' TakeOwn is written under * for files and under Directory for folders, both using the
            ' same cmd chain. The && runs icacls only when takeown succeeds, and the grant gives
            ' the Administrators group full control.
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\*\shell\TakeOwn", "", "Take Ownership")
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\*\shell\TakeOwn", "NoWorkingDirectory", "")
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\*\shell\TakeOwn\command", "", "cmd.exe /c takeown /f " & Chr(34) & "%1" & Chr(34) & " && icacls " & Chr(34) & "%1" & Chr(34) & " /grant administrators:F")
            ' The same command is stored again as IsolatedCommand, so the result is the same
            ' whichever of the two values the shell reads.
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\*\shell\TakeOwn\command", "IsolatedCommand", "cmd.exe /c takeown /f " & Chr(34) & "%1" & Chr(34) & " && icacls " & Chr(34) & "%1" & Chr(34) & " /grant administrators:F")
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\Directory\shell\TakeOwn", "", "Take Ownership")
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\Directory\shell\TakeOwn", "NoWorkingDirectory", "")
            ' The folder version adds /T, so icacls applies the grant to everything beneath the
            ' folder too. takeown has no /r here, so it takes ownership of the folder itself only.
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\Directory\shell\TakeOwn\command", "", "cmd.exe /c takeown /f " & Chr(34) & "%1" & Chr(34) & " && icacls " & Chr(34) & "%1" & Chr(34) & " /grant administrators:F /T")
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\Directory\shell\TakeOwn\command", "IsolatedCommand", "cmd.exe /c takeown /f " & Chr(34) & "%1" & Chr(34) & " && icacls " & Chr(34) & "%1" & Chr(34) & " /grant administrators:F /T")
        Else
            If main.chkfileown.Checked = False Then
                ' Presence is tested on the Directory key, yet the * entry is deleted first. If
                ' the * entry is missing, its delete throws and the Directory delete is skipped.
                If My.Computer.Registry.ClassesRoot.OpenSubKey("Directory\shell\TakeOwn") Is Nothing Then
                Else
                    Dim ShellShell As Microsoft.Win32.RegistryKey
                    ShellShell = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey("*\shell", True)
                    ShellShell.DeleteSubKeyTree("TakeOwn")
                    ShellShell.Close()
                    ShellShell = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey("Directory\shell", True)
                    ShellShell.DeleteSubKeyTree("TakeOwn")
                    ShellShell.Close()
                End If
            End If
        End If
        Catch
        End Try
        Try
        If main.chkfileregister.Checked = True Then
            ' The & before R marks R as the menu access key. An exe is run with /REGSERVER or
            ' /UNREGSERVER, while dll and ocx files go through regsvr32, which uses /u to
            ' unregister.
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\exefile\shell\register", "", "&Register")
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\exefile\shell\register\command", "", Chr(34) & "%1" & Chr(34) & " /REGSERVER")
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\exefile\shell\unregister", "", "&UnRegister")
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\exefile\shell\unregister\command", "", Chr(34) & "%1" & Chr(34) & " /UNREGSERVER")
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\dllfile\shell\register", "", "&Register")
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\dllfile\shell\register\command", "", "regsvr32 " & Chr(34) & "%1" & Chr(34))
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\dllfile\shell\unregister", "", "&UnRegister")
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\dllfile\shell\unregister\command", "", "regsvr32 /u " & Chr(34) & "%1" & Chr(34))
            ' The ocxfile class gets its Content Type and Custom Control values along with its
            ' verbs. Removal below deletes only the verbs and leaves these values in place.
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\ocxfile", "Content Type", "application/x-msdownload")
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\ocxfile", "Custom Control", "")
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\ocxfile\shell\register", "", "&Register")
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\ocxfile\shell\register\command", "", "regsvr32 " & Chr(34) & "%1" & Chr(34))
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\ocxfile\shell\unregister", "", "&UnRegister")
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\ocxfile\shell\unregister\command", "", "regsvr32 /u " & Chr(34) & "%1" & Chr(34))
        Else
            If main.chkfileregister.Checked = False Then
                ' The exefile register key alone decides removal of all six verbs. Each
                ' DeleteSubKeyTree throws on a missing subkey, so the first missing one leaves
                ' every later one in place.
                If My.Computer.Registry.ClassesRoot.OpenSubKey("exefile\shell\register") Is Nothing Then
                Else
                    Dim ShellShell As Microsoft.Win32.RegistryKey
                    ShellShell = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey("exefile\shell", True)
                    ShellShell.DeleteSubKeyTree("register")
                    ShellShell.DeleteSubKeyTree("unregister")
                    ShellShell = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey("dllfile\shell", True)
                    ShellShell.DeleteSubKeyTree("register")
                    ShellShell.DeleteSubKeyTree("unregister")
                    ShellShell = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey("ocxfile", True)
                    ShellShell = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey("ocxfile\shell", True)
                    ShellShell.DeleteSubKeyTree("register")
                    ShellShell.DeleteSubKeyTree("unregister")
                    ShellShell.Close()
                End If
            End If
        End If
        Catch
        End Try
        Try
        If main.chkfilecopyto.Checked = True Then
            ' Writing the default value is what creates the key, and the key is all this entry
            ' needs. The shell loads the handler whose class ID names a subkey of
            ' ContextMenuHandlers for every file system object.
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\AllFilesystemObjects\shellex\ContextMenuHandlers\{C2FBB630-2971-11D1-A18C-00C04FD75D13}", "", "")
        Else
            If main.chkfilecopyto.Checked = False Then
                If My.Computer.Registry.ClassesRoot.OpenSubKey("AllFilesystemObjects\shellex\ContextMenuHandlers\{C2FBB630-2971-11D1-A18C-00C04FD75D13}") Is Nothing Then
                Else
                    Dim ShellShell As Microsoft.Win32.RegistryKey
                    ShellShell = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey("AllFilesystemObjects\shellex\ContextMenuHandlers", True)
                    ShellShell.DeleteSubKeyTree("{C2FBB630-2971-11D1-A18C-00C04FD75D13}")
                    ShellShell.Close()
                End If
            End If
        End If
        Catch
        End Try
        Try
        If main.chkfileendec.Checked = True Then
            ' SetValue stores the Integer 1 as a DWORD. Clearing deletes the value instead of
            ' writing 0, because menuexists treats any value, 0 included, as checked.
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced", "EncryptionContextMenu", 1)
        Else
            If main.chkfileendec.Checked = False Then
                ' If the Advanced key cannot be opened, GetValue throws and the empty Catch leaves
                ' the value untouched.
                If My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced", True).GetValue("EncryptionContextMenu") Is Nothing Then
                Else
                    Dim ExplorerAdvanced As Microsoft.Win32.RegistryKey
                    ExplorerAdvanced = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced", True)
                    ExplorerAdvanced.DeleteValue("EncryptionContextMenu")
                    ExplorerAdvanced.Close()
                End If
            End If
        End If
        Catch
        End Try
        Try
        If main.chkfilesendtodrives.Checked = True Then
            ' This is a per-user policy value under HKEY_CURRENT_USER. SetValue creates the
            ' Policies\Explorer key when it is missing.
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", "NoDrivesInSendToMenu", 1)
        Else
            If main.chkfilesendtodrives.Checked = False Then
                ' When Policies\Explorer is absent, the open returns Nothing and GetValue throws.
                ' The Catch then skips the item, and there is no value to delete in that case
                ' anyway.
                If My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", True).GetValue("NoDrivesInSendToMenu") Is Nothing Then
                Else
                    Dim ExplorerPolicies As Microsoft.Win32.RegistryKey
                    ExplorerPolicies = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", True)
                    ExplorerPolicies.DeleteValue("NoDrivesInSendToMenu")
                    ExplorerPolicies.Close()
                End If
            End If
        End If
        Catch
        End Try
        Try
        If main.chkfilemoveto.Checked = True Then
            ' Same pattern as copy-to, under the move-to class ID. The two keys are separate, so
            ' each item is set or removed on its own.
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\AllFilesystemObjects\shellex\ContextMenuHandlers\{C2FBB631-2971-11D1-A18C-00C04FD75D13}", "", "")
        Else
            If main.chkfilemoveto.Checked = False Then
                If My.Computer.Registry.ClassesRoot.OpenSubKey("AllFilesystemObjects\shellex\ContextMenuHandlers\{C2FBB631-2971-11D1-A18C-00C04FD75D13}") Is Nothing Then
                Else
                    Dim ShellShell As Microsoft.Win32.RegistryKey
                    ShellShell = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey("AllFilesystemObjects\shellex\ContextMenuHandlers", True)
                    ShellShell.DeleteSubKeyTree("{C2FBB631-2971-11D1-A18C-00C04FD75D13}")
                    ShellShell.Close()
                End If
            End If
        End If
        Catch
        End Try



        Try
        If main.chkfiletoggle.Checked = True Then
            ' Toggle is a cascading menu. MUIVerb gives the parent's text, and SubCommands lists
            ' verb names that the shell looks up under CommandStore\shell in HKEY_LOCAL_MACHINE,
            ' written next. Writing there needs administrator rights; without them the first
            ' failed write sends the block to the Catch, and the later entries are not written.
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\Directory\Background\Shell\Toggle", "MUIVerb", "Toggle File Visibility")
            ' The names in SubCommands are separated by semicolons. Each must match one of the
            ' CommandStore subkey names below, or that submenu entry has nothing to run.
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\Directory\Background\Shell\Toggle", "SubCommands", "Show Hidden Files" & ";" & "Hide Hidden Files")
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\CommandStore\shell\Show Hidden Files", "", "Show Hidden Files")
            ' Each subcommand runs its own script, at a fixed path under System32, through
            ' wscript.exe.
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\CommandStore\shell\Show Hidden Files\command", "", "C:\windows\system32\wscript.exe " & Chr(34) & "C:\Windows\System32\RightClickFiles\ShowFile.vbs" & Chr(34))
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\CommandStore\shell\Hide Hidden Files", "", "Hide Hidden Files")
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\CommandStore\shell\Hide Hidden Files\command", "", "C:\windows\system32\wscript.exe " & Chr(34) & "C:\Windows\System32\RightClickFiles\HideFile.vbs" & Chr(34))
        Else
            If main.chkfiletoggle.Checked = False Then
                If My.Computer.Registry.ClassesRoot.OpenSubKey("Directory\Background\Shell\Toggle") Is Nothing Then
                Else
                    Dim DirectoryBackgroundShell As Microsoft.Win32.RegistryKey
                    DirectoryBackgroundShell = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey("Directory\Background\Shell", True)
                    ' The parent verb is deleted first, then the two CommandStore entries. A
                    ' missing entry throws and leaves the ones after it.
                    DirectoryBackgroundShell.DeleteSubKeyTree("Toggle")
                    DirectoryBackgroundShell = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\CommandStore\shell", True)
                    DirectoryBackgroundShell.DeleteSubKeyTree("Show Hidden Files")
                    DirectoryBackgroundShell.DeleteSubKeyTree("Hide Hidden Files")
                    DirectoryBackgroundShell.Close()
                End If
            End If
        End If
        Catch
        End Try
        Return Nothing
    End Function

    '-----------------File Menu Icon Apply
    Public Function menuiconapply()
        ' Icon values go onto the verb keys that menuapply creates. SetValue creates a missing
        ' key, so checking an icon box for an item whose key is absent writes a key holding only
        ' the icon value.
        Try
        If main.chkfileadminicon.Checked = True Then
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\Directory\shell\runas", "icon", "cmd.exe")
        Else
            If main.chkfileadminicon.Checked = False Then
                ' GetValue with a full path returns the given default, Nothing, when either the
                ' key or the value is missing, so this one test covers both cases.
                If My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\Directory\shell\runas", "icon", Nothing) Is Nothing Then
                Else
                    My.Computer.Registry.ClassesRoot.OpenSubKey("Directory\shell\runas", True).DeleteValue("icon")
                End If
            End If
        End If
        Catch
        End Try
        Try
        If main.chkfileselectallicon.Checked = True Then
            ' Visual Basic strings have no escape sequences, so the doubled backslashes are stored
            ' exactly as written. The number after the comma selects an icon in shell32.dll by
            ' index.
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\Directory\Background\shell\Selectall", "icon", "%SystemRoot%\\System32\\shell32.dll,250")
        Else
            If main.chkfileselectallicon.Checked = False Then
                If My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\Directory\Background\shell\Selectall", "icon", Nothing) Is Nothing Then
                Else
                    My.Computer.Registry.ClassesRoot.OpenSubKey("Directory\Background\shell\Selectall", True).DeleteValue("icon")
                End If
            End If
        End If
        Catch
        End Try
        Try
        If main.chkfilefilelisticon.Checked = True Then
            ' The icon value names a program file rather than a dll with an index. Only its
            ' presence matters to menufilelisticonexists.
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\Directory\shell\FileListing", "icon", "rundll32.exe")
        Else
            If main.chkfilefilelisticon.Checked = False Then
                If My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\Directory\shell\FileListing", "icon", Nothing) Is Nothing Then
                Else
                    My.Computer.Registry.ClassesRoot.OpenSubKey("Directory\shell\FileListing", True).DeleteValue("icon")
                End If
            End If
        End If
        Catch
        End Try
        Try
        If main.chkfilehidefileicon.Checked = True Then
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\*\shell\Hide File", "icon", "%SystemRoot%\\System32\\shell32.dll,152")
            ' UnHide File here and Unhide File in menuapply are the same key, since registry names
            ' ignore case.
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\*\shell\UnHide File", "icon", "%SystemRoot%\\System32\\shell32.dll,134")
        Else
            If main.chkfilehidefileicon.Checked = False Then
                If My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\*\shell\Hide File", "icon", Nothing) Is Nothing Then
                Else
                    My.Computer.Registry.ClassesRoot.OpenSubKey("*\shell\Hide File", True).DeleteValue("icon")
                    ' DeleteValue with False does not throw when the value is missing. The
                    ' one-argument calls elsewhere throw in that case, which ends their block in
                    ' the Catch.
                    My.Computer.Registry.ClassesRoot.OpenSubKey("*\shell\UnHide File", True).DeleteValue("icon", False)
                End If
            End If
        End If
        Catch
        End Try
        Try
            If main.chkfilehidefileicon2.Checked = True Then
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\Directory\shell\Hide Folder", "icon", "%SystemRoot%\\System32\\shell32.dll,234")
                ' Hide Folder and Unhide Folder get different icons. Only the Hide Folder icon is
                ' tested before the pair is removed.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\Directory\shell\UnHide Folder", "icon", "%SystemRoot%\\System32\\shell32.dll,205")
            Else
                If main.chkfilehidefileicon2.Checked = False Then
                    If My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\Directory\shell\Hide Folder", "icon", Nothing) Is Nothing Then
                    Else
                        My.Computer.Registry.ClassesRoot.OpenSubKey("Directory\shell\Hide Folder", True).DeleteValue("icon")
                        My.Computer.Registry.ClassesRoot.OpenSubKey("Directory\shell\UnHide Folder", True).DeleteValue("icon", False)
                    End If
                End If
            End If
        Catch
        End Try
        Try
        If main.chkfilenotepadicon.Checked = True Then
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\*\shell\OpenWithNotepad", "icon", "notepad.exe")
        Else
            If main.chkfilenotepadicon.Checked = False Then
                If My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\*\shell\OpenWithNotepad", "icon", Nothing) Is Nothing Then
                Else
                    My.Computer.Registry.ClassesRoot.OpenSubKey("*\shell\OpenWithNotepad", True).DeleteValue("icon")
                End If
            End If
        End If
        Catch
        End Try
        Try
        If main.chkfileownicon.Checked = True Then
            ' The file and folder TakeOwn verbs share one icon, matching the single checkbox that
            ' covers both.
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\*\shell\TakeOwn", "icon", "%SystemRoot%\\System32\\shell32.dll,223")
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\Directory\shell\TakeOwn", "icon", "%SystemRoot%\\System32\\shell32.dll,223")
        Else
            If main.chkfileownicon.Checked = False Then
                If My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\*\shell\TakeOwn", "icon", Nothing) Is Nothing Then
                Else
                    ' The * value was tested above. The Directory delete takes the one-argument
                    ' form, so if that value is missing it throws at the end of the block.
                    My.Computer.Registry.ClassesRoot.OpenSubKey("*\shell\TakeOwn", True).DeleteValue("icon")
                    My.Computer.Registry.ClassesRoot.OpenSubKey("Directory\shell\TakeOwn", True).DeleteValue("icon")
                End If
            End If
        End If
        Catch
        End Try
        Try
        If main.chkfileregistericon.Checked = True Then
            ' Register and unregister get the same icon within each class, and each of exefile,
            ' dllfile and ocxfile uses its own index.
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\exefile\shell\register", "icon", "%SystemRoot%\\System32\\shell32.dll,71")
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\dllfile\shell\register", "icon", "%SystemRoot%\\System32\\shell32.dll,72")
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\ocxfile\shell\register", "icon", "%SystemRoot%\\System32\\shell32.dll,69")
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\exefile\shell\unregister", "icon", "%SystemRoot%\\System32\\shell32.dll,71")
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\dllfile\shell\unregister", "icon", "%SystemRoot%\\System32\\shell32.dll,72")
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\ocxfile\shell\unregister", "icon", "%SystemRoot%\\System32\\shell32.dll,69")
        Else
            If main.chkfileregistericon.Checked = False Then
                If My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\exefile\shell\register", "icon", Nothing) Is Nothing Then
                Else
                    ' The six deletes run in this order. A missing value throws, and a missing key
                    ' makes OpenSubKey return Nothing with the same result, so either one leaves
                    ' every later icon in place.
                    My.Computer.Registry.ClassesRoot.OpenSubKey("exefile\shell\register", True).DeleteValue("icon")
                    My.Computer.Registry.ClassesRoot.OpenSubKey("dllfile\shell\register", True).DeleteValue("icon")
                    My.Computer.Registry.ClassesRoot.OpenSubKey("ocxfile\shell\register", True).DeleteValue("icon")
                    My.Computer.Registry.ClassesRoot.OpenSubKey("exefile\shell\unregister", True).DeleteValue("icon")
                    My.Computer.Registry.ClassesRoot.OpenSubKey("dllfile\shell\unregister", True).DeleteValue("icon")
                    My.Computer.Registry.ClassesRoot.OpenSubKey("ocxfile\shell\unregister", True).DeleteValue("icon")
                End If
            End If
        End If
        Catch
        End Try
        Try
        If main.chkfiletoggleicon.Checked = True Then
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\Directory\Background\Shell\Toggle", "icon", "%SystemRoot%\\System32\\shell32.dll,126")
            ' These two CommandStore icons are written under HKEY_LOCAL_MACHINE, so they need
            ' administrator rights. They use single backslashes, unlike the Toggle value above.
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\CommandStore\shell\Show Hidden Files", "icon", "%SystemRoot%\System32\shell32.dll,266")
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\CommandStore\shell\Hide Hidden Files", "icon", "%SystemRoot%\System32\shell32.dll,155")
        Else
            If main.chkfiletoggleicon.Checked = False Then
                If My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\Directory\Background\Shell\Toggle", "icon", Nothing) Is Nothing Then
                Else
                    ' Only the Toggle icon is tested. The two CommandStore deletes throw if their
                    ' values are already missing.
                    My.Computer.Registry.ClassesRoot.OpenSubKey("Directory\Background\Shell\Toggle", True).DeleteValue("icon")
                    My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\CommandStore\shell\Show Hidden Files", True).DeleteValue("icon")
                    My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\CommandStore\shell\Hide Hidden Files", True).DeleteValue("icon")
                End If
            End If
        End If
        Catch
        End Try
        Return Nothing
    End Function

    '---------------File Menu Extended Apply
    Public Function menuextendedapply()
        ' Each item writes or deletes an empty extended value, using the same presence test and
        ' delete pattern as menuiconapply. The shell reads the value by presence and then shows
        ' the verb only on a Shift right-click.
        Try
            If main.chkfileadminclick.Checked = True Then
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\Directory\shell\runas", "extended", "")
            Else
                If main.chkfileadminclick.Checked = False Then
                    ' The full-path GetValue returns Nothing for a missing key or value alike, so
                    ' clearing the box does nothing when runas itself is gone.
                    If My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\Directory\shell\runas", "extended", Nothing) Is Nothing Then
                    Else
                        My.Computer.Registry.ClassesRoot.OpenSubKey("Directory\shell\runas", True).DeleteValue("extended")
                    End If
                End If
            End If
        Catch
        End Try
        Try
            If main.chkfileselectallclick.Checked = True Then
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\Directory\Background\shell\Selectall", "extended", "")
            Else
                If main.chkfileselectallclick.Checked = False Then
                    If My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\Directory\Background\shell\Selectall", "extended", Nothing) Is Nothing Then
                    Else
                        My.Computer.Registry.ClassesRoot.OpenSubKey("Directory\Background\shell\Selectall", True).DeleteValue("extended")
                    End If
                End If
            End If
        Catch
        End Try
        Try
            If main.chkfilefilelistclick.Checked = True Then
                ' SetValue creates FileListing if it is absent. A checked box here therefore
                ' leaves a key holding only the extended value when the item itself is not
                ' applied.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\Directory\shell\FileListing", "extended", "")
            Else
                If main.chkfilefilelistclick.Checked = False Then
                    If My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\Directory\shell\FileListing", "extended", Nothing) Is Nothing Then
                    Else
                        My.Computer.Registry.ClassesRoot.OpenSubKey("Directory\shell\FileListing", True).DeleteValue("extended")
                    End If
                End If
            End If
        Catch
        End Try
        Try
        If main.chkfilehidefileclick.Checked = True Then
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\*\shell\Hide File", "extended", "")
            ' The extended flag goes on both Hide File and UnHide File, so the pair appears or
            ' hides together.
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\*\shell\UnHide File", "extended", "")
        Else
            If main.chkfilehidefileclick.Checked = False Then
                If My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\*\shell\Hide File", "extended", Nothing) Is Nothing Then
                Else
                    My.Computer.Registry.ClassesRoot.OpenSubKey("*\shell\Hide File", True).DeleteValue("extended")
                    ' The False argument lets a missing Unhide value pass without an error. The
                    ' Hide File delete above has no such argument and throws if its value is gone.
                    My.Computer.Registry.ClassesRoot.OpenSubKey("*\shell\UnHide File", True).DeleteValue("extended", False)
                End If
            End If
        End If
        Catch
        End Try
        Try
            If main.chkfilehidefileclick2.Checked = True Then
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\Directory\shell\Hide Folder", "extended", "")
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\Directory\shell\UnHide Folder", "extended", "")
            Else
                If main.chkfilehidefileclick2.Checked = False Then
                    If My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\Directory\shell\Hide Folder", "extended", Nothing) Is Nothing Then
                    Else
                        My.Computer.Registry.ClassesRoot.OpenSubKey("Directory\shell\Hide Folder", True).DeleteValue("extended")
                        My.Computer.Registry.ClassesRoot.OpenSubKey("Directory\shell\UnHide Folder", True).DeleteValue("extended", False)
                    End If
                End If
            End If
        Catch
        End Try
        Try
        If main.chkfilenotepadclick.Checked = True Then
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\*\shell\OpenWithNotepad", "extended", "")
        Else
            If main.chkfilenotepadclick.Checked = False Then
                If My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\*\shell\OpenWithNotepad", "extended", Nothing) Is Nothing Then
                Else
                    My.Computer.Registry.ClassesRoot.OpenSubKey("*\shell\OpenWithNotepad", True).DeleteValue("extended")
                End If
            End If
        End If
        Catch
        End Try
        Try
        If main.chkfileownclick.Checked = True Then
            ' Both TakeOwn verbs get the flag, in line with the single box for files and folders.
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\*\shell\TakeOwn", "extended", "")
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\Directory\shell\TakeOwn", "extended", "")
        Else
            If main.chkfileownclick.Checked = False Then
                If My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\*\shell\TakeOwn", "extended", Nothing) Is Nothing Then
                Else
                    My.Computer.Registry.ClassesRoot.OpenSubKey("*\shell\TakeOwn", True).DeleteValue("extended")
                    My.Computer.Registry.ClassesRoot.OpenSubKey("Directory\shell\TakeOwn", True).DeleteValue("extended")
                End If
            End If
        End If
        Catch
        End Try
        Try
        If main.chkfileregisterclick.Checked = True Then
            ' All six register and unregister verbs are flagged, matching the six icons in
            ' menuiconapply.
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\exefile\shell\register", "extended", "")
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\dllfile\shell\register", "extended", "")
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\ocxfile\shell\register", "extended", "")
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\exefile\shell\unregister", "extended", "")
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\dllfile\shell\unregister", "extended", "")
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\ocxfile\shell\unregister", "extended", "")
        Else
            If main.chkfileregisterclick.Checked = False Then
                If My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\exefile\shell\register", "extended", Nothing) Is Nothing Then
                Else
                    ' A missing value or key at any step throws. Values later in this list then
                    ' stay set, and menuregisterextendedexists reads only the first one.
                    My.Computer.Registry.ClassesRoot.OpenSubKey("exefile\shell\register", True).DeleteValue("extended")
                    My.Computer.Registry.ClassesRoot.OpenSubKey("dllfile\shell\register", True).DeleteValue("extended")
                    My.Computer.Registry.ClassesRoot.OpenSubKey("ocxfile\shell\register", True).DeleteValue("extended")
                    My.Computer.Registry.ClassesRoot.OpenSubKey("exefile\shell\unregister", True).DeleteValue("extended")
                    My.Computer.Registry.ClassesRoot.OpenSubKey("dllfile\shell\unregister", True).DeleteValue("extended")
                    My.Computer.Registry.ClassesRoot.OpenSubKey("ocxfile\shell\unregister", True).DeleteValue("extended")
                End If
            End If
        End If
        Catch
        End Try
        Try
            If main.chkfiletoggleclick.Checked = True Then
                ' The flag goes on the Toggle parent and on both CommandStore subcommands. The
                ' latter two writes need administrator rights under HKEY_LOCAL_MACHINE.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\Directory\Background\Shell\Toggle", "extended", "")
                My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\CommandStore\shell\Show Hidden Files", "extended", "")
                My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\CommandStore\shell\Hide Hidden Files", "extended", "")
            Else

                If main.chkfiletoggleclick.Checked = False Then
                    If My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\Directory\Background\Shell\Toggle", "extended", Nothing) Is Nothing Then
                    Else
                        ' Only the parent's value is tested before all three are deleted. A
                        ' missing subcommand value throws and leaves the one after it.
                        My.Computer.Registry.ClassesRoot.OpenSubKey("Directory\Background\Shell\Toggle", True).DeleteValue("extended")
                        My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\CommandStore\shell\Show Hidden Files", True).DeleteValue("extended")
                        My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\CommandStore\shell\Hide Hidden Files", True).DeleteValue("extended")
                    End If
                End If
            End If
        Catch
        End Try
        ' As with the other apply methods, the result is always Nothing, and errors are dropped by
        ' the empty Catch blocks above rather than reported.
        Return Nothing
    End Function
End Module
