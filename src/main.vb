' Main window of a tool that configures file, desktop, My Computer and drive menu options, laid
' out on the tabs of tabsmenus. Toolstrip buttons switch tabs and set the shared select buttons
' and Undo for the tab shown: the four menu tabs enable them, while Backup and About disable them
' through toolbardisable. On load it runs first-run setup when the Backups folder is missing, then
' always calls the four menu-existence checks. Apply runs the apply methods for all four menus in
' a fixed order. Each option checkbox handler enables its icon and Shift+click sub-checkboxes only
' while the option itself is checked, and clears them when it is unchecked.
Partial Public Class main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent creates every control the handlers below read and write, so it has to
    ''' stay the first statement of the constructor.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

#Region "Tool Strip Code"

    ''' <summary>
    ''' The four menu tab handlers share one pattern: select the tab, re-enable the main select
    ''' button and Undo, then relabel the three shared select buttons for this menu. Here the tab is
    ''' selected before toolbarenable runs, unlike the other three handlers. toolbarenable does not
    ''' read the selected tab, so the order makes no difference.
    ''' </summary>
    Private Sub tsfile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsfile.Click
        tabsmenus.SelectedTab = tabfile

        toolbarenable()

        tsbfiledeskcompselect.Text = "Select All File Menu Options"
        tsbfiledeskcompselectallicon.Text = "Select All Icon Options"
        tsbfiledeskcompselectallclick.Text = "Select All Shift+Click Options"
        ' The icon and Shift+click select buttons take the inverse of chkfileyes at the moment of
        ' the click. For example, with chkfileyes checked both buttons come out disabled, and with
        ' it unchecked both are enabled. The main select button stays enabled either way.
        tsbfiledeskcompselectallicon.Enabled = Not chkfileyes.Checked
        tsbfiledeskcompselectallclick.Enabled = Not chkfileyes.Checked
    End Sub

    ''' <summary>
    ''' Works the same as the File handler, but the icon and Shift+click select buttons are gated by
    ''' chkdeskyes.
    ''' </summary>
    Private Sub tsdesk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsdesk.Click
        toolbarenable()
        tabsmenus.SelectedTab = tabdesk

        tsbfiledeskcompselect.Text = "Select All Desk Menu Options"
        tsbfiledeskcompselectallicon.Text = "Select All Icon Options"
        tsbfiledeskcompselectallclick.Text = "Select All Shift+Click Options"
        tsbfiledeskcompselectallicon.Enabled = Not chkdeskyes.Checked
        tsbfiledeskcompselectallclick.Enabled = Not chkdeskyes.Checked
    End Sub

    ''' <summary>
    ''' The My Computer tab's icon and Shift+click select buttons are gated by chkcompyes. Otherwise
    ''' this is the same as the other menu tab handlers.
    ''' </summary>
    Private Sub tscomp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tscomp.Click
        toolbarenable()
        tabsmenus.SelectedTab = tabcomputer

        tsbfiledeskcompselect.Text = "Select All My Computer Menu Options"
        tsbfiledeskcompselectallicon.Text = "Select All Icon Options"
        tsbfiledeskcompselectallclick.Text = "Select All Shift+Click Options"
        tsbfiledeskcompselectallicon.Enabled = Not chkcompyes.Checked
        tsbfiledeskcompselectallclick.Enabled = Not chkcompyes.Checked
    End Sub

    ''' <summary>
    ''' The drive tab follows the same pattern, with chkdriveyes deciding whether the icon and
    ''' Shift+click select buttons are enabled.
    ''' </summary>
    Private Sub tsdrives_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsdrives.Click
        toolbarenable()
        tabsmenus.SelectedTab = tabdrive

        tsbfiledeskcompselect.Text = "Select All Drive Menu Options"
        tsbfiledeskcompselectallicon.Text = "Select All Icon Options"
        tsbfiledeskcompselectallclick.Text = "Select All Shift+Click Options"
        tsbfiledeskcompselectallicon.Enabled = Not chkdriveyes.Checked
        tsbfiledeskcompselectallclick.Enabled = Not chkdriveyes.Checked
    End Sub

    ''' <summary>
    ''' The Backup tab has no menu options, so all three select buttons and Undo are disabled and
    ''' relabelled. The next menu tab click restores them.
    ''' </summary>
    Private Sub tsbackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbackup.Click
        tabsmenus.SelectedTab = tabbackup

        toolbardisable()
    End Sub

    ''' <summary>
    ''' The About tab, like Backup, leaves the shared toolbar fully disabled while it is shown.
    ''' </summary>
    Private Sub tsabout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsabout.Click
        tabsmenus.SelectedTab = tababout

        toolbardisable()
    End Sub

    Private Sub tsclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsclose.Click
        Me.Close()
    End Sub

#End Region

    ''' <summary>
    ''' First-run setup runs inside the Try. The four existence checks after it run on every start,
    ''' including one whose setup threw.
    ''' </summary>
    Private Sub main_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try

            ' The relative path resolves against the current working directory, not the
            ' executable's folder. The existence of Backups is the only first-run test. The scripts
            ' are copied before it is made, so a start whose copy threw runs the first run again.
            If IO.Directory.Exists("Backups") Then

            Else
                ' Show opens the default frmfirstrun instance modelessly, so Load keeps going
                ' while it is visible. The Hide in the Catch acts on that same instance.
                frmfirstrun.Show()
                frmfirstrun.lblfirstrun.Visible = True
                frmfirstrun.Text = "Creating Application Directories and Backing up your Registry"

                movevbsfiles()
                IO.Directory.CreateDirectory("Backups")
                IO.Directory.CreateDirectory("Backups\Default")
                ' Enabling timrdefault only on this branch means its Tick events happen only on a
                ' first run, after both folders exist. A Windows Forms timer raises Tick through
                ' the message loop, so no tick runs before Load returns.
                timrdefault.Enabled = True
            End If

        Catch ex As Exception
            ' This one message covers a failed script copy as well as a failed directory creation.
            ' If the exception came before the timer line, timrdefault is never enabled for this
            ' start.
            MsgBox("Could not create folders for settings")
            frmfirstrun.Hide()
        End Try

        ' These run outside the Try, so an exception thrown by any of them is not caught here.
        menuexists()
        deskmenusexists()
        compmenusexists()
        drivemenuexists()
    End Sub

#Region "Move Files"

    ''' <summary>
    ''' Copies the helper script folder into the system folder. It is called only on first run,
    ''' before the backup folders are created.
    ''' </summary>
    Private Sub movevbsfiles()
        ' Both paths are fixed, and the source is relative to the working directory. Files already
        ' under the target folder are overwritten. Writing under the Windows folder needs elevated
        ' rights. Any exception reaches the Catch in main_Load.
        My.Computer.FileSystem.CopyDirectory("RightClickFiles", "C:\Windows\System32\RightClickFiles", True)
    End Sub
#End Region

#Region "Toolbar Enable/Disable controls"
    ''' <summary>
    ''' Both Text and Enabled are set, so the disabled buttons also say why nothing is offered.
    ''' toolbarenable restores Enabled only for the main select button and Undo. The menu tab
    ''' handlers then rewrite the three select labels and decide the other two Enabled states.
    ''' </summary>
    Private Sub toolbardisable()
        Me.tsbfiledeskcompselect.Text = "No options available"
        Me.tsbfiledeskcompselectallicon.Text = "No options available"
        Me.tsbfiledeskcompselectallclick.Text = "No options available"
        Me.tsbundo.Text = "No Undo Options"

        Me.tsbfiledeskcompselect.Enabled = False
        Me.tsbfiledeskcompselectallicon.Enabled = False
        Me.tsbfiledeskcompselectallclick.Enabled = False
        Me.tsbundo.Enabled = False
    End Sub

    ''' <summary>
    ''' Only the main select button and Undo are re-enabled here. Each menu tab's handler enables
    ''' the icon and Shift+click select buttons while that tab's options are all selected.
    ''' </summary>
    Private Sub toolbarenable()
        tsbfiledeskcompselect.Enabled = True
        tsbundo.Enabled = True

        ' Restores the Undo label that toolbardisable replaced with "No Undo Options".
        tsbundo.Text = "Undo Selections"
    End Sub
#End Region

    ''' <summary>
    ''' All twelve apply methods run on every click, whichever tab is shown. They go menu by menu
    ''' (file, desktop, My Computer, drives), and within each menu the order is main options, then
    ''' icon, then extended (Shift+click).
    ''' </summary>
    Private Sub tsapply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsapply.Click
        menuapply()
        menuiconapply()
        menuextendedapply()

        deskmenuapply()
        deskmenuiconapply()
        deskmenuextendedapply()

        compmenuapply()
        compmenuiconapply()
        compmenuextendedapply()

        drivesmenuapply()
        drivesmenuiconapply()
        drivesmenuextendedapply()
    End Sub

#Region "File Tab"
    ''' <summary>
    ''' Pattern shared by every option handler below: checking the option only enables its icon and
    ''' Shift+click sub-checkboxes and leaves them unchecked. Unchecking disables them and also
    ''' clears them. The ElseIf condition is simply the other Boolean case, so it acts as an Else.
    ''' </summary>
    Private Sub chkfileadmin_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkfileadmin.CheckedChanged
        If chkfileadmin.Checked = True Then
            chkfileadminicon.Enabled = True
            chkfileadminclick.Enabled = True
        ElseIf chkfileadmin.Checked = False Then
            chkfileadminicon.Enabled = False
            chkfileadminclick.Enabled = False
            ' Clearing Checked as well as Enabled keeps an icon or Shift+click choice from staying
            ' selected, greyed out, while its parent option is off.
            chkfileadminclick.Checked = False
            chkfileadminicon.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' The select-all option keeps the same dependent pair of icon and Shift+click checkboxes.
    ''' </summary>
    Private Sub chkfileselectall_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkfileselectall.CheckedChanged
        If chkfileselectall.Checked = True Then
            chkfileselectallicon.Enabled = True
            chkfileselectallclick.Enabled = True
        ElseIf chkfileselectall.Checked = False Then
            chkfileselectallicon.Enabled = False
            chkfileselectallclick.Enabled = False
            chkfileselectallclick.Checked = False
            chkfileselectallicon.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' chkfilefilelist gates chkfilefilelisticon and chkfilefilelistclick.
    ''' </summary>
    Private Sub chkfilefilelist_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkfilefilelist.CheckedChanged
        If chkfilefilelist.Checked = True Then
            chkfilefilelisticon.Enabled = True
            chkfilefilelistclick.Enabled = True
        ElseIf chkfilefilelist.Checked = False Then
            chkfilefilelisticon.Enabled = False
            chkfilefilelistclick.Enabled = False
            chkfilefilelistclick.Checked = False
            chkfilefilelisticon.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' chkfilenotepad gates chkfilenotepadicon and chkfilenotepadclick.
    ''' </summary>
    Private Sub chkfilenotepad_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkfilenotepad.CheckedChanged
        If chkfilenotepad.Checked = True Then
            chkfilenotepadicon.Enabled = True
            chkfilenotepadclick.Enabled = True
        ElseIf chkfilenotepad.Checked = False Then
            chkfilenotepadicon.Enabled = False
            chkfilenotepadclick.Enabled = False
            chkfilenotepadclick.Checked = False
            chkfilenotepadicon.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' chkfileown gates chkfileownicon and chkfileownclick.
    ''' </summary>
    Private Sub chkfileown_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkfileown.CheckedChanged
        If chkfileown.Checked = True Then
            chkfileownicon.Enabled = True
            chkfileownclick.Enabled = True
        ElseIf chkfileown.Checked = False Then
            chkfileownicon.Enabled = False
            chkfileownclick.Enabled = False
            chkfileownclick.Checked = False
            chkfileownicon.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' chkfileregister gates chkfileregistericon and chkfileregisterclick.
    ''' </summary>
    Private Sub chkfileregister_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkfileregister.CheckedChanged
        If chkfileregister.Checked = True Then
            chkfileregistericon.Enabled = True
            chkfileregisterclick.Enabled = True
        ElseIf chkfileregister.Checked = False Then
            ' The statements come in a different order from the other handlers. Setting Checked in
            ' code works the same on an enabled or a disabled checkbox, so the end state matches
            ' the others.
            chkfileregistericon.Checked = False
            chkfileregisterclick.Enabled = False
            chkfileregistericon.Enabled = False
            chkfileregisterclick.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' chkfiletoggle gates chkfiletoggleicon and chkfiletoggleclick.
    ''' </summary>
    Private Sub chkfiletoggle_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkfiletoggle.CheckedChanged
        If chkfiletoggle.Checked = True Then
            chkfiletoggleicon.Enabled = True
            chkfiletoggleclick.Enabled = True
        ElseIf chkfiletoggle.Checked = False Then
            chkfiletoggleicon.Enabled = False
            chkfiletoggleclick.Enabled = False
            chkfiletoggleclick.Checked = False
            chkfiletoggleicon.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' chkfilehidefile gates chkfilehidefileicon and chkfilehidefileclick.
    ''' </summary>
    Private Sub chkfilehidefile_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkfilehidefile.CheckedChanged
        If chkfilehidefile.Checked = True Then
            chkfilehidefileicon.Enabled = True
            chkfilehidefileclick.Enabled = True
        ElseIf chkfilehidefile.Checked = False Then
            chkfilehidefileicon.Enabled = False
            chkfilehidefileclick.Enabled = False
            chkfilehidefileclick.Checked = False
            chkfilehidefileicon.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' The second hide-file option has its own dependent pair, whose names end in 2. Its state is
    ''' independent of chkfilehidefile.
    ''' </summary>
    Private Sub chkfilehidefile2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkfilehidefile2.CheckedChanged
        If chkfilehidefile2.Checked = True Then
            chkfilehidefileicon2.Enabled = True
            chkfilehidefileclick2.Enabled = True
        ElseIf chkfilehidefile2.Checked = False Then
            chkfilehidefileicon2.Enabled = False
            chkfilehidefileclick2.Enabled = False
            chkfilehidefileclick2.Checked = False
            chkfilehidefileicon2.Checked = False
        End If
    End Sub
#End Region

#Region "Desktop Tab"
    ''' <summary>
    ''' chkdeskadmintools is paired with chkdeskadmintoolsicon and chkdeskadmclick, whose name does
    ''' not follow the parent's name.
    ''' </summary>
    Private Sub chkdeskadmintools_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkdeskadmintools.CheckedChanged
        If chkdeskadmintools.Checked = True Then
            chkdeskadmintoolsicon.Enabled = True
            chkdeskadmclick.Enabled = True
        ElseIf chkdeskadmintools.Checked = False Then
            chkdeskadmintoolsicon.Enabled = False
            ' In every desktop handler, the Shift+click box is cleared before it is disabled. The
            ' end state is the same as in the file handlers.
            chkdeskadmclick.Checked = False
            chkdeskadmclick.Enabled = False
            chkdeskadmintoolsicon.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' chkdeskgodmode gates chkdeskgodmodeicon and chkdeskgodmodeclick.
    ''' </summary>
    Private Sub chkdeskgodmode_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkdeskgodmode.CheckedChanged
        If chkdeskgodmode.Checked = True Then
            chkdeskgodmodeicon.Enabled = True
            chkdeskgodmodeclick.Enabled = True
        ElseIf chkdeskgodmode.Checked = False Then
            chkdeskgodmodeicon.Enabled = False
            chkdeskgodmodeclick.Checked = False
            chkdeskgodmodeclick.Enabled = False
            chkdeskgodmodeicon.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' chkdeskcalc is paired with chkdeskcalcicon and chkdeskcalclick.
    ''' </summary>
    Private Sub chkdeskcalc_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkdeskcalc.CheckedChanged
        If chkdeskcalc.Checked = True Then
            chkdeskcalcicon.Enabled = True
            chkdeskcalclick.Enabled = True
        ElseIf chkdeskcalc.Checked = False Then
            chkdeskcalcicon.Enabled = False
            chkdeskcalclick.Checked = False
            chkdeskcalclick.Enabled = False
            chkdeskcalcicon.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' chkdeskmanage gates chkdeskmanageicon and chkdeskmanageclick.
    ''' </summary>
    Private Sub chkdeskmanage_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkdeskmanage.CheckedChanged
        If chkdeskmanage.Checked = True Then
            chkdeskmanageicon.Enabled = True
            chkdeskmanageclick.Enabled = True
        ElseIf chkdeskmanage.Checked = False Then
            chkdeskmanageicon.Enabled = False
            chkdeskmanageclick.Checked = False
            chkdeskmanageclick.Enabled = False
            chkdeskmanageicon.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' chkdeskcontrol gates chkdeskcontrolicon and chkdeskcontrolclick.
    ''' </summary>
    Private Sub chkdeskcontrol_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkdeskcontrol.CheckedChanged
        If chkdeskcontrol.Checked = True Then
            chkdeskcontrolicon.Enabled = True
            chkdeskcontrolclick.Enabled = True
        ElseIf chkdeskcontrol.Checked = False Then
            chkdeskcontrolicon.Enabled = False
            chkdeskcontrolclick.Checked = False
            chkdeskcontrolclick.Enabled = False
            chkdeskcontrolicon.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' chkdeskdisk gates chkdeskdiskicon and chkdeskdiskclick.
    ''' </summary>
    Private Sub chkdeskdisk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkdeskdisk.CheckedChanged
        If chkdeskdisk.Checked = True Then
            chkdeskdiskicon.Enabled = True
            chkdeskdiskclick.Enabled = True
        ElseIf chkdeskdisk.Checked = False Then
            chkdeskdiskicon.Enabled = False
            chkdeskdiskclick.Checked = False
            chkdeskdiskclick.Enabled = False
            chkdeskdiskicon.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' chkdeskfilelocate gates chkdeskfilelocateicon and chkdeskfilelocateclick.
    ''' </summary>
    Private Sub chkdeskfilelocate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkdeskfilelocate.CheckedChanged
        If chkdeskfilelocate.Checked = True Then
            chkdeskfilelocateicon.Enabled = True
            chkdeskfilelocateclick.Enabled = True
        ElseIf chkdeskfilelocate.Checked = False Then
            chkdeskfilelocateicon.Enabled = False
            chkdeskfilelocateclick.Checked = False
            chkdeskfilelocateclick.Enabled = False
            chkdeskfilelocateicon.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' chkdeskdefrag gates chkdeskdefragicon and chkdeskdefragclick.
    ''' </summary>
    Private Sub chkdeskdefrag_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkdeskdefrag.CheckedChanged
        If chkdeskdefrag.Checked = True Then
            chkdeskdefragicon.Enabled = True
            chkdeskdefragclick.Enabled = True
        ElseIf chkdeskdefrag.Checked = False Then
            chkdeskdefragicon.Enabled = False
            chkdeskdefragclick.Checked = False
            chkdeskdefragclick.Enabled = False
            chkdeskdefragicon.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' chkdeskdevice gates chkdeskdeviceicon and chkdeskdeviceclick.
    ''' </summary>
    Private Sub chkdeskdevice_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkdeskdevice.CheckedChanged
        If chkdeskdevice.Checked = True Then
            chkdeskdeviceicon.Enabled = True
            chkdeskdeviceclick.Enabled = True
        ElseIf chkdeskdevice.Checked = False Then
            chkdeskdeviceicon.Enabled = False
            chkdeskdeviceclick.Checked = False
            chkdeskdeviceclick.Enabled = False
            chkdeskdeviceicon.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' This option controls only a Shift+click checkbox and has no icon checkbox. Checking it
    ''' enables chkdeskflipclick, and unchecking it clears and disables that box.
    ''' </summary>
    Private Sub chkdeskflip3d_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkdeskflip3d.CheckedChanged
        If chkdeskflip3d.Checked = True Then
            chkdeskflipclick.Enabled = True
        ElseIf chkdeskflip3d.Checked = False Then
            chkdeskflipclick.Checked = False
            chkdeskflipclick.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' chkdeskconfig gates chkdeskconfigicon and chkdeskconfigclick.
    ''' </summary>
    Private Sub chkdeskconfig_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkdeskconfig.CheckedChanged
        If chkdeskconfig.Checked = True Then
            chkdeskconfigicon.Enabled = True
            chkdeskconfigclick.Enabled = True
        ElseIf chkdeskconfig.Checked = False Then
            chkdeskconfigicon.Enabled = False
            chkdeskconfigclick.Checked = False
            chkdeskconfigclick.Enabled = False
            chkdeskconfigicon.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' chkdesknotepad gates chkdesknotepadicon and chkdesknotepadclick. These are separate from the
    ''' File tab's notepad pair.
    ''' </summary>
    Private Sub chkdesknotepad_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkdesknotepad.CheckedChanged
        If chkdesknotepad.Checked = True Then
            chkdesknotepadicon.Enabled = True
            chkdesknotepadclick.Enabled = True
        ElseIf chkdesknotepad.Checked = False Then
            chkdesknotepadicon.Enabled = False
            chkdesknotepadclick.Checked = False
            chkdesknotepadclick.Enabled = False
            chkdesknotepadicon.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' chkdeskpaint gates chkdeskpainticon and chkdeskpaintclick.
    ''' </summary>
    Private Sub chkdeskpaint_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkdeskpaint.CheckedChanged
        If chkdeskpaint.Checked = True Then
            chkdeskpainticon.Enabled = True
            chkdeskpaintclick.Enabled = True
        ElseIf chkdeskpaint.Checked = False Then
            chkdeskpainticon.Enabled = False
            chkdeskpaintclick.Checked = False
            chkdeskpaintclick.Enabled = False
            chkdeskpainticon.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' chkdeskrecycle gates chkdeskrecycleicon and chkdeskrecycleclick.
    ''' </summary>
    Private Sub chkdeskrecycle_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkdeskrecycle.CheckedChanged
        If chkdeskrecycle.Checked = True Then
            chkdeskrecycleicon.Enabled = True
            chkdeskrecycleclick.Enabled = True
        ElseIf chkdeskrecycle.Checked = False Then
            chkdeskrecycleicon.Enabled = False
            chkdeskrecycleclick.Checked = False
            chkdeskrecycleclick.Enabled = False
            chkdeskrecycleicon.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' chkdeskreg controls the pair named chkdeskregediticon and chkdeskregeditclick.
    ''' </summary>
    Private Sub chkdeskreg_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkdeskreg.CheckedChanged
        If chkdeskreg.Checked = True Then
            chkdeskregediticon.Enabled = True
            chkdeskregeditclick.Enabled = True
        ElseIf chkdeskreg.Checked = False Then
            chkdeskregediticon.Enabled = False
            chkdeskregeditclick.Checked = False
            chkdeskregeditclick.Enabled = False
            chkdeskregediticon.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' chkdeskresource gates chkdeskresourceicon and chkdeskresourceclick.
    ''' </summary>
    Private Sub chkdeskresource_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkdeskresource.CheckedChanged
        If chkdeskresource.Checked = True Then
            chkdeskresourceicon.Enabled = True
            chkdeskresourceclick.Enabled = True
        ElseIf chkdeskresource.Checked = False Then
            chkdeskresourceicon.Enabled = False
            chkdeskresourceclick.Checked = False
            chkdeskresourceclick.Enabled = False
            chkdeskresourceicon.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' chkdeskservices gates chkdeskservicesicon and chkdeskservicesclick.
    ''' </summary>
    Private Sub chkdeskservices_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkdeskservices.CheckedChanged
        If chkdeskservices.Checked = True Then
            chkdeskservicesicon.Enabled = True
            chkdeskservicesclick.Enabled = True
        ElseIf chkdeskservices.Checked = False Then
            chkdeskservicesicon.Enabled = False
            chkdeskservicesclick.Checked = False
            chkdeskservicesclick.Enabled = False
            chkdeskservicesicon.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' chkdesksnip gates chkdesksnipicon and chkdesksnipclick.
    ''' </summary>
    Private Sub chkdesksnip_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkdesksnip.CheckedChanged
        If chkdesksnip.Checked = True Then
            chkdesksnipicon.Enabled = True
            chkdesksnipclick.Enabled = True
        ElseIf chkdesksnip.Checked = False Then
            chkdesksnipicon.Enabled = False
            chkdesksnipclick.Checked = False
            chkdesksnipclick.Enabled = False
            chkdesksnipicon.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' chkdesksticky gates chkdeskstickyicon and chkdeskstickyclick.
    ''' </summary>
    Private Sub chkdesksticky_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkdesksticky.CheckedChanged
        If chkdesksticky.Checked = True Then
            chkdeskstickyicon.Enabled = True
            chkdeskstickyclick.Enabled = True
        ElseIf chkdesksticky.Checked = False Then
            chkdeskstickyicon.Enabled = False
            chkdeskstickyclick.Checked = False
            chkdeskstickyclick.Enabled = False
            chkdeskstickyicon.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' chkdeskrestore gates chkdeskrestoreicon and chkdeskrestoreclick. It is the last option
    ''' handler in this class.
    ''' </summary>
    Private Sub chkdeskrestore_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkdeskrestore.CheckedChanged
        If chkdeskrestore.Checked = True Then
            chkdeskrestoreicon.Enabled = True
            chkdeskrestoreclick.Enabled = True
        ElseIf chkdeskrestore.Checked = False Then
            chkdeskrestoreicon.Enabled = False
            chkdeskrestoreclick.Checked = False
            chkdeskrestoreclick.Enabled = False
            chkdeskrestoreicon.Checked = False
        End If
    End Sub
#End Region

End Class
