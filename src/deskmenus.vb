' Keeps the desktop background right-click menu and a set of checkboxes on the main form in step,
' in both directions. deskmenusexists probes one registry key per menu entry under
' HKEY_CLASSES_ROOT\DesktopBackground and ticks or clears the matching box. For each key it finds,
' it calls a reader that ticks the icon box from the "icon" value (there is none for the Windows
' Switcher entry) and a reader that ticks the Shift-only box from the "extended" value.
' deskmenuapply, deskmenuiconapply and deskmenuextendedapply work the other way, creating or
' deleting those keys and values from the current box states. The checkboxes are the only state
' the functions share, so key names must match between readers and writers, though letter case may
' differ.
Imports Microsoft
Imports Microsoft.Win32
''' <summary>
''' The module holds no fields and caches nothing. The registry is read again on each call, and each
''' apply function writes whatever the boxes show at the moment it runs.
''' </summary>
Module deskmenus
    ''' <summary>
    ''' Has no As clause, so it returns Object, and it always returns Nothing; its effect is on the
    ''' form. It probes 26 keys, one per menu entry, and sets each entry's main box from whether the
    ''' key exists. It reads the icon and extended flags only for keys that exist, so the icon and
    ''' Shift boxes of a missing entry keep whatever state they had.
    ''' </summary>
    Function deskmenusexists()
        ' All 26 opens are read-only and run before the first Try. An exception from any of them
        ' leaves the function with no error box and no box updated. OpenSubKey returns Nothing for
        ' a missing key, and that is the only test used below.
        Dim adminCheck As Win32.RegistryKey = Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\Administrative Tools")
        Dim godCheck As Win32.RegistryKey = Registry.ClassesRoot.OpenSubKey("DesktopBackground\Shell\GodMode")
        Dim calcCheck As Win32.RegistryKey = Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\Calculator")
        Dim manageCheck As Win32.RegistryKey = Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\Computer Manager")
        Dim controlCheck As Win32.RegistryKey = Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\Control Panel")
        Dim fileCheck As Win32.RegistryKey = Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\File Location")
        Dim defragCheck As Win32.RegistryKey = Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\Defragger")
        Dim deviceCheck As Win32.RegistryKey = Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\Device Manager")
        Dim recyclerCheck As Win32.RegistryKey = Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\Recycle")
        ' This entry is a context menu handler registered under shellex\ContextMenuHandlers, not a
        ' verb under shell. It has no command subkey, and no icon is read for it later.
        Dim flipCheck As Win32.RegistryKey = Registry.ClassesRoot.OpenSubKey("DesktopBackground\shellex\ContextMenuHandlers\Windows Switcher")
        Dim configurationCheck As Win32.RegistryKey = Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\MSConfig")
        Dim noteCheck As Win32.RegistryKey = Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\Notepad")
        Dim paintCheck As Win32.RegistryKey = Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\MSPaint")
        Dim regCheck As Win32.RegistryKey = Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\Regedit")
        Dim resourceCheck As Win32.RegistryKey = Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\ResMon")
        Dim servicesCheck As Win32.RegistryKey = Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\Services")
        Dim snipCheck As Win32.RegistryKey = Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\Snipping Tool")
        Dim stickCheck As Win32.RegistryKey = Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\Sticky Notes")
        Dim restoreCheck As Win32.RegistryKey = Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\Restore")
        Dim taskCheck As Win32.RegistryKey = Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\Task Manager")
        Dim lockCheck As Win32.RegistryKey = Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\Lock PC")
        Dim restartCheck As Win32.RegistryKey = Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\Restart PC")
        Dim shutdownCheck As Win32.RegistryKey = Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\Shutdown PC")
        Dim sleepCheck As Win32.RegistryKey = Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\Sleep PC")
        Dim hibernateCheck As Win32.RegistryKey = Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\Hibernate PC")
        Dim diskCheck As Win32.RegistryKey = Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\Disk Cleanup")
        ' Each entry has its own Try, so a failure shows one "Error retrieving data from registry"
        ' box and the next entry is still processed. Example: if the icon reader for
        ' Administrative Tools throws, the box is shown, the extended reader for that entry is
        ' skipped, and the Disk Cleanup block runs next.
        Try
            ' Example: with no Administrative Tools key, chkdeskadmintools is cleared and neither
            ' reader is called, so chkdeskadmintoolsicon and chkdeskadmclick keep their earlier
            ' state.
            If (adminCheck Is Nothing) Then
                main.chkdeskadmintools.Checked = False
            Else
                main.chkdeskadmintools.Checked = True
                ' The readers do not receive adminCheck; each reopens the key itself, and opens it
                ' writable. An exception from that open or from the value read surfaces in this
                ' block's Catch.
                deskmenuadmintoolsiconexists()
                deskmenuadmintoolsextendedexists()
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Try
            ' The blocks run in a fixed order that differs from the order of the opens above. Disk
            ' Cleanup is checked second although its key is opened last, which only decides which
            ' error box appears first.
            If (diskCheck Is Nothing) Then
                main.chkdeskdisk.Checked = False
            Else
                main.chkdeskdisk.Checked = True
                deskmenudiskiconexists()
                deskmenudiskextendedexists()
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Try
            ' The GodMode key is addressed with a capital "Shell" here and in its readers.
            ' Registry key names are case-insensitive, so this is the same parent key as "shell"
            ' elsewhere.
            If (godCheck Is Nothing) Then
                main.chkdeskgodmode.Checked = False
            Else
                main.chkdeskgodmode.Checked = True
                deskmenugodmodeiconexists()
                deskmenugodmodeextendedexists()
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Try
            If (calcCheck Is Nothing) Then
                main.chkdeskcalc.Checked = False
            Else
                main.chkdeskcalc.Checked = True
                deskmenucalciconexists()
                deskmenucalcextendedexists()
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Try
            If (manageCheck Is Nothing) Then
                main.chkdeskmanage.Checked = False
            Else
                main.chkdeskmanage.Checked = True
                deskmenumanageiconexists()
                deskmenumanageextendedexists()
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Try
            If (controlCheck Is Nothing) Then
                main.chkdeskcontrol.Checked = False
            Else
                main.chkdeskcontrol.Checked = True
                deskmenucontroliconexists()
                deskmenucontrolextendedexists()
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Try
            If (fileCheck Is Nothing) Then
                main.chkdeskfilelocate.Checked = False
            Else
                main.chkdeskfilelocate.Checked = True
                deskmenufilelocateiconexists()
                deskmenufilelocateextendedexists()
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Try
            If (defragCheck Is Nothing) Then
                main.chkdeskdefrag.Checked = False
            Else
                main.chkdeskdefrag.Checked = True
                deskmenudefragiconexists()
                deskmenudefragextendedexists()
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Try
            If (deviceCheck Is Nothing) Then
                main.chkdeskdevice.Checked = False
            Else
                main.chkdeskdevice.Checked = True
                deskmenudeviceiconexists()
                deskmenudeviceextendedexists()
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Try
            ' Windows Switcher has no icon reader; only its Shift-only box is read back, from an
            ' "extended" value on the handler key itself.
            If (flipCheck Is Nothing) Then
                main.chkdeskflip3d.Checked = False
            Else
                main.chkdeskflip3d.Checked = True
                deskmenuflip3dextendedexists()
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Try
            If (configurationCheck Is Nothing) Then
                main.chkdeskconfig.Checked = False
            Else
                main.chkdeskconfig.Checked = True
                deskmenuconfigiconexists()
                deskmenuconfigextendedexists()
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Try
            If (noteCheck Is Nothing) Then
                main.chkdesknotepad.Checked = False
            Else
                main.chkdesknotepad.Checked = True
                deskmenunotepadiconexists()
                deskmenunotepadextendedexists()
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Try
            If (paintCheck Is Nothing) Then
                main.chkdeskpaint.Checked = False
            Else
                main.chkdeskpaint.Checked = True
                deskmenupainticonexists()
                deskmenupaintextendedexists()
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Try
            ' The Recycle key is the one deskmenuapply fills with resource-based label values and
            ' a DelegateExecute command, but the existence of the key alone decides this box.
            If (recyclerCheck Is Nothing) Then
                main.chkdeskrecycle.Checked = False
            Else
                main.chkdeskrecycle.Checked = True
                deskmenurecycleiconexists()
                deskmenurecycleextendedexists()
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Try
            If (regCheck Is Nothing) Then
                main.chkdeskreg.Checked = False
            Else
                main.chkdeskreg.Checked = True
                deskmenuregiconexists()
                deskmenuregextendedexists()
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Try
            If (resourceCheck Is Nothing) Then
                main.chkdeskresource.Checked = False
            Else
                main.chkdeskresource.Checked = True
                deskmenuresourceiconexists()
                deskmenuresourceextendedexists()
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Try
            If (servicesCheck Is Nothing) Then
                main.chkdeskservices.Checked = False
            Else
                main.chkdeskservices.Checked = True
                deskmenuservicesiconexists()
                deskmenuservicesextendedexists()
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Try
            If (snipCheck Is Nothing) Then
                main.chkdesksnip.Checked = False
            Else
                main.chkdesksnip.Checked = True
                deskmenusnipiconexists()
                deskmenusnipextendedexists()
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Try
            If (stickCheck Is Nothing) Then
                main.chkdesksticky.Checked = False
            Else
                main.chkdesksticky.Checked = True
                deskmenustickyiconexists()
                deskmenustickyextendedexists()
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Try
            If (restoreCheck Is Nothing) Then
                main.chkdeskrestore.Checked = False
            Else
                main.chkdeskrestore.Checked = True
                deskmenurestoreiconexists()
                deskmenurestoreextendedexists()
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Try
            If (taskCheck Is Nothing) Then
                main.chkdesktask.Checked = False
            Else
                main.chkdesktask.Checked = True
                deskmenutaskiconexists()
                deskmenutaskextendedexists()
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Try
            If (lockCheck Is Nothing) Then
                main.chkdesklock.Checked = False
            Else
                main.chkdesklock.Checked = True
                deskmenulockiconexists()
                deskmenulockextendedexists()
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Try
            If (restartCheck Is Nothing) Then
                main.chkdeskrestart.Checked = False
            Else
                main.chkdeskrestart.Checked = True
                deskmenurestarticonexists()
                deskmenurestartextendedexists()
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Try
            If (shutdownCheck Is Nothing) Then
                main.chkdeskshutdown.Checked = False
            Else
                main.chkdeskshutdown.Checked = True
                deskmenushutdowniconexists()
                deskmenushutdownextendedexists()
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Try
            If (sleepCheck Is Nothing) Then
                main.chkdesksleep.Checked = False
            Else
                main.chkdesksleep.Checked = True
                deskmenusleepiconexists()
                deskmenusleepextendedexists()
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Try
            If (hibernateCheck Is Nothing) Then
                main.chkdeskhibernate.Checked = False
            Else
                main.chkdeskhibernate.Checked = True
                deskmenuhibernateiconexists()
                deskmenuhibernateextendedexists()
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        ' Nothing is returned whether all 26 blocks succeeded or some showed an error box, so a
        ' caller cannot tell from the result whether the form matches the registry.
        Return Nothing
    End Function
    ''' <summary>
    ''' Reads the "icon" value of the Administrative Tools key and ticks chkdeskadmintoolsicon when
    ''' the value is present, whatever its data; deskmenuiconapply writes it as "mmc.exe". It is
    ''' called only from deskmenusexists, after that key was found.
    ''' </summary>
    Function deskmenuadmintoolsiconexists()
        ' The open and GetValue lie outside the Try. If the key was removed after deskmenusexists
        ' checked it, OpenSubKey returns Nothing and GetValue throws a NullReferenceException.
        ' That exception, like one from opening the key writable without write access, goes up to
        ' the caller's Catch, not to the Catch below.
        Dim adminiconCheck As Object = Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\Administrative Tools", True).GetValue("icon")
        ' Only the checkbox assignment is guarded, so this Catch fires only when setting Checked
        ' fails.
        Try
            If (adminiconCheck Is Nothing) Then
                main.chkdeskadmintoolsicon.Checked = False
            Else
                main.chkdeskadmintoolsicon.Checked = True
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' The Disk Cleanup reader ticks chkdeskdiskicon when the key has an "icon" value.
    ''' deskmenuiconapply stores "cleanmgr.exe", but any data a user or another tool put there ticks
    ''' the box the same way, because only presence is tested.
    ''' </summary>
    Function deskmenudiskiconexists()
        Dim diskiconCheck As Object = Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\Disk Cleanup", True).GetValue("icon")
        Try
            If (diskiconCheck Is Nothing) Then
                main.chkdeskdiskicon.Checked = False
            Else
                main.chkdeskdiskicon.Checked = True
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' The GodMode reader; its path keeps the capital "Shell", which names the same key as
    ''' elsewhere. deskmenuiconapply writes "control.exe" as this entry's icon, and whether that
    ''' value is present decides chkdeskgodmodeicon.
    ''' </summary>
    Function deskmenugodmodeiconexists()
        Dim godiconCheck As Object = Registry.ClassesRoot.OpenSubKey("DesktopBackground\Shell\GodMode", True).GetValue("icon")
        Try
            If (godiconCheck Is Nothing) Then
                main.chkdeskgodmodeicon.Checked = False
            Else
                main.chkdeskgodmodeicon.Checked = True
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' The Calculator reader for chkdeskcalcicon. The value's type is not checked, so a DWORD or
    ''' binary "icon" value ticks the box just as the "calc.exe" string written by deskmenuiconapply
    ''' does.
    ''' </summary>
    Function deskmenucalciconexists()
        Dim calciconCheck As Object = Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\Calculator", True).GetValue("icon")
        Try
            If (calciconCheck Is Nothing) Then
                main.chkdeskcalcicon.Checked = False
            Else
                main.chkdeskcalcicon.Checked = True
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' The Computer Manager reader for chkdeskmanageicon. The key name is "Computer Manager", while
    ''' deskmenuapply labels the entry "Computer Management"; only the key name matters to this
    ''' reader.
    ''' </summary>
    Function deskmenumanageiconexists()
        Dim manageiconCheck As Object = Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\Computer Manager", True).GetValue("icon")
        Try
            If (manageiconCheck Is Nothing) Then
                main.chkdeskmanageicon.Checked = False
            Else
                main.chkdeskmanageicon.Checked = True
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' The Control Panel reader for chkdeskcontrolicon; it reads back the "Control.exe" icon that
    ''' deskmenuiconapply writes. If it throws, deskmenusexists also skips
    ''' deskmenucontrolextendedexists for the same entry, because both share one Try there.
    ''' </summary>
    Function deskmenucontroliconexists()
        Dim controliconCheck As Object = Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\Control Panel", True).GetValue("icon")
        Try
            If (controliconCheck Is Nothing) Then
                main.chkdeskcontrolicon.Checked = False
            Else
                main.chkdeskcontrolicon.Checked = True
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' The File Location reader for chkdeskfilelocateicon. deskmenuiconapply writes an indexed icon
    ''' reference, "imageres.dll,108", here; the reader does not parse it and only tests that some
    ''' value exists.
    ''' </summary>
    Function deskmenufilelocateiconexists()
        Dim fileiconCheck As Object = Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\File Location", True).GetValue("icon")
        Try
            If (fileiconCheck Is Nothing) Then
                main.chkdeskfilelocateicon.Checked = False
            Else
                main.chkdeskfilelocateicon.Checked = True
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' The Defragger reader for chkdeskdefragicon, paired with the "dfrgui.exe" icon from
    ''' deskmenuiconapply. It opens the key writable, so on an account that cannot write
    ''' HKEY_CLASSES_ROOT the open can throw, and deskmenusexists shows its error box instead of
    ''' updating this box.
    ''' </summary>
    Function deskmenudefragiconexists()
        Dim defragiconCheck As Object = Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\Defragger", True).GetValue("icon")
        Try
            If (defragiconCheck Is Nothing) Then
                main.chkdeskdefragicon.Checked = False
            Else
                main.chkdeskdefragicon.Checked = True
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' The Device Manager reader for chkdeskdeviceicon; deskmenuiconapply stores "devmgr.dll" with
    ''' no index. Because presence is the only test, only deleting the value, for example through
    ''' deskmenuiconapply with the box cleared, clears this box on the next read.
    ''' </summary>
    Function deskmenudeviceiconexists()
        Dim deviceiconCheck As Object = Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\Device Manager", True).GetValue("icon")
        Try
            If (deviceiconCheck Is Nothing) Then
                main.chkdeskdeviceicon.Checked = False
            Else
                main.chkdeskdeviceicon.Checked = True
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' The MSConfig reader for chkdeskconfigicon; it reads the value deskmenuiconapply writes as
    ''' "msconfig.exe". Its extended reader addresses the same key as "Shell\MSConfig", which
    ''' differs only in case.
    ''' </summary>
    Function deskmenuconfigiconexists()
        Dim configurationiconCheck As Object = Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\MSConfig", True).GetValue("icon")
        Try
            If (configurationiconCheck Is Nothing) Then
                main.chkdeskconfigicon.Checked = False
            Else
                main.chkdeskconfigicon.Checked = True
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' The Notepad reader for chkdesknotepadicon, paired with the "notepad.exe" icon. If the key
    ''' disappears between the probe in deskmenusexists and this call, the exception from GetValue
    ''' reaches the caller's Catch, and this box and the Shift box are left unchanged.
    ''' </summary>
    Function deskmenunotepadiconexists()
        Dim noteiconCheck As Object = Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\Notepad", True).GetValue("icon")
        Try
            If (noteiconCheck Is Nothing) Then
                main.chkdesknotepadicon.Checked = False
            Else
                main.chkdesknotepadicon.Checked = True
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' The MSPaint reader for chkdeskpainticon; deskmenuiconapply writes "mspaint.exe". The key is
    ''' named MSPaint, the same name used for its command subkey and its extended value.
    ''' </summary>
    Function deskmenupainticonexists()
        Dim painticonCheck As Object = Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\MSPaint", True).GetValue("icon")
        Try
            If (painticonCheck Is Nothing) Then
                main.chkdeskpainticon.Checked = False
            Else
                main.chkdeskpainticon.Checked = True
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' The Recycle reader for chkdeskrecycleicon. deskmenuiconapply writes "shell32.dll,-254"; in
    ''' icon references a negative number selects by resource ID rather than by index, but this
    ''' reader ignores the data entirely.
    ''' </summary>
    Function deskmenurecycleiconexists()
        Dim recycleiconCheck As Object = Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\Recycle", True).GetValue("icon")
        Try
            If (recycleiconCheck Is Nothing) Then
                main.chkdeskrecycleicon.Checked = False
            Else
                main.chkdeskrecycleicon.Checked = True
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' The Regedit reader. The box it sets is chkdeskregediticon, while the entry's main box is
    ''' chkdeskreg, so each name must stay paired with its counterpart in deskmenuiconapply and
    ''' deskmenuapply.
    ''' </summary>
    Function deskmenuregiconexists()
        Dim regediticonCheck As Object = Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\Regedit", True).GetValue("icon")
        Try
            If (regediticonCheck Is Nothing) Then
                main.chkdeskregediticon.Checked = False
            Else
                main.chkdeskregediticon.Checked = True
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' The ResMon reader for chkdeskresourceicon; it reads back "resmon.exe". Other functions spell
    ''' the key "ResMon" or "Resmon", and the registry ignores that difference in case.
    ''' </summary>
    Function deskmenuresourceiconexists()
        Dim resourceiconCheck As Object = Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\ResMon", True).GetValue("icon")
        Try
            If (resourceiconCheck Is Nothing) Then
                main.chkdeskresourceicon.Checked = False
            Else
                main.chkdeskresourceicon.Checked = True
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' The Services reader for chkdeskservicesicon; deskmenuiconapply writes the indexed reference
    ''' "shell32.dll,71" here rather than an executable. As with every reader, only the presence of
    ''' the value counts.
    ''' </summary>
    Function deskmenuservicesiconexists()
        Dim serviceiconCheck As Object = Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\Services", True).GetValue("icon")
        Try
            If (serviceiconCheck Is Nothing) Then
                main.chkdeskservicesicon.Checked = False
            Else
                main.chkdeskservicesicon.Checked = True
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' The Snipping Tool reader for chkdesksnipicon, paired with "SnippingTool.exe". The key name
    ''' contains a space and is passed as a single path segment.
    ''' </summary>
    Function deskmenusnipiconexists()
        Dim snipiconCheck As Object = Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\Snipping Tool", True).GetValue("icon")
        Try
            If (snipiconCheck Is Nothing) Then
                main.chkdesksnipicon.Checked = False
            Else
                main.chkdesksnipicon.Checked = True
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' The Sticky Notes reader for chkdeskstickyicon; it reads back "StikyNot.exe". The key is
    ''' "Sticky Notes" although deskmenuapply labels the entry "Sticky Note"; readers and writers
    ''' agree on the key name.
    ''' </summary>
    Function deskmenustickyiconexists()
        Dim stickiconCheck As Object = Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\Sticky Notes", True).GetValue("icon")
        Try
            If (stickiconCheck Is Nothing) Then
                main.chkdeskstickyicon.Checked = False
            Else
                main.chkdeskstickyicon.Checked = True
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' The Restore reader for chkdeskrestoreicon; deskmenuiconapply writes "imageres.dll,1". The
    ''' key is named Restore while its label is "System Restore".
    ''' </summary>
    Function deskmenurestoreiconexists()
        Dim restoreiconCheck As Object = Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\Restore", True).GetValue("icon")
        Try
            If (restoreiconCheck Is Nothing) Then
                main.chkdeskrestoreicon.Checked = False
            Else
                main.chkdeskrestoreicon.Checked = True
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' The Task Manager reader for chkdesktaskicon, paired with "taskmgr.exe". Like every reader it
    ''' returns Nothing, and deskmenusexists ignores the result.
    ''' </summary>
    Function deskmenutaskiconexists()
        Dim taskiconCheck As Object = Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\Task Manager", True).GetValue("icon")
        Try
            If (taskiconCheck Is Nothing) Then
                main.chkdesktaskicon.Checked = False
            Else
                main.chkdesktaskicon.Checked = True
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' The Lock PC reader for chkdesklockicon; deskmenuiconapply writes "shell32.dll,47". This is
    ''' the first of the five power entries, which deskmenuapply also places at the bottom of the
    ''' menu with a Position value that no reader checks.
    ''' </summary>
    Function deskmenulockiconexists()
        Dim lockiconCheck As Object = Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\Lock PC", True).GetValue("icon")
        Try
            If (lockiconCheck Is Nothing) Then
                main.chkdesklockicon.Checked = False
            Else
                main.chkdesklockicon.Checked = True
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' The Restart PC reader for chkdeskrestarticon, paired with "imageres.dll,101". A missing
    ''' value sets the box to False, so an icon removed outside the program shows up on the next
    ''' read.
    ''' </summary>
    Function deskmenurestarticonexists()
        Dim restarticonCheck As Object = Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\Restart PC", True).GetValue("icon")
        Try
            If (restarticonCheck Is Nothing) Then
                main.chkdeskrestarticon.Checked = False
            Else
                main.chkdeskrestarticon.Checked = True
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' The Shutdown PC reader for chkdeskshutdownicon, paired with "imageres.dll,100". It runs
    ''' inside the shutdown block of deskmenusexists, before the matching extended reader.
    ''' </summary>
    Function deskmenushutdowniconexists()
        Dim shutdowniconCheck As Object = Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\Shutdown PC", True).GetValue("icon")
        Try
            If (shutdowniconCheck Is Nothing) Then
                main.chkdeskshutdownicon.Checked = False
            Else
                main.chkdeskshutdownicon.Checked = True
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' The Sleep PC reader for chkdesksleepicon, paired with "imageres.dll,96". The key name "Sleep
    ''' PC" must match the one deskmenuapply creates, or this reader is never reached.
    ''' </summary>
    Function deskmenusleepiconexists()
        Dim sleepiconCheck As Object = Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\Sleep PC", True).GetValue("icon")
        Try
            If (sleepiconCheck Is Nothing) Then
                main.chkdesksleepicon.Checked = False
            Else
                main.chkdesksleepicon.Checked = True
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' The Hibernate PC reader for chkdeskhibernateicon, paired with "imageres.dll,102". It is the
    ''' last icon reader and is called from the last block of deskmenusexists.
    ''' </summary>
    Function deskmenuhibernateiconexists()
        Dim hibernateiconCheck As Object = Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\Hibernate PC", True).GetValue("icon")
        Try
            If (hibernateiconCheck Is Nothing) Then
                main.chkdeskhibernateicon.Checked = False
            Else
                main.chkdeskhibernateicon.Checked = True
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Return Nothing
    End Function

    ''' <summary>
    ''' Reads the "extended" value, which makes the shell show a verb only on a Shift+right-click,
    ''' and ticks chkdeskadmclick when the value is present. deskmenuextendedapply writes the value
    ''' with empty data, so the test here is presence alone and never looks at the data.
    ''' </summary>
    Function deskmenuadmintoolsextendedexists()
        ' Built the same way as the icon readers: the writable open and the GetValue sit outside
        ' the Try, so a missing key or an access failure raises inside the Administrative Tools
        ' Try of deskmenusexists.
        Dim adminclickCheck As Object = Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\Administrative Tools", True).GetValue("extended")
        Try
            If (adminclickCheck Is Nothing) Then
                main.chkdeskadmclick.Checked = False
            Else
                main.chkdeskadmclick.Checked = True
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' The Disk Cleanup extended reader for chkdeskdiskclick. It runs after deskmenudiskiconexists
    ''' in the same Try, so it is skipped whenever that icon read throws.
    ''' </summary>
    Function deskmenudiskextendedexists()
        Dim diskclickCheck As Object = Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\Disk Cleanup", True).GetValue("extended")
        Try
            If (diskclickCheck Is Nothing) Then
                main.chkdeskdiskclick.Checked = False
            Else
                main.chkdeskdiskclick.Checked = True
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' The GodMode extended reader for chkdeskgodmodeclick. deskmenuextendedapply sets or removes
    ''' the same value in its third block, and this reader is what shows the result after a reload.
    ''' </summary>
    Function deskmenugodmodeextendedexists()
        Dim diskclickCheck As Object = Registry.ClassesRoot.OpenSubKey("DesktopBackground\Shell\GodMode", True).GetValue("extended")
        Try
            If (diskclickCheck Is Nothing) Then
                main.chkdeskgodmodeclick.Checked = False
            Else
                main.chkdeskgodmodeclick.Checked = True
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' The Calculator extended reader; it sets chkdeskcalclick. If the value is present, the
    ''' calc.exe entry appears only when Shift is held, and this box reports that state.
    ''' </summary>
    Function deskmenucalcextendedexists()

        Dim calcclickCheck As Object = Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\Calculator", True).GetValue("extended")
        Try
            If (calcclickCheck Is Nothing) Then
                main.chkdeskcalclick.Checked = False
            Else
                main.chkdeskcalclick.Checked = True
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' The Computer Manager extended reader for chkdeskmanageclick. It addresses the key by its
    ''' name, not by the "Computer Management" label.
    ''' </summary>
    Function deskmenumanageextendedexists()
        Dim clockclickCheck As Object = Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\Computer Manager", True).GetValue("extended")
        Try
            If (clockclickCheck Is Nothing) Then
                main.chkdeskmanageclick.Checked = False
            Else
                main.chkdeskmanageclick.Checked = True
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' The Control Panel extended reader for chkdeskcontrolclick. When the value is present, the
    ''' Control.exe entry from deskmenuapply is shown only on a Shift+right-click.
    ''' </summary>
    Function deskmenucontrolextendedexists()
        Dim controltclickCheck As Object = Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\Control Panel", True).GetValue("extended")
        Try
            If (controltclickCheck Is Nothing) Then
                main.chkdeskcontrolclick.Checked = False
            Else
                main.chkdeskcontrolclick.Checked = True
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' The File Location extended reader for chkdeskfilelocateclick. With the value present, the
    ''' entry that launches the wallpaper script through wscript shows only on a Shift+right-click.
    ''' </summary>
    Function deskmenufilelocateextendedexists()
        Dim deskmenufileextendedCheck As Object = Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\File Location", True).GetValue("extended")
        Try
            If (deskmenufileextendedCheck Is Nothing) Then
                main.chkdeskfilelocateclick.Checked = False
            Else
                main.chkdeskfilelocateclick.Checked = True

            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' The Defragger extended reader for chkdeskdefragclick; the flag applies to the dfrgui.exe
    ''' entry written by deskmenuapply.
    ''' </summary>
    Function deskmenudefragextendedexists()
        Dim deskmenudefragextendedCheck As Object = Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\Defragger", True).GetValue("extended")
        Try
            If (deskmenudefragextendedCheck Is Nothing) Then
                main.chkdeskdefragclick.Checked = False
            Else
                main.chkdeskdefragclick.Checked = True
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' The Device Manager extended reader for chkdeskdeviceclick. It reads the same key whose
    ''' command deskmenuapply stores as an expandable string.
    ''' </summary>
    Function deskmenudeviceextendedexists()
        Dim adminextendedCheck As Object = Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\Device Manager", True).GetValue("extended")
        Try
            If (adminextendedCheck Is Nothing) Then
                main.chkdeskdeviceclick.Checked = False
            Else
                main.chkdeskdeviceclick.Checked = True
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' The Windows Switcher extended reader for chkdeskflipclick. Unlike every other reader, it
    ''' opens the handler key under shellex\ContextMenuHandlers, the same path deskmenuextendedapply
    ''' writes "extended" to. It is the only reader deskmenusexists calls for that entry.
    ''' </summary>
    Function deskmenuflip3dextendedexists()
        ' If the handler key is missing, OpenSubKey returns Nothing, and the resulting exception
        ' lands in the Windows Switcher block of deskmenusexists.
        Dim deskmenuflip3dextendedCheck As Object = Registry.ClassesRoot.OpenSubKey("DesktopBackground\shellex\ContextMenuHandlers\Windows Switcher", True).GetValue("extended")
        Try
            If (deskmenuflip3dextendedCheck Is Nothing) Then
                main.chkdeskflipclick.Checked = False
            Else
                main.chkdeskflipclick.Checked = True
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' The MSConfig extended reader for chkdeskconfigclick. The path uses "Shell" while
    ''' deskmenuextendedapply uses "shell", and the case-insensitive registry treats both as one
    ''' key.
    ''' </summary>
    Function deskmenuconfigextendedexists()
        Dim configextendedCheck As Object = Registry.ClassesRoot.OpenSubKey("DesktopBackground\Shell\MSConfig", True).GetValue("extended")
        Try
            If (configextendedCheck Is Nothing) Then
                main.chkdeskconfigclick.Checked = False
            Else
                main.chkdeskconfigclick.Checked = True
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' The Notepad extended reader for chkdesknotepadclick; when the value is present, the
    ''' notepad.exe entry appears only with Shift held.
    ''' </summary>
    Function deskmenunotepadextendedexists()
        Dim noteextendedCheck As Object = Registry.ClassesRoot.OpenSubKey("DesktopBackground\Shell\Notepad", True).GetValue("extended")
        Try
            If (noteextendedCheck Is Nothing) Then
                main.chkdesknotepadclick.Checked = False
            Else
                main.chkdesknotepadclick.Checked = True
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' The MSPaint extended reader for chkdeskpaintclick, reading the key that deskmenuapply gives
    ''' the "MSPaint" label and the mspaint.exe command.
    ''' </summary>
    Function deskmenupaintextendedexists()
        Dim paintextendedCheck As Object = Registry.ClassesRoot.OpenSubKey("DesktopBackground\Shell\MSPaint", True).GetValue("extended")
        Try
            If (paintextendedCheck Is Nothing) Then
                main.chkdeskpaintclick.Checked = False
            Else
                main.chkdeskpaintclick.Checked = True
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' The Recycle extended reader for chkdeskrecycleclick. The extended value sits next to the
    ''' MUIVerb, Description and CommandStateHandler values that deskmenuapply writes on the same
    ''' key.
    ''' </summary>
    Function deskmenurecycleextendedexists()
        Dim paintextendedCheck As Object = Registry.ClassesRoot.OpenSubKey("DesktopBackground\Shell\Recycle", True).GetValue("extended")
        Try
            If (paintextendedCheck Is Nothing) Then
                main.chkdeskrecycleclick.Checked = False
            Else
                main.chkdeskrecycleclick.Checked = True

            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' The Regedit extended reader for chkdeskregeditclick. Like the icon reader, it sets a box
    ''' whose name differs from the main box chkdeskreg.
    ''' </summary>
    Function deskmenuregextendedexists()
        Dim regcheck As Object = Registry.ClassesRoot.OpenSubKey("DesktopBackground\Shell\Regedit", True).GetValue("extended")
        Try
            If (regcheck Is Nothing) Then
                main.chkdeskregeditclick.Checked = False
            Else
                main.chkdeskregeditclick.Checked = True
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' The ResMon extended reader for chkdeskresourceclick. deskmenuextendedapply addresses the key
    ''' as "Resmon", which case-insensitive lookup treats as the same key.
    ''' </summary>
    Function deskmenuresourceextendedexists()
        Dim resourcecheck As Object = Registry.ClassesRoot.OpenSubKey("DesktopBackground\Shell\ResMon", True).GetValue("extended")
        Try
            If (resourcecheck Is Nothing) Then
                main.chkdeskresourceclick.Checked = False
            Else
                main.chkdeskresourceclick.Checked = True
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' The Services extended reader for chkdeskservicesclick; the flag governs the entry that opens
    ''' services.msc through mmc.exe.
    ''' </summary>
    Function deskmenuservicesextendedexists()
        Dim servicecheck As Object = Registry.ClassesRoot.OpenSubKey("DesktopBackground\Shell\Services", True).GetValue("extended")
        Try
            If (servicecheck Is Nothing) Then
                main.chkdeskservicesclick.Checked = False
            Else
                main.chkdeskservicesclick.Checked = True
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' The Snipping Tool extended reader for chkdesksnipclick; the key name with its space must
    ''' match deskmenuapply exactly, apart from case.
    ''' </summary>
    Function deskmenusnipextendedexists()
        Dim snipcheck As Object = Registry.ClassesRoot.OpenSubKey("DesktopBackground\Shell\Snipping Tool", True).GetValue("extended")
        Try
            If (snipcheck Is Nothing) Then
                main.chkdesksnipclick.Checked = False
            Else
                main.chkdesksnipclick.Checked = True
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' The Sticky Notes extended reader for chkdeskstickyclick, reading the key labelled "Sticky
    ''' Note".
    ''' </summary>
    Function deskmenustickyextendedexists()
        Dim stickcheck As Object = Registry.ClassesRoot.OpenSubKey("DesktopBackground\Shell\Sticky Notes", True).GetValue("extended")
        Try
            If (stickcheck Is Nothing) Then
                main.chkdeskstickyclick.Checked = False
            Else
                main.chkdeskstickyclick.Checked = True
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' The Restore extended reader for chkdeskrestoreclick; with the value present, the rstrui.exe
    ''' entry appears only on a Shift+right-click.
    ''' </summary>
    Function deskmenurestoreextendedexists()
        Dim restorecheck As Object = Registry.ClassesRoot.OpenSubKey("DesktopBackground\Shell\Restore", True).GetValue("extended")
        Try
            If (restorecheck Is Nothing) Then
                main.chkdeskrestoreclick.Checked = False
            Else
                main.chkdeskrestoreclick.Checked = True
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' The Task Manager extended reader for chkdesktaskclick. When the value is present, the entry
    ''' that runs taskmgr.exe is shown only with Shift held, and this box reports it after a reload.
    ''' </summary>
    Function deskmenutaskextendedexists()
        Dim taskcheck As Object = Registry.ClassesRoot.OpenSubKey("DesktopBackground\Shell\Task Manager", True).GetValue("extended")
        Try
            If (taskcheck Is Nothing) Then
                main.chkdesktaskclick.Checked = False
            Else
                main.chkdesktaskclick.Checked = True
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' The Lock PC extended reader for chkdesklockclick. The Position value on the same key is not
    ''' read, so only the Shift flag is reflected.
    ''' </summary>
    Function deskmenulockextendedexists()
        Dim lockcheck As Object = Registry.ClassesRoot.OpenSubKey("DesktopBackground\Shell\Lock PC", True).GetValue("extended")
        Try
            If (lockcheck Is Nothing) Then
                main.chkdesklockclick.Checked = False
            Else
                main.chkdesklockclick.Checked = True
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' The Restart PC extended reader for chkdeskrestartclick. With the value present, the
    ''' immediate-restart entry is reachable only through a Shift+right-click.
    ''' </summary>
    Function deskmenurestartextendedexists()
        Dim restartcheck As Object = Registry.ClassesRoot.OpenSubKey("DesktopBackground\Shell\Restart PC", True).GetValue("extended")
        Try
            If (restartcheck Is Nothing) Then
                main.chkdeskrestartclick.Checked = False
            Else
                main.chkdeskrestartclick.Checked = True
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' The Shutdown PC extended reader for chkdeskshutdownclick; the flag governs the entry that
    ''' runs Shutdown.exe with no delay.
    ''' </summary>
    Function deskmenushutdownextendedexists()
        Dim shutdowncheck As Object = Registry.ClassesRoot.OpenSubKey("DesktopBackground\Shell\Shutdown PC", True).GetValue("extended")
        Try
            If (shutdowncheck Is Nothing) Then
                main.chkdeskshutdownclick.Checked = False
            Else
                main.chkdeskshutdownclick.Checked = True
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' The Sleep PC extended reader for chkdesksleepclick, reading the key whose command calls
    ''' SetSuspendState.
    ''' </summary>
    Function deskmenusleepextendedexists()
        Dim sleepcheck As Object = Registry.ClassesRoot.OpenSubKey("DesktopBackground\Shell\Sleep PC", True).GetValue("extended")
        Try
            If (sleepcheck Is Nothing) Then
                main.chkdesksleepclick.Checked = False
            Else
                main.chkdesksleepclick.Checked = True
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' The Hibernate PC extended reader for chkdeskhibernateclick; it is the last reader
    ''' deskmenusexists calls.
    ''' </summary>
    Function deskmenuhibernateextendedexists()
        Dim hibernatecheck As Object = Registry.ClassesRoot.OpenSubKey("DesktopBackground\Shell\Hibernate PC", True).GetValue("extended")
        Try
            If (hibernatecheck Is Nothing) Then
                main.chkdeskhibernateclick.Checked = False
            Else
                main.chkdeskhibernateclick.Checked = True
            End If
        Catch
            MsgBox("Error retrieving data from registry")
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' Writes the menu entries from the main boxes, one Try per entry. A ticked box creates or
    ''' overwrites the entry's key and sets its default value, which the shell shows as the menu
    ''' label. It also sets the default value of a command subkey to the command line run on click.
    ''' A cleared box deletes the key and everything under it, including any icon and extended
    ''' values. Each Catch is empty, so a failing write or delete stops that entry at the failing
    ''' call with no message, and the next entry still runs.
    ''' </summary>
    Function deskmenuapply()
        Try
            If (main.chkdeskadmintools.Checked = True) Then
                ' My.Computer.Registry.SetValue creates each missing key on the path, so no
                ' existence check is needed before writing. The empty value name selects the key's
                ' default value.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\shell\Administrative Tools", "", "Administrative Tools")
                ' The command subkey is created the same way. Applying again with the box still
                ' ticked simply overwrites both values.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\shell\Administrative Tools\command", "", "control admintools")
            ElseIf (main.chkdeskadmintools.Checked = False) Then
                ' The existence check keeps DeleteSubKeyTree from throwing when there is nothing
                ' to delete. The empty Then branch means the key is already absent and there is
                ' nothing to do.
                If (My.Computer.Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\Administrative Tools")) Is Nothing Then
                Else
                    ' Deleting a child needs its parent opened writable. The icon and extended
                    ' values go with the key, so re-ticking the entry later starts without them
                    ' unless deskmenuiconapply and deskmenuextendedapply run again.
                    Dim adminkey As Win32.RegistryKey = Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell", True)
                    adminkey.DeleteSubKeyTree("Administrative Tools")
                End If
            End If
        Catch
        End Try
        Try
            If (main.chkdeskdisk.Checked = True) Then
                ' The command is a bare executable name, so the system's search path resolves it
                ' when the verb runs; most of the entries below follow the same pattern.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\shell\Disk Cleanup", "", "Disk Cleanup")
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\shell\Disk Cleanup\command", "", "cleanmgr.exe")
            ElseIf (main.chkdeskdisk.Checked = False) Then
                If (My.Computer.Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\Disk Cleanup")) Is Nothing Then
                Else
                    Dim diskkey As Win32.RegistryKey = Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell", True)
                    diskkey.DeleteSubKeyTree("Disk Cleanup")
                End If
            End If
        Catch
        End Try
        Try
            If (main.chkdeskgodmode.Checked = True) Then
                ' GodMode is the one non-power entry that also gets a Position value. Its label is
                ' "God Mode", while the key and every lookup use GodMode.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\GodMode", "", "God Mode")
                ' A Position value of "Bottom" asks the shell to place the verb at the end of the
                ' menu; the five power entries below get the same value.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\GodMode", "Position", "Bottom")
                ' The command opens explorer on a shell: namespace path given by a fixed CLSID.
                ' The string is written as is and not checked.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\GodMode\command", "", "explorer shell:::{ED7BA470-8E54-465E-825C-99712043E01C}")
            ElseIf (main.chkdeskgodmode.Checked = False) Then
                If (My.Computer.Registry.ClassesRoot.OpenSubKey("DesktopBackground\Shell\GodMode")) Is Nothing Then
                Else
                    Dim godkey As Win32.RegistryKey = Registry.ClassesRoot.OpenSubKey("DesktopBackground\Shell", True)
                    godkey.DeleteSubKeyTree("GodMode")
                End If
            End If
        Catch
        End Try
        Try
            If (main.chkdeskcalc.Checked = True) Then
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\Calculator", "", "Calculator")
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\Calculator\command", "", "calc.exe")
            ElseIf (main.chkdeskcalc.Checked = False) Then
                If (My.Computer.Registry.ClassesRoot.OpenSubKey("DesktopBackground\Shell\Calculator")) Is Nothing Then
                Else
                    Dim calckey As Win32.RegistryKey = Registry.ClassesRoot.OpenSubKey("DesktopBackground\Shell", True)
                    calckey.DeleteSubKeyTree("Calculator")
                End If
            End If
        Catch
        End Try
        Try
            If (main.chkdeskmanage.Checked = True) Then
                ' The label "Computer Management" differs from the key name "Computer Manager",
                ' and the readers, the delete and the icon and extended code all address the key
                ' name.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\Computer Manager", "", "Computer Management")
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\Computer Manager\command", "", "CompMgmtLauncher.exe")
            ElseIf (main.chkdeskmanage.Checked = False) Then
                If (My.Computer.Registry.ClassesRoot.OpenSubKey("DesktopBackground\Shell\Computer Manager")) Is Nothing Then
                Else
                    Dim manageKey As Win32.RegistryKey = Registry.ClassesRoot.OpenSubKey("DesktopBackground\Shell", True)
                    manageKey.DeleteSubKeyTree("Computer Manager")
                End If
            End If
        Catch
        End Try
        Try
            If (main.chkdeskcontrol.Checked = True) Then
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\Control Panel", "", "Control Panel")
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\Control Panel\command", "", "Control.exe")
            ElseIf (main.chkdeskcontrol.Checked = False) Then
                If (My.Computer.Registry.ClassesRoot.OpenSubKey("DesktopBackground\Shell\Control Panel")) Is Nothing Then
                Else
                    Dim controlkey As Win32.RegistryKey = Registry.ClassesRoot.OpenSubKey("DesktopBackground\Shell", True)
                    controlkey.DeleteSubKeyTree("Control Panel")
                End If
            End If
        Catch
        End Try
        Try
            If (main.chkdeskfilelocate.Checked = True) Then
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\File Location", "", "Desktop Wallpaper Location")
                ' Chr(34) wraps the script path in double quotes, so wscript receives it as a
                ' single argument. The stored command is the absolute wscript path followed by the
                ' quoted, absolute script path.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\File Location\command", "", "C:\windows\system32\wscript.exe " & Chr(34) & "C:\Windows\System32\RightClickFiles\WallLocation.vbs" & Chr(34))
            ElseIf (main.chkdeskfilelocate.Checked = False) Then
                If (My.Computer.Registry.ClassesRoot.OpenSubKey("DesktopBackground\Shell\File Location")) Is Nothing Then
                Else
                    Dim filelocatekey As Win32.RegistryKey = Registry.ClassesRoot.OpenSubKey("DesktopBackground\Shell", True)
                    filelocatekey.DeleteSubKeyTree("File Location")
                End If
            End If
        Catch
        End Try
        Try
            If (main.chkdeskdefrag.Checked = True) Then
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\Defragger", "", "Defragger")
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\Defragger\command", "", "dfrgui.exe")
            ElseIf (main.chkdeskdefrag.Checked = False) Then
                If (My.Computer.Registry.ClassesRoot.OpenSubKey("DesktopBackground\Shell\Defragger")) Is Nothing Then
                Else
                    Dim defragkey As Win32.RegistryKey = Registry.ClassesRoot.OpenSubKey("DesktopBackground\Shell", True)
                    defragkey.DeleteSubKeyTree("Defragger")
                End If
            End If
        Catch
        End Try
        Try
            If (main.chkdeskdevice.Checked = True) Then
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\Device Manager", "", "Device Manager")
                ' The ExpandString type lets the shell expand %SystemRoot% when it reads the
                ' command; the plain-string commands above contain nothing to expand.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\Device Manager\command", "", "%SystemRoot%\system32\mmc.exe /s %SystemRoot%\system32\devmgmt.msc", Win32.RegistryValueKind.ExpandString)
            ElseIf (main.chkdeskdevice.Checked = False) Then
                If (My.Computer.Registry.ClassesRoot.OpenSubKey("DesktopBackground\Shell\Device Manager")) Is Nothing Then
                Else
                    Dim devicekey As Win32.RegistryKey = Registry.ClassesRoot.OpenSubKey("DesktopBackground\Shell", True)
                    devicekey.DeleteSubKeyTree("Device Manager")
                End If
            End If
        Catch
        End Try
        Try
            If (main.chkdeskflip3d.Checked = True) Then
                ' Windows Switcher is registered as a context menu handler. The key's default
                ' value is a CLSID string naming the handler, and there is no label or command
                ' subkey.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\shellex\ContextMenuHandlers\Windows Switcher", "", "{3080F90E-D7AD-11D9-BD98-0000947B0257}")
            ElseIf (main.chkdeskflip3d.Checked = False) Then
                If (My.Computer.Registry.ClassesRoot.OpenSubKey("DesktopBackground\shellex\ContextMenuHandlers\Windows Switcher")) Is Nothing Then
                Else
                    ' The parent opened writable here is ContextMenuHandlers, not shell, because
                    ' the handler key lives under shellex.
                    Dim flip3dkey As Win32.RegistryKey = Registry.ClassesRoot.OpenSubKey("DesktopBackground\shellex\ContextMenuHandlers", True)
                    flip3dkey.DeleteSubKeyTree("Windows Switcher")
                End If
            End If
        Catch
        End Try
        Try
            If (main.chkdeskconfig.Checked = True) Then
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\MSConfig", "", "MSConfig")
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\MSConfig\command", "", "msconfig.exe")
            ElseIf (main.chkdeskconfig.Checked = False) Then
                If (My.Computer.Registry.ClassesRoot.OpenSubKey("DesktopBackground\Shell\MSConfig")) Is Nothing Then
                Else
                    Dim configkey As Win32.RegistryKey = Registry.ClassesRoot.OpenSubKey("DesktopBackground\Shell", True)
                    configkey.DeleteSubKeyTree("MSConfig")
                End If
            End If
        Catch
        End Try
        Try
            If (main.chkdesknotepad.Checked = True) Then
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\Notepad", "", "Notepad")
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\Notepad\command", "", "notepad.exe")
            ElseIf (main.chkdesknotepad.Checked = False) Then
                If (My.Computer.Registry.ClassesRoot.OpenSubKey("DesktopBackground\Shell\Notepad")) Is Nothing Then
                Else
                    Dim notepadkey As Win32.RegistryKey = Registry.ClassesRoot.OpenSubKey("DesktopBackground\Shell", True)
                    notepadkey.DeleteSubKeyTree("Notepad")
                End If
            End If
        Catch
        End Try
        Try
            If (main.chkdeskpaint.Checked = True) Then
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\MSPaint", "", "MSPaint")
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\MSPaint\command", "", "mspaint.exe")
            ElseIf (main.chkdeskpaint.Checked = False) Then
                If (My.Computer.Registry.ClassesRoot.OpenSubKey("DesktopBackground\Shell\MSPaint")) Is Nothing Then
                Else
                    Dim paintkey As Win32.RegistryKey = Registry.ClassesRoot.OpenSubKey("DesktopBackground\Shell", True)
                    paintkey.DeleteSubKeyTree("MSPaint")
                End If
            End If
        Catch
        End Try
        Try
            If (main.chkdeskrecycle.Checked = True) Then
                ' The default value is set as a label, but MUIVerb is written too, and the shell
                ' takes the display text from MUIVerb when it is present.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\Recycle", "", "Empty Recycle Bin")
                ' CommandStateHandler holds a handler CLSID on the verb key; no reader in this
                ' module checks it.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\Recycle", "CommandStateHandler", "{c9298eef-69dd-4cdd-b153-bdbc38486781}")
                ' Description and MUIVerb are resource references of the form "@file,-id" into
                ' shell32.dll, which the shell resolves when it displays the verb.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\Recycle", "Description", "@shell32.dll,-31332")
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\Recycle", "MUIVerb", "@shell32.dll,-10564")
                ' The command subkey gets DelegateExecute with a CLSID instead of a command line,
                ' so the shell passes execution to that COM object; the command's default value is
                ' never set.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\Recycle\command", "DelegateExecute", "{48527bb3-e8de-450b-8910-8c4099cb8624}")
            ElseIf (main.chkdeskrecycle.Checked = False) Then
                If (My.Computer.Registry.ClassesRoot.OpenSubKey("DesktopBackground\Shell\Recycle")) Is Nothing Then
                Else
                    Dim recyclerkey As Win32.RegistryKey = Registry.ClassesRoot.OpenSubKey("DesktopBackground\Shell", True)
                    recyclerkey.DeleteSubKeyTree("Recycle")
                End If
            End If
        Catch
        End Try
        Try
            If (main.chkdeskreg.Checked = True) Then
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\Regedit", "", "Regedit")
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\Regedit\command", "", "regedit.exe")
            ElseIf (main.chkdeskreg.Checked = False) Then
                If (My.Computer.Registry.ClassesRoot.OpenSubKey("DesktopBackground\Shell\Regedit")) Is Nothing Then
                Else
                    Dim regedit As Win32.RegistryKey = Registry.ClassesRoot.OpenSubKey("DesktopBackground\Shell", True)
                    regedit.DeleteSubKeyTree("Regedit")
                End If
            End If
        Catch
        End Try
        Try
            If (main.chkdeskresource.Checked = True) Then
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\ResMon", "", "Resource Monitor")
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\ResMon\command", "", "resmon.exe")
            ElseIf (main.chkdeskresource.Checked = False) Then
                If (My.Computer.Registry.ClassesRoot.OpenSubKey("DesktopBackground\Shell\ResMon")) Is Nothing Then
                Else
                    Dim resmonkey As Win32.RegistryKey = Registry.ClassesRoot.OpenSubKey("DesktopBackground\Shell", True)
                    resmonkey.DeleteSubKeyTree("ResMon")
                End If
            End If
        Catch
        End Try
        Try
            If (main.chkdeskservices.Checked = True) Then
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\Services", "", "Services")
                ' Services uses the same ExpandString pattern as Device Manager, so %SystemRoot%
                ' is expanded when the verb runs.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\Services\command", "", "%SystemRoot%\system32\mmc.exe /s %SystemRoot%\system32\services.msc", Win32.RegistryValueKind.ExpandString)
            ElseIf (main.chkdeskservices.Checked = False) Then
                If (My.Computer.Registry.ClassesRoot.OpenSubKey("DesktopBackground\Shell\Services")) Is Nothing Then
                Else
                    Dim serviceskey As Win32.RegistryKey = Registry.ClassesRoot.OpenSubKey("DesktopBackground\Shell", True)
                    serviceskey.DeleteSubKeyTree("Services")
                End If
            End If
        Catch
        End Try
        Try
            If (main.chkdesksnip.Checked = True) Then
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\Snipping Tool", "", "Snipping Tool")
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\Snipping Tool\command", "", "SnippingTool.exe")
            ElseIf (main.chkdesksnip.Checked = False) Then
                If (My.Computer.Registry.ClassesRoot.OpenSubKey("DesktopBackground\Shell\Snipping Tool")) Is Nothing Then
                Else
                    Dim snipkey As Win32.RegistryKey = Registry.ClassesRoot.OpenSubKey("DesktopBackground\Shell", True)
                    snipkey.DeleteSubKeyTree("Snipping Tool")
                End If
            End If
        Catch
        End Try
        Try
            If (main.chkdesksticky.Checked = True) Then
                ' The label "Sticky Note" differs from the key "Sticky Notes", and the key name is
                ' what every other function uses.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\Sticky Notes", "", "Sticky Note")
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\Sticky Notes\command", "", "StikyNot.exe")
            ElseIf (main.chkdesksticky.Checked = False) Then
                If (My.Computer.Registry.ClassesRoot.OpenSubKey("DesktopBackground\Shell\Sticky Notes")) Is Nothing Then
                Else
                    Dim stickykey As Win32.RegistryKey = Registry.ClassesRoot.OpenSubKey("DesktopBackground\Shell", True)
                    stickykey.DeleteSubKeyTree("Sticky Notes")
                End If
            End If
        Catch
        End Try
        Try
            If (main.chkdeskrestore.Checked = True) Then
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\Restore", "", "System Restore")
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\Restore\command", "", "rstrui.exe")
            ElseIf (main.chkdeskrestore.Checked = False) Then
                If (My.Computer.Registry.ClassesRoot.OpenSubKey("DesktopBackground\Shell\Restore")) Is Nothing Then
                Else
                    Dim restorekey As Win32.RegistryKey = Registry.ClassesRoot.OpenSubKey("DesktopBackground\Shell", True)
                    restorekey.DeleteSubKeyTree("Restore")
                End If
            End If
        Catch
        End Try
        Try
            If (main.chkdesktask.Checked = True) Then
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\Task Manager", "", "Task Manager")
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\Task Manager\command", "", "taskmgr.exe")
            ElseIf (main.chkdesktask.Checked = False) Then
                If (My.Computer.Registry.ClassesRoot.OpenSubKey("DesktopBackground\Shell\Task Manager")) Is Nothing Then
                Else
                    Dim taskkey As Win32.RegistryKey = Registry.ClassesRoot.OpenSubKey("DesktopBackground\Shell", True)
                    taskkey.DeleteSubKeyTree("Task Manager")
                End If
            End If
        Catch
        End Try
        Try
            If (main.chkdesklock.Checked = True) Then
                ' Each of the five power entries (Lock, Restart, Shutdown, Sleep, Hibernate) gets
                ' a label, a Position of "Bottom" and a command. Here the label "PC Lock" differs
                ' from the key "Lock PC".
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\Lock PC", "", "PC Lock")
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\Lock PC", "Position", "Bottom")
                ' Rundll32 calls the LockWorkStation export of User32.dll, so the entry needs no
                ' program of its own.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\Lock PC\command", "", "Rundll32.exe User32.dll,LockWorkStation")
            ElseIf (main.chkdesklock.Checked = False) Then
                If (My.Computer.Registry.ClassesRoot.OpenSubKey("DesktopBackground\Shell\Lock PC")) Is Nothing Then
                Else
                    Dim lockkey As Win32.RegistryKey = Registry.ClassesRoot.OpenSubKey("DesktopBackground\Shell", True)
                    lockkey.DeleteSubKeyTree("Lock PC")
                End If
            End If
        Catch
        End Try
        Try
            If (main.chkdeskrestart.Checked = True) Then
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\Restart PC", "", "PC Restart")
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\Restart PC", "Position", "Bottom")
                ' Shutdown.exe -r restarts, and -t 00 sets a zero-second delay, so choosing the
                ' entry restarts at once with no countdown.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\Restart PC\command", "", "Shutdown.exe -r -t 00")
            ElseIf (main.chkdeskrestart.Checked = False) Then
                If (My.Computer.Registry.ClassesRoot.OpenSubKey("DesktopBackground\Shell\Restart PC")) Is Nothing Then
                Else
                    Dim restartkey As Win32.RegistryKey = Registry.ClassesRoot.OpenSubKey("DesktopBackground\Shell", True)
                    restartkey.DeleteSubKeyTree("Restart PC")
                End If
            End If
        Catch
        End Try
        Try
            If (main.chkdeskshutdown.Checked = True) Then
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\Shutdown PC", "", "PC Shutdown")
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\Shutdown PC", "Position", "Bottom")
                ' Like the restart entry, but -s shuts the machine down, also with a zero delay.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\Shutdown PC\command", "", "Shutdown.exe -s -t 00")
            ElseIf (main.chkdeskshutdown.Checked = False) Then
                If (My.Computer.Registry.ClassesRoot.OpenSubKey("DesktopBackground\Shell\Shutdown PC")) Is Nothing Then
                Else
                    Dim shutdownkey As Win32.RegistryKey = Registry.ClassesRoot.OpenSubKey("DesktopBackground\Shell", True)
                    shutdownkey.DeleteSubKeyTree("Shutdown PC")
                End If
            End If
        Catch
        End Try
        Try
            If (main.chkdesksleep.Checked = True) Then
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\Sleep PC", "", "PC Sleep")
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\Sleep PC", "Position", "Bottom")
                ' Sleep and hibernate both call SetSuspendState in powrprof.dll through rundll32.
                ' The sleep command passes the argument text "0,1,0", and the hibernate command
                ' passes none.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\Sleep PC\command", "", "rundll32.exe powrprof.dll,SetSuspendState 0,1,0")
            ElseIf (main.chkdesksleep.Checked = False) Then
                If (My.Computer.Registry.ClassesRoot.OpenSubKey("DesktopBackground\Shell\Sleep PC")) Is Nothing Then
                Else
                    Dim sleepkey As Win32.RegistryKey = Registry.ClassesRoot.OpenSubKey("DesktopBackground\Shell", True)
                    sleepkey.DeleteSubKeyTree("Sleep PC")
                End If
            End If
        Catch
        End Try
        Try
            If (main.chkdeskhibernate.Checked = True) Then
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\Hibernate PC", "", "PC Hibernate")
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\Hibernate PC", "Position", "Bottom")
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\Hibernate PC\command", "", "rundll32.exe PowrProf.dll,SetSuspendState")
            ElseIf (main.chkdeskhibernate.Checked = False) Then
                If (My.Computer.Registry.ClassesRoot.OpenSubKey("DesktopBackground\Shell\Hibernate PC")) Is Nothing Then
                Else
                    ' sleepkey is declared inside this block, so it is a separate variable from
                    ' the one in the sleep block above.
                    Dim sleepkey As Win32.RegistryKey = Registry.ClassesRoot.OpenSubKey("DesktopBackground\Shell", True)
                    sleepkey.DeleteSubKeyTree("Hibernate PC")
                End If
            End If
        Catch
        End Try
        ' Always Nothing. Failures are swallowed, so a caller that needs to confirm what was
        ' written must run deskmenusexists again.
        Return Nothing
    End Function
    ''' <summary>
    ''' Writes or removes the "icon" value on each verb key from the icon boxes, skipping Windows
    ''' Switcher. SetValue creates a missing key: if deskmenuapply deleted an entry's key and this
    ''' then runs with that entry's icon box ticked, the key comes back holding only an icon value,
    ''' and deskmenusexists will then tick the entry's main box. Errors are swallowed per entry, as
    ''' in deskmenuapply.
    ''' </summary>
    Function deskmenuiconapply()
        Try
            If (main.chkdeskadmintoolsicon.Checked = True) Then
                ' A bare executable name as the icon makes the shell use the first icon in that
                ' file.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\shell\Administrative Tools", "icon", "mmc.exe")
            ElseIf (main.chkdeskadmintoolsicon.Checked = False) Then
                ' Registry.GetValue with Nothing as the default returns Nothing both when the
                ' value is absent and when the key is absent. So the delete runs only when there
                ' is a value to remove, and DeleteValue, which otherwise throws for a missing
                ' value, is never asked to.
                If (My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\DesktopBackground\shell\Administrative Tools", "icon", Nothing)) Is Nothing Then
                Else
                    ' The key is opened writable because DeleteValue changes it. If the key
                    ' vanished after the check, OpenSubKey returns Nothing, and the resulting
                    ' exception ends in the empty Catch.
                    Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\Administrative Tools", True).DeleteValue("icon")
                End If
            End If
        Catch
        End Try
        Try
            If (main.chkdeskdiskicon.Checked = True) Then
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\shell\Disk Cleanup", "icon", "cleanmgr.exe")
            ElseIf (main.chkdeskdiskicon.Checked = False) Then
                If (My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\DesktopBackground\shell\Disk Cleanup", "icon", Nothing)) Is Nothing Then
                Else
                    Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\Disk Cleanup", True).DeleteValue("icon")
                End If
            End If
        Catch
        End Try
        Try
            If (main.chkdeskgodmodeicon.Checked = True) Then
                ' GodMode takes its icon from control.exe, the same executable the Control Panel
                ' entry runs.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\GodMode", "icon", "control.exe")
            ElseIf (main.chkdeskgodmodeicon.Checked = False) Then
                If (My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\GodMode", "icon", Nothing)) Is Nothing Then
                Else
                    Registry.ClassesRoot.OpenSubKey("DesktopBackground\Shell\GodMode", True).DeleteValue("icon")
                End If
            End If
        Catch
        End Try
        Try
            If (main.chkdeskcalcicon.Checked = True) Then
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\shell\Calculator", "icon", "calc.exe")
            ElseIf (main.chkdeskcalcicon.Checked = False) Then
                If (My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\DesktopBackground\shell\Calculator", "icon", Nothing)) Is Nothing Then
                Else
                    Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\Calculator", True).DeleteValue("icon")
                End If
            End If
        Catch
        End Try
        Try
            If (main.chkdeskmanageicon.Checked = True) Then
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\Computer Manager", "icon", "CompMgmtLauncher.exe")
            ElseIf (main.chkdeskmanageicon.Checked = False) Then
                If (My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\Computer Manager", "icon", Nothing)) Is Nothing Then
                Else
                    Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\Computer Manager", True).DeleteValue("icon")
                End If
            End If
        Catch
        End Try
        Try
            If (main.chkdeskcontrolicon.Checked = True) Then
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\Control Panel", "icon", "Control.exe")
            ElseIf (main.chkdeskcontrolicon.Checked = False) Then
                If (My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\Control Panel", "icon", Nothing)) Is Nothing Then
                Else
                    Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\Control Panel", True).DeleteValue("icon")
                End If
            End If
        Catch
        End Try
        Try
            If (main.chkdeskfilelocateicon.Checked = True) Then
                ' The "file,number" form picks one icon inside the file; a non-negative number is
                ' a zero-based index.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\File Location", "icon", "imageres.dll,108")
            ElseIf (main.chkdeskfilelocateicon.Checked = False) Then
                If (My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\File Location", "icon", Nothing)) Is Nothing Then
                Else
                    Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\File Location", True).DeleteValue("icon")
                End If
            End If
        Catch
        End Try
        Try
            If (main.chkdeskdefragicon.Checked = True) Then
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\Defragger", "icon", "dfrgui.exe")
            ElseIf (main.chkdeskdefragicon.Checked = False) Then
                If (My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\Defragger", "icon", Nothing)) Is Nothing Then
                Else
                    Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\Defragger", True).DeleteValue("icon")
                End If
            End If
        Catch
        End Try
        Try
            If (main.chkdeskdeviceicon.Checked = True) Then
                ' No index follows devmgr.dll, so the first icon in that DLL is used.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\Device Manager", "icon", "devmgr.dll")
            ElseIf (main.chkdeskdeviceicon.Checked = False) Then
                If (My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\Device Manager", "icon", Nothing)) Is Nothing Then
                Else
                    Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\Device Manager", True).DeleteValue("icon")
                End If
            End If
        Catch
        End Try
        Try
            If (main.chkdeskconfigicon.Checked = True) Then
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\MSConfig", "icon", "msconfig.exe")
            ElseIf (main.chkdeskconfigicon.Checked = False) Then
                If (My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\MSConfig", "icon", Nothing)) Is Nothing Then
                Else
                    Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\MSConfig", True).DeleteValue("icon")
                End If
            End If
        Catch
        End Try
        Try
            If (main.chkdesknotepadicon.Checked = True) Then
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\Notepad", "icon", "notepad.exe")
            ElseIf (main.chkdesknotepadicon.Checked = False) Then
                If (My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\Notepad", "icon", Nothing)) Is Nothing Then
                Else
                    Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\Notepad", True).DeleteValue("icon")
                End If
            End If
        Catch
        End Try
        Try
            If (main.chkdeskpainticon.Checked = True) Then
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\MSPaint", "icon", "mspaint.exe")
            ElseIf (main.chkdeskpainticon.Checked = False) Then
                If (My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\MSPaint", "icon", Nothing)) Is Nothing Then
                Else
                    Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\MSPaint", True).DeleteValue("icon")
                End If
            End If
        Catch
        End Try
        Try
            If (main.chkdeskrecycleicon.Checked = True) Then
                ' A negative number after the comma selects an icon by resource ID rather than by
                ' position, unlike the non-negative indexes used for the other entries.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\Recycle", "icon", "shell32.dll,-254")
            ElseIf (main.chkdeskrecycleicon.Checked = False) Then
                If (My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\Recycle", "icon", Nothing)) Is Nothing Then
                Else
                    Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\Recycle", True).DeleteValue("icon")
                End If
            End If
        Catch
        End Try
        Try
            If (main.chkdeskregediticon.Checked = True) Then
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\Regedit", "icon", "regedit.exe")
            ElseIf (main.chkdeskregediticon.Checked = False) Then
                If (My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\Regedit", "icon", Nothing)) Is Nothing Then
                Else
                    Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\Regedit", True).DeleteValue("icon")
                End If
            End If
        Catch
        End Try
        Try
            If (main.chkdeskresourceicon.Checked = True) Then
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\ResMon", "icon", "resmon.exe")
            ElseIf (main.chkdeskresourceicon.Checked = False) Then
                If (My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\ResMon", "icon", Nothing)) Is Nothing Then
                Else
                    Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\ResMon", True).DeleteValue("icon")
                End If
            End If
        Catch
        End Try
        Try
            If (main.chkdeskservicesicon.Checked = True) Then
                ' Services takes its icon from shell32.dll by index, not from the mmc.exe its
                ' command launches.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\Services", "icon", "shell32.dll,71")
            ElseIf (main.chkdeskservicesicon.Checked = False) Then
                If (My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\Services", "icon", Nothing)) Is Nothing Then
                Else
                    Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\Services", True).DeleteValue("icon")
                End If
            End If
        Catch
        End Try
        Try
            If (main.chkdesksnipicon.Checked = True) Then
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\Snipping Tool", "icon", "SnippingTool.exe")
            ElseIf (main.chkdesksnipicon.Checked = False) Then
                If (My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\Snipping Tool", "icon", Nothing)) Is Nothing Then
                Else
                    Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\Snipping Tool", True).DeleteValue("icon")
                End If
            End If
        Catch
        End Try
        Try
            If (main.chkdeskstickyicon.Checked = True) Then
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\Sticky Notes", "icon", "StikyNot.exe")
            ElseIf (main.chkdeskstickyicon.Checked = False) Then
                If (My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\Sticky Notes", "icon", Nothing)) Is Nothing Then
                Else
                    Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\Sticky Notes", True).DeleteValue("icon")
                End If
            End If
        Catch
        End Try
        Try
            If (main.chkdeskrestoreicon.Checked = True) Then
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\Restore", "icon", "imageres.dll,1")
            ElseIf (main.chkdeskrestoreicon.Checked = False) Then
                If (My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\Restore", "icon", Nothing)) Is Nothing Then
                Else
                    Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\Restore", True).DeleteValue("icon")
                End If
            End If
        Catch
        End Try
        Try
            If (main.chkdesktaskicon.Checked = True) Then
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\Task Manager", "icon", "taskmgr.exe")
            ElseIf (main.chkdesktaskicon.Checked = False) Then
                If (My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\Task Manager", "icon", Nothing)) Is Nothing Then
                Else
                    Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\Task Manager", True).DeleteValue("icon")
                End If
            End If
        Catch
        End Try
        Try
            If (main.chkdesklockicon.Checked = True) Then
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\Lock PC", "icon", "shell32.dll,47")
            ElseIf (main.chkdesklockicon.Checked = False) Then
                If (My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\Lock PC", "icon", Nothing)) Is Nothing Then
                Else
                    Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\Lock PC", True).DeleteValue("icon")
                End If
            End If
        Catch
        End Try
        Try
            If (main.chkdeskrestarticon.Checked = True) Then
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\Restart PC", "icon", "imageres.dll,101")
            ElseIf (main.chkdeskrestarticon.Checked = False) Then
                If (My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\Restart PC", "icon", Nothing)) Is Nothing Then
                Else
                    Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\Restart PC", True).DeleteValue("icon")
                End If
            End If
        Catch
        End Try
        Try
            If (main.chkdeskshutdownicon.Checked = True) Then
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\Shutdown PC", "icon", "imageres.dll,100")
            ElseIf (main.chkdeskshutdownicon.Checked = False) Then
                If (My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\Shutdown PC", "icon", Nothing)) Is Nothing Then
                Else
                    Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\Shutdown PC", True).DeleteValue("icon")
                End If
            End If
        Catch
        End Try
        Try
            If (main.chkdesksleepicon.Checked = True) Then
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\Sleep PC", "icon", "imageres.dll,96")
            ElseIf (main.chkdesksleepicon.Checked = False) Then
                If (My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\Sleep PC", "icon", Nothing)) Is Nothing Then
                Else
                    Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\Sleep PC", True).DeleteValue("icon")
                End If
            End If
        Catch
        End Try
        Try
            If (main.chkdeskhibernateicon.Checked = True) Then
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\Hibernate PC", "icon", "imageres.dll,102")
            ElseIf (main.chkdeskhibernateicon.Checked = False) Then
                If (My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\Hibernate PC", "icon", Nothing)) Is Nothing Then
                Else
                    Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\Hibernate PC", True).DeleteValue("icon")
                End If
            End If
        Catch
        End Try
        ' Always Nothing. The boxes are not read back, so after a swallowed failure the form shows
        ' what was asked for rather than what was stored.
        Return Nothing
    End Function
    ''' <summary>
    ''' Writes or removes the "extended" value from the Shift-only boxes for all 26 entries,
    ''' including the Windows Switcher handler key. The value is written with empty data, because
    ''' the extended readers test only that it is present. As in deskmenuiconapply, SetValue
    ''' recreates a deleted key: running this after deskmenuapply cleared an entry, with that
    ''' entry's Shift box ticked, leaves a key holding only the extended value.
    ''' </summary>
    Function deskmenuextendedapply()
        Try
            If (main.chkdeskadmclick.Checked = True) Then
                ' Example: ticking chkdeskadmclick and applying writes "extended" on the
                ' Administrative Tools key. The entry then appears only when Shift is held, and
                ' deskmenuadmintoolsextendedexists ticks the box again on the next read.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\shell\Administrative Tools", "extended", "")
            ElseIf (main.chkdeskadmclick.Checked = False) Then
                ' As in deskmenuiconapply, Nothing here covers both a missing value and a missing
                ' key, so clearing the box for an entry that has no key does nothing.
                If (My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\DesktopBackground\shell\Administrative Tools", "extended", Nothing)) Is Nothing Then
                Else
                    ' DeleteValue throws for a missing value by default; the check above keeps
                    ' this line from being reached in that case.
                    Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\Administrative Tools", True).DeleteValue("extended")
                End If
            End If
        Catch
        End Try
        Try
            If (main.chkdeskdiskclick.Checked = True) Then
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\shell\Disk Cleanup", "extended", "")
            ElseIf (main.chkdeskdiskclick.Checked = False) Then
                If (My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\DesktopBackground\shell\Disk Cleanup", "extended", Nothing)) Is Nothing Then
                Else
                    Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\Disk Cleanup", True).DeleteValue("extended")
                End If
            End If
        Catch
        End Try
        Try
            If (main.chkdeskgodmodeclick.Checked = True) Then
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\GodMode", "extended", "")
            ElseIf (main.chkdeskgodmodeclick.Checked = False) Then
                If (My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\GodMode", "extended", Nothing)) Is Nothing Then
                Else
                    Registry.ClassesRoot.OpenSubKey("DesktopBackground\Shell\GodMode", True).DeleteValue("extended")
                End If
            End If
        Catch
        End Try
        Try
            If (main.chkdeskcalclick.Checked = True) Then
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\shell\Calculator", "extended", "")
            ElseIf (main.chkdeskcalclick.Checked = False) Then
                If (My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\DesktopBackground\shell\Calculator", "extended", Nothing)) Is Nothing Then
                Else
                    Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\Calculator", True).DeleteValue("extended")
                End If
            End If
        Catch
        End Try
        Try
            If (main.chkdeskmanageclick.Checked = True) Then
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\Computer Manager", "extended", "")
            ElseIf (main.chkdeskmanageclick.Checked = False) Then
                If (My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\Computer Manager", "extended", Nothing)) Is Nothing Then
                Else
                    Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\Computer Manager", True).DeleteValue("extended")
                End If
            End If
        Catch
        End Try
        Try
            If (main.chkdeskcontrolclick.Checked = True) Then
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\Control Panel", "extended", "")
            ElseIf (main.chkdeskcontrolclick.Checked = False) Then
                If (My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\Control Panel", "extended", Nothing)) Is Nothing Then
                Else
                    Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\Control Panel", True).DeleteValue("extended")
                End If
            End If
        Catch
        End Try
        Try
            If (main.chkdeskfilelocateclick.Checked = True) Then
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\File Location", "extended", "")
            ElseIf (main.chkdeskfilelocateclick.Checked = False) Then
                If (My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\File Location", "extended", Nothing)) Is Nothing Then
                Else
                    Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\File Location", True).DeleteValue("extended")
                End If
            End If
        Catch
        End Try
        Try
            If (main.chkdeskdefragclick.Checked = True) Then
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\Defragger", "extended", "")
            ElseIf (main.chkdeskdefragclick.Checked = False) Then
                If (My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\Defragger", "extended", Nothing)) Is Nothing Then
                Else
                    Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\Defragger", True).DeleteValue("extended")
                End If
            End If
        Catch
        End Try
        Try
            If (main.chkdeskdeviceclick.Checked = True) Then
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\Device Manager", "extended", "")
            ElseIf (main.chkdeskdeviceclick.Checked = False) Then
                If (My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\DesktopBackground\Shell\Device Manager", "extended", Nothing)) Is Nothing Then
                Else
                    Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\Device Manager", True).DeleteValue("extended")
                End If
            End If
        Catch
        End Try
        Try
            If (main.chkdeskflipclick.Checked = True) Then
                ' The handler key under shellex gets the same value name, and
                ' deskmenuflip3dextendedexists reads it back from the same path.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\shellex\ContextMenuHandlers\Windows Switcher", "extended", "")
            ElseIf (main.chkdeskflipclick.Checked = False) Then
                If (My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\DesktopBackground\shellex\ContextMenuHandlers\Windows Switcher", "extended", Nothing)) Is Nothing Then
                Else
                    Registry.ClassesRoot.OpenSubKey("DesktopBackground\shellex\ContextMenuHandlers\Windows Switcher", True).DeleteValue("extended")
                End If
            End If
        Catch
        End Try
        Try
            If (main.chkdeskconfigclick.Checked = True) Then
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\shell\MSConfig", "extended", "")
            ElseIf (main.chkdeskconfigclick.Checked = False) Then
                If (My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\DesktopBackground\shell\MSConfig", "extended", Nothing)) Is Nothing Then
                Else
                    Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\MSConfig", True).DeleteValue("extended")
                End If
            End If
        Catch
        End Try
        Try
            If (main.chkdesknotepadclick.Checked = True) Then
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\shell\Notepad", "extended", "")
            ElseIf (main.chkdesknotepadclick.Checked = False) Then
                If (My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\DesktopBackground\shell\Notepad", "extended", Nothing)) Is Nothing Then
                Else
                    Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\Notepad", True).DeleteValue("extended")
                End If
            End If
        Catch
        End Try
        Try
            If (main.chkdeskpaintclick.Checked = True) Then
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\shell\MSPaint", "extended", "")
            ElseIf (main.chkdeskpaintclick.Checked = False) Then
                If (My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\DesktopBackground\shell\MSPaint", "extended", Nothing)) Is Nothing Then
                Else
                    Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\MSPaint", True).DeleteValue("extended")
                End If
            End If
        Catch
        End Try
        Try
            If (main.chkdeskrecycleclick.Checked = True) Then
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\shell\Recycle", "extended", "")
            ElseIf (main.chkdeskrecycleclick.Checked = False) Then
                If (My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\DesktopBackground\shell\Recycle", "extended", Nothing)) Is Nothing Then
                Else
                    Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\Recycle", True).DeleteValue("extended")
                End If
            End If
        Catch
        End Try
        Try
            If (main.chkdeskregeditclick.Checked = True) Then
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\shell\Regedit", "extended", "")
            ElseIf (main.chkdeskregeditclick.Checked = False) Then
                If (My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\DesktopBackground\shell\Regedit", "extended", Nothing)) Is Nothing Then
                Else
                    Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\Regedit", True).DeleteValue("extended")
                End If
            End If
        Catch
        End Try
        Try
            If (main.chkdeskresourceclick.Checked = True) Then
                ' "Resmon" here and "ResMon" in the other functions name the same key, because
                ' registry lookups ignore case.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\shell\Resmon", "extended", "")
            ElseIf (main.chkdeskresourceclick.Checked = False) Then
                If (My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\DesktopBackground\shell\Resmon", "extended", Nothing)) Is Nothing Then
                Else
                    Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\Resmon", True).DeleteValue("extended")
                End If
            End If
        Catch
        End Try
        Try
            If (main.chkdeskservicesclick.Checked = True) Then
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\shell\Services", "extended", "")
            ElseIf (main.chkdeskservicesclick.Checked = False) Then
                If (My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\DesktopBackground\shell\Services", "extended", Nothing)) Is Nothing Then
                Else
                    Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\Services", True).DeleteValue("extended")
                End If
            End If
        Catch
        End Try
        Try
            If (main.chkdesksnipclick.Checked = True) Then
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\shell\Snipping Tool", "extended", "")
            ElseIf (main.chkdesksnipclick.Checked = False) Then
                If (My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\DesktopBackground\shell\Snipping Tool", "extended", Nothing)) Is Nothing Then
                Else
                    Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\Snipping Tool", True).DeleteValue("extended")
                End If
            End If
        Catch
        End Try
        Try
            If (main.chkdeskstickyclick.Checked = True) Then
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\shell\Sticky Notes", "extended", "")
            ElseIf (main.chkdeskstickyclick.Checked = False) Then
                If (My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\DesktopBackground\shell\Sticky Notes", "extended", Nothing)) Is Nothing Then
                Else
                    Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\Sticky Notes", True).DeleteValue("extended")
                End If
            End If
        Catch
        End Try
        Try
            If (main.chkdeskrestoreclick.Checked = True) Then
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\shell\Restore", "extended", "")
            ElseIf (main.chkdeskrestoreclick.Checked = False) Then
                If (My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\DesktopBackground\shell\Restore", "extended", Nothing)) Is Nothing Then
                Else
                    Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\Restore", True).DeleteValue("extended")
                End If
            End If
        Catch
        End Try
        Try
            If (main.chkdesktaskclick.Checked = True) Then
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\shell\Task Manager", "extended", "")
            ElseIf (main.chkdesktaskclick.Checked = False) Then
                If (My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\DesktopBackground\shell\Task Manager", "extended", Nothing)) Is Nothing Then
                Else
                    Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\Task Manager", True).DeleteValue("extended")
                End If
            End If
        Catch
        End Try
        Try
            If (main.chkdesklockclick.Checked = True) Then
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\shell\Lock PC", "extended", "")
            ElseIf (main.chkdesklockclick.Checked = False) Then
                If (My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\DesktopBackground\shell\Lock PC", "extended", Nothing)) Is Nothing Then
                Else
                    Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\Lock PC", True).DeleteValue("extended")
                End If
            End If
        Catch
        End Try
        Try
            If (main.chkdeskrestartclick.Checked = True) Then
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\shell\Restart PC", "extended", "")
            ElseIf (main.chkdeskrestartclick.Checked = False) Then
                If (My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\DesktopBackground\shell\Restart PC", "extended", Nothing)) Is Nothing Then
                Else
                    Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\Restart PC", True).DeleteValue("extended")
                End If
            End If
        Catch
        End Try
        Try
            If (main.chkdeskshutdownclick.Checked = True) Then
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\shell\Shutdown PC", "extended", "")
            ElseIf (main.chkdeskshutdownclick.Checked = False) Then
                If (My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\DesktopBackground\shell\Shutdown PC", "extended", Nothing)) Is Nothing Then
                Else
                    Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\Shutdown PC", True).DeleteValue("extended")
                End If
            End If
        Catch
        End Try
        Try
            If (main.chkdesksleepclick.Checked = True) Then
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\shell\Sleep PC", "extended", "")
            ElseIf (main.chkdesksleepclick.Checked = False) Then
                If (My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\DesktopBackground\shell\Sleep PC", "extended", Nothing)) Is Nothing Then
                Else
                    Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\Sleep PC", True).DeleteValue("extended")
                End If
            End If
        Catch
        End Try
        Try
            If (main.chkdeskhibernateclick.Checked = True) Then
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\DesktopBackground\shell\Hibernate PC", "extended", "")
            ElseIf (main.chkdeskhibernateclick.Checked = False) Then
                If (My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\DesktopBackground\shell\Hibernate PC", "extended", Nothing)) Is Nothing Then
                Else
                    Registry.ClassesRoot.OpenSubKey("DesktopBackground\shell\Hibernate PC", True).DeleteValue("extended")
                End If
            End If
        Catch
        End Try
        ' Always Nothing. To see what actually reached the registry, a caller must run
        ' deskmenusexists again, since every failure above is swallowed silently.
        Return Nothing
    End Function
End Module
