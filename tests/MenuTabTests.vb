Imports System.Windows.Forms
Imports Microsoft.Win32
Imports Right_Click_Extenderv2
Imports Xunit

''' <summary>The start, the first run and the jobs of the four menu tabs, through main.</summary>
Public Class MenuTabTests

    ''' <summary>
    ''' Full paths under HKEY_CLASSES_ROOT, in the form Registry.SetValue and GetValue accept.
    ''' </summary>
    Private Const DeskAdmin As String = "HKEY_CLASSES_ROOT\DesktopBackground\shell\Administrative Tools"
    Private Const CompAdmin As String = "HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\Administrative Tools"
    Private Const DriveAdmin As String = "HKEY_CLASSES_ROOT\Drive\shell\cmd"
    ''' <summary>
    ''' Unlike the keys above, this path has no hive name, because it is used with
    ''' Registry.CurrentUser directly.
    ''' </summary>
    Private Const PoliciesKey As String = "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer"

    ''' <summary>The program's start, seen from inside: what OnCreateMainForm makes the main form.</summary>
    Private Class Start
        Inherits Right_Click_Extenderv2.My.MyApplication
        ''' <summary>
        ''' OnCreateMainForm is protected, so this subclass exposes it; calling it runs the same
        ''' choice of main form the program makes at start, without starting the application.
        ''' </summary>
        Function CreateMainForm() As Form
            OnCreateMainForm()
            Return MainForm
        End Function
    End Class

    ''' <summary>The first entry of each menu tab: its option, icon and Shift+click boxes.</summary>
    Private Shared Function AdminBoxes(ByVal form As main) As CheckBox()()
        ' Every inner array keeps the order option, icon, Shift+click, so index 0 is always the
        ' option, which the unticking loop below relies on.
        Return {New CheckBox() {form.chkfileadmin, form.chkfileadminicon, form.chkfileadminclick},
                New CheckBox() {form.chkdeskadmintools, form.chkdeskadmintoolsicon, form.chkdeskadmclick},
                New CheckBox() {form.chkcompadmintools, form.chkcompadmintoolsicon, form.chkcompadmclick},
                New CheckBox() {form.chkdrivesadmin, form.chkdrivesadminicon, form.chkdrivesadminclick}}
    End Function

    <Fact>
    Sub StartMakesMainTheMainFormAndItLoadsWithItsTabs()
        Ui.Run(Sub()
                   NewWorkingFolder(False)
                   Dim form = New Start().CreateMainForm()
                   ' Being the same object as the default instance means code that reaches the
                   ' form through My.Forms sees the form the program started with.
                   Assert.Same(Right_Click_Extenderv2.My.MyProject.Forms.main, form)
                   form.Show()
                   Dim program = DirectCast(form, main)
                   Assert.Equal(7, program.tabsmenus.TabCount)
                   Assert.Same(program.tabfile, program.tabsmenus.SelectedTab)
                   ' Started with no admin key written, so the box is expected unticked.
                   Assert.False(program.chkfileadmin.Checked)
               End Sub)
    End Sub

    <Fact>
    Sub FirstRunMakesFoldersAndDefaultBackupThenContinueCloses()
        Ui.Run(Sub()
                   Dim form = StartMain(firstRun:=True)
                   Dim firstrun = Right_Click_Extenderv2.My.MyProject.Forms.frmfirstrun
                   Assert.True(firstrun.Visible)
                   ' The folders and the script copy are made at once, before the default backup
                   ' finishes and while Continue is still disabled.
                   Assert.True(IO.Directory.Exists("Backups\Default"))
                   Assert.True(IO.File.Exists(IO.Path.Combine("C:\Windows\System32\RightClickFiles", "SelectAll.vbs")))
                   Assert.False(firstrun.btncontinue.Enabled)

                   ' The default backup can take long; up to 40 seconds are given for Continue to
                   ' be enabled.
                   Assert.True(WaitFor(Function() firstrun.btncontinue.Enabled, 40))
                   Assert.True(firstrun.lbldefaultsetup.Visible)
                   ' Mono drops the backslashes of the unquoted file argument, so regedit writes
                   ' Backups\default\defaultroot.reg as one file name in the working folder.
                   Assert.True(WaitFor(Function() IO.File.Exists("Backupsdefaultdefaultcurrentuser.reg"), 10))
                   ' Export writes the key argument with trailing backslashes trimmed as the first
                   ' section header, so exporting HKEY_CLASSES_ROOT gives exactly
                   ' [HKEY_CLASSES_ROOT].
                   Assert.Contains("[HKEY_CLASSES_ROOT]", IO.File.ReadAllText("Backupsdefaultdefaultroot.reg"))

                   firstrun.btncontinue.PerformClick()
                   Assert.False(firstrun.Visible)
               End Sub, 90)
    End Sub

    <Fact>
    Sub FirstRunWhoseScriptCopyFailsRunsAgainAtTheNextStart()
        Ui.Run(Sub()
                   NewWorkingFolder(True)
                   ' A file where the script folder goes makes the copy throw, as System32 does without rights.
                   IO.File.WriteAllText("C:\Windows\System32\RightClickFiles", "")
                   Dim messages As Integer = 0
                   Dim closer = CloseMessages(Sub() messages += 1)
                   ShowMain().Close()
                   closer.Stop()
                   ' One message box shows the failure of the copy.
                   Assert.Equal(1, messages)
                   ' No Backups folder means the first run stopped before the default backup.
                   Assert.False(IO.Directory.Exists("Backups"))

                   IO.File.Delete("C:\Windows\System32\RightClickFiles")
                   ' The second start shows the first run again, so the failed attempt was not
                   ' recorded as done.
                   ShowMain()
                   Dim firstrun = Right_Click_Extenderv2.My.MyProject.Forms.frmfirstrun
                   Assert.True(firstrun.Visible)
                   Assert.True(IO.File.Exists(IO.Path.Combine("C:\Windows\System32\RightClickFiles", "SelectAll.vbs")))
                   Assert.True(WaitFor(Function() firstrun.btncontinue.Enabled, 40))
               End Sub, 90)
    End Sub

    <Fact>
    Sub LoadTicksWhatTheRegistryHoldsOnEachTabEvenWithoutThePoliciesKey()
        Ui.Run(Sub()
                   NewWorkingFolder(False)
                   ' Writing icon and extended on each key makes all three boxes of each tab
                   ' expected ticked at load.
                   For Each key In {FileAdmin, DeskAdmin, CompAdmin, DriveAdmin}
                       Registry.SetValue(key, "icon", "cmd.exe")
                       Registry.SetValue(key, "extended", "")
                   Next
                   ' Deleted so the load has to cope with the policies key being absent.
                   Registry.CurrentUser.DeleteSubKeyTree(PoliciesKey)
                   Try
                       Dim form = ShowMain()
                       For Each boxes In AdminBoxes(form)
                           ' The box's name is the failure message, so a failing check tells which
                           ' of the twelve boxes was unticked.
                           Assert.All(boxes, Sub(box) Assert.True(box.Checked, box.Name))
                       Next
                       Assert.False(form.chkfilenotepad.Checked Or form.chkfilesendtodrives.Checked)
                   Finally
                       ' In Finally so the key exists again even when an assertion above fails.
                       Registry.CurrentUser.CreateSubKey(PoliciesKey).Close()
                   End Try
               End Sub)
    End Sub

    <Fact>
    Sub ApplyWritesCommandsThatKeepTheClickedPathOneQuotedArgument()
        Ui.Run(Sub()
                   Dim form = StartMain()
                   form.chkfileadmin.Checked = True
                   form.chkfileregister.Checked = True
                   form.tsapply.PerformClick()
                   ' %L stands for the clicked item's path; quoting it inside the quoted /k
                   ' argument keeps a path with spaces as one argument to pushd.
                   Assert.Equal("cmd.exe /k ""pushd ""%L"" && title Command Prompt""", Registry.GetValue(FileAdmin & "\command", "", Nothing))
                   Assert.Equal("""%1"" /REGSERVER", Registry.GetValue("HKEY_CLASSES_ROOT\exefile\shell\register\command", "", Nothing))
                   Assert.Equal("regsvr32 /u ""%1""", Registry.GetValue("HKEY_CLASSES_ROOT\ocxfile\shell\unregister\command", "", Nothing))
               End Sub)
    End Sub

    <Fact>
    Sub ApplyWritesTickedEntriesAndRemovesUntickedOnes()
        Ui.Run(Sub()
                   Dim form = StartMain()
                   For Each boxes In AdminBoxes(form)
                       For Each box In boxes
                           box.Checked = True
                       Next
                   Next
                   ' The defrag option is ticked without its icon box, to show an entry can be
                   ' written without an icon value.
                   form.chkdrivesdefrag.Checked = True
                   form.tsapply.PerformClick()
                   For Each key In {FileAdmin, DeskAdmin, CompAdmin, DriveAdmin}
                       Assert.NotNull(Registry.GetValue(key, "icon", Nothing))
                       Assert.NotNull(Registry.GetValue(key, "extended", Nothing))
                   Next
                   Assert.NotNull(Registry.ClassesRoot.OpenSubKey("Drive\shell\Defrag"))
                   ' DriveAdmin with cmd replaced gives HKEY_CLASSES_ROOT\Drive\shell\Defrag,
                   ' which must have no icon value.
                   Assert.Null(Registry.GetValue(DriveAdmin.Replace("cmd", "Defrag"), "icon", Nothing))

                   For Each boxes In AdminBoxes(form)
                       ' Only the options are unticked; unticking an option also clears its icon
                       ' and Shift+click boxes.
                       boxes(0).Checked = False
                   Next
                   form.tsapply.PerformClick()
                   For Each key In {FileAdmin, DeskAdmin, CompAdmin, DriveAdmin}
                       ' Cutting the 18-character "HKEY_CLASSES_ROOT\" prefix turns, for example,
                       ' DriveAdmin into Drive\shell\cmd, the form OpenSubKey on ClassesRoot
                       ' takes.
                       Assert.Null(Registry.ClassesRoot.OpenSubKey(key.Substring("HKEY_CLASSES_ROOT\".Length)))
                   Next
                   ' Defrag stays ticked, so the Apply keeps its key.
                   Assert.NotNull(Registry.ClassesRoot.OpenSubKey("Drive\shell\Defrag"))
               End Sub)
    End Sub

    <Fact>
    Sub UntickingAnOptionClearsAndDisablesItsIconAndShiftClick()
        Ui.Run(Sub()
                   Dim form = StartMain()
                   ' The icon box is disabled until its option is ticked.
                   Assert.False(form.chkfileadminicon.Enabled)
                   form.chkfileadmin.Checked = True
                   form.chkfileadminicon.Checked = True
                   form.chkfileadminclick.Checked = True
                   form.chkfileadmin.Checked = False
                   Assert.False(form.chkfileadminicon.Checked Or form.chkfileadminclick.Checked)
                   Assert.False(form.chkfileadminicon.Enabled Or form.chkfileadminclick.Enabled)
               End Sub)
    End Sub

    <Fact>
    Sub SelectAllThenDeselectAllOnFileAndDesktopTabs()
        Ui.Run(Sub()
                   Dim form = StartMain()
                   ' Each row holds the tab's toolbar button, its first option, icon and
                   ' Shift+click boxes, and one further option on that page.
                   For Each page In {New Object() {form.tsfile, form.chkfileadmin, form.chkfileadminicon, form.chkfileadminclick, form.chkfiletoggle},
                                    New Object() {form.tsdesk, form.chkdeskadmintools, form.chkdeskadmintoolsicon, form.chkdeskadmclick, form.chkdeskhibernate}}
                       DirectCast(page(0), ToolStripButton).PerformClick()
                       ' Lets the tab change finish, so the toolbar buttons act on the page just
                       ' shown.
                       Application.DoEvents()
                       ' The first pass selects all, the second deselects, with the same button.
                       For Each ticked In {True, False}
                           form.tsbfiledeskcompselect.PerformClick()
                           Assert.Equal(ticked, DirectCast(page(1), CheckBox).Checked)
                           Assert.Equal(ticked, DirectCast(page(4), CheckBox).Checked)
                           If ticked Then
                               Assert.True(form.tsbfiledeskcompselectallicon.Enabled And form.tsbfiledeskcompselectallclick.Enabled)
                               ' The icon and Shift+click buttons toggle: the first click ticks
                               ' the boxes, the second clears them.
                               form.tsbfiledeskcompselectallicon.PerformClick()
                               form.tsbfiledeskcompselectallclick.PerformClick()
                               Assert.True(DirectCast(page(2), CheckBox).Checked And DirectCast(page(3), CheckBox).Checked)
                               form.tsbfiledeskcompselectallicon.PerformClick()
                               form.tsbfiledeskcompselectallclick.PerformClick()
                               Assert.False(DirectCast(page(2), CheckBox).Checked Or DirectCast(page(3), CheckBox).Checked)
                           End If
                       Next
                       ' Once the options are deselected the icon button is disabled again, as the
                       ' icon boxes are.
                       Assert.False(form.tsbfiledeskcompselectallicon.Enabled)
                   Next
               End Sub)
    End Sub

    <Fact>
    Sub UndoGivesTicksBackToWhatTheRegistryHolds()
        Ui.Run(Sub()
                   NewWorkingFolder(False)
                   ' The key is written before main shows, so this is what Undo must return to.
                   Registry.SetValue(FileAdmin, "", "Open Command Window Here as Administrator")
                   Dim form = ShowMain()
                   form.chkfileadmin.Checked = False
                   form.chkfilenotepad.Checked = True
                   form.tsbundo.PerformClick()
                   ' Undo reloads from the registry, dropping both the untick and the tick made on
                   ' the form.
                   Assert.True(form.chkfileadmin.Checked)
                   Assert.False(form.chkfilenotepad.Checked)
               End Sub)
    End Sub

End Class
