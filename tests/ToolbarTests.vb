Imports System.Windows.Forms
Imports Xunit

''' <summary>The select-all toolbar buttons on the Computer and Drives tabs.</summary>
Public Class ToolbarTests

    <Fact>
    Sub ComputerShiftClickToggleTicksAdministrativeToolsShiftClickAndLeavesTheOption()
        Ui.Run(Sub()
                   Dim form = StartMain()
                   ' Switch to the Computer tab and let the change run, so the toolbar acts on its
                   ' boxes.
                   form.tscomp.PerformClick()
                   Application.DoEvents()
                   form.tsbfiledeskcompselect.PerformClick()
                   ' The Shift+click button toggles: the first click ticks the Shift+click box,
                   ' the second clears it.
                   form.tsbfiledeskcompselectallclick.PerformClick()
                   Assert.True(form.chkcompadmintools.Checked And form.chkcompadmclick.Checked)
                   form.tsbfiledeskcompselectallclick.PerformClick()
                   ' The option itself stays ticked when Shift+click is cleared; only its own box
                   ' changes.
                   Assert.True(form.chkcompadmintools.Checked)
                   Assert.False(form.chkcompadmclick.Checked)
               End Sub)
    End Sub

    <Fact>
    Sub FileTabAfterBackupKeepsIconAndShiftClickSelectUsableOnceAllIsSelected()
        Ui.Run(Sub()
                   Dim form = StartMain()
                   form.tsfile.PerformClick()
                   Application.DoEvents()
                   form.tsbfiledeskcompselect.PerformClick()
                   ' A visit to the Backup tab and back must not leave the icon and Shift+click
                   ' buttons disabled while every option is still selected.
                   form.tsbackup.PerformClick()
                   form.tsfile.PerformClick()
                   Application.DoEvents()
                   Assert.True(form.tsbfiledeskcompselectallicon.Enabled And form.tsbfiledeskcompselectallclick.Enabled)
                   form.tsbfiledeskcompselectallicon.PerformClick()
                   ' The icon button still works after the round trip and ticks the first icon
                   ' box.
                   Assert.True(form.chkfileadminicon.Checked)
               End Sub)
    End Sub

    <Fact>
    Sub DrivesTabAfterBackupSelectsAndDeselectsWithEachCaptionOnItsOwnButton()
        Ui.Run(Sub()
                   Dim form = StartMain()
                   ' The Backup tab is shown before Drives, so the toolbar has to be set up afresh
                   ' for the Drives tab.
                   form.tsbackup.PerformClick()
                   form.tsdrives.PerformClick()
                   Application.DoEvents()
                   Assert.True(form.tsbfiledeskcompselect.Enabled)
                   ' The caption names the Drives tab, so the button has taken on that tab's text.
                   Assert.Equal("Select All Drive Menu Options", form.tsbfiledeskcompselect.Text)

                   form.tsbfiledeskcompselect.PerformClick()
                   ' Select-all ticks every option on the tab, including ones with no icon box,
                   ' such as manage.
                   Assert.True(form.chkdrivesadmin.Checked And form.chkdrivesmanage.Checked)
                   Assert.True(form.tsbfiledeskcompselectallicon.Enabled And form.tsbfiledeskcompselectallclick.Enabled)
                   form.tsbfiledeskcompselectallicon.PerformClick()
                   form.tsbfiledeskcompselectallclick.PerformClick()
                   Assert.True(form.chkdrivesadminicon.Checked And form.chkdrivesadminclick.Checked)
                   ' After selecting, each button's caption turns to its deselect form, its text
                   ' as written.
                   Assert.Equal("Disselect All Drive Menu Options", form.tsbfiledeskcompselect.Text)
                   Assert.Equal("Disselect All Icon Options", form.tsbfiledeskcompselectallicon.Text)
                   Assert.Equal("Disselect All Shift+Click Options", form.tsbfiledeskcompselectallclick.Text)

                   form.tsbfiledeskcompselectallicon.PerformClick()
                   form.tsbfiledeskcompselectallclick.PerformClick()
                   Assert.False(form.chkdrivesadminicon.Checked Or form.chkdrivesadminclick.Checked)
                   ' Clearing the icons and Shift+click puts their captions back to Select, while
                   ' the options stay selected.
                   Assert.Equal("Select All Icon Options", form.tsbfiledeskcompselectallicon.Text)
                   Assert.Equal("Select All Shift+Click Options", form.tsbfiledeskcompselectallclick.Text)
                   form.tsbfiledeskcompselect.PerformClick()
                   Assert.False(form.chkdrivesadmin.Checked)
                   Assert.Equal("Select All Drive Menu Options", form.tsbfiledeskcompselect.Text)
                   ' With the options deselected, both icon and Shift+click buttons are disabled,
                   ' since their boxes are too.
                   Assert.False(form.tsbfiledeskcompselectallicon.Enabled Or form.tsbfiledeskcompselectallclick.Enabled)
               End Sub)
    End Sub

End Class
