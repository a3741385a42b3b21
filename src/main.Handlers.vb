' Handles events on the main settings form. Each parent menu-option checkbox enables its icon and
' click sub-options, the links and the logo open web pages, mail or the help text, and the buttons
' back up, import or delete registry exports and create System Restore points. Buttons that take
' time only prepare the form and enable a timer. That timer's Tick handler then does the whole job
' in one pass: it paces the work with blocking Restoring delays, moves the shared progress bar
' through 33, 66 and 100, and switches its own timer off once an attempt ends. The toolbar ribbon
' buttons act on the visible tab, using checkboxes such as chkfileyes as select or deselect
' toggles. Registry files are read and written under a Backups folder relative to the current
' directory, so exports and imports only meet when run from the same directory.
Imports System.IO
Partial Public Class main
    Inherits System.Windows.Forms.Form


#Region "Checkboxes"

    ''' <summary>
    ''' Turning the parent option on makes its two dependent choices, icon and click, available
    ''' again, but leaves their Checked state alone. After any earlier uncheck that state is False,
    ''' so the user must tick them afresh. Every CheckedChanged handler in this region repeats this
    ''' two-branch pattern, each pairing one parent checkbox with its own icon and click checkboxes.
    ''' </summary>
    Private Sub chkdesktask_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkdesktask.CheckedChanged
        If chkdesktask.Checked = True Then
            chkdesktaskicon.Enabled = True
            chkdesktaskclick.Enabled = True
        ElseIf chkdesktask.Checked = False Then
            chkdesktaskicon.Enabled = False
            ' Disabling the children alone would leave a previously ticked child still Checked.
            ' Clearing both here keeps the rule that no icon or click option stays selected while
            ' its parent is off.
            chkdesktaskclick.Checked = False
            chkdesktaskclick.Enabled = False
            chkdesktaskicon.Checked = False
        End If
    End Sub

    Private Sub chkdesklock_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkdesklock.CheckedChanged
        If chkdesklock.Checked = True Then
            chkdesklockicon.Enabled = True
            chkdesklockclick.Enabled = True
        ElseIf chkdesklock.Checked = False Then
            chkdesklockicon.Enabled = False
            chkdesklockclick.Checked = False
            chkdesklockclick.Enabled = False
            chkdesklockicon.Checked = False
        End If
    End Sub

    Private Sub chkdeskrestart_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkdeskrestart.CheckedChanged
        If chkdeskrestart.Checked = True Then
            chkdeskrestarticon.Enabled = True
            chkdeskrestartclick.Enabled = True
        ElseIf chkdeskrestart.Checked = False Then
            chkdeskrestarticon.Enabled = False
            chkdeskrestartclick.Checked = False
            chkdeskrestartclick.Enabled = False
            chkdeskrestarticon.Checked = False
        End If
    End Sub

    Private Sub chkdeskshutdown_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkdeskshutdown.CheckedChanged
        If chkdeskshutdown.Checked = True Then
            chkdeskshutdownicon.Enabled = True
            chkdeskshutdownclick.Enabled = True
        ElseIf chkdeskshutdown.Checked = False Then
            chkdeskshutdownicon.Enabled = False
            chkdeskshutdownclick.Checked = False
            chkdeskshutdownclick.Enabled = False
            chkdeskshutdownicon.Checked = False
        End If
    End Sub

    Private Sub chkdesksleep_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkdesksleep.CheckedChanged
        If chkdesksleep.Checked = True Then
            chkdesksleepicon.Enabled = True
            chkdesksleepclick.Enabled = True
        ElseIf chkdesksleep.Checked = False Then
            chkdesksleepicon.Enabled = False
            chkdesksleepclick.Checked = False
            chkdesksleepclick.Enabled = False
            chkdesksleepicon.Checked = False
        End If
    End Sub

    Private Sub chkdeskhibernate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkdeskhibernate.CheckedChanged
        If chkdeskhibernate.Checked = True Then
            chkdeskhibernateicon.Enabled = True
            chkdeskhibernateclick.Enabled = True
        ElseIf chkdeskhibernate.Checked = False Then
            chkdeskhibernateicon.Enabled = False
            chkdeskhibernateclick.Checked = False
            chkdeskhibernateclick.Enabled = False
            chkdeskhibernateicon.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' The click child paired with this parent is chkcompadmclick, a shorter name than the other
    ''' children. The pairing exists only in these lines, so renaming or copying this handler must
    ''' keep it.
    ''' </summary>
    Private Sub chkcompadmintools_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkcompadmintools.CheckedChanged
        If chkcompadmintools.Checked = True Then
            chkcompadmintoolsicon.Enabled = True
            chkcompadmclick.Enabled = True
        ElseIf chkcompadmintools.Checked = False Then
            chkcompadmintoolsicon.Enabled = False
            chkcompadmclick.Checked = False
            chkcompadmclick.Enabled = False
            chkcompadmintoolsicon.Checked = False
        End If
    End Sub

    Private Sub chkcompgodmode_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkcompgodmode.CheckedChanged
        If chkcompgodmode.Checked = True Then
            chkcompgodmodeicon.Enabled = True
            chkcompgodmodeclick.Enabled = True
        ElseIf chkcompgodmode.Checked = False Then
            chkcompgodmodeicon.Enabled = False
            chkcompgodmodeclick.Checked = False
            chkcompgodmodeclick.Enabled = False
            chkcompgodmodeicon.Checked = False
        End If
    End Sub

    Private Sub chkcompcalc_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkcompcalc.CheckedChanged
        If chkcompcalc.Checked = True Then
            chkcompcalcicon.Enabled = True
            chkcompcalclick.Enabled = True
        ElseIf chkcompcalc.Checked = False Then
            chkcompcalcicon.Enabled = False
            chkcompcalclick.Checked = False
            chkcompcalclick.Enabled = False
            chkcompcalcicon.Checked = False
        End If
    End Sub

    Private Sub chkcompdisk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkcompdisk.CheckedChanged
        If chkcompdisk.Checked = True Then
            chkcompdiskicon.Enabled = True
            chkcompdiskclick.Enabled = True
        ElseIf chkcompdisk.Checked = False Then
            chkcompdiskicon.Enabled = False
            chkcompdiskclick.Checked = False
            chkcompdiskclick.Enabled = False
            chkcompdiskicon.Checked = False
        End If
    End Sub

    Private Sub chkcompmanage_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkcompmanage.CheckedChanged
        If chkcompmanage.Checked = True Then
            chkcompmanageicon.Enabled = True
            chkcompmanageclick.Enabled = True
        ElseIf chkcompmanage.Checked = False Then
            chkcompmanageicon.Enabled = False
            chkcompmanageclick.Checked = False
            chkcompmanageclick.Enabled = False
            chkcompmanageicon.Checked = False
        End If
    End Sub

    Private Sub chkcompcontrol_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkcompcontrol.CheckedChanged
        If chkcompcontrol.Checked = True Then
            chkcompcontrolicon.Enabled = True
            chkcompcontrolclick.Enabled = True
        ElseIf chkcompcontrol.Checked = False Then
            chkcompcontrolicon.Enabled = False
            chkcompcontrolclick.Checked = False
            chkcompcontrolclick.Enabled = False
            chkcompcontrolicon.Checked = False
        End If
    End Sub


    ''' <summary>
    ''' CheckedChanged fires on programmatic changes as well as on user clicks. Any code that sets
    ''' chkcompfilelocate.Checked therefore also enables or clears its children through this
    ''' handler.
    ''' </summary>
    Private Sub chkcompfilelocate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkcompfilelocate.CheckedChanged
        If chkcompfilelocate.Checked = True Then
            chkcompfilelocateicon.Enabled = True
            chkcompfilelocateclick.Enabled = True
        ElseIf chkcompfilelocate.Checked = False Then
            chkcompfilelocateicon.Enabled = False
            chkcompfilelocateclick.Checked = False
            chkcompfilelocateclick.Enabled = False
            chkcompfilelocateicon.Checked = False
        End If
    End Sub


    Private Sub chkcompdefrag_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkcompdefrag.CheckedChanged
        If chkcompdefrag.Checked = True Then
            chkcompdefragicon.Enabled = True
            chkcompdefragclick.Enabled = True
        ElseIf chkcompdefrag.Checked = False Then
            chkcompdefragicon.Enabled = False
            chkcompdefragclick.Checked = False
            chkcompdefragclick.Enabled = False
            chkcompdefragicon.Checked = False
        End If
    End Sub

    Private Sub chkcompdevice_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkcompdevice.CheckedChanged
        If chkcompdevice.Checked = True Then
            chkcompdeviceicon.Enabled = True
            chkcompdeviceclick.Enabled = True
        ElseIf chkcompdevice.Checked = False Then
            chkcompdeviceicon.Enabled = False
            chkcompdeviceclick.Checked = False
            chkcompdeviceclick.Enabled = False
            chkcompdeviceicon.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Unlike its neighbours, this parent gates a single child. There is no icon checkbox, so only
    ''' chkcompflipclick is enabled or cleared.
    ''' </summary>
    Private Sub chkcompflip3d_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkcompflip3d.CheckedChanged
        If chkcompflip3d.Checked = True Then
            chkcompflipclick.Enabled = True
        ElseIf chkcompflip3d.Checked = False Then
            chkcompflipclick.Checked = False
            chkcompflipclick.Enabled = False
        End If
    End Sub

    Private Sub chkcompconfig_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkcompconfig.CheckedChanged
        If chkcompconfig.Checked = True Then
            chkcompconfigicon.Enabled = True
            chkcompconfigclick.Enabled = True
        ElseIf chkcompconfig.Checked = False Then
            chkcompconfigicon.Enabled = False
            chkcompconfigclick.Checked = False
            chkcompconfigclick.Enabled = False
            chkcompconfigicon.Checked = False
        End If
    End Sub

    Private Sub chkcompnotepad_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkcompnotepad.CheckedChanged
        If chkcompnotepad.Checked = True Then
            chkcompnotepadicon.Enabled = True
            chkcompnotepadclick.Enabled = True
        ElseIf chkcompnotepad.Checked = False Then
            chkcompnotepadicon.Enabled = False
            chkcompnotepadclick.Checked = False
            chkcompnotepadclick.Enabled = False
            chkcompnotepadicon.Checked = False
        End If
    End Sub

    Private Sub chkcomppaint_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkcomppaint.CheckedChanged
        If chkcomppaint.Checked = True Then
            chkcomppainticon.Enabled = True
            chkcomppaintclick.Enabled = True
        ElseIf chkcomppaint.Checked = False Then
            chkcomppainticon.Enabled = False
            chkcomppaintclick.Checked = False
            chkcomppaintclick.Enabled = False
            chkcomppainticon.Checked = False
        End If
    End Sub

    Private Sub chkcomprecycle_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkcomprecycle.CheckedChanged
        If chkcomprecycle.Checked = True Then
            chkcomprecycleicon.Enabled = True
            chkcomprecycleclick.Enabled = True
        ElseIf chkcomprecycle.Checked = False Then
            chkcomprecycleicon.Enabled = False
            chkcomprecycleclick.Checked = False
            chkcomprecycleclick.Enabled = False
            chkcomprecycleicon.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' The parent is chkcompreg, but its children carry the longer regedit names, so searching by
    ''' the parent's name will not find them.
    ''' </summary>
    Private Sub chkcompreg_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkcompreg.CheckedChanged
        If chkcompreg.Checked = True Then
            chkcompregediticon.Enabled = True
            chkcompregeditclick.Enabled = True
        ElseIf chkcompreg.Checked = False Then
            chkcompregediticon.Enabled = False
            chkcompregeditclick.Checked = False
            chkcompregeditclick.Enabled = False
            chkcompregediticon.Checked = False
        End If
    End Sub

    Private Sub chkcompresource_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkcompresource.CheckedChanged
        If chkcompresource.Checked = True Then
            chkcompresourceicon.Enabled = True
            chkcompresourceclick.Enabled = True
        ElseIf chkcompresource.Checked = False Then
            chkcompresourceicon.Enabled = False
            chkcompresourceclick.Checked = False
            chkcompresourceclick.Enabled = False
            chkcompresourceicon.Checked = False
        End If
    End Sub

    Private Sub chkcompservices_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkcompservices.CheckedChanged
        If chkcompservices.Checked = True Then
            chkcompservicesicon.Enabled = True
            chkcompservicesclick.Enabled = True
        ElseIf chkcompservices.Checked = False Then
            chkcompservicesicon.Enabled = False
            chkcompservicesclick.Checked = False
            chkcompservicesclick.Enabled = False
            chkcompservicesicon.Checked = False
        End If
    End Sub

    Private Sub chkcompsnip_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkcompsnip.CheckedChanged
        If chkcompsnip.Checked = True Then
            chkcompsnipicon.Enabled = True
            chkcompsnipclick.Enabled = True
        ElseIf chkcompsnip.Checked = False Then
            chkcompsnipicon.Enabled = False
            chkcompsnipclick.Checked = False
            chkcompsnipclick.Enabled = False
            chkcompsnipicon.Checked = False
        End If
    End Sub

    Private Sub chkcompsticky_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkcompsticky.CheckedChanged
        If chkcompsticky.Checked = True Then
            chkcompstickyicon.Enabled = True
            chkcompstickyclick.Enabled = True
        ElseIf chkcompsticky.Checked = False Then
            chkcompstickyicon.Enabled = False
            chkcompstickyclick.Checked = False
            chkcompstickyclick.Enabled = False
            chkcompstickyicon.Checked = False
        End If
    End Sub

    Private Sub chkcomprestore_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkcomprestore.CheckedChanged
        If chkcomprestore.Checked = True Then
            chkcomprestoreicon.Enabled = True
            chkcomprestoreclick.Enabled = True
        ElseIf chkcomprestore.Checked = False Then
            chkcomprestoreicon.Enabled = False
            chkcomprestoreclick.Checked = False
            chkcomprestoreclick.Enabled = False
            chkcomprestoreicon.Checked = False
        End If
    End Sub

    Private Sub chkcomptask_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkcomptask.CheckedChanged
        If chkcomptask.Checked = True Then
            chkcomptaskicon.Enabled = True
            chkcomptaskclick.Enabled = True
        ElseIf chkcomptask.Checked = False Then
            chkcomptaskicon.Enabled = False
            chkcomptaskclick.Checked = False
            chkcomptaskclick.Enabled = False
            chkcomptaskicon.Checked = False
        End If
    End Sub

    Private Sub chkcomplock_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkcomplock.CheckedChanged
        If chkcomplock.Checked = True Then
            chkcomplockicon.Enabled = True
            chkcomplockclick.Enabled = True
        ElseIf chkcomplock.Checked = False Then
            chkcomplockicon.Enabled = False
            chkcomplockclick.Checked = False
            chkcomplockclick.Enabled = False
            chkcomplockicon.Checked = False
        End If
    End Sub

    Private Sub chkcomprestart_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkcomprestart.CheckedChanged
        If chkcomprestart.Checked = True Then
            chkcomprestarticon.Enabled = True
            chkcomprestartclick.Enabled = True
        ElseIf chkcomprestart.Checked = False Then
            chkcomprestarticon.Enabled = False
            chkcomprestartclick.Checked = False
            chkcomprestartclick.Enabled = False
            chkcomprestarticon.Checked = False
        End If
    End Sub

    Private Sub chkcompshutdown_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkcompshutdown.CheckedChanged
        If chkcompshutdown.Checked = True Then
            chkcompshutdownicon.Enabled = True
            chkcompshutdownclick.Enabled = True
        ElseIf chkcompshutdown.Checked = False Then
            chkcompshutdownicon.Enabled = False
            chkcompshutdownclick.Checked = False
            chkcompshutdownclick.Enabled = False
            chkcompshutdownicon.Checked = False
        End If
    End Sub

    Private Sub chkcompsleep_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkcompsleep.CheckedChanged
        If chkcompsleep.Checked = True Then
            chkcompsleepicon.Enabled = True
            chkcompsleepclick.Enabled = True
        ElseIf chkcompsleep.Checked = False Then
            chkcompsleepicon.Enabled = False
            chkcompsleepclick.Checked = False
            chkcompsleepclick.Enabled = False
            chkcompsleepicon.Checked = False
        End If
    End Sub

    Private Sub chkcomphibernate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkcomphibernate.CheckedChanged
        If chkcomphibernate.Checked = True Then
            chkcomphibernateicon.Enabled = True
            chkcomphibernateclick.Enabled = True
        ElseIf chkcomphibernate.Checked = False Then
            chkcomphibernateicon.Enabled = False
            chkcomphibernateclick.Checked = False
            chkcomphibernateclick.Enabled = False
            chkcomphibernateicon.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' The drive handlers from here to the end of the region follow the same parent and child rule
    ''' as the desktop and computer handlers above.
    ''' </summary>
    Private Sub chkdrivesadmin_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkdrivesadmin.CheckedChanged
        If chkdrivesadmin.Checked = True Then
            chkdrivesadminicon.Enabled = True
            chkdrivesadminclick.Enabled = True
        ElseIf chkdrivesadmin.Checked = False Then
            chkdrivesadminicon.Enabled = False
            chkdrivesadminclick.Checked = False
            chkdrivesadminclick.Enabled = False
            chkdrivesadminicon.Checked = False
        End If
    End Sub

    Private Sub chkdrivesdefrag_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkdrivesdefrag.CheckedChanged
        If chkdrivesdefrag.Checked = True Then
            chkdrivesdefragicon.Enabled = True
            chkdrivesdefragclick.Enabled = True
        ElseIf chkdrivesdefrag.Checked = False Then
            chkdrivesdefragicon.Enabled = False
            chkdrivesdefragclick.Checked = False
            chkdrivesdefragclick.Enabled = False
            chkdrivesdefragicon.Checked = False
        End If
    End Sub

    Private Sub chkdrivescleanup_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkdrivescleanup.CheckedChanged
        If chkdrivescleanup.Checked = True Then
            chkdrivescleanupicon.Enabled = True
            chkdrivescleanupclick.Enabled = True
        ElseIf chkdrivescleanup.Checked = False Then
            chkdrivescleanupicon.Enabled = False
            chkdrivescleanupclick.Checked = False
            chkdrivescleanupclick.Enabled = False
            chkdrivescleanupicon.Checked = False
        End If
    End Sub

    Private Sub chkdrivesmanage_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkdrivesmanage.CheckedChanged
        If chkdrivesmanage.Checked = True Then
            chkdrivesmanageicon.Enabled = True
            chkdrivesmanageclick.Enabled = True
        ElseIf chkdrivesmanage.Checked = False Then
            chkdrivesmanageicon.Enabled = False
            chkdrivesmanageclick.Checked = False
            chkdrivesmanageclick.Enabled = False
            chkdrivesmanageicon.Checked = False
        End If
    End Sub

#End Region

#Region "LinkLabels"

    ''' <summary>
    ''' Passing a URL to Process.Start relies on shell execution to open it in the system's default
    ''' handler. The returned process is not kept or checked.
    ''' </summary>
    Private Sub lnkabouttwc_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkabouttwc.LinkClicked
        Process.Start("http://www.publisher.example/")
    End Sub

    Private Sub lnkaboutfeedback_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkaboutfeedback.LinkClicked
        Process.Start("http://forum.publisher.example/feedback-right-click-extender.html")
    End Sub

    Private Sub lnkaboutdownloads_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkaboutdownloads.LinkClicked
        Process.Start("http://www.publisher.example/tag/apps")
    End Sub

    Private Sub lnkaboutda_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkaboutda.LinkClicked
        Process.Start("http://artist.example/")
    End Sub

    Private Sub lnkaboutcontact_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkaboutcontact.LinkClicked
        ' A mailto target is handed to the default mail client rather than to a browser.
        Process.Start("mailto:developer@mail.example")
    End Sub

    Private Sub tsbhelpfile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbhelpfile.Click
        ' Notepad receives a relative file name, so the help file is looked up in the working
        ' directory the new process inherits, which is not necessarily the executable's folder.
        Process.Start("notepad.exe", "QuickInfoHelp.txt")
    End Sub

#End Region

#Region "Buttons"

    ''' <summary>
    ''' The logo picture doubles as a link and opens the same page as lnkabouttwc.
    ''' </summary>
    Private Sub piclogo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles piclogo.Click
        Process.Start("http://www.publisher.example/")

    End Sub

    Private Sub btnsettingsrestoredefaultregistry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsettingsrestoredefaultregistry.Click
        ' The time is captured before either import starts, so the label reports when the imports
        ' were launched.
        Dim currenttime As Date = Now
        ' regedit /s merges a .reg file without a confirmation prompt. Both imports are started
        ' back to back and neither is awaited, so the second can run while the first is still
        ' merging. These relative paths read the files that timrdefault_Tick exported.
        Process.Start("regedit.exe", "/s Backups\Default\defaultroot.reg")
        Process.Start("regedit.exe", "/s Backups\Default\defaultcurrentuser.reg")
        lblsettingsbackup.Visible = True
        lblsettingsbackup.Text = "Restored Default Registry Backup at " & currenttime.ToShortTimeString
    End Sub

    Private Sub btnsettingscreateregbackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsettingscreateregbackup.Click
        ' Hiding the label keeps an earlier status message from showing while the new backup is
        ' pending.
        lblsettingsbackup.Visible = False
        ' The backup itself runs on the next tick in timrbackup_Tick. That handler turns the timer
        ' off after one pass, so each click produces one backup.
        timrbackup.Enabled = True
    End Sub

    Private Sub btnsettingscreaterestore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsettingscreaterestore.Click
        lblsettingssuccessful.Visible = False
        ' The restore tick sets the value to 33, 66 and then 100, so a maximum of 100 makes those
        ' steps read as thirds of the bar.
        progress.Maximum = 100
        timrrestore.Enabled = True
        ' The wait cursor stays in place until timrrestore_Tick resets it in its success, failure
        ' or Catch branch.
        Me.Cursor = Cursors.WaitCursor
    End Sub

    Private Sub btnsettingsopenrestore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsettingsopenrestore.Click
        ' An absolute path is used here, so this button does not depend on the working directory,
        ' unlike the relative Backups paths used by the other buttons.
        Process.Start("C:\windows\system32\rstrui.exe")
    End Sub

    Private Sub btnsettingsrestorebackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsettingsrestorebackup.Click
        Dim currenttime As Date = Now
        ' These import the user backup that timrbackup_Tick wrote, root.reg first and
        ' currentuser.reg second, in the same order it exported them. As with the default restore,
        ' neither process is awaited.
        Process.Start("regedit.exe", "/s Backups\root.reg")
        Process.Start("regedit.exe", "/s Backups\currentuser.reg")
        lblsettingsbackup.Visible = True
        lblsettingsbackup.Text = "Restored User generated Registry Backup at " & currenttime.ToShortTimeString
    End Sub

    ''' <summary>
    ''' The Catch reports any failure. If the first delete throws, the Backups folder is left in
    ''' place and the label is not updated.
    ''' </summary>
    Private Sub btnrestoreandremove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnrestoreandremove.Click
        Dim currenttime As Date = Now
        Try
            ' Directory.Delete with True removes the folder and everything under it. The Exists
            ' check lets an already missing folder be skipped instead of throwing.
            If Directory.Exists("C:\Windows\System32\RightClickFiles") Then
                Directory.Delete("C:\Windows\System32\RightClickFiles", True)
            End If
            If Directory.Exists("Backups") Then
                ' Backups is resolved against the current directory, the same base the export and
                ' import buttons use. Removing it deletes both the user backup and the Default
                ' subfolder beneath it.
                Directory.Delete("Backups", True)
            End If
            lblsettingsbackup.Visible = True
            lblsettingsbackup.Text = "Removed the Backup files and RightClickFiles folder from your System32 Folder at " & currenttime.ToShortTimeString
        Catch
            MsgBox("Could not remove the Backup files and RightClickFiles folder")
        End Try
    End Sub

    ''' <summary>
    ''' Each tick makes one restore point attempt. Every branch that finishes an attempt turns the
    ''' timer off. A further tick only happens when GetObject returns Nothing, because then neither
    ''' branch runs and the timer stays enabled.
    ''' </summary>
    Private Sub timrrestore_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timrrestore.Tick
        Dim currenttime As Date = Now
        Dim objrestore As Object
        Try
            ' The WMI SystemRestore object is late bound as Object. The CreateRestorePoint call
            ' below is resolved only at run time. Where it is unavailable, the Catch reports it.
            objrestore = GetObject("winmgmts:\\.\root\default:Systemrestore")
            If Not (objrestore Is Nothing) Then
                progress.Visible = True
                ' The title alternates between three and six trailing dots, the only sign of
                ' progress in the title bar during the pauses.
                Me.Text = "Generating Restore Point, Please Wait..."
                ' Restoring is used here only for its pause. Each call blocks the thread running
                ' this handler for about three seconds before the progress value advances.
                Restoring(10)
                progress.Value = 33
                Me.Cursor = Cursors.WaitCursor
                Me.Text = "Generating Restore Point, Please Wait......"
                Restoring(20)
                progress.Value = 66
                Me.Cursor = Cursors.WaitCursor
                ' The method is called late-bound with a description and two numeric arguments. A
                ' return value of 0 is taken as success and any other value goes to the Else
                ' branch. An exception from the call itself lands in the Catch instead.
                If objrestore.CreateRestorePoint("Generated with Right-Click Extender", 12, 100) = 0 Then
                    Me.Text = "Generating Restore Point, Please Wait..."
                    Restoring(30)
                    progress.Value = 100
                    lblsettingssuccessful.Visible = True
                    ' Once the interim status text is done, the title is set back to the plain
                    ' application name.
                    Me.Text = "Right-Click Extender v2"

                    lblsettingssuccessful.Text = "Restore Point generated at " & currenttime.ToShortTimeString
                    Me.Cursor = Cursors.Default
                    ' Turning the timer off ends the attempt. If the timer stayed enabled, the
                    ' whole sequence, including a new restore point, would run again on the next
                    ' tick.
                    timrrestore.Enabled = False
                    progress.Visible = False
                Else
                    ' The timer stops before the message, so it does not tick again while it shows.
                    timrrestore.Enabled = False
                    MsgBox("There was a problem creating a Restore Point. Check your settings and try again")

                    Me.Cursor = Cursors.Default
                    ' Resetting the value means a later attempt starts from an empty bar rather
                    ' than from 66.
                    progress.Value = 0
                    progress.Visible = False
                End If
            End If
        Catch
            timrrestore.Enabled = False
            ' Every exception in the Try reaches this one message, including a failed GetObject
            ' and a late-bound call that cannot be resolved.
            MsgBox("System Restore is currently disabled, enable System Restore to use this program")
            Me.Cursor = Cursors.Default
            progress.Value = 0
            progress.Visible = False
        End Try
    End Sub

    ''' <summary>
    ''' Computes the factorial of Value by recursion, but every caller here discards the result and
    ''' uses the call only as a delay. Only the base case sleeps, so each call blocks for about
    ''' three seconds whatever Value is. Example: Restoring(3) = 3 * Restoring(2) = 3 * 2 *
    ''' Restoring(1) = 3 * 2 * 1 * Restoring(0) = 6, with one sleep at Restoring(0). Restoring(10)
    ''' returns 3628800 after the same single sleep.
    ''' </summary>
    Public Function Restoring(ByVal Value As Double) As Double
        If Value = 0 Then
            Restoring = 1
            System.Threading.Thread.Sleep(3000)
        Else
            ' Math.Ceiling steps a fractional argument onto whole numbers. Restoring(2.5) calls
            ' Restoring(2), then 1, then 0, and returns 2.5 * 2 = 5. The recursion stops only on
            ' exactly 0, which the callers here reach by passing positive whole numbers.
            Restoring = Value * Restoring(Math.Ceiling(Value - 1))
        End If
    End Function

    ''' <summary>
    ''' Exports the user registry backup in one pass and then disables its own timer. A click on
    ''' btnsettingscreateregbackup is what enables that timer.
    ''' </summary>
    Private Sub timrbackup_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timrbackup.Tick
        Dim currenttime As Date = Now
        Dim strregedit As String
        strregedit = "C:\windows\regedit.exe"
        Try
            ' strregedit was just set to a literal, so this test always passes and the body always
            ' runs.
            If Not (strregedit Is Nothing) Then
                progress.Visible = True
                ' The argument string becomes: /e Backups\root.reg "HKEY_CLASSES_ROOT". That
                ' exports the whole hive to a file relative to the current directory, and the key
                ' name is passed in quotes.
                Process.Start(strregedit, "/e " & "Backups\root.reg " & """" & "HKEY_CLASSES_ROOT" & """")
                ' The exports are not awaited. The three Restoring pauses, about nine seconds in
                ' total, are the only spacing between the two launches and before the completion
                ' label is set.
                Restoring(10)
                progress.Value = 33
                Me.Cursor = Cursors.WaitCursor
                Restoring(20)
                progress.Value = 66
                Me.Cursor = Cursors.WaitCursor
                ' Only the Explorer Advanced subkey of the current user is exported here, not all
                ' of HKEY_CURRENT_USER. That is the key that btnsettingsrestorebackup later
                ' imports back from currentuser.reg.
                Process.Start(strregedit, "/e " & "Backups\currentuser.reg " & """" & "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced" & """")
                Restoring(30)

                progress.Value = 100
                lblsettingsbackup.Visible = True
                ' currenttime was taken when the tick began, so the time shown is about nine
                ' seconds earlier than the moment the label appears.
                lblsettingsbackup.Text = "Registry Backed up at " & currenttime.ToShortTimeString
                Me.Cursor = Cursors.Default
                ' Disabling the timer here is what limits the backup to a single pass per button
                ' click.
                timrbackup.Enabled = False
                progress.Visible = False
            End If
        Catch
            ' An exception here stops the timer, says so and puts the cursor and progress bar back.
            timrbackup.Enabled = False
            MsgBox("Could not back up your Registry")
            Me.Cursor = Cursors.Default
            progress.Visible = False
        End Try
    End Sub

    ''' <summary>
    ''' Writes the default backups that btnsettingsrestoredefaultregistry later imports. Windows
    ''' file paths are not case-sensitive, so Backups\default here and Backups\Default there name
    ''' the same folder.
    ''' </summary>
    Private Sub timrdefault_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timrdefault.Tick
        ' Runs the same two exports as timrbackup_Tick, but into Backups\default, and reports
        ' progress on the first-run window instead of on this form's backup label.
        Dim strregedit As String
        strregedit = "C:\windows\regedit.exe"
        Try
            If Not (strregedit Is Nothing) Then
                ' frmfirstrun is reached through its VB default instance, so these lines change
                ' that window's controls. The progress bar and the cursor belong to this main
                ' form.
                frmfirstrun.lbldefaultsetup.Visible = False
                progress.Visible = True
                ' This export writes defaultroot.reg, the file btnsettingsrestoredefaultregistry
                ' imports as the default copy of HKEY_CLASSES_ROOT.
                Process.Start(strregedit, "/e " & "Backups\default\defaultroot.reg " & """" & "HKEY_CLASSES_ROOT" & """")
                Restoring(10)
                progress.Value = 33
                Me.Cursor = Cursors.WaitCursor
                Restoring(20)
                progress.Value = 66
                Me.Cursor = Cursors.WaitCursor
                Process.Start(strregedit, "/e " & "Backups\default\defaultcurrentuser.reg " & """" & "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced" & """")
                Restoring(30)

                progress.Value = 100
                ' The first-run label is replaced by the default-setup label, swapping the
                ' visibility set at the start of the tick.
                frmfirstrun.lblfirstrun.Visible = False
                frmfirstrun.lbldefaultsetup.Visible = True
                Me.Cursor = Cursors.Default
                frmfirstrun.Text = "Right-Click Extender v2"
                timrdefault.Enabled = False
                progress.Visible = False
                ' The Continue button on the first-run form becomes usable after both export calls
                ' and all three delays have run, or after a failure in the Catch below.
                frmfirstrun.btncontinue.Enabled = True
            End If
        Catch
            ' The first-run window is left usable, so the user can go on without the default backup.
            timrdefault.Enabled = False
            MsgBox("Could not back up your Registry")
            Me.Cursor = Cursors.Default
            progress.Visible = False
            frmfirstrun.btncontinue.Enabled = True
        End Try
    End Sub

#End Region

#Region "Ribbon Copies"

    ''' <summary>
    ''' These are ElseIf branches, so only the first visible tab in the order file, desktop,
    ''' computer, drive is handled. The select-all handlers below use separate If blocks instead.
    ''' </summary>
    Private Sub tsbundo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbundo.Click
        If tabfile.Visible = True Then
            menuexists()
        ElseIf tabdesk.Visible = True Then
            deskmenusexists()
        ElseIf tabcomputer.Visible = True Then
            compmenusexists()
        ElseIf tabdrive.Visible = True Then
            drivemenuexists()
        End If
    End Sub

    ''' <summary>
    ''' chkfileyes and its desktop, computer and drive counterparts work as toggle flags. When the
    ''' flag is checked, the click selects every option on that tab and the select routine clears
    ''' the flag. When it is clear, the click deselects and the flag is set again. Trace: flag True,
    ''' click calls checkfile, flag becomes False and the caption reads Disselect; the next click
    ''' calls uncheckfile and the flag returns to True.
    ''' </summary>
    Private Sub tsbfiledeskcompselect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbfiledeskcompselect.Click
        If tabfile.Visible = True Then
            If chkfileyes.Checked = True Then
                checkfile()
            ElseIf chkfileyes.Checked = False Then
                uncheckfile()
            End If
        End If
        ' Because each tab has its own If block, every visible tab is processed in one click, not
        ' only the first.
        If tabdesk.Visible = True Then
            If chkdeskyes.Checked = True Then
                checkdesk()
            ElseIf chkdeskyes.Checked = False Then
                uncheckdesk()
            End If
        End If
        If tabcomputer.Visible = True Then
            If chkcompyes.Checked = True Then
                checkcomp()
            ElseIf chkcompyes.Checked = False Then
                uncheckcomp()
            End If
        End If
        If tabdrive.Visible = True Then
            If chkdriveyes.Checked = True Then
                checkdrive()
            ElseIf chkdriveyes.Checked = False Then
                uncheckdrive()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Uses the same toggle scheme, driven by chkiconfile and its counterparts, and applies it to
    ''' the icon options of each visible tab.
    ''' </summary>
    Private Sub tsbfiledeskcompselectallicon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbfiledeskcompselectallicon.Click
        If tabfile.Visible = True Then
            If chkiconfile.Checked = True Then
                checkfileicon()
            ElseIf chkiconfile.Checked = False Then
                uncheckfileicon()
            End If
        End If
        If tabdesk.Visible = True Then
            If chkicondesk.Checked = True Then
                checkdeskicon()
            ElseIf chkicondesk.Checked = False Then
                uncheckdeskicon()
            End If
        End If
        If tabcomputer.Visible = True Then
            If chkiconcomp.Checked = True Then
                checkcompicon()
            ElseIf chkiconcomp.Checked = False Then
                uncheckcompicon()
            End If
        End If
        If tabdrive.Visible = True Then
            If chkicondrive.Checked = True Then
                checkdriveicon()
            ElseIf chkicondrive.Checked = False Then
                uncheckdriveicon()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Uses the same toggle scheme, driven by chkclickfile and its counterparts, and applies it to
    ''' the click options of each visible tab.
    ''' </summary>
    Private Sub tsbfiledeskcompselectallclick_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbfiledeskcompselectallclick.Click
        If tabfile.Visible = True Then
            If chkclickfile.Checked = True Then
                checkfileclick()
            ElseIf chkclickfile.Checked = False Then
                uncheckfileclick()
            End If
        End If
        If tabdesk.Visible = True Then
            If chkclickdesk.Checked = True Then
                checkdeskclick()
            ElseIf chkclickdesk.Checked = False Then
                uncheckdeskclick()
            End If
        End If
        If tabcomputer.Visible = True Then
            If chkclickcomp.Checked = True Then
                checkcompclick()
            ElseIf chkclickcomp.Checked = False Then
                uncheckcompclick()
            End If
        End If
        If tabdrive.Visible = True Then
            If chkclickdrive.Checked = True Then
                checkdriveclick()
            ElseIf chkclickdrive.Checked = False Then
                uncheckdriveclick()
            End If
        End If
    End Sub

#End Region

#Region "Checkboxes"

    ''' <summary>
    ''' Selects every file menu option and clears chkfileyes, so the next click on the toolbar
    ''' button deselects them instead.
    ''' </summary>
    Private Sub checkfile()
        chkfileyes.Checked = False
        ' The toolbar button's caption always names the action its next click will take. The
        ' caption is shared by all four tabs.
        tsbfiledeskcompselect.Text = "Disselect All File Menu Options"
        chkfileadmin.Checked = True
        chkfilecopyto.Checked = True
        chkfileendec.Checked = True
        chkfilefilelist.Checked = True
        chkfilehidefile.Checked = True
        chkfilemoveto.Checked = True
        chkfilenotepad.Checked = True
        chkfileown.Checked = True
        chkfileregister.Checked = True
        chkfilesendtodrives.Checked = True
        chkfilehidefile.Checked = True
        chkfilehidefile2.Checked = True
        chkfiletoggle.Checked = True
        chkfileselectall.Checked = True
        ' The icon and click select-all buttons are usable only while the file options are
        ' selected. uncheckfile disables them again.
        tsbfiledeskcompselectallclick.Enabled = True
        tsbfiledeskcompselectallicon.Enabled = True
    End Sub
    ''' <summary>
    ''' Mirror of checkfile: it clears the same options, sets chkfileyes back to True and restores
    ''' the Select caption, so the next toolbar click selects everything again.
    ''' </summary>
    Private Sub uncheckfile()
        chkfileyes.Checked = True
        tsbfiledeskcompselect.Text = "Select All File Menu Options"
        chkfileadmin.Checked = False
        chkfilecopyto.Checked = False
        chkfileendec.Checked = False
        chkfilefilelist.Checked = False
        chkfilehidefile.Checked = False
        chkfilemoveto.Checked = False
        chkfilenotepad.Checked = False
        chkfileown.Checked = False
        chkfileregister.Checked = False
        chkfilesendtodrives.Checked = False
        chkfilehidefile.Checked = False
        chkfilehidefile2.Checked = False
        chkfiletoggle.Checked = False
        chkfileselectall.Checked = False
        ' Disabling these keeps the icon and click select-all buttons from acting while no file
        ' option is selected.
        tsbfiledeskcompselectallclick.Enabled = False
        tsbfiledeskcompselectallicon.Enabled = False
    End Sub

#End Region

End Class
