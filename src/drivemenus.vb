' Keeps the checkboxes on the main form in step with four shell verbs under
' HKEY_CLASSES_ROOT\Drive\shell: cmd, Defrag, Disk Cleanup and Manage. drivemenuexists reads the
' registry into the checkboxes. For each verb key it finds, it also runs that verb's icon and
' extended checks. The three apply functions go the other way: they write or delete keys and
' values to match the checkboxes. Each verb has its own Try block in every function, so one verb
' failing leaves the other three to run.
Imports Microsoft.Win32
Module drivemenus
    ''' <summary>
    ''' Sets each verb checkbox from whether its key exists, then fills that verb's icon and click
    ''' checkboxes. Those sub-checkboxes are only updated for verbs whose key is present. For a
    ''' missing verb they keep whatever state they had before.
    ''' </summary>
    Public Function drivemenuexists()
        Dim drivesadmin As RegistryKey
        ' OpenSubKey without a writable flag opens read-only and returns Nothing when the key is
        ' absent. That Nothing is the test used below.
        drivesadmin = Registry.ClassesRoot.OpenSubKey("Drive\shell\cmd")
        Dim drivesdefrag As RegistryKey
        drivesdefrag = Registry.ClassesRoot.OpenSubKey("Drive\shell\Defrag")
        Dim drivescleanup As RegistryKey
        drivescleanup = Registry.ClassesRoot.OpenSubKey("Drive\shell\Disk Cleanup")
        Dim drivesmanage As RegistryKey
        drivesmanage = Registry.ClassesRoot.OpenSubKey("Drive\shell\Manage")
        Try
            If drivesadmin Is Nothing Then
                main.chkdrivesadmin.Checked = False
            Else
                main.chkdrivesadmin.Checked = True
                ' The icon and extended checks dereference the key without a null test, so they
                ' may only run in this branch. Any exception they raise is caught by this block's
                ' Catch and shown as the message box.
                menudrivesadminiconexists()
                menudrivesadminextendedexists()
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Try
            If drivesdefrag Is Nothing Then
                main.chkdrivesdefrag.Checked = False
            Else
                main.chkdrivesdefrag.Checked = True
                menudrivesdefragiconexists()
                menudrivesdefragextendedexists()
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Try
            If drivescleanup Is Nothing Then
                main.chkdrivescleanup.Checked = False
            Else
                main.chkdrivescleanup.Checked = True
                menudrivescleanupiconexists()
                menudrivescleanupextendedexists()
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Try
            If drivesmanage Is Nothing Then
                main.chkdrivesmanage.Checked = False
            Else
                main.chkdrivesmanage.Checked = True
                menudrivesmanageiconexists()
                menudrivesmanageextendedexists()
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
    End Function
    ''' <summary>
    ''' Ticks the cmd icon checkbox when the cmd key holds an "icon" value. It is only safe to call
    ''' once the key is known to exist.
    ''' </summary>
    Public Function menudrivesadminiconexists()
        Dim reg1 As RegistryKey
        reg1 = Registry.ClassesRoot
        ' This line sits before the Try, so a missing key or a denied write-open throws to the
        ' caller rather than to the local Catch. GetValue returns Nothing only when the value is
        ' absent, so an empty-string icon still counts as present.
        Dim objicon As Object = reg1.OpenSubKey("Drive\shell\cmd", True).GetValue("icon")
        Try
            If objicon Is Nothing Then
                main.chkdrivesadminicon.Checked = False
            Else
                main.chkdrivesadminicon.Checked = True
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
    End Function
    Public Function menudrivesdefragiconexists()
        Dim reg2 As RegistryKey
        reg2 = Registry.ClassesRoot
        ' Same pattern for Defrag: the key is opened writable outside the Try, and only the
        ' presence of "icon" matters.
        Dim objicon As Object = reg2.OpenSubKey("Drive\shell\Defrag", True).GetValue("icon")
        Try
            If objicon Is Nothing Then
                main.chkdrivesdefragicon.Checked = False
            Else
                main.chkdrivesdefragicon.Checked = True
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
    End Function
    Public Function menudrivescleanupiconexists()
        Dim reg7 As RegistryKey
        reg7 = Registry.ClassesRoot
        Dim objicon As Object = reg7.OpenSubKey("Drive\shell\Disk Cleanup", True).GetValue("icon")
        Try
            If objicon Is Nothing Then
                main.chkdrivescleanupicon.Checked = False
            Else
                main.chkdrivescleanupicon.Checked = True
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
    End Function
    Public Function menudrivesmanageiconexists()
        Dim reg9 As RegistryKey
        reg9 = Registry.ClassesRoot
        ' Same pattern for Manage. If this call is made with no Manage key, it throws before
        ' reaching the Try.
        Dim objicon As Object = reg9.OpenSubKey("Drive\shell\Manage", True).GetValue("icon")
        Try
            If objicon Is Nothing Then
                main.chkdrivesmanageicon.Checked = False
            Else
                main.chkdrivesmanageicon.Checked = True
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
    End Function
    ''' <summary>
    ''' Ticks the cmd click checkbox when an "extended" value exists. The shell uses that value to
    ''' show a verb only on Shift+right-click.
    ''' </summary>
    Public Function menudrivesadminextendedexists()
        Dim reg5 As RegistryKey
        reg5 = Registry.ClassesRoot
        ' Only presence is tested. The empty string written by drivesmenuextendedapply is not
        ' Nothing, so it reads back as checked.
        Dim objextended As Object = reg5.OpenSubKey("Drive\shell\cmd", True).GetValue("extended")
        Try
            If objextended Is Nothing Then
                main.chkdrivesadminclick.Checked = False
            Else
                main.chkdrivesadminclick.Checked = True
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
    End Function
    Public Function menudrivesdefragextendedexists()
        Dim reg6 As RegistryKey
        reg6 = Registry.ClassesRoot
        Dim objextended As Object = reg6.OpenSubKey("Drive\shell\Defrag", True).GetValue("extended")
        Try
            If objextended Is Nothing Then
                main.chkdrivesdefragclick.Checked = False
            Else
                main.chkdrivesdefragclick.Checked = True
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
    End Function
    Public Function menudrivescleanupextendedexists()
        Dim reg9 As RegistryKey
        reg9 = Registry.ClassesRoot
        ' Same presence test for Disk Cleanup. The key name contains a space and must match the
        ' one written by drivesmenuapply exactly.
        Dim objextended As Object = reg9.OpenSubKey("Drive\shell\Disk Cleanup", True).GetValue("extended")
        Try
            If objextended Is Nothing Then
                main.chkdrivescleanupclick.Checked = False
            Else
                main.chkdrivescleanupclick.Checked = True
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
    End Function
    Public Function menudrivesmanageextendedexists()
        Dim reg10 As RegistryKey
        reg10 = Registry.ClassesRoot
        Dim objextended As Object = reg10.OpenSubKey("Drive\shell\Manage", True).GetValue("extended")
        Try
            If objextended Is Nothing Then
                main.chkdrivesmanageclick.Checked = False
            Else
                main.chkdrivesmanageclick.Checked = True
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
    End Function
    ''' <summary>
    ''' Creates or removes each verb key and its command subkey to match the verb checkboxes. Its
    ''' empty Catch blocks drop any failure, for example from lacking write rights to
    ''' HKEY_CLASSES_ROOT, without telling the user.
    ''' </summary>
    Public Function drivesmenuapply()
        Try
            If main.chkdrivesadmin.Checked = True Then
                ' The empty value name sets the key's default value, which the shell shows as the
                ' menu text. Here that text is an indirect shell32 resource reference that the
                ' shell resolves.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\Drive\shell\cmd", "", "@shell32.dll,-8506")
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\Drive\shell\cmd", "NoWorkingDirectory", "")
                ' SetValue creates any missing keys on the path, so the command subkey needs no
                ' separate creation step. The shell substitutes %V with the clicked drive's path.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\Drive\shell\cmd\command", "", "cmd.exe /s /k pushd ""%V""")
            ElseIf main.chkdrivesadmin.Checked = False Then
                ' With no key there is nothing to remove, so the empty branch skips the delete.
                If My.Computer.Registry.ClassesRoot.OpenSubKey("Drive\shell\cmd") Is Nothing Then

                Else
                    Dim reg1 As Microsoft.Win32.RegistryKey
                    reg1 = Registry.ClassesRoot.OpenSubKey("Drive\shell", True)
                    ' DeleteSubKeyTree also removes the command subkey and any icon or extended
                    ' values stored in cmd. The next read therefore shows the sub-checkboxes as
                    ' unset.
                    reg1.DeleteSubKeyTree("cmd")
                End If
            End If
        Catch
        End Try
        Try
            If main.chkdrivesdefrag.Checked = True Then
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\Drive\shell\Defrag", "", "Defrag")
                ' The shell replaces %1 with the selected drive, so clicking drive C: passes that
                ' drive to defrag.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\Drive\shell\Defrag\command", "", "defrag %1 -v")
            ElseIf main.chkdrivesdefrag.Checked = False Then
                If My.Computer.Registry.ClassesRoot.OpenSubKey("Drive\shell\Defrag") Is Nothing Then

                Else
                    Dim reg1 As Microsoft.Win32.RegistryKey
                    reg1 = Registry.ClassesRoot.OpenSubKey("Drive\shell", True)
                    reg1.DeleteSubKeyTree("Defrag")
                End If
            End If
        Catch

        End Try
        Try
            If main.chkdrivescleanup.Checked = True Then
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\Drive\shell\Disk Cleanup", "", "Disk Cleanup")
                ' The same %1 substitution hands the chosen drive to cleanmgr's /d switch.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\Drive\shell\Disk Cleanup\command", "", "cleanmgr.exe /d %1")
            ElseIf main.chkdrivescleanup.Checked = False Then
                If My.Computer.Registry.ClassesRoot.OpenSubKey("Drive\shell\Disk Cleanup") Is Nothing Then

                Else
                    Dim reg1 As Microsoft.Win32.RegistryKey
                    reg1 = Registry.ClassesRoot.OpenSubKey("Drive\shell", True)
                    reg1.DeleteSubKeyTree("Disk Cleanup")
                End If
            End If
        Catch

        End Try
        Try
            If main.chkdrivesmanage.Checked = True Then
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\Drive\shell\Manage", "", "Manage")
                ' There is no placeholder, so this verb starts the same program whichever drive
                ' was clicked.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\Drive\shell\Manage\command", "", "CompMgmtLauncher.exe")
            ElseIf main.chkdrivesmanage.Checked = False Then
                If My.Computer.Registry.ClassesRoot.OpenSubKey("Drive\shell\Manage") Is Nothing Then

                Else
                    Dim reg1 As Microsoft.Win32.RegistryKey
                    reg1 = Registry.ClassesRoot.OpenSubKey("Drive\shell", True)
                    reg1.DeleteSubKeyTree("Manage")
                End If
            End If
        Catch

        End Try
    End Function
    ''' <summary>
    ''' Adds or removes the "icon" value on each verb key to match the icon checkboxes. SetValue
    ''' creates a missing key, so a ticked icon box recreates its verb key with only an icon and no
    ''' command. That happens, for example, if this runs after drivesmenuapply has deleted an
    ''' unticked verb's key. Running drivesmenuapply first means the verb key gets its command and
    ''' text before the icon is added.
    ''' </summary>
    Public Function drivesmenuiconapply()
        Try
            If main.chkdrivesadminicon.Checked = True Then
                ' The icon is taken from the executable file, so only the file name is stored.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\Drive\shell\cmd", "icon", "cmd.exe")
            ElseIf main.chkdrivesadminicon.Checked = False Then
                ' The three-argument GetValue returns the default, Nothing, when either the key or
                ' the value is missing. One test covers both cases before DeleteValue, which would
                ' throw on an absent value.
                If My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\Drive\shell\cmd", "icon", Nothing) Is Nothing Then

                Else
                    Dim reg1 As Microsoft.Win32.RegistryKey
                    reg1 = My.Computer.Registry.ClassesRoot.OpenSubKey("Drive\shell\cmd", True)
                    reg1.DeleteValue("icon")
                End If
            End If
        Catch

        End Try
        Try
            If main.chkdrivesdefragicon.Checked = True Then
                ' Same write-or-delete cycle for Defrag, using the defragmenter UI program as the
                ' icon source.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\Drive\shell\Defrag", "icon", "dfrgui.exe")
            ElseIf main.chkdrivesdefragicon.Checked = False Then
                If My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\Drive\shell\Defrag", "icon", Nothing) Is Nothing Then

                Else
                    Dim reg2 As Microsoft.Win32.RegistryKey
                    reg2 = My.Computer.Registry.ClassesRoot.OpenSubKey("Drive\shell\Defrag", True)
                    reg2.DeleteValue("icon")
                End If
            End If
        Catch

        End Try
        Try
            If main.chkdrivescleanupicon.Checked = True Then
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\Drive\shell\Disk Cleanup", "icon", "cleanmgr.exe")
            ElseIf main.chkdrivescleanupicon.Checked = False Then
                If My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\Drive\shell\Disk Cleanup", "icon", Nothing) Is Nothing Then

                Else
                    Dim reg7 As Microsoft.Win32.RegistryKey
                    reg7 = My.Computer.Registry.ClassesRoot.OpenSubKey("Drive\shell\Disk Cleanup", True)
                    ' The key was opened writable one line above; DeleteValue needs that or it
                    ' throws, and the empty Catch would swallow the error.
                    reg7.DeleteValue("icon")
                End If
            End If
        Catch

        End Try
        Try
            If main.chkdrivesmanageicon.Checked = True Then
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\Drive\shell\Manage", "icon", "CompMgmtLauncher.exe")
            ElseIf main.chkdrivesmanageicon.Checked = False Then
                If My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\Drive\shell\Manage", "icon", Nothing) Is Nothing Then

                Else
                    Dim reg9 As Microsoft.Win32.RegistryKey
                    reg9 = My.Computer.Registry.ClassesRoot.OpenSubKey("Drive\shell\Manage", True)
                    reg9.DeleteValue("icon")
                End If
            End If
        Catch

        End Try
    End Function
    ''' <summary>
    ''' Adds or removes each verb's "extended" value to match the click checkboxes. As with icons, a
    ''' ticked box on a deleted verb recreates that verb's key containing only this value.
    ''' </summary>
    Public Function drivesmenuextendedapply()
        Try
            If main.chkdrivesadminclick.Checked = True Then
                ' The data is empty on purpose: the shell only checks whether "extended" exists.
                ' This also matches the presence-only test in the extended checks above.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\Drive\shell\cmd", "extended", "")
            ElseIf main.chkdrivesadminclick.Checked = False Then
                ' Nothing means either the cmd key or its extended value is absent, so the delete
                ' is skipped and no exception is raised.
                If My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\Drive\shell\cmd", "extended", Nothing) Is Nothing Then

                Else
                    Dim reg1 As Microsoft.Win32.RegistryKey
                    reg1 = My.Computer.Registry.ClassesRoot.OpenSubKey("Drive\shell\cmd", True)
                    reg1.DeleteValue("extended")
                End If
            End If
        Catch

        End Try
        Try
            If main.chkdrivesdefragclick.Checked = True Then
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\Drive\shell\Defrag", "extended", "")
            ElseIf main.chkdrivesdefragclick.Checked = False Then
                If My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\Drive\shell\Defrag", "extended", Nothing) Is Nothing Then

                Else
                    Dim reg2 As Microsoft.Win32.RegistryKey
                    reg2 = My.Computer.Registry.ClassesRoot.OpenSubKey("Drive\shell\Defrag", True)
                    reg2.DeleteValue("extended")
                End If
            End If
        Catch

        End Try
        Try
            If main.chkdrivescleanupclick.Checked = True Then
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\Drive\shell\Disk Cleanup", "extended", "")
            ElseIf main.chkdrivescleanupclick.Checked = False Then
                If My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\Drive\shell\Disk Cleanup", "extended", Nothing) Is Nothing Then

                Else
                    Dim reg9 As Microsoft.Win32.RegistryKey
                    reg9 = My.Computer.Registry.ClassesRoot.OpenSubKey("Drive\shell\Disk Cleanup", True)
                    ' After this deletion, the Disk Cleanup verb again appears on a plain
                    ' right-click, as long as its key still exists.
                    reg9.DeleteValue("extended")
                End If
            End If
        Catch

        End Try
        Try
            If main.chkdrivesmanageclick.Checked = True Then
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\Drive\shell\Manage", "extended", "")
            ElseIf main.chkdrivesmanageclick.Checked = False Then
                If My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\Drive\shell\Manage", "extended", Nothing) Is Nothing Then

                Else
                    Dim reg10 As Microsoft.Win32.RegistryKey
                    reg10 = My.Computer.Registry.ClassesRoot.OpenSubKey("Drive\shell\Manage", True)
                    ' This is the last verb handled. Any earlier verb that failed was skipped by
                    ' its own Catch, so this one still runs.
                    reg10.DeleteValue("extended")
                End If
            End If
        Catch

        End Try
    End Function
End Module
