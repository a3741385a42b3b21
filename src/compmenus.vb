Imports Microsoft.Win32
''' <summary>
''' Keeps a fixed list of Computer right-click menu entries under HKEY_CLASSES_ROOT in step with
''' check boxes on main, in both directions. compmenusexists reads the registry into the boxes,
''' calling one icon reader and one Shift reader for each entry whose key is present. compmenuapply,
''' compmenuiconapply and compmenuextendedapply each walk the list and write or delete one kind of
''' data: the verb itself, its icon value, or its extended value. The boxes on main are the only
''' state these functions share, and the key paths written out in every function are the only link
''' between a reader and its writer.
''' </summary>
Module compmenus

    ''' <summary>
    ''' Reads the current menu state into main's check boxes. A verb key that is present checks its
    ''' box and then reads its icon and Shift flags. Key names here must match the names written by
    ''' the three apply functions exactly, apart from letter case, or a written entry will read back
    ''' as absent. Returns nothing.
    ''' </summary>
    Function compmenusexists()
        ' The class ID is the Computer namespace object, so every verb below appears on the
        ' Computer right-click menu. Registry key names are not case-sensitive, so the "shell" and
        ' "Shell" spellings used across this module reach the same key.
        Dim compadmintools As RegistryKey = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Administrative Tools")
        ' This open and every other one in this run sit before any Try. An exception from any of
        ' them, such as refused read access, leaves compmenusexists before a single box is set.
        ' Each handle here is used only for its entry's Is Nothing test below; the icon and Shift
        ' readers open the key again for themselves.
        Dim compgodmode As RegistryKey = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\GodMode")
        Dim compcalc As RegistryKey = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Calculator")
        Dim compmanage As RegistryKey = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Computer Manager")
        Dim compcontrol As RegistryKey = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Control Panel")
        Dim complocate As RegistryKey = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\File Location")
        Dim compdefrag As RegistryKey = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Defragger")
        Dim compdevice As RegistryKey = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Device Manager")
        ' Recycle is opened in this place but tested after the MSPaint block. Each variable is
        ' used only inside its own Try, so the order of the opens and the order of the tests need
        ' not match.
        Dim comprecycle As RegistryKey = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Recycle")
        ' The Windows Switcher entry is read from shellex\ContextMenuHandlers, not from shell like
        ' the verbs.
        Dim compflip3d As RegistryKey = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shellex\ContextMenuHandlers\Windows Switcher")
        Dim compconfig As RegistryKey = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\MSConfig")
        Dim compnotepad As RegistryKey = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Notepad")
        Dim comppaint As RegistryKey = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\MSPaint")
        Dim compregedit As RegistryKey = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Regedit")
        Dim compresource As RegistryKey = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\ResMon")
        Dim compservices As RegistryKey = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Services")
        Dim compsnip As RegistryKey = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Snipping Tool")
        Dim compsticky As RegistryKey = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Sticky Notes")
        Dim comprestore As RegistryKey = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Restore")
        Dim comptask As RegistryKey = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Task Manager")
        Dim complock As RegistryKey = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Lock PC")
        Dim comprestart As RegistryKey = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Restart PC")
        Dim compshutdown As RegistryKey = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Shutdown PC")
        Dim compsleep As RegistryKey = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Sleep PC")
        Dim comphibernate As RegistryKey = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Hibernate PC")
        Dim compdisk As RegistryKey = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Disk Cleanup")


        ' Each entry has its own Try, so a failure on one entry shows a message and the remaining
        ' entries are still read.
        Try
            ' When the entry is absent, only its main box is cleared. Its icon and Shift boxes
            ' keep whatever state they already had.
            If compadmintools Is Nothing Then
                ' An unchecked main box is what the next compmenuapply reads as a request to
                ' delete this entry. Here that request finds nothing to delete, since the key is
                ' already absent, so a read followed by an apply leaves this entry's registry
                ' state as it was.
                main.chkcompadmintools.Checked = False

            Else
                ' The main box is set before either reader runs. If a reader then throws, this box
                ' stays checked while the icon or Shift box keeps whatever it showed before this
                ' call, so the three boxes can disagree with each other until the next successful
                ' read.
                main.chkcompadmintools.Checked = True
                ' These two readers open this same key again and dereference it without checking.
                ' They are only reached here, where the key is known to exist.
                compmenuadmintoolsiconexists()
                ' Reached only when the icon reader returns normally. If the icon reader throws,
                ' control jumps to the Catch below and this entry's Shift box is not read at all.
                compmenuadmintoolsextendedexists()
            End If
        Catch
            ' The text is the same in all 26 blocks and names no entry. Several unreadable keys
            ' therefore produce that many identical messages in a row, one per failing block.
            MsgBox("Error retrieving data from registry")
        End Try

        Try

            ' GodMode is read under "Shell", which is the same key as "shell".
            If compgodmode Is Nothing Then
                ' Example: with Shell\GodMode absent, this box is cleared and neither reader is
                ' called, so chkcompgodmodeicon and chkcompgodmodeclick keep whatever states they
                ' had before.
                main.chkcompgodmode.Checked = False

            Else
                main.chkcompgodmode.Checked = True
                compmenugodmodeiconexists()
                compmenugodmodeextendedexists()
            End If

        Catch
            MsgBox("Error retrieving data from registry")
        End Try

        Try

            If compcalc Is Nothing Then
                ' As with every absent entry, chkcompcalcicon and chkcompcalclick are left
                ' untouched here. compmenuiconapply and compmenuextendedapply later act on
                ' whatever those two boxes show, not on what the registry held.
                main.chkcompcalc.Checked = False

            Else
                main.chkcompcalc.Checked = True
                compmenucalciconexists()
                compmenucalcextendedexists()
            End If

        Catch
            MsgBox("Error retrieving data from registry")
        End Try

        Try

            If compmanage Is Nothing Then
                main.chkcompmanage.Checked = False

            Else
                main.chkcompmanage.Checked = True
                compmenumanageiconexists()
                compmenumanageextendedexists()
            End If

        Catch
            MsgBox("Error retrieving data from registry")
        End Try


        Try

            If compcontrol Is Nothing Then
                main.chkcompcontrol.Checked = False

            Else
                ' Both readers called next open shell\Control Panel again, each with its own
                ' writable handle. The read-only handle held in compcontrol is not passed to them.
                main.chkcompcontrol.Checked = True
                compmenucontroliconexists()
                compmenucontrolextendedexists()
            End If

        Catch
            MsgBox("Error retrieving data from registry")
        End Try

        Try

            If complocate Is Nothing Then
                ' Only the key's presence is tested. The command compmenuapply writes for this
                ' entry points at a script file, but nothing here checks that the file exists, so
                ' the box is set even when the script is gone.
                main.chkcompfilelocate.Checked = False

            Else
                main.chkcompfilelocate.Checked = True
                compmenufilelocateiconexists()
                compmenufilelocateextendedexists()
            End If

        Catch
            MsgBox("Error retrieving data from registry")
        End Try

        Try

            If compdefrag Is Nothing Then
                main.chkcompdefrag.Checked = False

            Else
                main.chkcompdefrag.Checked = True
                compmenudefragiconexists()
                compmenudefragextendedexists()
            End If

        Catch
            MsgBox("Error retrieving data from registry")
        End Try

        Try

            If compdevice Is Nothing Then
                ' Presence alone checks this box. The command written as ExpandString by
                ' compmenuapply is not read back, so a key holding a plain-string command, or no
                ' command subkey at all, looks the same here.
                main.chkcompdevice.Checked = False

            Else
                main.chkcompdevice.Checked = True
                compmenudeviceiconexists()
                compmenudeviceextendedexists()
            End If

        Catch
            MsgBox("Error retrieving data from registry")
        End Try

        ' The handler entry reads just its main and Shift boxes.
        Try

            If compflip3d Is Nothing Then
                ' Presence means the handler key exists at all, whatever its default value holds.
                ' A key made only by compmenuextendedapply, holding just an extended value, also
                ' checks this box.
                main.chkcompflip3d.Checked = False

            Else
                main.chkcompflip3d.Checked = True

                ' The handler entry has an icon check box in neither the reader nor
                ' compmenuiconapply, so only its Shift flag is read.
                compmenuflip3dextendedexists()
            End If

        Catch
            MsgBox("Error retrieving data from registry")
        End Try

        Try

            If compconfig Is Nothing Then
                main.chkcompconfig.Checked = False

            Else
                main.chkcompconfig.Checked = True
                compmenuconfigiconexists()
                compmenuconfigextendedexists()
            End If

        Catch
            MsgBox("Error retrieving data from registry")
        End Try

        Try

            If compnotepad Is Nothing Then
                main.chkcompnotepad.Checked = False

            Else
                main.chkcompnotepad.Checked = True
                compmenunotepadiconexists()
                compmenunotepadextendedexists()
            End If

        Catch
            MsgBox("Error retrieving data from registry")
        End Try

        Try

            If comppaint Is Nothing Then
                main.chkcomppaint.Checked = False

            Else
                main.chkcomppaint.Checked = True
                compmenupainticonexists()
                compmenupaintextendedexists()
            End If

        Catch
            MsgBox("Error retrieving data from registry")
        End Try

        Try

            If comprecycle Is Nothing Then
                main.chkcomprecycle.Checked = False

            Else
                ' Any key at shell\Recycle checks this box, whether or not it still holds all five
                ' values compmenuapply writes for this entry.
                main.chkcomprecycle.Checked = True
                compmenurecycleiconexists()
                compmenurecycleextendedexists()
            End If

        Catch
            MsgBox("Error retrieving data from registry")
        End Try

        Try

            If compregedit Is Nothing Then
                ' The entry's main box has a shorter name than its two readers' boxes; a rename of
                ' any of the three must be carried into compmenuapply, compmenuiconapply and
                ' compmenuextendedapply as well.
                main.chkcompreg.Checked = False

            Else
                main.chkcompreg.Checked = True
                compmenuregiconexists()
                compmenuregextendedexists()
            End If

        Catch
            MsgBox("Error retrieving data from registry")
        End Try

        Try

            If compresource Is Nothing Then
                main.chkcompresource.Checked = False

            Else
                main.chkcompresource.Checked = True
                compmenuresourceiconexists()
                compmenuresourceextendedexists()
            End If

        Catch
            MsgBox("Error retrieving data from registry")
        End Try

        Try

            If compservices Is Nothing Then
                main.chkcompservices.Checked = False

            Else
                main.chkcompservices.Checked = True
                compmenuservicesiconexists()
                compmenuservicesextendedexists()
            End If

        Catch
            MsgBox("Error retrieving data from registry")
        End Try

        Try

            If compsnip Is Nothing Then
                main.chkcompsnip.Checked = False

            Else
                main.chkcompsnip.Checked = True
                compmenusnipiconexists()
                compmenusnipextendedexists()
            End If

        Catch
            MsgBox("Error retrieving data from registry")
        End Try

        Try

            If compsticky Is Nothing Then
                main.chkcompsticky.Checked = False

            Else
                main.chkcompsticky.Checked = True
                compmenustickyiconexists()
                compmenustickyextendedexists()
            End If

        Catch
            MsgBox("Error retrieving data from registry")
        End Try

        Try

            If comprestore Is Nothing Then
                main.chkcomprestore.Checked = False

            Else
                main.chkcomprestore.Checked = True
                compmenurestoreiconexists()
                compmenurestoreextendedexists()
            End If

        Catch
            MsgBox("Error retrieving data from registry")
        End Try

        Try

            If comptask Is Nothing Then
                main.chkcomptask.Checked = False

            Else
                main.chkcomptask.Checked = True
                compmenutaskiconexists()
                compmenutaskextendedexists()
            End If

        Catch
            MsgBox("Error retrieving data from registry")
        End Try

        Try

            ' For the five entries from Lock PC to Hibernate PC, as for GodMode, the Position
            ' value compmenuapply writes is never read back. Only the key itself, its icon value
            ' and its extended value reach the boxes.
            If complock Is Nothing Then
                main.chkcomplock.Checked = False

            Else
                main.chkcomplock.Checked = True
                compmenulockiconexists()
                compmenulockextendedexists()
            End If

        Catch
            MsgBox("Error retrieving data from registry")
        End Try

        Try

            If comprestart Is Nothing Then
                main.chkcomprestart.Checked = False

            Else
                main.chkcomprestart.Checked = True
                compmenurestarticonexists()
                compmenurestartextendedexists()
            End If

        Catch
            MsgBox("Error retrieving data from registry")
        End Try

        Try

            If compshutdown Is Nothing Then
                main.chkcompshutdown.Checked = False

            Else
                main.chkcompshutdown.Checked = True
                compmenushutdowniconexists()
                compmenushutdownextendedexists()
            End If

        Catch
            MsgBox("Error retrieving data from registry")
        End Try

        Try

            If compsleep Is Nothing Then
                main.chkcompsleep.Checked = False

            Else
                main.chkcompsleep.Checked = True
                compmenusleepiconexists()
                compmenusleepextendedexists()
            End If

        Catch
            MsgBox("Error retrieving data from registry")
        End Try

        Try

            If comphibernate Is Nothing Then
                main.chkcomphibernate.Checked = False

            Else
                main.chkcomphibernate.Checked = True
                compmenuhibernateiconexists()
                compmenuhibernateextendedexists()
            End If

        Catch
            MsgBox("Error retrieving data from registry")
        End Try

        Try

            ' When both readers finish normally for every present entry, each present entry ends
            ' this function with its three boxes matching the registry, while each absent entry
            ' matches only in its main box.
            If compdisk Is Nothing Then
                main.chkcompdisk.Checked = False

            Else
                main.chkcompdisk.Checked = True
                compmenudiskiconexists()
                compmenudiskextendedexists()
            End If

        Catch
            MsgBox("Error retrieving data from registry")
        End Try

    End Function

    ''' <summary>
    ''' Checks only whether an "icon" value is present, never its data. Precondition: the verb key
    ''' must exist. OpenSubKey returns Nothing for a missing key, and the GetValue call sits before
    ''' the Try, so a missing key throws to the caller. In compmenusexists that lands in the entry's
    ''' own Try and shows the registry error message.
    ''' </summary>
    Function compmenuadmintoolsiconexists()
        ' The key is opened with True, asking for write access although only GetValue follows. A
        ' refused open throws here, before the Try, and reaches the caller the same way a missing
        ' key does.
        Dim compadmintoolsicon = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Administrative Tools", True).GetValue("icon")
        ' This Try guards only the comparison and the Checked assignment, so in practice its Catch
        ' runs only if setting the box throws.
        Try

            ' Example: after compmenuiconapply writes mmc.exe as the icon, GetValue returns that
            ' String and the box is checked; after it deletes the value, GetValue returns Nothing
            ' and the box is cleared.
            If compadmintoolsicon Is Nothing Then
                main.chkcompadmintoolsicon.Checked = False

            Else
                main.chkcompadmintoolsicon.Checked = True

            End If

        Catch
            ' An error caught here stays inside this function, which then returns normally, so
            ' compmenusexists still goes on to call the Shift reader for this entry.
            MsgBox("Error retrieving data from registry")
        End Try

    End Function

    ''' <summary>
    ''' Same as the other icon readers, for the GodMode verb key.
    ''' </summary>
    Function compmenugodmodeiconexists()
        ' Reads the key under the same Shell spelling compmenuiconapply uses when it writes
        ' control.exe as this entry's icon, so the value written there is the one found here.
        Dim compgodmodeicon = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\GodMode", True).GetValue("icon")
        Try

            If compgodmodeicon Is Nothing Then
                main.chkcompgodmodeicon.Checked = False

            Else
                main.chkcompgodmodeicon.Checked = True

            End If

        Catch
            MsgBox("Error retrieving data from registry")
        End Try
    End Function

    Function compmenucalciconexists()
        ' Called only from the Calculator block of compmenusexists, after chkcompcalc has been
        ' checked. The value it looks for is the calc.exe icon that compmenuiconapply writes.
        Dim compcalcicon = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Calculator", True).GetValue("icon")
        Try

            If compcalcicon Is Nothing Then
                main.chkcompcalcicon.Checked = False

            Else
                main.chkcompcalcicon.Checked = True

            End If

        Catch
            MsgBox("Error retrieving data from registry")
        End Try
    End Function

    Function compmenumanageiconexists()
        ' compmenuiconapply tests for this value under Shell\Computer Manager and deletes it under
        ' shell\Computer Manager; this reader sees the outcome of either step through the one key.
        Dim compmanageicon = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Computer Manager", True).GetValue("icon")
        Try

            If compmanageicon Is Nothing Then
                main.chkcompmanageicon.Checked = False

            Else
                main.chkcompmanageicon.Checked = True

            End If

        Catch
            MsgBox("Error retrieving data from registry")
        End Try
    End Function

    Function compmenucontroliconexists()
        ' Shares its key with compmenucontrolextendedexists, but each function opens its own
        ' handle. Nothing is handed from one call to the other, so their order inside
        ' compmenusexists does not matter.
        Dim compcontrolicon = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Control Panel", True).GetValue("icon")
        Try

            If compcontrolicon Is Nothing Then
                main.chkcompcontrolicon.Checked = False

            Else
                main.chkcompcontrolicon.Checked = True

            End If

        Catch
            MsgBox("Error retrieving data from registry")
        End Try
    End Function

    Function compmenufilelocateiconexists()
        ' The variable here is complocateicon and the box is chkcompfilelocateicon. The key name
        ' File Location is the only thing that ties this reader to the File Location block in
        ' compmenuiconapply.
        Dim complocateicon = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\File Location", True).GetValue("icon")
        Try

            If complocateicon Is Nothing Then
                main.chkcompfilelocateicon.Checked = False

            Else
                main.chkcompfilelocateicon.Checked = True

            End If

        Catch
            MsgBox("Error retrieving data from registry")
        End Try
    End Function

    Function compmenudefragiconexists()
        ' Looks for the icon that compmenuiconapply sets to dfrgui.exe, the same program the
        ' Defragger command runs. Any data in that value checks the box the same way.
        Dim compdefragicon = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Defragger", True).GetValue("icon")
        Try

            If compdefragicon Is Nothing Then
                main.chkcompdefragicon.Checked = False

            Else
                main.chkcompdefragicon.Checked = True

            End If

        Catch
            MsgBox("Error retrieving data from registry")
        End Try
    End Function

    Function compmenudeviceiconexists()
        ' The value written for this entry names devmgr.dll with no index. It reads back here like
        ' any other icon value, because only its presence is tested.
        Dim compdeviceicon = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Device Manager", True).GetValue("icon")
        Try

            If compdeviceicon Is Nothing Then
                main.chkcompdeviceicon.Checked = False

            Else
                main.chkcompdeviceicon.Checked = True

            End If

        Catch
            MsgBox("Error retrieving data from registry")
        End Try
    End Function

    Function compmenuconfigiconexists()
        ' Reads the icon under shell\MSConfig, while the MSConfig Shift reader further down opens
        ' the same key under the Shell spelling.
        Dim compconfigicon = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\MSConfig", True).GetValue("icon")
        Try

            If compconfigicon Is Nothing Then
                main.chkcompconfigicon.Checked = False

            Else
                main.chkcompconfigicon.Checked = True

            End If

        Catch
            MsgBox("Error retrieving data from registry")
        End Try
    End Function

    Function compmenunotepadiconexists()
        ' Paired with the Notepad block of compmenuiconapply, which writes notepad.exe. A missing
        ' Notepad key makes the open return Nothing and the GetValue call throw, before the Try.
        Dim compnotepadicon = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Notepad", True).GetValue("icon")
        Try

            If compnotepadicon Is Nothing Then
                main.chkcompnotepadicon.Checked = False

            Else
                main.chkcompnotepadicon.Checked = True

            End If

        Catch
            MsgBox("Error retrieving data from registry")
        End Try
    End Function

    Function compmenupainticonexists()
        ' Reads shell\MSPaint, the key compmenuapply writes with the menu text MSPaint; for this
        ' entry the key name and the shown text are the same.
        Dim comppainticon = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\MSPaint", True).GetValue("icon")
        Try

            If comppainticon Is Nothing Then
                main.chkcomppainticon.Checked = False

            Else
                main.chkcomppainticon.Checked = True

            End If

        Catch
            MsgBox("Error retrieving data from registry")
        End Try
    End Function

    Function compmenurecycleiconexists()
        ' The Recycle key holds several other named values written by compmenuapply. Only the one
        ' named icon is looked up here, so those values never affect this box.
        Dim comprecycleicon = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Recycle", True).GetValue("icon")
        Try

            If comprecycleicon Is Nothing Then
                main.chkcomprecycleicon.Checked = False

            Else
                main.chkcomprecycleicon.Checked = True

            End If

        Catch
            MsgBox("Error retrieving data from registry")
        End Try
    End Function

    ''' <summary>
    ''' Sets chkcompregediticon; the apply function reads the same name.
    ''' </summary>
    Function compmenuregiconexists()
        ' Reads the icon that compmenuiconapply writes as regedit.exe under Shell\Regedit, and
        ' sets chkcompregediticon from its presence alone.
        Dim compregediticon = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Regedit", True).GetValue("icon")
        Try

            If compregediticon Is Nothing Then
                main.chkcompregediticon.Checked = False

            Else
                main.chkcompregediticon.Checked = True

            End If

        Catch
            MsgBox("Error retrieving data from registry")
        End Try
    End Function

    Function compmenuresourceiconexists()
        ' Looks up ResMon, the key compmenuapply writes. The Resmon spelling used by the Shift
        ' writer changes nothing for this lookup.
        Dim compresourceicon = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\ResMon", True).GetValue("icon")
        Try

            If compresourceicon Is Nothing Then
                main.chkcompresourceicon.Checked = False

            Else
                main.chkcompresourceicon.Checked = True

            End If

        Catch
            MsgBox("Error retrieving data from registry")
        End Try
    End Function

    Function compmenuservicesiconexists()
        ' The Services icon is written as an index into shell32.dll. The index is never read back
        ' here, only the value's presence.
        Dim compservicesicon = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Services", True).GetValue("icon")
        Try

            If compservicesicon Is Nothing Then
                main.chkcompservicesicon.Checked = False

            Else
                main.chkcompservicesicon.Checked = True

            End If

        Catch
            MsgBox("Error retrieving data from registry")
        End Try
    End Function

    Function compmenusnipiconexists()
        ' The value names SnippingTool.exe, and the box is checked from the value alone, whether
        ' or not that program is present on the machine.
        Dim compsnipicon = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Snipping Tool", True).GetValue("icon")
        Try

            If compsnipicon Is Nothing Then
                main.chkcompsnipicon.Checked = False

            Else
                main.chkcompsnipicon.Checked = True

            End If

        Catch
            MsgBox("Error retrieving data from registry")
        End Try
    End Function

    Function compmenustickyiconexists()
        ' Key name Sticky Notes must match the spelling compmenusexists used to find the key. A
        ' different spelling here would make OpenSubKey return Nothing and the GetValue call
        ' throw, outside the Try.
        Dim compstickyicon = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Sticky Notes", True).GetValue("icon")
        Try

            If compstickyicon Is Nothing Then
                main.chkcompstickyicon.Checked = False

            Else
                main.chkcompstickyicon.Checked = True

            End If

        Catch
            MsgBox("Error retrieving data from registry")
        End Try
    End Function

    Function compmenurestoreiconexists()
        ' Reads the Restore key, whose icon compmenuiconapply writes as an index into
        ' imageres.dll; the index plays no part in the result.
        Dim comprestoreicon = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Restore", True).GetValue("icon")
        Try

            If comprestoreicon Is Nothing Then
                main.chkcomprestoreicon.Checked = False

            Else
                main.chkcomprestoreicon.Checked = True


            End If

        Catch
            MsgBox("Error retrieving data from registry")
        End Try
    End Function

    Function compmenutaskiconexists()
        ' Paired with the Task Manager block in compmenuiconapply, which writes taskmgr.exe.
        ' Called only after compmenusexists has found the Task Manager key.
        Dim comptaskicon = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Task Manager", True).GetValue("icon")
        Try

            If comptaskicon Is Nothing Then
                main.chkcomptaskicon.Checked = False

            Else
                main.chkcomptaskicon.Checked = True


            End If

        Catch
            MsgBox("Error retrieving data from registry")
        End Try
    End Function

    Function compmenulockiconexists()
        ' Reads the icon on Lock PC. This key also carries a Position value from compmenuapply,
        ' which no reader in this module looks at.
        Dim complockicon = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Lock PC", True).GetValue("icon")
        Try

            If complockicon Is Nothing Then
                main.chkcomplockicon.Checked = False

            Else
                main.chkcomplockicon.Checked = True


            End If

        Catch
            MsgBox("Error retrieving data from registry")
        End Try
    End Function

    Function compmenurestarticonexists()
        ' Reads the icon on Restart PC. compmenuiconapply gives each power entry a different
        ' imageres.dll index, none of which matters to this presence test.
        Dim comprestarticon = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Restart PC", True).GetValue("icon")
        Try

            If comprestarticon Is Nothing Then
                main.chkcomprestarticon.Checked = False

            Else
                main.chkcomprestarticon.Checked = True


            End If

        Catch
            MsgBox("Error retrieving data from registry")
        End Try
    End Function

    Function compmenushutdowniconexists()
        ' Reached only from the Shutdown PC block of compmenusexists, after that key was found,
        ' which is what keeps the unchecked open here from returning Nothing.
        Dim compshutdownicon = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Shutdown PC", True).GetValue("icon")
        Try

            If compshutdownicon Is Nothing Then
                main.chkcompshutdownicon.Checked = False

            Else
                main.chkcompshutdownicon.Checked = True


            End If

        Catch
            MsgBox("Error retrieving data from registry")
        End Try
    End Function

    Function compmenusleepiconexists()
        ' Reached only from the Sleep PC block of compmenusexists once that key is known to exist;
        ' the icon box is set from the value's presence.
        Dim compsleepicon = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Sleep PC", True).GetValue("icon")
        Try

            If compsleepicon Is Nothing Then
                main.chkcompsleepicon.Checked = False

            Else
                main.chkcompsleepicon.Checked = True


            End If

        Catch
            MsgBox("Error retrieving data from registry")
        End Try
    End Function

    Function compmenuhibernateiconexists()
        ' Reached only from the Hibernate PC block of compmenusexists, the last of the power
        ' entries, once that key is known to exist.
        Dim comphibernateicon = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Hibernate PC", True).GetValue("icon")
        Try

            If comphibernateicon Is Nothing Then
                main.chkcomphibernateicon.Checked = False

            Else
                main.chkcomphibernateicon.Checked = True


            End If

        Catch
            MsgBox("Error retrieving data from registry")
        End Try
    End Function

    Function compmenudiskiconexists()
        ' Last of the icon readers, called from the final block of compmenusexists.
        ' compmenuiconapply writes cleanmgr.exe here, the program the Disk Cleanup command runs.
        Dim compdiskicon = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Disk Cleanup", True).GetValue("icon")
        Try

            If compdiskicon Is Nothing Then
                main.chkcompdiskicon.Checked = False

            Else
                main.chkcompdiskicon.Checked = True


            End If

        Catch
            MsgBox("Error retrieving data from registry")
        End Try
    End Function

    ''' <summary>
    ''' Checks only whether "extended" is present. An empty-string value, which is what
    ''' compmenuextendedapply writes, counts as present and checks the box. Same precondition as the
    ''' icon readers: the verb key must already exist, because the lookup runs outside the Try.
    ''' </summary>
    Function compmenuadmintoolsextendedexists()
        ' The value name extended is matched without regard to letter case, as registry value
        ' names are, so a value written as Extended by another tool also checks this box.
        Dim compadmclick = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Administrative Tools", True).GetValue("extended")
        Try

            ' After compmenuextendedapply deletes the value, GetValue returns Nothing and
            ' chkcompadmclick is cleared. The main and icon boxes set earlier for this entry are
            ' not touched.
            If compadmclick Is Nothing Then
                main.chkcompadmclick.Checked = False

            Else
                main.chkcompadmclick.Checked = True


            End If

        Catch
            ' Caught here, so the exception does not reach compmenusexists, and the next entry
            ' there is read as usual.
            MsgBox("Error retrieving data from registry")
        End Try
    End Function

    Function compmenugodmodeextendedexists()
        ' Reads extended under Shell\GodMode; compmenuextendedapply writes and deletes it under
        ' the same spelling, so both sides name the key identically.
        Dim compgodmodeclick = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\GodMode", True).GetValue("extended")
        Try

            If compgodmodeclick Is Nothing Then
                main.chkcompgodmodeclick.Checked = False

            Else
                main.chkcompgodmodeclick.Checked = True


            End If

        Catch
            MsgBox("Error retrieving data from registry")
        End Try
    End Function

    ''' <summary>
    ''' The box is named chkcompcalclick, with a single "c" before "lick", in every place it is
    ''' used.
    ''' </summary>
    Function compmenucalcextendedexists()
        ' Called right after compmenucalciconexists. Each opens the Calculator key separately, so
        ' two writable handles are requested for this one present entry.
        Dim compcalcclick = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Calculator", True).GetValue("extended")
        Try

            If compcalcclick Is Nothing Then
                main.chkcompcalclick.Checked = False

            Else
                main.chkcompcalclick.Checked = True


            End If

        Catch
            MsgBox("Error retrieving data from registry")
        End Try
    End Function

    Function compmenumanageextendedexists()
        ' Reads the Shift flag on Computer Manager, the key name, and not on the Computer
        ' Management text that compmenuapply writes as the default value.
        Dim compmanageclick = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Computer Manager", True).GetValue("extended")
        Try

            If compmanageclick Is Nothing Then
                main.chkcompmanageclick.Checked = False

            Else
                main.chkcompmanageclick.Checked = True


            End If

        Catch
            MsgBox("Error retrieving data from registry")
        End Try
    End Function

    Function compmenucontrolextendedexists()
        ' Paired with the Control Panel block of compmenuextendedapply, which writes an empty
        ' string here; that empty String is not Nothing, so the box is checked.
        Dim compcontrolclick = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Control Panel", True).GetValue("extended")
        Try

            If compcontrolclick Is Nothing Then
                main.chkcompcontrolclick.Checked = False

            Else
                main.chkcompcontrolclick.Checked = True


            End If

        Catch
            MsgBox("Error retrieving data from registry")
        End Try
    End Function

    Function compmenufilelocateextendedexists()
        ' Reads extended on File Location and sets chkcompfilelocateclick. Like every reader here,
        ' a missing key throws before the Try.
        Dim complocateclick = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\File Location", True).GetValue("extended")
        Try

            If complocateclick Is Nothing Then
                main.chkcompfilelocateclick.Checked = False

            Else
                main.chkcompfilelocateclick.Checked = True


            End If

        Catch
            MsgBox("Error retrieving data from registry")
        End Try
    End Function

    Function compmenudefragextendedexists()
        ' Reads extended on Defragger. A missing or unopenable key throws here, outside the Try,
        ' and compmenusexists shows its own message for that entry instead.
        Dim compdefragclick = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Defragger", True).GetValue("extended")
        Try

            If compdefragclick Is Nothing Then
                main.chkcompdefragclick.Checked = False

            Else
                main.chkcompdefragclick.Checked = True


            End If

        Catch
            MsgBox("Error retrieving data from registry")
        End Try
    End Function

    Function compmenudeviceextendedexists()
        ' Reads extended on Device Manager. The command value under this key is ExpandString, but
        ' the kind of other values has no bearing on this lookup by name.
        Dim compdeviceclick = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Device Manager", True).GetValue("extended")
        Try

            If compdeviceclick Is Nothing Then
                main.chkcompdeviceclick.Checked = False

            Else
                main.chkcompdeviceclick.Checked = True


            End If

        Catch
            MsgBox("Error retrieving data from registry")
        End Try
    End Function

    ''' <summary>
    ''' Reads the Shift flag from the handler key under shellex. The precondition is the same as for
    ''' the verb readers: the key must exist.
    ''' </summary>
    Function compmenuflip3dextendedexists()
        ' The only reader that opens a key under shellex. Refused write access throws here,
        ' outside the Try, and is reported by compmenusexists for the handler entry.
        Dim compflipclick = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shellex\ContextMenuHandlers\Windows Switcher", True).GetValue("extended")
        Try

            If compflipclick Is Nothing Then
                main.chkcompflipclick.Checked = False

            Else
                main.chkcompflipclick.Checked = True


            End If

        Catch
            MsgBox("Error retrieving data from registry")
        End Try
    End Function

    ''' <summary>
    ''' "Shell" here and "shell" elsewhere name the same key, because registry key names ignore
    ''' case.
    ''' </summary>
    Function compmenuconfigextendedexists()
        Dim compconfigclick = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\MSConfig", True).GetValue("extended")
        Try

            If compconfigclick Is Nothing Then
                main.chkcompconfigclick.Checked = False

            Else
                main.chkcompconfigclick.Checked = True


            End If

        Catch
            MsgBox("Error retrieving data from registry")
        End Try
    End Function

    Function compmenunotepadextendedexists()
        ' Paired with the Notepad block of compmenuextendedapply, which writes under
        ' shell\Notepad; this reader finds the value through the Shell spelling.
        Dim compnotepadclick = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Notepad", True).GetValue("extended")
        Try

            If compnotepadclick Is Nothing Then
                main.chkcompnotepadclick.Checked = False

            Else
                main.chkcompnotepadclick.Checked = True


            End If

        Catch
            MsgBox("Error retrieving data from registry")
        End Try
    End Function

    Function compmenupaintextendedexists()
        ' The MSPaint icon reader opens this same key just before this one; the two results are
        ' independent, so one may be set while the other is cleared.
        Dim comppaintclick = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\MSPaint", True).GetValue("extended")
        Try

            If comppaintclick Is Nothing Then
                main.chkcomppaintclick.Checked = False

            Else
                main.chkcomppaintclick.Checked = True


            End If

        Catch
            MsgBox("Error retrieving data from registry")
        End Try
    End Function

    Function compmenurecycleextendedexists()
        ' An extended value here sits beside the CommandStateHandler, MUIVerb and Description
        ' values from compmenuapply. It is looked up by name only, so those values do not affect
        ' this box.
        Dim comprecycleclick = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Recycle", True).GetValue("extended")
        Try

            If comprecycleclick Is Nothing Then
                main.chkcomprecycleclick.Checked = False

            Else
                main.chkcomprecycleclick.Checked = True


            End If

        Catch
            MsgBox("Error retrieving data from registry")
        End Try
    End Function

    ''' <summary>
    ''' Sets chkcompregeditclick, while the main box for this entry is chkcompreg. Both names are
    ''' used as they stand here and in the apply functions.
    ''' </summary>
    Function compmenuregextendedexists()
        Dim compregeditclick = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Regedit", True).GetValue("extended")
        Try

            If compregeditclick Is Nothing Then
                main.chkcompregeditclick.Checked = False

            Else
                main.chkcompregeditclick.Checked = True


            End If

        Catch
            MsgBox("Error retrieving data from registry")
        End Try
    End Function

    Function compmenuresourceextendedexists()
        ' Opened as ResMon, which is also where compmenuextendedapply's Resmon path lands, so a
        ' Shift flag written there is found here.
        Dim compresourceclick = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\ResMon", True).GetValue("extended")
        Try

            If compresourceclick Is Nothing Then
                main.chkcompresourceclick.Checked = False

            Else
                main.chkcompresourceclick.Checked = True


            End If

        Catch
            MsgBox("Error retrieving data from registry")
        End Try
    End Function

    Function compmenuservicesextendedexists()
        ' Reached only from the Services block of compmenusexists after that key was found; the
        ' box follows the presence of extended alone.
        Dim compservicesclick = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Services", True).GetValue("extended")
        Try

            If compservicesclick Is Nothing Then
                main.chkcompservicesclick.Checked = False

            Else
                main.chkcompservicesclick.Checked = True


            End If

        Catch
            MsgBox("Error retrieving data from registry")
        End Try
    End Function

    Function compmenusnipextendedexists()
        ' Paired with the Snipping Tool block of compmenuextendedapply. The empty string written
        ' there counts as present and checks chkcompsnipclick.
        Dim compsnipclick = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Snipping Tool", True).GetValue("extended")
        Try

            If compsnipclick Is Nothing Then
                main.chkcompsnipclick.Checked = False

            Else
                main.chkcompsnipclick.Checked = True


            End If

        Catch
            MsgBox("Error retrieving data from registry")
        End Try
    End Function

    Function compmenustickyextendedexists()
        ' Reads the Shift flag on Sticky Notes, the key name, not the Sticky Note menu text.
        Dim compstickyclick = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Sticky Notes", True).GetValue("extended")
        Try

            If compstickyclick Is Nothing Then
                main.chkcompstickyclick.Checked = False

            Else
                main.chkcompstickyclick.Checked = True


            End If

        Catch
            MsgBox("Error retrieving data from registry")
        End Try
    End Function

    Function compmenurestoreextendedexists()
        ' Reads the Shift flag on Restore, the key that holds the System Restore verb; only the
        ' key name links it to its writer.
        Dim comprestoreclick = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Restore", True).GetValue("extended")
        Try

            If comprestoreclick Is Nothing Then
                main.chkcomprestoreclick.Checked = False

            Else
                main.chkcomprestoreclick.Checked = True


            End If

        Catch
            MsgBox("Error retrieving data from registry")
        End Try
    End Function

    Function compmenutaskextendedexists()
        ' Paired with the Task Manager block of compmenuextendedapply; a value deleted there
        ' returns Nothing here and clears chkcomptaskclick.
        Dim comptaskclick = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Task Manager", True).GetValue("extended")
        Try

            If comptaskclick Is Nothing Then
                main.chkcomptaskclick.Checked = False

            Else
                main.chkcomptaskclick.Checked = True


            End If

        Catch
            MsgBox("Error retrieving data from registry")
        End Try
    End Function

    Function compmenulockextendedexists()
        ' Lock PC carries both Position and possibly extended; only extended is read here, so the
        ' Position value has no effect on this box.
        Dim complockclick = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Lock PC", True).GetValue("extended")
        Try

            If complockclick Is Nothing Then
                main.chkcomplockclick.Checked = False

            Else
                main.chkcomplockclick.Checked = True


            End If

        Catch
            MsgBox("Error retrieving data from registry")
        End Try
    End Function

    Function compmenurestartextendedexists()
        ' Reads the Shift flag on Restart PC. Called only after compmenurestarticonexists has
        ' returned normally for the same key.
        Dim comprestartclick = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Restart PC", True).GetValue("extended")
        Try

            If comprestartclick Is Nothing Then
                main.chkcomprestartclick.Checked = False

            Else
                main.chkcomprestartclick.Checked = True


            End If

        Catch
            MsgBox("Error retrieving data from registry")
        End Try
    End Function

    Function compmenushutdownextendedexists()
        ' Reads the Shift flag on Shutdown PC; the box follows the presence of extended regardless
        ' of its data.
        Dim compshutdownclick = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Shutdown PC", True).GetValue("extended")
        Try

            If compshutdownclick Is Nothing Then
                main.chkcompshutdownclick.Checked = False

            Else
                main.chkcompshutdownclick.Checked = True


            End If

        Catch
            MsgBox("Error retrieving data from registry")
        End Try
    End Function

    Function compmenusleepextendedexists()
        ' Reads the Shift flag on Sleep PC, paired with the Sleep PC block of
        ' compmenuextendedapply.
        Dim compsleepclick = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Sleep PC", True).GetValue("extended")
        Try

            If compsleepclick Is Nothing Then
                main.chkcompsleepclick.Checked = False

            Else
                main.chkcompsleepclick.Checked = True


            End If

        Catch
            MsgBox("Error retrieving data from registry")
        End Try
    End Function

    Function compmenuhibernateextendedexists()
        ' Reads the Shift flag on Hibernate PC, the last of the power entries handled by
        ' compmenusexists.
        Dim comphibernateclick = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Hibernate PC", True).GetValue("extended")
        Try

            If comphibernateclick Is Nothing Then
                main.chkcomphibernateclick.Checked = False

            Else
                main.chkcomphibernateclick.Checked = True


            End If

        Catch
            MsgBox("Error retrieving data from registry")
        End Try
    End Function

    Function compmenudiskextendedexists()
        ' Last Shift reader, for Disk Cleanup. Once it returns, compmenusexists has visited every
        ' entry it knows.
        Dim compdiskclick = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Disk Cleanup", True).GetValue("extended")
        Try

            If compdiskclick Is Nothing Then
                main.chkcompdiskclick.Checked = False

            Else
                main.chkcompdiskclick.Checked = True


            End If

        Catch
            MsgBox("Error retrieving data from registry")
        End Try
    End Function


    ''' <summary>
    ''' Brings every verb under the Computer class key in line with the main check boxes on main. A
    ''' checked box writes the menu text as the verb key's default value and the command line as the
    ''' default value of its command subkey. An unchecked box deletes the whole verb key, which also
    ''' drops any icon or extended value on it. Each entry has its own Try with an empty Catch, so a
    ''' failing entry is skipped silently and the rest still run. Returns nothing.
    ''' </summary>
    Function compmenuapply()

        ' A write that throws, for example for lack of access to HKEY_CLASSES_ROOT, lands in the
        ' empty Catch. This entry is then left as it was and no message appears, so only a later
        ' compmenusexists shows what actually got written.
        Try
            ' Checked is Boolean, so for every entry exactly one of the If and ElseIf branches
            ' runs.
            If main.chkcompadmintools.Checked = True Then

                ' The empty value name sets the key's default value, which Explorer shows as the
                ' menu text.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Administrative Tools", "", "Administrative Tools")
                ' The command subkey's default value is the command line that runs when the verb
                ' is picked. "control admintools" opens Administrative Tools through control.exe.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Administrative Tools\command", "", "control admintools")

            ElseIf main.chkcompadmintools.Checked = False Then

                ' DeleteSubKeyTree with only a name throws ArgumentException when the subkey is
                ' missing. This check keeps an already absent entry from raising that exception.
                ' The empty Then branch means there is nothing to remove.
                If My.Computer.Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Administrative Tools") Is Nothing Then
                Else

                    Dim regK As RegistryKey

                    ' A child key can only be deleted through its parent opened for writing. The
                    ' existence check above means this parent is present.
                    regK = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell", True)
                    ' Checking this box again later recreates only the text and the command. The
                    ' icon and Shift flag removed with the key come back only when
                    ' compmenuiconapply and compmenuextendedapply run with their boxes checked.
                    regK.DeleteSubKeyTree("Administrative Tools")

                End If

            End If
        Catch
        End Try

        ' The disk entry is written second here and checked last in compmenusexists. Order does
        ' not matter because each entry is independent.
        Try
            ' If the text write succeeds and the command write then throws, the key is left with
            ' text but no command subkey. The Catch hides that, and compmenusexists would still
            ' check this box because the key exists.
            If main.chkcompdisk.Checked = True Then

                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Disk Cleanup", "", "Disk Cleanup")
                ' A bare program name is resolved through the system search path at launch. If the
                ' program is not present on that Windows, the verb still appears but fails to
                ' start.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Disk Cleanup\command", "", "cleanmgr.exe")

            ElseIf main.chkcompdisk.Checked = False Then
                If My.Computer.Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Disk Cleanup") Is Nothing Then
                Else

                    Dim regK As RegistryKey

                    ' DeleteSubKeyTree takes the child's name relative to this parent, here Disk
                    ' Cleanup, not the full path.
                    regK = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell", True)
                    regK.DeleteSubKeyTree("Disk Cleanup")


                End If

            End If

        Catch
        End Try

        Try
            ' Writes the God Mode entry, with Position and a shell::: command.
            If main.chkcompgodmode.Checked = True Then

                ' SetValue with a full HKEY_CLASSES_ROOT path creates Shell\GodMode and any
                ' missing parent keys before writing, so the first check of this box needs no
                ' separate create step.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\GodMode", "", "God Mode")
                ' Position "Bottom" makes Explorer place the verb at the end of the menu. The
                ' power and lock entries use it as well.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\GodMode", "Position", "Bottom")
                ' "explorer shell:::{class ID}" opens a shell folder by its class ID, so no
                ' program path is needed.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\GodMode\command", "", "explorer shell:::{ED7BA470-8E54-465E-825C-99712043E01C}")

            ElseIf main.chkcompgodmode.Checked = False Then
                If My.Computer.Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\GodMode") Is Nothing Then
                Else
                    Dim regK As RegistryKey

                    regK = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell", True)
                    ' One call removes GodMode together with its Position value and its command
                    ' subkey.
                    regK.DeleteSubKeyTree("GodMode")

                End If

            End If

        Catch
        End Try

        Try
            If main.chkcompcalc.Checked = True Then

                ' Only the default value is set. An icon or extended value already on this key is
                ' left in place when the box stays checked.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Calculator", "", "Calculator")
                ' Bare name again, resolved through the search path when the verb runs.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Calculator\command", "", "calc.exe")

            ElseIf main.chkcompcalc.Checked = False Then
                If My.Computer.Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Calculator") Is Nothing Then
                Else
                    Dim regK As RegistryKey

                    regK = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell", True)
                    regK.DeleteSubKeyTree("Calculator")

                End If

            End If
        Catch
        End Try

        Try
            ' Like most verbs here, a checked box costs two writes, text and command, and an
            ' unchecked one at most one tree delete.
            If main.chkcompmanage.Checked = True Then

                ' The shown text differs from the key name "Computer Manager". The readers and
                ' deleters go by the key name, so renaming the key means changing it in all four
                ' functions; the text can change freely.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Computer Manager", "", "Computer Management")
                ' Bare name resolved through the search path. The key name "Computer Manager" is
                ' what the readers look up.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Computer Manager\command", "", "CompMgmtLauncher.exe")

            ElseIf main.chkcompmanage.Checked = False Then
                ' Example: box unchecked and no key gives the empty Then branch and no registry
                ' call at all; box unchecked with the key present runs the delete below.
                If My.Computer.Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Computer Manager") Is Nothing Then
                Else

                    Dim regK As RegistryKey


                    regK = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell", True)
                    regK.DeleteSubKeyTree("Computer Manager")

                End If

            End If
        Catch
        End Try

        Try
            If main.chkcompcontrol.Checked = True Then

                ' The text and the command are two separate SetValue calls, so they succeed or
                ' fail one at a time rather than together.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Control Panel", "", "Control Panel")
                ' control.exe with no arguments opens the Control Panel home view.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Control Panel\command", "", "Control.exe")

            ElseIf main.chkcompcontrol.Checked = False Then
                If My.Computer.Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Control Panel") Is Nothing Then
                Else

                    Dim regK As RegistryKey

                    regK = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell", True)
                    regK.DeleteSubKeyTree("Control Panel")

                End If

            End If
        Catch
        End Try

        Try
            ' The verb only works while its script file stays at the path written below.
            If main.chkcompfilelocate.Checked = True Then

                ' The menu text is unrelated to the key name "File Location", which is what the
                ' readers look up.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\File Location", "", "Desktop Wallpaper Location")
                ' The doubled quotes in the VB literal store the script path inside quotes, so
                ' wscript.exe receives it as one argument. The command depends on WallLocation.vbs
                ' existing at that fixed System32 path.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\File Location\command", "", "C:\windows\system32\wscript.exe ""C:\Windows\System32\RightClickFiles\WallLocation.vbs""")

            ElseIf main.chkcompfilelocate.Checked = False Then
                ' Only the key's existence is tested, so the entry is deleted the same way whether
                ' or not the script file it points at still exists.
                If My.Computer.Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\File Location") Is Nothing Then
                Else


                    Dim regK As RegistryKey

                    regK = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell", True)
                    regK.DeleteSubKeyTree("File Location")

                End If

            End If

        Catch
        End Try


        Try
            If main.chkcompdefrag.Checked = True Then

                ' Defragger is both the key name and the menu text, so renaming either here means
                ' checking all four functions that use the key.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Defragger", "", "Defragger")
                ' Resolved through the search path; the key name "Defragger" ties this entry to
                ' its readers and deleters.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Defragger\command", "", "dfrgui.exe")

            ElseIf main.chkcompdefrag.Checked = False Then
                If My.Computer.Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Defragger") Is Nothing Then
                Else


                    Dim regK As RegistryKey

                    regK = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell", True)
                    regK.DeleteSubKeyTree("Defragger")

                End If

            End If
        Catch
        End Try

        Try
            ' The Device Manager command needs ExpandString; see below.
            If main.chkcompdevice.Checked = True Then

                ' The text is written as a plain String; only the command below names its value
                ' kind explicitly.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Device Manager", "", "Device Manager")
                ' ExpandString makes %SystemRoot% expand when the command runs. Stored as a plain
                ' string, the literal percent text would reach the command line. /s starts mmc.exe
                ' without its splash screen.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Device Manager\command", "", "%SystemRoot%\system32\mmc.exe /s %SystemRoot%\system32\devmgmt.msc", Microsoft.Win32.RegistryValueKind.ExpandString)

            ElseIf main.chkcompdevice.Checked = False Then
                If My.Computer.Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Device Manager") Is Nothing Then
                Else


                    Dim regK As RegistryKey

                    regK = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell", True)
                    regK.DeleteSubKeyTree("Device Manager")

                End If

            End If
        Catch
        End Try

        Try
            ' Unlike the verbs, this entry has no command and no menu text of its own; the handler
            ' supplies them.
            If main.chkcompflip3d.Checked = True Then

                ' This entry is a shell extension handler rather than a verb. Its only data is the
                ' handler's class ID in the default value, with no command subkey. It lives under
                ' shellex\ContextMenuHandlers, not under shell.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shellex\ContextMenuHandlers\Windows Switcher", "", "{3080F90E-D7AD-11D9-BD98-0000947B0257}")

            ElseIf main.chkcompflip3d.Checked = False Then
                ' The test runs under shellex\ContextMenuHandlers; none of the shell-key deletes
                ' above can reach this key.
                If My.Computer.Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shellex\ContextMenuHandlers\Windows Switcher") Is Nothing Then
                Else


                    Dim regK As RegistryKey

                    ' The handler key is deleted from ContextMenuHandlers, its own parent, not
                    ' from the shell key the verbs use.
                    regK = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shellex\ContextMenuHandlers", True)
                    ' Only the Windows Switcher child goes; ContextMenuHandlers itself stays, even
                    ' if it is left empty.
                    regK.DeleteSubKeyTree("Windows Switcher")

                End If

            End If
        Catch
        End Try

        Try
            If main.chkcompconfig.Checked = True Then

                ' MSConfig serves as both the key name and the text written as the default value.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\MSConfig", "", "MSConfig")
                ' Bare name resolved through the search path when the verb runs.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\MSConfig\command", "", "msconfig.exe")

            ElseIf main.chkcompconfig.Checked = False Then
                If My.Computer.Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\MSConfig") Is Nothing Then
                Else


                    Dim regK As RegistryKey

                    regK = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell", True)
                    regK.DeleteSubKeyTree("MSConfig")

                End If

            End If
        Catch
        End Try

        Try
            If main.chkcompnotepad.Checked = True Then

                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Notepad", "", "Notepad")
                ' Bare name resolved through the search path when the verb runs.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Notepad\command", "", "notepad.exe")

            ElseIf main.chkcompnotepad.Checked = False Then
                ' Example: with Notepad unchecked and its key present, the tree delete below also
                ' removes any icon value compmenuiconapply wrote there.
                If My.Computer.Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Notepad") Is Nothing Then
                Else

                    Dim regK As RegistryKey

                    regK = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell", True)
                    regK.DeleteSubKeyTree("Notepad")

                End If

            End If
        Catch
        End Try


        Try
            If main.chkcomppaint.Checked = True Then

                ' The key and the text are both MSPaint, the name the two MSPaint readers also
                ' use.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\MSPaint", "", "MSPaint")
                ' Bare name resolved through the search path when the verb runs.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\MSPaint\command", "", "mspaint.exe")

            ElseIf main.chkcomppaint.Checked = False Then
                If My.Computer.Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\MSPaint") Is Nothing Then
                Else

                    Dim regK As RegistryKey

                    regK = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell", True)
                    regK.DeleteSubKeyTree("MSPaint")

                End If

            End If
        Catch
        End Try

        Try
            ' Checking this box writes the five values below. Unchecking it deletes them all at
            ' once with the key.
            If main.chkcomprecycle.Checked = True Then

                ' The text and the four values below are written one SetValue call at a time. If
                ' one throws midway, the values already written stay and the rest are skipped.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Recycle", "", "Empty Recycle Bin")
                ' This verb is run by shell COM objects rather than a command line. The
                ' CommandStateHandler class ID decides the verb's state in the menu.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Recycle", "CommandStateHandler", "{c9298eef-69dd-4cdd-b153-bdbc38486781}")
                ' "@file,-id" is an indirect string: Explorer loads the text from that resource ID
                ' in shell32.dll.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Recycle", "Description", "@shell32.dll,-31332")
                ' MUIVerb is also an indirect string, loaded from shell32.dll resources the same
                ' way.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Recycle", "MUIVerb", "@shell32.dll,-10564")
                ' DelegateExecute on the command key makes Explorer hand the invocation to this
                ' class ID. That is why the command key gets no default command line.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Recycle\command", "DelegateExecute", "{48527bb3-e8de-450b-8910-8c4099cb8624}")

            ElseIf main.chkcomprecycle.Checked = False Then
                If My.Computer.Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Recycle") Is Nothing Then
                Else

                    Dim regK As RegistryKey

                    regK = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell", True)
                    ' Deleting Recycle removes the CommandStateHandler, Description and MUIVerb
                    ' values and the command subkey with its DelegateExecute value in one call.
                    regK.DeleteSubKeyTree("Recycle")

                End If

            End If
        Catch
        End Try

        Try
            If main.chkcompreg.Checked = True Then

                ' The main box for this block is chkcompreg. Its icon and Shift boxes are handled
                ' only by the other two apply functions.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Regedit", "", "Regedit")
                ' Bare name resolved through the search path when the verb runs.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Regedit\command", "", "regedit.exe")

            ElseIf main.chkcompreg.Checked = False Then
                If My.Computer.Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Regedit") Is Nothing Then
                Else
                    Dim regK As RegistryKey

                    regK = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell", True)
                    regK.DeleteSubKeyTree("Regedit")

                End If

            End If
        Catch
        End Try

        Try
            If main.chkcompresource.Checked = True Then

                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\ResMon", "", "Resource Monitor")
                ' Bare name resolved through the search path; the key is named ResMon, which both
                ' readers use.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\ResMon\command", "", "resmon.exe")

            ElseIf main.chkcompresource.Checked = False Then
                If My.Computer.Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\ResMon") Is Nothing Then
                Else

                    Dim regK As RegistryKey

                    regK = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell", True)
                    ' Deleted by the key name ResMon; any extended value compmenuextendedapply
                    ' wrote through its Resmon path goes with it.
                    regK.DeleteSubKeyTree("ResMon")

                End If

            End If
        Catch
        End Try

        Try
            ' The Services command also needs ExpandString.
            If main.chkcompservices.Checked = True Then

                ' The text Services matches the key name, so the reader and the writer agree
                ' without any mapping.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Services", "", "Services")
                ' Stored as ExpandString for the same reason as Device Manager, so %SystemRoot%
                ' resolves at launch.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Services\command", "", "%SystemRoot%\system32\mmc.exe /s %SystemRoot%\system32\services.msc", Microsoft.Win32.RegistryValueKind.ExpandString)

            ElseIf main.chkcompservices.Checked = False Then
                If My.Computer.Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Services") Is Nothing Then
                Else

                    Dim regK As RegistryKey

                    regK = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell", True)
                    regK.DeleteSubKeyTree("Services")

                End If

            End If
        Catch
        End Try

        Try
            If main.chkcompsnip.Checked = True Then

                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Snipping Tool", "", "Snipping Tool")
                ' Bare name resolved through the search path; the verb fails to start where this
                ' program is not installed.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Snipping Tool\command", "", "SnippingTool.exe")

            ElseIf main.chkcompsnip.Checked = False Then
                If My.Computer.Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Snipping Tool") Is Nothing Then
                Else

                    Dim regK As RegistryKey

                    regK = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell", True)
                    ' Removes Snipping Tool with its command subkey; SnippingTool.exe itself is
                    ' not touched.
                    regK.DeleteSubKeyTree("Snipping Tool")

                End If

            End If
        Catch
        End Try

        Try
            If main.chkcompsticky.Checked = True Then

                ' The shown text "Sticky Note" differs from the key name "Sticky Notes", which is
                ' what the readers and deleters use.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Sticky Notes", "", "Sticky Note")
                ' Bare name resolved through the search path; the verb fails to start where this
                ' program is not installed.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Sticky Notes\command", "", "StikyNot.exe")

            ElseIf main.chkcompsticky.Checked = False Then
                If My.Computer.Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Sticky Notes") Is Nothing Then
                Else
                    Dim regK As RegistryKey

                    regK = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell", True)
                    ' The delete uses the key name Sticky Notes, the one string every function in
                    ' this module agrees on for this entry.
                    regK.DeleteSubKeyTree("Sticky Notes")

                End If

            End If
        Catch
        End Try

        Try
            If main.chkcomprestore.Checked = True Then

                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Restore", "", "System Restore")
                ' The key is named Restore while the menu text says System Restore; only the key
                ' name is used for lookups.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Restore\command", "", "rstrui.exe")

            ElseIf main.chkcomprestore.Checked = False Then
                If My.Computer.Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Restore") Is Nothing Then
                Else


                    Dim regK As RegistryKey

                    regK = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell", True)
                    ' Removes Restore and everything under it, including any icon or extended
                    ' value written by the other two apply functions.
                    regK.DeleteSubKeyTree("Restore")

                End If

            End If
        Catch
        End Try

        Try
            If main.chkcomptask.Checked = True Then

                ' Task Manager serves as both the key name and the menu text.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Task Manager", "", "Task Manager")
                ' Bare name resolved through the search path when the verb runs.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Task Manager\command", "", "taskmgr.exe")

            ElseIf main.chkcomptask.Checked = False Then
                If My.Computer.Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Task Manager") Is Nothing Then
                Else

                    Dim regK As RegistryKey

                    regK = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell", True)
                    regK.DeleteSubKeyTree("Task Manager")

                End If

            End If
        Catch
        End Try

        Try
            ' Three values: text, Position and command. Unchecking deletes all three with the key.
            If main.chkcomplock.Checked = True Then

                ' The shown text "PC Lock" differs from the key name "Lock PC". Detection and
                ' deletion use the key name only.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Lock PC", "", "PC Lock")
                ' Position is a named value next to the default. This code removes it only
                ' together with the whole key, in the ElseIf branch.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Lock PC", "Position", "Bottom")
                ' rundll32 calls the LockWorkStation export of User32.dll, which locks the session
                ' without signing out.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Lock PC\command", "", "Rundll32.exe User32.dll,LockWorkStation")

            ElseIf main.chkcomplock.Checked = False Then
                If My.Computer.Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Lock PC") Is Nothing Then
                Else
                    Dim regK As RegistryKey

                    regK = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell", True)
                    regK.DeleteSubKeyTree("Lock PC")

                End If

            End If
        Catch
        End Try

        Try
            ' Writes the Restart PC verb at the bottom of the menu.
            If main.chkcomprestart.Checked = True Then

                ' The text PC Restart differs from the key name Restart PC, which is what the
                ' readers and the delete below use.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Restart PC", "", "PC Restart")
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Restart PC", "Position", "Bottom")
                ' -r restarts, and -t 00 sets a zero-second delay, so the restart starts at once
                ' with no warning period.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Restart PC\command", "", "Shutdown.exe -r -t 00")

            ElseIf main.chkcomprestart.Checked = False Then
                If My.Computer.Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Restart PC") Is Nothing Then
                Else
                    Dim regK As RegistryKey

                    regK = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell", True)
                    regK.DeleteSubKeyTree("Restart PC")

                End If

            End If
        Catch
        End Try

        Try
            ' Writes the Shutdown PC verb at the bottom of the menu.
            If main.chkcompshutdown.Checked = True Then

                ' The text PC Shutdown differs from the key name Shutdown PC; lookups and the
                ' delete go by the key name.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Shutdown PC", "", "PC Shutdown")
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Shutdown PC", "Position", "Bottom")
                ' -s shuts down, and -t 00 gives no delay before it starts.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Shutdown PC\command", "", "Shutdown.exe -s -t 00")

            ElseIf main.chkcompshutdown.Checked = False Then
                If My.Computer.Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Shutdown PC") Is Nothing Then
                Else
                    Dim regK As RegistryKey

                    regK = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell", True)
                    regK.DeleteSubKeyTree("Shutdown PC")

                End If

            End If
        Catch
        End Try

        Try
            ' Writes the Sleep PC verb at the bottom of the menu.
            If main.chkcompsleep.Checked = True Then

                ' The text PC Sleep differs from the key name Sleep PC; lookups and the delete go
                ' by the key name.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Sleep PC", "", "PC Sleep")
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Sleep PC", "Position", "Bottom")
                ' rundll32 calls the SetSuspendState export of powrprof.dll with the arguments
                ' written after the comma. The sleep and hibernate entries differ only in those
                ' arguments.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Sleep PC\command", "", "rundll32.exe powrprof.dll,SetSuspendState 0,1,0")

            ElseIf main.chkcompsleep.Checked = False Then
                If My.Computer.Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Sleep PC") Is Nothing Then
                Else
                    Dim regK As RegistryKey


                    regK = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell", True)
                    regK.DeleteSubKeyTree("Sleep PC")

                End If

            End If
        Catch
        End Try

        Try
            ' Writes the Hibernate PC verb at the bottom of the menu.
            If main.chkcomphibernate.Checked = True Then

                ' The text PC Hibernate differs from the key name Hibernate PC; lookups and the
                ' delete go by the key name.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Hibernate PC", "", "PC Hibernate")
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Hibernate PC", "Position", "Bottom")
                ' Same export as the sleep entry, called with no arguments after the export name.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Hibernate PC\command", "", "rundll32.exe PowrProf.dll,SetSuspendState")

            ElseIf main.chkcomphibernate.Checked = False Then
                If My.Computer.Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Hibernate PC") Is Nothing Then
                Else

                    Dim regK As RegistryKey

                    regK = Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell", True)
                    ' Last block of compmenuapply. By now each of its 26 entries has been written,
                    ' deleted, or skipped by its Catch.
                    regK.DeleteSubKeyTree("Hibernate PC")

                End If

            End If
        Catch
        End Try
    End Function

    ''' <summary>
    ''' Sets or removes the "icon" value on each verb key to match the icon check boxes.
    ''' Registry.SetValue creates a key that does not exist. So with an icon box checked, this
    ''' writes the verb key even if compmenuapply has just deleted it, leaving a key that holds only
    ''' an icon value. The call order and the main and icon boxes together decide what ends up in
    ''' the registry. The shellex handler entry has no icon here.
    ''' </summary>
    Function compmenuiconapply()

        ' Example: Administrative Tools main box unchecked, icon box checked. compmenuapply
        ' deletes the key, this SetValue then recreates it holding only an icon value, and the
        ' next compmenusexists checks both the main and the icon box.
        Try
            ' The icon boxes are applied whether or not the entry's main box is checked; this
            ' function never reads the main boxes.
            If main.chkcompadmintoolsicon.Checked = True Then

                ' An icon value can name a program file; Explorer shows that file's first icon.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Administrative Tools", "icon", "mmc.exe")

            ElseIf main.chkcompadmintoolsicon.Checked = False Then
                ' Registry.GetValue returns the supplied default, Nothing, when the value is
                ' absent, and Nothing when the key is missing. Either way DeleteValue, which
                ' throws on a missing value, runs only when there is an icon to remove.
                If My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Administrative Tools", "icon", Nothing) Is Nothing Then
                Else

                    ' Opens the verb key for writing so its icon value can be deleted. The check
                    ' above has confirmed the key and the value both exist.
                    Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Administrative Tools", True).DeleteValue("icon")

                End If

            End If
        Catch
        End Try

        Try
            ' Disk Cleanup comes second here, as in compmenuapply.
            If main.chkcompdiskicon.Checked = True Then

                ' Disk Cleanup's icon comes from the same program its command runs.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Disk Cleanup", "icon", "cleanmgr.exe")

            ElseIf main.chkcompdiskicon.Checked = False Then
                ' Same guard: no delete is attempted when the icon value is already gone or the
                ' key is missing.
                If My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Disk Cleanup", "icon", Nothing) Is Nothing Then
                Else


                    ' Reached only after GetValue found the value, so the key exists. It is opened
                    ' writable because DeleteValue needs a writable handle.
                    Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Disk Cleanup", True).DeleteValue("icon")

                End If

            End If
        Catch
        End Try

        Try
            If main.chkcompgodmodeicon.Checked = True Then

                ' God Mode takes control.exe's icon, since its command has no program file of its
                ' own.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\GodMode", "icon", "control.exe")

            ElseIf main.chkcompgodmodeicon.Checked = False Then
                ' Check and delete both use Shell\GodMode, the path compmenuapply writes.
                If My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\GodMode", "icon", Nothing) Is Nothing Then
                Else


                    Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\GodMode", True).DeleteValue("icon")

                End If

            End If
        Catch
        End Try

        Try
            If main.chkcompcalcicon.Checked = True Then

                ' calc.exe is also the program the Calculator command runs.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Calculator", "icon", "calc.exe")

            ElseIf main.chkcompcalcicon.Checked = False Then
                If My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Calculator", "icon", Nothing) Is Nothing Then
                Else


                    Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Calculator", True).DeleteValue("icon")

                End If

            End If
        Catch
        End Try

        Try
            If main.chkcompmanageicon.Checked = True Then

                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Computer Manager", "icon", "CompMgmtLauncher.exe")

            ElseIf main.chkcompmanageicon.Checked = False Then
                If My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Computer Manager", "icon", Nothing) Is Nothing Then
                Else


                    ' The GetValue check above spells the path with "Shell" and this line with
                    ' "shell"; both reach the same key.
                    Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Computer Manager", True).DeleteValue("icon")

                End If

            End If
        Catch
        End Try

        Try
            If main.chkcompcontrolicon.Checked = True Then

                ' Control.exe serves as the icon source, the same file named in the Control Panel
                ' command.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Control Panel", "icon", "Control.exe")

            ElseIf main.chkcompcontrolicon.Checked = False Then
                If My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Control Panel", "icon", Nothing) Is Nothing Then
                Else


                    Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Control Panel", True).DeleteValue("icon")

                End If

            End If
        Catch
        End Try

        Try
            If main.chkcompfilelocateicon.Checked = True Then

                ' "file,N" with a non-negative N picks the icon at that index in the file.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\File Location", "icon", "imageres.dll,108")

            ElseIf main.chkcompfilelocateicon.Checked = False Then
                If My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\File Location", "icon", Nothing) Is Nothing Then
                Else


                    Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\File Location", True).DeleteValue("icon")

                End If

            End If
        Catch
        End Try

        Try
            If main.chkcompdefragicon.Checked = True Then

                ' dfrgui.exe is also the Defragger command's program.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Defragger", "icon", "dfrgui.exe")

            ElseIf main.chkcompdefragicon.Checked = False Then
                If My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Defragger", "icon", Nothing) Is Nothing Then
                Else

                    Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Defragger", True).DeleteValue("icon")

                End If

            End If
        Catch
        End Try

        Try
            If main.chkcompdeviceicon.Checked = True Then

                ' A DLL with no index shows its first icon.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Device Manager", "icon", "devmgr.dll")

            ElseIf main.chkcompdeviceicon.Checked = False Then
                ' Example: icon box unchecked and Device Manager key absent. GetValue returns
                ' Nothing, the Then branch runs, and nothing is deleted.
                If My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Device Manager", "icon", Nothing) Is Nothing Then
                Else


                    Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Device Manager", True).DeleteValue("icon")

                End If

            End If
        Catch
        End Try

        Try
            If main.chkcompconfigicon.Checked = True Then

                ' msconfig.exe serves as both the MSConfig command and the icon source.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\MSConfig", "icon", "msconfig.exe")

            ElseIf main.chkcompconfigicon.Checked = False Then
                If My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\MSConfig", "icon", Nothing) Is Nothing Then
                Else


                    Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\MSConfig", True).DeleteValue("icon")

                End If

            End If
        Catch
        End Try

        Try
            If main.chkcompnotepadicon.Checked = True Then

                ' notepad.exe is also the program the Notepad command runs.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Notepad", "icon", "notepad.exe")

            ElseIf main.chkcompnotepadicon.Checked = False Then
                If My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Notepad", "icon", Nothing) Is Nothing Then
                Else


                    Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Notepad", True).DeleteValue("icon")

                End If

            End If
        Catch
        End Try

        Try
            If main.chkcomppainticon.Checked = True Then

                ' mspaint.exe is also the program the MSPaint command runs.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\MSPaint", "icon", "mspaint.exe")

            ElseIf main.chkcomppainticon.Checked = False Then
                If My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\MSPaint", "icon", Nothing) Is Nothing Then
                Else


                    Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\MSPaint", True).DeleteValue("icon")

                End If

            End If
        Catch
        End Try

        Try
            If main.chkcomprecycleicon.Checked = True Then

                ' A negative number after the comma picks the icon by resource ID instead of by
                ' index.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Recycle", "icon", "shell32.dll,-254")

            ElseIf main.chkcomprecycleicon.Checked = False Then
                ' Only the icon value is removed; the other Recycle values compmenuapply wrote
                ' stay on the key.
                If My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Recycle", "icon", Nothing) Is Nothing Then
                Else


                    Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Recycle", True).DeleteValue("icon")

                End If

            End If
        Catch
        End Try

        Try
            If main.chkcompregediticon.Checked = True Then

                ' regedit.exe is also the Regedit command's program.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Regedit", "icon", "regedit.exe")

            ElseIf main.chkcompregediticon.Checked = False Then
                If My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Regedit", "icon", Nothing) Is Nothing Then
                Else


                    Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Regedit", True).DeleteValue("icon")

                End If

            End If
        Catch
        End Try

        Try
            If main.chkcompresourceicon.Checked = True Then

                ' resmon.exe is also the ResMon command's program.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\ResMon", "icon", "resmon.exe")

            ElseIf main.chkcompresourceicon.Checked = False Then
                If My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\ResMon", "icon", Nothing) Is Nothing Then
                Else


                    Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\ResMon", True).DeleteValue("icon")

                End If

            End If
        Catch
        End Try

        Try
            If main.chkcompservicesicon.Checked = True Then

                ' Index form again, so the icon depends on the order of icons inside shell32.dll.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Services", "icon", "shell32.dll,71")

            ElseIf main.chkcompservicesicon.Checked = False Then
                ' Example: icon box unchecked and icon present under Services. GetValue returns
                ' the String, so the Else branch deletes just that value and leaves the verb in
                ' place.
                If My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Services", "icon", Nothing) Is Nothing Then
                Else


                    Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Services", True).DeleteValue("icon")

                End If

            End If
        Catch
        End Try

        Try
            If main.chkcompsnipicon.Checked = True Then

                ' SnippingTool.exe is also the Snipping Tool command's program.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Snipping Tool", "icon", "SnippingTool.exe")

            ElseIf main.chkcompsnipicon.Checked = False Then
                If My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Snipping Tool", "icon", Nothing) Is Nothing Then
                Else


                    Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Snipping Tool", True).DeleteValue("icon")

                End If

            End If
        Catch
        End Try

        Try
            If main.chkcompstickyicon.Checked = True Then

                ' StikyNot.exe is also the Sticky Notes command's program.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Sticky Notes", "icon", "StikyNot.exe")

            ElseIf main.chkcompstickyicon.Checked = False Then
                If My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Sticky Notes", "icon", Nothing) Is Nothing Then
                Else


                    Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Sticky Notes", True).DeleteValue("icon")

                End If

            End If
        Catch
        End Try

        Try
            If main.chkcomprestoreicon.Checked = True Then

                ' Index form into imageres.dll. The power entries below all use the same file with
                ' different indexes.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Restore", "icon", "imageres.dll,1")

            ElseIf main.chkcomprestoreicon.Checked = False Then
                ' The check goes through Shell\Restore and the delete through shell\Restore; the
                ' value can only be deleted after the check has found it.
                If My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Restore", "icon", Nothing) Is Nothing Then
                Else


                    Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Restore", True).DeleteValue("icon")

                End If

            End If
        Catch
        End Try

        Try
            If main.chkcomptaskicon.Checked = True Then

                ' taskmgr.exe is also the Task Manager command's program.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Task Manager", "icon", "taskmgr.exe")

            ElseIf main.chkcomptaskicon.Checked = False Then
                If My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Task Manager", "icon", Nothing) Is Nothing Then
                Else


                    Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Task Manager", True).DeleteValue("icon")

                End If

            End If
        Catch
        End Try

        Try
            If main.chkcomplockicon.Checked = True Then

                ' Index form into shell32.dll, the same form the Services icon uses.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Lock PC", "icon", "shell32.dll,47")

            ElseIf main.chkcomplockicon.Checked = False Then
                If My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Lock PC", "icon", Nothing) Is Nothing Then
                Else


                    Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Lock PC", True).DeleteValue("icon")

                End If

            End If
        Catch
        End Try

        Try
            If main.chkcomprestarticon.Checked = True Then

                ' Restart, shutdown, sleep and hibernate each use a different index into
                ' imageres.dll.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Restart PC", "icon", "imageres.dll,101")

            ElseIf main.chkcomprestarticon.Checked = False Then
                If My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Restart PC", "icon", Nothing) Is Nothing Then
                Else


                    Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Restart PC", True).DeleteValue("icon")

                End If

            End If
        Catch
        End Try

        Try
            If main.chkcompshutdownicon.Checked = True Then

                ' Shutdown PC gets its own imageres.dll index; a checked box here also recreates
                ' the key if compmenuapply removed it.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Shutdown PC", "icon", "imageres.dll,100")

            ElseIf main.chkcompshutdownicon.Checked = False Then
                If My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Shutdown PC", "icon", Nothing) Is Nothing Then
                Else


                    Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Shutdown PC", True).DeleteValue("icon")

                End If

            End If
        Catch
        End Try

        Try
            If main.chkcompsleepicon.Checked = True Then

                ' Sleep PC gets its own imageres.dll index, with the same key-creating effect of
                ' SetValue as the other entries.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Sleep PC", "icon", "imageres.dll,96")

            ElseIf main.chkcompsleepicon.Checked = False Then
                If My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Sleep PC", "icon", Nothing) Is Nothing Then
                Else


                    Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Sleep PC", True).DeleteValue("icon")

                End If

            End If
        Catch
        End Try

        Try
            If main.chkcomphibernateicon.Checked = True Then

                ' Last icon write; the Windows Switcher handler has no counterpart anywhere in
                ' this function.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Hibernate PC", "icon", "imageres.dll,102")

            ElseIf main.chkcomphibernateicon.Checked = False Then
                If My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Hibernate PC", "icon", Nothing) Is Nothing Then
                Else


                    Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Hibernate PC", True).DeleteValue("icon")

                End If

            End If
        Catch
        End Try


    End Function

    ''' <summary>
    ''' Sets or removes the "extended" value on each entry. Explorer shows a verb carrying this
    ''' value only on Shift+right-click. Only its presence matters, so an empty string is written as
    ''' the data. As with icons, SetValue creates a missing verb key, so a checked Shift box
    ''' recreates an entry that compmenuapply removed.
    ''' </summary>
    Function compmenuextendedapply()

        ' Covers the same 26 entries as compmenuapply, the shellex handler included, each in its
        ' own Try whose empty Catch hides a failed write.
        Try
            ' Only the Shift boxes are read here; the main and icon boxes play no part in this
            ' function.
            If main.chkcompadmclick.Checked = True Then
                ' An empty string still creates the value. Explorer reacts to the value's
                ' presence, not its data.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Administrative Tools", "extended", "")

            ElseIf main.chkcompadmclick.Checked = False Then
                ' Same guard as for icons: DeleteValue is reached only when "extended" is present,
                ' because it throws on a missing value.
                If My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Administrative Tools", "extended", Nothing) Is Nothing Then
                Else
                    ' Same pattern as icons: opened writable only to delete the one value, leaving
                    ' the verb itself in place.
                    My.Computer.Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Administrative Tools", True).DeleteValue("extended")

                End If

            End If
        Catch
        End Try

        Try
            ' Disk Cleanup's Shift flag comes second, as in the other two apply functions.
            If main.chkcompdiskclick.Checked = True Then
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Disk Cleanup", "extended", "")

            ElseIf main.chkcompdiskclick.Checked = False Then
                ' Same guard as above for the disk entry's Shift flag.
                If My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Disk Cleanup", "extended", Nothing) Is Nothing Then
                Else
                    My.Computer.Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Disk Cleanup", True).DeleteValue("extended")

                End If


            End If
        Catch
        End Try

        Try
            If main.chkcompgodmodeclick.Checked = True Then

                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\GodMode", "extended", "")

            ElseIf main.chkcompgodmodeclick.Checked = False Then
                ' Example: box unchecked and GodMode carrying extended. GetValue returns the empty
                ' String, which is not Nothing, so the Else branch deletes it.
                If My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\GodMode", "extended", Nothing) Is Nothing Then
                Else
                    My.Computer.Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\GodMode", True).DeleteValue("extended")

                End If

            End If
        Catch
        End Try

        Try
            If main.chkcompcalclick.Checked = True Then
                ' Writes the Calculator Shift flag that compmenucalcextendedexists later reads
                ' back through chkcompcalclick.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Calculator", "extended", "")

            ElseIf main.chkcompcalclick.Checked = False Then
                If My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Calculator", "extended", Nothing) Is Nothing Then
                Else
                    My.Computer.Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Calculator", True).DeleteValue("extended")

                End If

            End If
        Catch
        End Try

        Try
            If main.chkcompmanageclick.Checked = True Then
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Computer Manager", "extended", "")

            ElseIf main.chkcompmanageclick.Checked = False Then
                ' Example: box unchecked and Computer Manager absent. GetValue returns Nothing for
                ' the missing key, so no delete is attempted.
                If My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Computer Manager", "extended", Nothing) Is Nothing Then
                Else
                    My.Computer.Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Computer Manager", True).DeleteValue("extended")

                End If

            End If
        Catch
        End Try

        Try
            If main.chkcompcontrolclick.Checked = True Then

                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Control Panel", "extended", "")

            ElseIf main.chkcompcontrolclick.Checked = False Then
                If My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Control Panel", "extended", Nothing) Is Nothing Then
                Else
                    My.Computer.Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Control Panel", True).DeleteValue("extended")

                End If

            End If
        Catch
        End Try

        Try
            If main.chkcompfilelocateclick.Checked = True Then
                ' With File Location absent, this write creates a key that has an extended value
                ' but no text or command.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\File Location", "extended", "")

            ElseIf main.chkcompfilelocateclick.Checked = False Then
                If My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\File Location", "extended", Nothing) Is Nothing Then
                Else
                    My.Computer.Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\File Location", True).DeleteValue("extended")

                End If

            End If
        Catch
        End Try

        Try
            If main.chkcompdefragclick.Checked = True Then
                ' Writes the Defragger Shift flag that compmenudefragextendedexists reads as
                ' present.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Defragger", "extended", "")

            ElseIf main.chkcompdefragclick.Checked = False Then
                If My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Defragger", "extended", Nothing) Is Nothing Then
                Else
                    My.Computer.Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Defragger", True).DeleteValue("extended")

                End If

            End If
        Catch
        End Try

        Try
            If main.chkcompdeviceclick.Checked = True Then

                ' Device Manager's Shift flag sits beside its ExpandString command without
                ' changing it.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Device Manager", "extended", "")

            ElseIf main.chkcompdeviceclick.Checked = False Then
                If My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\Shell\Device Manager", "extended", Nothing) Is Nothing Then
                Else
                    My.Computer.Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Device Manager", True).DeleteValue("extended")

                End If

            End If
        Catch
        End Try

        Try
            If main.chkcompflipclick.Checked = True Then

                ' SetValue creates the Windows Switcher key if it is missing, which has the same
                ' effect as checking the handler entry itself.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shellex\ContextMenuHandlers\Windows Switcher", "extended", "")

            ElseIf main.chkcompflipclick.Checked = False Then
                If My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shellex\ContextMenuHandlers\Windows Switcher", "extended", Nothing) Is Nothing Then
                Else
                    ' The handler key takes an extended value like the verbs. The path goes
                    ' through shellex, matching compmenuflip3dextendedexists.
                    My.Computer.Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shellex\ContextMenuHandlers\Windows Switcher", True).DeleteValue("extended")

                End If

            End If
        Catch
        End Try

        Try
            ' Writes under shell\MSConfig; the MSConfig Shift reader finds it through its Shell
            ' path.
            If main.chkcompconfigclick.Checked = True Then

                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\MSConfig", "extended", "")

            ElseIf main.chkcompconfigclick.Checked = False Then
                If My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\MSConfig", "extended", Nothing) Is Nothing Then
                Else
                    My.Computer.Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\MSConfig", True).DeleteValue("extended")

                End If

            End If
        Catch
        End Try

        Try
            If main.chkcompnotepadclick.Checked = True Then

                ' Writes the Notepad Shift flag; an unchecked box with the value absent takes the
                ' empty Then branch and writes nothing.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Notepad", "extended", "")

            ElseIf main.chkcompnotepadclick.Checked = False Then
                If My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Notepad", "extended", Nothing) Is Nothing Then
                Else
                    My.Computer.Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Notepad", True).DeleteValue("extended")

                End If

            End If
        Catch
        End Try

        Try
            If main.chkcomppaintclick.Checked = True Then

                ' Writes the MSPaint Shift flag; the value is created if missing and left as an
                ' empty string if already present.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\MSPaint", "extended", "")

            ElseIf main.chkcomppaintclick.Checked = False Then
                If My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\MSPaint", "extended", Nothing) Is Nothing Then
                Else
                    My.Computer.Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\MSPaint", True).DeleteValue("extended")

                End If

            End If
        Catch
        End Try

        Try
            If main.chkcomprecycleclick.Checked = True Then
                ' Writing extended adds one more value to the Recycle key beside those
                ' compmenuapply writes; deleting that key removes it too.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Recycle", "extended", "")

            ElseIf main.chkcomprecycleclick.Checked = False Then
                If My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Recycle", "extended", Nothing) Is Nothing Then
                Else
                    My.Computer.Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Recycle", True).DeleteValue("extended")

                End If

            End If
        Catch
        End Try

        Try
            If main.chkcompregeditclick.Checked = True Then

                ' Writes the Regedit Shift flag read back through chkcompregeditclick.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Regedit", "extended", "")

            ElseIf main.chkcompregeditclick.Checked = False Then
                If My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Regedit", "extended", Nothing) Is Nothing Then
                Else
                    My.Computer.Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Regedit", True).DeleteValue("extended")

                End If

            End If
        Catch
        End Try

        Try
            If main.chkcompresourceclick.Checked = True Then

                ' "Resmon" reaches the same key as "ResMon" elsewhere, because key names ignore
                ' case.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Resmon", "extended", "")

            ElseIf main.chkcompresourceclick.Checked = False Then
                If My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Resmon", "extended", Nothing) Is Nothing Then
                Else
                    My.Computer.Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Resmon", True).DeleteValue("extended")

                End If

            End If
        Catch
        End Try

        Try
            If main.chkcompservicesclick.Checked = True Then
                ' Writes the Services Shift flag; the ExpandString command on this key is left
                ' alone.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Services", "extended", "")

            ElseIf main.chkcompservicesclick.Checked = False Then
                If My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Services", "extended", Nothing) Is Nothing Then
                Else
                    My.Computer.Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Services", True).DeleteValue("extended")

                End If

            End If
        Catch
        End Try

        Try
            If main.chkcompsnipclick.Checked = True Then

                ' Writes the Snipping Tool Shift flag; a missing key is created holding only this
                ' value.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Snipping Tool", "extended", "")

            ElseIf main.chkcompsnipclick.Checked = False Then
                If My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Snipping Tool", "extended", Nothing) Is Nothing Then
                Else
                    My.Computer.Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Snipping Tool", True).DeleteValue("extended")

                End If

            End If
        Catch
        End Try

        Try
            If main.chkcompstickyclick.Checked = True Then

                ' Writes the Sticky Notes Shift flag, under the key name rather than the Sticky
                ' Note text.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Sticky Notes", "extended", "")

            ElseIf main.chkcompstickyclick.Checked = False Then
                If My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Sticky Notes", "extended", Nothing) Is Nothing Then
                Else
                    My.Computer.Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Sticky Notes", True).DeleteValue("extended")

                End If

            End If
        Catch
        End Try

        Try
            If main.chkcomprestoreclick.Checked = True Then

                ' Writes the Restore Shift flag read back by compmenurestoreextendedexists.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Restore", "extended", "")

            ElseIf main.chkcomprestoreclick.Checked = False Then
                If My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Restore", "extended", Nothing) Is Nothing Then
                Else
                    My.Computer.Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Restore", True).DeleteValue("extended")

                End If

            End If
        Catch
        End Try

        Try
            If main.chkcomptaskclick.Checked = True Then

                ' Writes the Task Manager Shift flag; the text and command on the key are not
                ' changed.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Task Manager", "extended", "")

            ElseIf main.chkcomptaskclick.Checked = False Then
                If My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Task Manager", "extended", Nothing) Is Nothing Then
                Else
                    My.Computer.Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Task Manager", True).DeleteValue("extended")

                End If

            End If
        Catch
        End Try

        Try
            If main.chkcomplockclick.Checked = True Then

                ' Lock PC can hold both Position Bottom and extended; they are separate values and
                ' neither replaces the other.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Lock PC", "extended", "")

            ElseIf main.chkcomplockclick.Checked = False Then
                If My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Lock PC", "extended", Nothing) Is Nothing Then
                Else
                    My.Computer.Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Lock PC", True).DeleteValue("extended")

                End If

            End If
        Catch
        End Try

        Try
            If main.chkcomprestartclick.Checked = True Then

                ' Writes the Restart PC Shift flag next to its Position value.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Restart PC", "extended", "")

            ElseIf main.chkcomprestartclick.Checked = False Then
                If My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Restart PC", "extended", Nothing) Is Nothing Then
                Else
                    My.Computer.Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Restart PC", True).DeleteValue("extended")

                End If

            End If
        Catch
        End Try

        Try
            If main.chkcompshutdownclick.Checked = True Then

                ' Writes the Shutdown PC Shift flag next to its Position value.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Shutdown PC", "extended", "")

            ElseIf main.chkcompshutdownclick.Checked = False Then
                If My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Shutdown PC", "extended", Nothing) Is Nothing Then
                Else
                    My.Computer.Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Shutdown PC", True).DeleteValue("extended")

                End If

            End If
        Catch
        End Try

        Try
            If main.chkcompsleepclick.Checked = True Then


                ' Example: chkcompsleepclick checked with Sleep PC absent. This SetValue creates
                ' the key holding only extended, with no text, Position or command.
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Sleep PC", "extended", "")

            ElseIf main.chkcompsleepclick.Checked = False Then
                If My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Sleep PC", "extended", Nothing) Is Nothing Then
                Else
                    My.Computer.Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Sleep PC", True).DeleteValue("extended")

                End If

            End If
        Catch
        End Try

        Try
            If main.chkcomphibernateclick.Checked = True Then

                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Hibernate PC", "extended", "")

            ElseIf main.chkcomphibernateclick.Checked = False Then
                If My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Hibernate PC", "extended", Nothing) Is Nothing Then
                Else
                    ' Last block. When it ends every Shift box has been applied, and a following
                    ' compmenusexists reflects the combined work of all three apply functions.
                    My.Computer.Registry.ClassesRoot.OpenSubKey("CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Hibernate PC", True).DeleteValue("extended")

                End If

            End If
        Catch
        End Try
    End Function


End Module
