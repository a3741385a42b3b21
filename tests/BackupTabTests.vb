Imports System.Windows.Forms
Imports Microsoft.Win32
Imports Right_Click_Extenderv2
Imports Xunit

''' <summary>The Backup tab and the help button, through main and the Windows stand-ins.</summary>
Public Class BackupTabTests

    ''' <summary>
    ''' CreateRestorePoint reads DisableSR from this key before anything else, so the tests write 0
    ''' here to have a point recorded and 1 to have it refused with 1058 and nothing written.
    ''' </summary>
    Private Const SystemRestoreKey As String = "HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows NT\CurrentVersion\SystemRestore"

    ''' <summary>Mono writes registry changes to disk about three seconds after they are made; regedit reads the disk.</summary>
    Private Shared Sub WaitForRegistryWrite()
        ' The extra half second over the three is margin: if regedit exported before the change
        ' reached disk, the backup would lack the entry, and the restore could not bring it back.
        Threading.Thread.Sleep(3500)
    End Sub

    ''' <summary>Unticks and applies the entry, then restores and waits until Undo shows it ticked again.</summary>
    Private Shared Sub RemoveThenRestore(ByVal form As main, ByVal restore As Button, ByVal label As String)
        ' Select the File tab first, so the box, Apply and later Undo all act on the page that
        ' holds the entry.
        form.tsfile.PerformClick()
        form.chkfileadmin.Checked = False
        form.tsapply.PerformClick()
        ' This proves the Apply really deleted the key, so a tick seen after the restore can only
        ' come from the backup.
        Assert.Null(Registry.ClassesRoot.OpenSubKey("Directory\shell\runas"))
        form.tsbackup.PerformClick()
        restore.PerformClick()
        ' xUnit's StartsWith takes the expected start first; the label's text ends in a time, so
        ' only its start is fixed.
        Assert.StartsWith(label, form.lblsettingsbackup.Text)
        form.tsfile.PerformClick()
        ' The merge is done by regedit as a separate process, so its keys show up here only some
        ' time after the click; each poll presses Undo, which reloads the ticks from the registry,
        ' until the box is ticked or 15 seconds pass.
        Assert.True(WaitFor(Function()
                                form.tsbundo.PerformClick()
                                Return form.chkfileadmin.Checked
                            End Function, 15))
    End Sub

    <Fact>
    Sub BackupThenRestoreBringsBackARemovedEntry()
        Ui.Run(Sub()
                   Dim form = StartMain()
                   ' Tick and apply the entry before backing up, so the backup holds something the
                   ' later removal can take away.
                   form.chkfileadmin.Checked = True
                   form.tsapply.PerformClick()
                   WaitForRegistryWrite()
                   form.tsbackup.PerformClick()
                   form.btnsettingscreateregbackup.PerformClick()
                   ' The backup runs while the form stays responsive; its label turning visible is
                   ' the only sign it has finished, so it is awaited for up to 30 seconds.
                   Assert.True(WaitFor(Function() form.lblsettingsbackup.Visible, 30))
                   Assert.StartsWith("Registry Backed up at", form.lblsettingsbackup.Text)
                   RemoveThenRestore(form, form.btnsettingsrestorebackup, "Restored User generated Registry Backup at")
               End Sub, 90)
    End Sub

    <Fact>
    Sub DefaultBackupFromFirstRunRestoresARemovedEntry()
        Ui.Run(Sub()
                   NewWorkingFolder(True)
                   ' Written before main opens, so the default backup made during the first run
                   ' already contains this entry.
                   Registry.SetValue(FileAdmin, "", "Open Admin Command Prompt Here")
                   WaitForRegistryWrite()
                   Dim form = ShowMain()
                   Dim firstrun = Right_Click_Extenderv2.My.MyProject.Forms.frmfirstrun
                   ' Continue becomes enabled only once the default backup is done, so clicking it
                   ' earlier would restore from an incomplete backup.
                   Assert.True(WaitFor(Function() firstrun.btncontinue.Enabled, 40))
                   firstrun.btncontinue.PerformClick()
                   RemoveThenRestore(form, form.btnsettingsrestoredefaultregistry, "Restored Default Registry Backup at")
               End Sub, 90)
    End Sub

    <Fact>
    Sub RestorePointShowsItsLabelAndIsRecorded()
        Ui.Run(Sub()
                   Dim form = StartMain()
                   Registry.SetValue(SystemRestoreKey, "DisableSR", 0)
                   ' With the file gone, the Contains check below can only match a line written by
                   ' this click.
                   IO.File.Delete(SystemRestore.PointsFile)
                   form.tsbackup.PerformClick()
                   form.btnsettingscreaterestore.PerformClick()
                   Assert.True(WaitFor(Function() form.lblsettingssuccessful.Visible, 30))
                   Assert.StartsWith("Restore Point generated at", form.lblsettingssuccessful.Text)
                   ' CreateRestorePoint writes the time, two spaces, the description, two spaces,
                   ' then "(type N, event M)", so this pins the description and both numbers the
                   ' program passes.
                   Assert.Contains("Generated with Right-Click Extender  (type 12, event 100)", IO.File.ReadAllText(SystemRestore.PointsFile))
               End Sub, 60)
    End Sub

    <Fact>
    Sub RestorePointWithSystemRestoreOffShowsTheProgramsErrorAndRecordsNothing()
        Ui.Run(Sub()
                   Dim form = StartMain()
                   ' With DisableSR at 1, CreateRestorePoint returns 1058 at once and writes no
                   ' file.
                   Registry.SetValue(SystemRestoreKey, "DisableSR", 1)
                   IO.File.Delete(SystemRestore.PointsFile)
                   Dim messages As Integer = 0
                   ' The handler counts each message box that gets closed, so the program's error
                   ' can be checked to appear exactly once without a box left blocking the test.
                   Dim closer = CloseMessages(Sub() messages += 1)
                   form.tsbackup.PerformClick()
                   form.btnsettingscreaterestore.PerformClick()
                   ' The restore timer being switched off marks the end of the attempt, which
                   ' shows no success label here.
                   Assert.True(WaitFor(Function() Not form.timrrestore.Enabled, 30))
                   closer.Stop()
                   Assert.Equal(1, messages)
                   Assert.False(form.lblsettingssuccessful.Visible)
                   Assert.False(IO.File.Exists(SystemRestore.PointsFile))
                   ' Put back to 0, the value the other restore-point test also writes.
                   Registry.SetValue(SystemRestoreKey, "DisableSR", 0)
               End Sub, 60)
    End Sub

    <Fact>
    Sub OpenSystemRestoreStartsTheSystemRestoreWindow()
        Ui.Run(Sub()
                   Dim form = StartMain()
                   ' Process IDs taken before the click let the search below skip any xmessage
                   ' that was already running.
                   Dim before = Diagnostics.Process.GetProcesses().Select(Function(p) p.Id).ToArray()
                   form.tsbackup.PerformClick()
                   form.btnsettingsopenrestore.PerformClick()
                   ' /windows/system32/rstrui.exe, the stand-in, shows its list in an xmessage window titled System Restore;
                   ' Mono names that process xmessage or /usr/bin/xmessage.
                   Dim window As Diagnostics.Process = Nothing
                   Assert.True(WaitFor(Function()
                                           window = Diagnostics.Process.GetProcesses().FirstOrDefault(Function(p) Not before.Contains(p.Id) AndAlso p.ProcessName.EndsWith("xmessage"))
                                           Return window IsNot Nothing
                                       End Function, 10))
                   ' The /proc cmdline file holds the process's arguments, separated by NUL bytes;
                   ' it is read before Kill because it disappears once the process is gone.
                   Dim commandLine = IO.File.ReadAllText("/proc/" & window.Id & "/cmdline")
                   window.Kill()
                   Assert.Contains("System Restore", commandLine)
               End Sub)
    End Sub

    <Fact>
    Sub RemoveDeletesBackupsAndTheCopiedRightClickFiles()
        Ui.Run(Sub()
                   Dim form = StartMain()
                   ' Made here so the Remove button has a scripts folder to delete.
                   IO.Directory.CreateDirectory("C:\Windows\System32\RightClickFiles")
                   form.tsbackup.PerformClick()
                   form.btnrestoreandremove.PerformClick()
                   Assert.False(IO.Directory.Exists("C:\Windows\System32\RightClickFiles"))
                   Assert.False(IO.Directory.Exists("Backups"))
                   Assert.StartsWith("Removed the Backup files", form.lblsettingsbackup.Text)
               End Sub)
    End Sub

    <Fact>
    Sub HelpStartsNotepadWithTheHelpFileBesideTheProgram()
        Ui.Run(Sub()
                   Dim form = StartMain()
                   ' A notepad.exe in the working folder is found first; this one notes what it was given.
                   IO.File.WriteAllText("notepad.exe", "#!/bin/sh" & vbLf & "echo ""$@"" > notepad-args.txt" & vbLf)
                   ' The script needs the execute bit before the program can run it as notepad.
                   Process.Start("chmod", "+x notepad.exe").WaitForExit()
                   form.tsbhelpfile.PerformClick()
                   Assert.True(WaitFor(Function() IO.File.Exists("notepad-args.txt"), 10))
                   Assert.Equal("QuickInfoHelp.txt", IO.File.ReadAllText("notepad-args.txt").Trim())
                   ' The program passes only the file name, so this checks that the file it names
                   ' really sits in the program's folder.
                   Assert.True(IO.File.Exists(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "QuickInfoHelp.txt")))
               End Sub)
    End Sub

End Class
