' Holds paired routines that select or clear every option checkbox of one settings group in a
' single call. The plain menu groups are desktop, computer and drive. The Shift+Click and icon
' variants cover those same three groups plus a file group. Each routine sets that group's flag
' box to the opposite of its boxes, then rewrites the caption of the toolbar button tied to its
' variant so the text offers the reverse action, then sets the boxes. Among these routines, only
' the plain menu ones change the Enabled state of the Shift+Click and icon buttons, so those two
' buttons follow whichever plain group was last selected or cleared.
Partial Public Class main
    Inherits System.Windows.Forms.Form
#Region "Subs"

    'The checking and unchecking void subroutines   

    Private Sub checkdesk()
        ' The flag box is written first and ends False once the group is selected, the inverse of
        ' the boxes below. WinForms raises CheckedChanged only when a Checked value actually
        ' changes, so any handler on the flag box runs while the desktop boxes still hold their
        ' previous states.
        chkdeskyes.Checked = False
        ' The caption names the undo action. The desktop, computer and drive routines all write
        ' this one button, so its text describes whichever of those groups ran last.
        tsbfiledeskcompselect.Text = "Disselect All Desktop Menu Options"
        chkdeskadmintools.Checked = True
        chkdeskgodmode.Checked = True
        chkdeskcalc.Checked = True
        chkdeskmanage.Checked = True
        chkdeskcontrol.Checked = True
        chkdeskdefrag.Checked = True
        chkdeskfilelocate.Checked = True
        chkdeskdevice.Checked = True
        chkdeskflip3d.Checked = True
        chkdeskconfig.Checked = True
        chkdesknotepad.Checked = True
        chkdeskpaint.Checked = True
        chkdeskrecycle.Checked = True
        chkdeskreg.Checked = True
        chkdeskresource.Checked = True
        chkdeskservices.Checked = True
        chkdesksnip.Checked = True
        chkdesksticky.Checked = True
        chkdeskrestore.Checked = True
        chkdesktask.Checked = True
        chkdesklock.Checked = True
        chkdeskrestart.Checked = True
        chkdeskshutdown.Checked = True
        chkdesksleep.Checked = True
        chkdeskhibernate.Checked = True
        chkdeskdisk.Checked = True
        ' Both buttons are enabled only after every desktop box is set, and they stay enabled
        ' until a plain clear routine turns them off.
        tsbfiledeskcompselectallclick.Enabled = True
        tsbfiledeskcompselectallicon.Enabled = True
    End Sub
    ''' <summary>
    ''' This is the exact inverse of checkdesk over the same boxes in the same order: the flag
    ''' becomes True, the caption offers Select All, every box is cleared and both variant buttons
    ''' are disabled. Calling it on a group that is already clear changes no box, so no
    ''' CheckedChanged fires for them.
    ''' </summary>
    Private Sub uncheckdesk()
        chkdeskyes.Checked = True
        tsbfiledeskcompselect.Text = "Select All Desktop Options"
        chkdeskadmintools.Checked = False
        chkdeskgodmode.Checked = False
        chkdeskcalc.Checked = False
        chkdeskmanage.Checked = False
        chkdeskcontrol.Checked = False
        chkdeskdefrag.Checked = False
        chkdeskfilelocate.Checked = False
        chkdeskdevice.Checked = False
        chkdeskflip3d.Checked = False
        chkdeskconfig.Checked = False
        chkdesknotepad.Checked = False
        chkdeskpaint.Checked = False
        chkdeskrecycle.Checked = False
        chkdeskreg.Checked = False
        chkdeskresource.Checked = False
        chkdeskservices.Checked = False
        chkdesksnip.Checked = False
        chkdesksticky.Checked = False
        chkdeskrestore.Checked = False
        chkdesktask.Checked = False
        chkdesklock.Checked = False
        chkdeskrestart.Checked = False
        chkdeskshutdown.Checked = False
        chkdesksleep.Checked = False
        chkdeskhibernate.Checked = False
        chkdeskdisk.Checked = False
        ' The desktop, computer and drive routines all drive these two buttons, so this overrides
        ' any earlier enable. For example, calling checkcomp and then uncheckdesk leaves the
        ' computer boxes selected but both buttons disabled.
        tsbfiledeskcompselectallclick.Enabled = False
        tsbfiledeskcompselectallicon.Enabled = False
    End Sub

    ''' <summary>
    ''' This follows the same steps as checkdesk, applied to the computer menu boxes. Only the flag
    ''' box, the box names and the group named in the shared caption differ.
    ''' </summary>
    Private Sub checkcomp()
        chkcompyes.Checked = False
        tsbfiledeskcompselect.Text = "Disselect All My Computer Menu Options"
        chkcompadmintools.Checked = True
        chkcompgodmode.Checked = True
        chkcompcalc.Checked = True
        chkcompmanage.Checked = True
        chkcompcontrol.Checked = True
        chkcompdefrag.Checked = True
        chkcompfilelocate.Checked = True
        chkcompdevice.Checked = True
        chkcompflip3d.Checked = True
        chkcompconfig.Checked = True
        chkcompnotepad.Checked = True
        chkcomppaint.Checked = True
        chkcomprecycle.Checked = True
        chkcompreg.Checked = True
        chkcompresource.Checked = True
        chkcompservices.Checked = True
        chkcompsnip.Checked = True
        chkcompsticky.Checked = True
        chkcomprestore.Checked = True
        chkcomptask.Checked = True
        chkcomplock.Checked = True
        chkcomprestart.Checked = True
        chkcompshutdown.Checked = True
        chkcompsleep.Checked = True
        chkcomphibernate.Checked = True
        chkcompdisk.Checked = True
        ' The enable step sits at the end here too, so handlers on the computer boxes run while
        ' the buttons still have their old Enabled state.
        tsbfiledeskcompselectallclick.Enabled = True
        tsbfiledeskcompselectallicon.Enabled = True
    End Sub
    ''' <summary>
    ''' This clears the computer menu group and leaves chkcompyes True, which is exactly the state
    ''' checkcomp reverses.
    ''' </summary>
    Private Sub uncheckcomp()
        chkcompyes.Checked = True
        tsbfiledeskcompselect.Text = "Select All My Computer Menu Options"
        chkcompadmintools.Checked = False
        chkcompgodmode.Checked = False
        chkcompcalc.Checked = False
        chkcompmanage.Checked = False
        chkcompcontrol.Checked = False
        chkcompdefrag.Checked = False
        chkcompfilelocate.Checked = False
        chkcompdevice.Checked = False
        chkcompflip3d.Checked = False
        chkcompconfig.Checked = False
        chkcompnotepad.Checked = False
        chkcomppaint.Checked = False
        chkcomprecycle.Checked = False
        chkcompreg.Checked = False
        chkcompresource.Checked = False
        chkcompservices.Checked = False
        chkcompsnip.Checked = False
        chkcompsticky.Checked = False
        chkcomprestore.Checked = False
        chkcomptask.Checked = False
        chkcomplock.Checked = False
        chkcomprestart.Checked = False
        chkcompshutdown.Checked = False
        chkcompsleep.Checked = False
        chkcomphibernate.Checked = False
        chkcompdisk.Checked = False
        tsbfiledeskcompselectallclick.Enabled = False
        tsbfiledeskcompselectallicon.Enabled = False
    End Sub

    ''' <summary>
    ''' The drive group has only four entries. Like the desktop and computer subs, it enables the
    ''' Shift-only and icon buttons, and uncheckdrive disables them.
    ''' </summary>
    Private Sub checkdrive()
        chkdriveyes.Checked = False
        ' This is the same shared caption button the desktop and computer routines write, here
        ' naming the drive group.
        tsbfiledeskcompselect.Text = "Disselect All Drive Menu Options"
        chkdrivesadmin.Checked = True
        chkdrivesdefrag.Checked = True
        chkdrivescleanup.Checked = True
        chkdrivesmanage.Checked = True
        tsbfiledeskcompselectallclick.Enabled = True
        tsbfiledeskcompselectallicon.Enabled = True
    End Sub
    ''' <summary>
    ''' This clears the drive boxes and sets chkdriveyes True. Calling checkdrive afterwards
    ''' restores the selected state box for box.
    ''' </summary>
    Private Sub uncheckdrive()
        chkdriveyes.Checked = True
        tsbfiledeskcompselect.Text = "Select All Drive Menu Options"
        chkdrivesadmin.Checked = False
        chkdrivesdefrag.Checked = False
        chkdrivescleanup.Checked = False
        chkdrivesmanage.Checked = False
        tsbfiledeskcompselectallclick.Enabled = False
        tsbfiledeskcompselectallicon.Enabled = False
    End Sub

    ''' <summary>
    ''' The Shift+Click routines touch only their own flag box, caption and boxes. Unlike the plain
    ''' routines, they never change any button's Enabled state.
    ''' </summary>
    Private Sub checkfileclick()
        chkclickfile.Checked = False
        ' Every Shift+Click routine, for the file, desktop, computer and drive groups, writes the
        ' same two captions onto tsbfiledeskcompselectallclick, so the text does not show which
        ' group changed last.
        tsbfiledeskcompselectallclick.Text = "Disselect All Shift+Click Options"
        chkfileadminclick.Checked = True
        chkfilefilelistclick.Checked = True
        chkfilehidefileclick.Checked = True
        chkfilenotepadclick.Checked = True
        chkfileownclick.Checked = True
        chkfileregisterclick.Checked = True
        chkfilehidefileclick.Checked = True
        chkfilehidefileclick2.Checked = True
        chkfiletoggleclick.Checked = True
        chkfileselectallclick.Checked = True
    End Sub
    ''' <summary>
    ''' This reverses checkfileclick: chkclickfile becomes True and the file Shift+Click boxes are
    ''' cleared in the order they were set.
    ''' </summary>
    Private Sub uncheckfileclick()
        chkclickfile.Checked = True
        tsbfiledeskcompselectallclick.Text = "Select All Shift+Click Options"
        chkfileadminclick.Checked = False
        chkfilefilelistclick.Checked = False
        chkfilehidefileclick.Checked = False
        chkfilenotepadclick.Checked = False
        chkfileownclick.Checked = False
        chkfileregisterclick.Checked = False
        chkfilehidefileclick.Checked = False
        chkfilehidefileclick2.Checked = False
        chkfiletoggleclick.Checked = False
        chkfileselectallclick.Checked = False
    End Sub

    ''' <summary>
    ''' The desktop Shift+Click list covers the same entries as the desktop menu list under names
    ''' ending in click. chkclickdesk ends False after selection, following the inverted flag
    ''' convention of the other groups.
    ''' </summary>
    Private Sub checkdeskclick()
        chkclickdesk.Checked = False
        tsbfiledeskcompselectallclick.Text = "Disselect All Shift+Click Options"
        chkdeskadmclick.Checked = True
        chkdeskgodmodeclick.Checked = True
        chkdeskcalclick.Checked = True
        chkdeskmanageclick.Checked = True
        chkdeskcontrolclick.Checked = True
        chkdeskdefragclick.Checked = True
        chkdeskfilelocateclick.Checked = True
        chkdeskdeviceclick.Checked = True
        chkdeskflipclick.Checked = True
        chkdeskconfigclick.Checked = True
        chkdesknotepadclick.Checked = True
        chkdeskpaintclick.Checked = True
        chkdeskrecycleclick.Checked = True
        chkdeskregeditclick.Checked = True
        chkdeskresourceclick.Checked = True
        chkdeskservicesclick.Checked = True
        chkdesksnipclick.Checked = True
        chkdeskstickyclick.Checked = True
        chkdeskrestoreclick.Checked = True
        chkdesktaskclick.Checked = True
        chkdesklockclick.Checked = True
        chkdeskrestartclick.Checked = True
        chkdeskshutdownclick.Checked = True
        chkdesksleepclick.Checked = True
        chkdeskhibernateclick.Checked = True
        chkdeskdiskclick.Checked = True
    End Sub
    ''' <summary>
    ''' This clears every desktop Shift+Click box and sets chkclickdesk True, and the shared
    ''' Shift+Click caption switches back to offering Select All.
    ''' </summary>
    Private Sub uncheckdeskclick()
        chkclickdesk.Checked = True
        tsbfiledeskcompselectallclick.Text = "Select All Shift+Click Options"
        chkdeskadmclick.Checked = False
        chkdeskgodmodeclick.Checked = False
        chkdeskcalclick.Checked = False
        chkdeskmanageclick.Checked = False
        chkdeskcontrolclick.Checked = False
        chkdeskdefragclick.Checked = False
        chkdeskfilelocateclick.Checked = False
        chkdeskdeviceclick.Checked = False
        chkdeskflipclick.Checked = False
        chkdeskconfigclick.Checked = False
        chkdesknotepadclick.Checked = False
        chkdeskpaintclick.Checked = False
        chkdeskrecycleclick.Checked = False
        chkdeskregeditclick.Checked = False
        chkdeskresourceclick.Checked = False
        chkdeskservicesclick.Checked = False
        chkdesksnipclick.Checked = False
        chkdeskstickyclick.Checked = False
        chkdeskrestoreclick.Checked = False
        chkdesktaskclick.Checked = False
        chkdesklockclick.Checked = False
        chkdeskrestartclick.Checked = False
        chkdeskshutdownclick.Checked = False
        chkdesksleepclick.Checked = False
        chkdeskhibernateclick.Checked = False
        chkdeskdiskclick.Checked = False
    End Sub

    ''' <summary>
    ''' This is the computer counterpart of checkdeskclick, with the same order and the same caption
    ''' text, acting on the computer Shift+Click boxes and chkclickcomp.
    ''' </summary>
    Private Sub checkcompclick()
        chkclickcomp.Checked = False
        tsbfiledeskcompselectallclick.Text = "Disselect All Shift+Click Options"
        chkcompadmclick.Checked = True
        chkcompgodmodeclick.Checked = True
        chkcompcalclick.Checked = True
        chkcompmanageclick.Checked = True
        chkcompcontrolclick.Checked = True
        chkcompdefragclick.Checked = True
        chkcompfilelocateclick.Checked = True
        chkcompdeviceclick.Checked = True
        chkcompflipclick.Checked = True
        chkcompconfigclick.Checked = True
        chkcompnotepadclick.Checked = True
        chkcomppaintclick.Checked = True
        chkcomprecycleclick.Checked = True
        chkcompregeditclick.Checked = True
        chkcompresourceclick.Checked = True
        chkcompservicesclick.Checked = True
        chkcompsnipclick.Checked = True
        chkcompstickyclick.Checked = True
        chkcomprestoreclick.Checked = True
        chkcomptaskclick.Checked = True
        chkcomplockclick.Checked = True
        chkcomprestartclick.Checked = True
        chkcompshutdownclick.Checked = True
        chkcompsleepclick.Checked = True
        chkcomphibernateclick.Checked = True
        chkcompdiskclick.Checked = True
    End Sub
    ''' <summary>
    ''' This undoes checkcompclick box for box, leaving chkclickcomp True and the caption offering
    ''' Select All.
    ''' </summary>
    Private Sub uncheckcompclick()
        chkclickcomp.Checked = True
        tsbfiledeskcompselectallclick.Text = "Select All Shift+Click Options"
        chkcompadmclick.Checked = False
        chkcompgodmodeclick.Checked = False
        chkcompcalclick.Checked = False
        chkcompmanageclick.Checked = False
        chkcompcontrolclick.Checked = False
        chkcompdefragclick.Checked = False
        chkcompfilelocateclick.Checked = False
        chkcompdeviceclick.Checked = False
        chkcompflipclick.Checked = False
        chkcompconfigclick.Checked = False
        chkcompnotepadclick.Checked = False
        chkcomppaintclick.Checked = False
        chkcomprecycleclick.Checked = False
        chkcompregeditclick.Checked = False
        chkcompresourceclick.Checked = False
        chkcompservicesclick.Checked = False
        chkcompsnipclick.Checked = False
        chkcompstickyclick.Checked = False
        chkcomprestoreclick.Checked = False
        chkcomptaskclick.Checked = False
        chkcomplockclick.Checked = False
        chkcomprestartclick.Checked = False
        chkcompshutdownclick.Checked = False
        chkcompsleepclick.Checked = False
        chkcomphibernateclick.Checked = False
        chkcompdiskclick.Checked = False
    End Sub

    ''' <summary>
    ''' Selects the four Shift-only drive entries, with chkclickdrive set to False and the
    ''' Shift+Click caption updated.
    ''' </summary>
    Private Sub checkdriveclick()
        chkclickdrive.Checked = False
        tsbfiledeskcompselectallclick.Text = "Disselect All Shift+Click Options"
        ' The drive boxes are set after the flag and caption, so a CheckedChanged handler on
        ' chkclickdrive sees them still in their previous state.
        chkdrivesadminclick.Checked = True
        chkdrivesdefragclick.Checked = True
        chkdrivescleanupclick.Checked = True
        chkdrivesmanageclick.Checked = True
    End Sub
    ''' <summary>
    ''' Mirror of checkdriveclick: chkclickdrive becomes True and the four boxes are cleared.
    ''' </summary>
    Private Sub uncheckdriveclick()
        chkclickdrive.Checked = True
        ' The caption text is identical to the one the file, desktop and computer Shift+Click
        ' clear routines write.
        tsbfiledeskcompselectallclick.Text = "Select All Shift+Click Options"
        chkdrivesadminclick.Checked = False
        chkdrivesdefragclick.Checked = False
        chkdrivescleanupclick.Checked = False
        chkdrivesmanageclick.Checked = False
    End Sub

    ''' <summary>
    ''' The icon routines follow the Shift+Click pattern but target tsbfiledeskcompselectallicon and
    ''' the icon boxes. They leave every button's Enabled state untouched, so the icon button stays
    ''' as the last plain routine left it.
    ''' </summary>
    Private Sub checkfileicon()
        chkiconfile.Checked = False
        ' All four icon select routines write this same caption, whichever group they act on.
        tsbfiledeskcompselectallicon.Text = "Disselect All Icon Options"
        chkfileadminicon.Checked = True
        chkfilefilelisticon.Checked = True
        chkfilehidefileicon.Checked = True
        chkfilenotepadicon.Checked = True
        chkfileownicon.Checked = True
        chkfileregistericon.Checked = True
        chkfilehidefileicon.Checked = True
        chkfilehidefileicon2.Checked = True
        chkfiletoggleicon.Checked = True
        chkfileselectallicon.Checked = True
    End Sub
    ''' <summary>
    ''' This reverses checkfileicon: chkiconfile ends True and each file icon box is cleared.
    ''' </summary>
    Private Sub uncheckfileicon()
        chkiconfile.Checked = True
        tsbfiledeskcompselectallicon.Text = "Select All Icon Options"
        chkfileadminicon.Checked = False
        chkfilefilelisticon.Checked = False
        chkfilehidefileicon.Checked = False
        chkfilenotepadicon.Checked = False
        chkfileownicon.Checked = False
        chkfileregistericon.Checked = False
        chkfilehidefileicon.Checked = False
        chkfilehidefileicon2.Checked = False
        chkfiletoggleicon.Checked = False
        chkfileselectallicon.Checked = False
    End Sub

    ''' <summary>
    ''' The desktop icon list has no flip3d box, unlike the desktop menu and Shift+Click lists, so
    ''' it sets 25 boxes against their 26.
    ''' </summary>
    Private Sub checkdeskicon()
        chkicondesk.Checked = False
        tsbfiledeskcompselectallicon.Text = "Disselect All Icon Options"
        chkdeskadmintoolsicon.Checked = True
        chkdeskgodmodeicon.Checked = True
        chkdeskcalcicon.Checked = True
        chkdeskmanageicon.Checked = True
        chkdeskcontrolicon.Checked = True
        chkdeskdefragicon.Checked = True
        chkdeskfilelocateicon.Checked = True
        chkdeskdeviceicon.Checked = True
        chkdeskconfigicon.Checked = True
        chkdesknotepadicon.Checked = True
        chkdeskpainticon.Checked = True
        chkdeskrecycleicon.Checked = True
        chkdeskregediticon.Checked = True
        chkdeskresourceicon.Checked = True
        chkdeskservicesicon.Checked = True
        chkdesksnipicon.Checked = True
        chkdeskstickyicon.Checked = True
        chkdeskrestoreicon.Checked = True
        chkdesktaskicon.Checked = True
        chkdesklockicon.Checked = True
        chkdeskrestarticon.Checked = True
        chkdeskshutdownicon.Checked = True
        chkdesksleepicon.Checked = True
        chkdeskhibernateicon.Checked = True
        chkdeskdiskicon.Checked = True
    End Sub
    ''' <summary>
    ''' This clears the same 25 desktop icon boxes that checkdeskicon sets, in the same order, and
    ''' sets chkicondesk True.
    ''' </summary>
    Private Sub uncheckdeskicon()
        chkicondesk.Checked = True
        tsbfiledeskcompselectallicon.Text = "Select All Icon Options"
        chkdeskadmintoolsicon.Checked = False
        chkdeskgodmodeicon.Checked = False
        chkdeskcalcicon.Checked = False
        chkdeskmanageicon.Checked = False
        chkdeskcontrolicon.Checked = False
        chkdeskdefragicon.Checked = False
        chkdeskfilelocateicon.Checked = False
        chkdeskdeviceicon.Checked = False
        chkdeskconfigicon.Checked = False
        chkdesknotepadicon.Checked = False
        chkdeskpainticon.Checked = False
        chkdeskrecycleicon.Checked = False
        chkdeskregediticon.Checked = False
        chkdeskresourceicon.Checked = False
        chkdeskservicesicon.Checked = False
        chkdesksnipicon.Checked = False
        chkdeskstickyicon.Checked = False
        chkdeskrestoreicon.Checked = False
        chkdesktaskicon.Checked = False
        chkdesklockicon.Checked = False
        chkdeskrestarticon.Checked = False
        chkdeskshutdownicon.Checked = False
        chkdesksleepicon.Checked = False
        chkdeskhibernateicon.Checked = False
        chkdeskdiskicon.Checked = False
    End Sub

    ''' <summary>
    ''' The computer icon list mirrors the desktop icon list, also without a flip3d box, and sets 25
    ''' boxes after the flag and caption.
    ''' </summary>
    Private Sub checkcompicon()
        chkiconcomp.Checked = False
        tsbfiledeskcompselectallicon.Text = "Disselect All Icon Options"
        chkcompadmintoolsicon.Checked = True
        chkcompgodmodeicon.Checked = True
        chkcompcalcicon.Checked = True
        chkcompmanageicon.Checked = True
        chkcompcontrolicon.Checked = True
        chkcompdefragicon.Checked = True
        chkcompfilelocateicon.Checked = True
        chkcompdeviceicon.Checked = True
        chkcompconfigicon.Checked = True
        chkcompnotepadicon.Checked = True
        chkcomppainticon.Checked = True
        chkcomprecycleicon.Checked = True
        chkcompregediticon.Checked = True
        chkcompresourceicon.Checked = True
        chkcompservicesicon.Checked = True
        chkcompsnipicon.Checked = True
        chkcompstickyicon.Checked = True
        chkcomprestoreicon.Checked = True
        chkcomptaskicon.Checked = True
        chkcomplockicon.Checked = True
        chkcomprestarticon.Checked = True
        chkcompshutdownicon.Checked = True
        chkcompsleepicon.Checked = True
        chkcomphibernateicon.Checked = True
        chkcompdiskicon.Checked = True
    End Sub
    ''' <summary>
    ''' This clears the computer icon boxes and sets chkiconcomp True, which is the state
    ''' checkcompicon reverses.
    ''' </summary>
    Private Sub uncheckcompicon()
        chkiconcomp.Checked = True
        tsbfiledeskcompselectallicon.Text = "Select All Icon Options"
        chkcompadmintoolsicon.Checked = False
        chkcompgodmodeicon.Checked = False
        chkcompcalcicon.Checked = False
        chkcompmanageicon.Checked = False
        chkcompcontrolicon.Checked = False
        chkcompdefragicon.Checked = False
        chkcompfilelocateicon.Checked = False
        chkcompdeviceicon.Checked = False
        chkcompconfigicon.Checked = False
        chkcompnotepadicon.Checked = False
        chkcomppainticon.Checked = False
        chkcomprecycleicon.Checked = False
        chkcompregediticon.Checked = False
        chkcompresourceicon.Checked = False
        chkcompservicesicon.Checked = False
        chkcompsnipicon.Checked = False
        chkcompstickyicon.Checked = False
        chkcomprestoreicon.Checked = False
        chkcomptaskicon.Checked = False
        chkcomplockicon.Checked = False
        chkcomprestarticon.Checked = False
        chkcompshutdownicon.Checked = False
        chkcompsleepicon.Checked = False
        chkcomphibernateicon.Checked = False
        chkcompdiskicon.Checked = False
    End Sub

    ''' <summary>
    ''' Selects the four drive icon entries, with chkicondrive set to False and the icon caption
    ''' updated.
    ''' </summary>
    Private Sub checkdriveicon()
        chkicondrive.Checked = False
        tsbfiledeskcompselectallicon.Text = "Disselect All Icon Options"
        ' The boxes follow the same admin, defrag, cleanup, manage order used by the plain and
        ' Shift+Click drive routines.
        chkdrivesadminicon.Checked = True
        chkdrivesdefragicon.Checked = True
        chkdrivescleanupicon.Checked = True
        chkdrivesmanageicon.Checked = True
    End Sub
    ''' <summary>
    ''' Mirror of checkdriveicon, clearing the four drive icon boxes and setting chkicondrive to True.
    ''' </summary>
    Private Sub uncheckdriveicon()
        chkicondrive.Checked = True
        ' The caption goes back to offering Select All, matching the file, desktop and computer
        ' icon clear routines.
        tsbfiledeskcompselectallicon.Text = "Select All Icon Options"
        chkdrivesadminicon.Checked = False
        chkdrivesdefragicon.Checked = False
        chkdrivescleanupicon.Checked = False
        chkdrivesmanageicon.Checked = False
    End Sub
#End Region   
End Class
