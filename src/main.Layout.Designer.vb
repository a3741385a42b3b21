Partial Class main
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(main))
        Me.tabsmenus = New System.Windows.Forms.TabControl()
        Me.tabfile = New System.Windows.Forms.TabPage()
        Me.chkfileselectallicon = New System.Windows.Forms.CheckBox()
        Me.chkfileselectallclick = New System.Windows.Forms.CheckBox()
        Me.chkfileselectall = New System.Windows.Forms.CheckBox()
        Me.chkfilehidefileicon2 = New System.Windows.Forms.CheckBox()
        Me.chkfilehidefileclick2 = New System.Windows.Forms.CheckBox()
        Me.chkfilehidefile2 = New System.Windows.Forms.CheckBox()
        Me.chkfilehidefileicon = New System.Windows.Forms.CheckBox()
        Me.chkfilehidefileclick = New System.Windows.Forms.CheckBox()
        Me.chkfilehidefile = New System.Windows.Forms.CheckBox()
        Me.lblnoiconclick = New System.Windows.Forms.Label()
        Me.lblfileinfo = New System.Windows.Forms.Label()
        Me.chkfiletoggleicon = New System.Windows.Forms.CheckBox()
        Me.chkfiletoggleclick = New System.Windows.Forms.CheckBox()
        Me.chkfiletoggle = New System.Windows.Forms.CheckBox()
        Me.chkfileregistericon = New System.Windows.Forms.CheckBox()
        Me.chkfileownicon = New System.Windows.Forms.CheckBox()
        Me.chkfilenotepadicon = New System.Windows.Forms.CheckBox()
        Me.chkfilefilelisticon = New System.Windows.Forms.CheckBox()
        Me.chkfileadminicon = New System.Windows.Forms.CheckBox()
        Me.chkfilesendtodrives = New System.Windows.Forms.CheckBox()
        Me.chkfilefilelistclick = New System.Windows.Forms.CheckBox()
        Me.chkfilefilelist = New System.Windows.Forms.CheckBox()
        Me.chkfileregisterclick = New System.Windows.Forms.CheckBox()
        Me.chkfileregister = New System.Windows.Forms.CheckBox()
        Me.chkfileownclick = New System.Windows.Forms.CheckBox()
        Me.chkfilenotepadclick = New System.Windows.Forms.CheckBox()
        Me.chkfileadminclick = New System.Windows.Forms.CheckBox()
        Me.chkfileown = New System.Windows.Forms.CheckBox()
        Me.chkfilenotepad = New System.Windows.Forms.CheckBox()
        Me.chkfilemoveto = New System.Windows.Forms.CheckBox()
        Me.chkfileendec = New System.Windows.Forms.CheckBox()
        Me.chkfilecopyto = New System.Windows.Forms.CheckBox()
        Me.chkfileadmin = New System.Windows.Forms.CheckBox()
        Me.tabdesk = New System.Windows.Forms.TabPage()
        Me.chkdeskdiskicon = New System.Windows.Forms.CheckBox()
        Me.chkdeskdiskclick = New System.Windows.Forms.CheckBox()
        Me.chkdeskdisk = New System.Windows.Forms.CheckBox()
        Me.chkdeskhibernateicon = New System.Windows.Forms.CheckBox()
        Me.chkdeskhibernateclick = New System.Windows.Forms.CheckBox()
        Me.chkdeskhibernate = New System.Windows.Forms.CheckBox()
        Me.chkdesksleepicon = New System.Windows.Forms.CheckBox()
        Me.chkdesksleepclick = New System.Windows.Forms.CheckBox()
        Me.chkdesksleep = New System.Windows.Forms.CheckBox()
        Me.chkdeskrecycleicon = New System.Windows.Forms.CheckBox()
        Me.chkdeskrecycleclick = New System.Windows.Forms.CheckBox()
        Me.chkdeskrecycle = New System.Windows.Forms.CheckBox()
        Me.lbliconclickinfo2 = New System.Windows.Forms.Label()
        Me.chkdeskshutdownicon = New System.Windows.Forms.CheckBox()
        Me.chkdeskshutdownclick = New System.Windows.Forms.CheckBox()
        Me.chkdeskshutdown = New System.Windows.Forms.CheckBox()
        Me.chkdeskrestarticon = New System.Windows.Forms.CheckBox()
        Me.chkdesklockicon = New System.Windows.Forms.CheckBox()
        Me.chkdesktaskicon = New System.Windows.Forms.CheckBox()
        Me.chkdeskrestoreicon = New System.Windows.Forms.CheckBox()
        Me.chkdeskstickyicon = New System.Windows.Forms.CheckBox()
        Me.chkdesksnipicon = New System.Windows.Forms.CheckBox()
        Me.chkdeskservicesicon = New System.Windows.Forms.CheckBox()
        Me.chkdeskresourceicon = New System.Windows.Forms.CheckBox()
        Me.chkdeskregediticon = New System.Windows.Forms.CheckBox()
        Me.chkdeskpainticon = New System.Windows.Forms.CheckBox()
        Me.chkdesknotepadicon = New System.Windows.Forms.CheckBox()
        Me.chkdeskconfigicon = New System.Windows.Forms.CheckBox()
        Me.chkdeskdeviceicon = New System.Windows.Forms.CheckBox()
        Me.chkdeskdefragicon = New System.Windows.Forms.CheckBox()
        Me.chkdeskfilelocateicon = New System.Windows.Forms.CheckBox()
        Me.chkdeskcontrolicon = New System.Windows.Forms.CheckBox()
        Me.chkdeskmanageicon = New System.Windows.Forms.CheckBox()
        Me.chkdeskcalcicon = New System.Windows.Forms.CheckBox()
        Me.chkdeskgodmodeicon = New System.Windows.Forms.CheckBox()
        Me.chkdeskadmintoolsicon = New System.Windows.Forms.CheckBox()
        Me.chkdeskfilelocateclick = New System.Windows.Forms.CheckBox()
        Me.chkdeskfilelocate = New System.Windows.Forms.CheckBox()
        Me.chkdeskmanageclick = New System.Windows.Forms.CheckBox()
        Me.chkdeskmanage = New System.Windows.Forms.CheckBox()
        Me.chkdeskrestoreclick = New System.Windows.Forms.CheckBox()
        Me.chkdeskstickyclick = New System.Windows.Forms.CheckBox()
        Me.chkdeskrestore = New System.Windows.Forms.CheckBox()
        Me.chkdesksticky = New System.Windows.Forms.CheckBox()
        Me.chkdeskservicesclick = New System.Windows.Forms.CheckBox()
        Me.chkdeskservices = New System.Windows.Forms.CheckBox()
        Me.chkdeskpaintclick = New System.Windows.Forms.CheckBox()
        Me.chkdeskpaint = New System.Windows.Forms.CheckBox()
        Me.chkdeskrestartclick = New System.Windows.Forms.CheckBox()
        Me.chkdesklockclick = New System.Windows.Forms.CheckBox()
        Me.chkdesktaskclick = New System.Windows.Forms.CheckBox()
        Me.chkdesksnipclick = New System.Windows.Forms.CheckBox()
        Me.chkdeskresourceclick = New System.Windows.Forms.CheckBox()
        Me.chkdeskrestart = New System.Windows.Forms.CheckBox()
        Me.chkdesklock = New System.Windows.Forms.CheckBox()
        Me.chkdesktask = New System.Windows.Forms.CheckBox()
        Me.chkdesksnip = New System.Windows.Forms.CheckBox()
        Me.chkdeskresource = New System.Windows.Forms.CheckBox()
        Me.chkdeskregeditclick = New System.Windows.Forms.CheckBox()
        Me.chkdesknotepadclick = New System.Windows.Forms.CheckBox()
        Me.chkdeskconfigclick = New System.Windows.Forms.CheckBox()
        Me.chkdeskflipclick = New System.Windows.Forms.CheckBox()
        Me.chkdeskdeviceclick = New System.Windows.Forms.CheckBox()
        Me.chkdeskgodmodeclick = New System.Windows.Forms.CheckBox()
        Me.chkdeskdefragclick = New System.Windows.Forms.CheckBox()
        Me.chkdeskcalclick = New System.Windows.Forms.CheckBox()
        Me.chkdeskcontrolclick = New System.Windows.Forms.CheckBox()
        Me.chkdeskadmclick = New System.Windows.Forms.CheckBox()
        Me.chkdeskreg = New System.Windows.Forms.CheckBox()
        Me.chkdesknotepad = New System.Windows.Forms.CheckBox()
        Me.chkdeskconfig = New System.Windows.Forms.CheckBox()
        Me.chkdeskflip3d = New System.Windows.Forms.CheckBox()
        Me.chkdeskdevice = New System.Windows.Forms.CheckBox()
        Me.chkdeskgodmode = New System.Windows.Forms.CheckBox()
        Me.chkdeskdefrag = New System.Windows.Forms.CheckBox()
        Me.chkdeskcalc = New System.Windows.Forms.CheckBox()
        Me.chkdeskcontrol = New System.Windows.Forms.CheckBox()
        Me.chkdeskadmintools = New System.Windows.Forms.CheckBox()
        Me.tabcomputer = New System.Windows.Forms.TabPage()
        Me.chkcompdiskicon = New System.Windows.Forms.CheckBox()
        Me.chkcompdiskclick = New System.Windows.Forms.CheckBox()
        Me.chkcompdisk = New System.Windows.Forms.CheckBox()
        Me.chkcomphibernateicon = New System.Windows.Forms.CheckBox()
        Me.chkcomphibernateclick = New System.Windows.Forms.CheckBox()
        Me.chkcomphibernate = New System.Windows.Forms.CheckBox()
        Me.chkcompsleepicon = New System.Windows.Forms.CheckBox()
        Me.chkcompsleepclick = New System.Windows.Forms.CheckBox()
        Me.chkcompsleep = New System.Windows.Forms.CheckBox()
        Me.chkcomprecycleicon = New System.Windows.Forms.CheckBox()
        Me.chkcomprecycleclick = New System.Windows.Forms.CheckBox()
        Me.chkcomprecycle = New System.Windows.Forms.CheckBox()
        Me.lblcompinfo = New System.Windows.Forms.Label()
        Me.chkcompshutdownicon = New System.Windows.Forms.CheckBox()
        Me.chkcompshutdownclick = New System.Windows.Forms.CheckBox()
        Me.chkcompshutdown = New System.Windows.Forms.CheckBox()
        Me.chkcomprestarticon = New System.Windows.Forms.CheckBox()
        Me.chkcomplockicon = New System.Windows.Forms.CheckBox()
        Me.chkcomptaskicon = New System.Windows.Forms.CheckBox()
        Me.chkcomprestoreicon = New System.Windows.Forms.CheckBox()
        Me.chkcompstickyicon = New System.Windows.Forms.CheckBox()
        Me.chkcompsnipicon = New System.Windows.Forms.CheckBox()
        Me.chkcompservicesicon = New System.Windows.Forms.CheckBox()
        Me.chkcompresourceicon = New System.Windows.Forms.CheckBox()
        Me.chkcompregediticon = New System.Windows.Forms.CheckBox()
        Me.chkcomppainticon = New System.Windows.Forms.CheckBox()
        Me.chkcompnotepadicon = New System.Windows.Forms.CheckBox()
        Me.chkcompconfigicon = New System.Windows.Forms.CheckBox()
        Me.chkcompdeviceicon = New System.Windows.Forms.CheckBox()
        Me.chkcompdefragicon = New System.Windows.Forms.CheckBox()
        Me.chkcompfilelocateicon = New System.Windows.Forms.CheckBox()
        Me.chkcompcontrolicon = New System.Windows.Forms.CheckBox()
        Me.chkcompmanageicon = New System.Windows.Forms.CheckBox()
        Me.chkcompcalcicon = New System.Windows.Forms.CheckBox()
        Me.chkcompgodmodeicon = New System.Windows.Forms.CheckBox()
        Me.chkcompadmintoolsicon = New System.Windows.Forms.CheckBox()
        Me.chkcompfilelocateclick = New System.Windows.Forms.CheckBox()
        Me.chkcompfilelocate = New System.Windows.Forms.CheckBox()
        Me.chkcompmanageclick = New System.Windows.Forms.CheckBox()
        Me.chkcompmanage = New System.Windows.Forms.CheckBox()
        Me.chkcomprestoreclick = New System.Windows.Forms.CheckBox()
        Me.chkcompstickyclick = New System.Windows.Forms.CheckBox()
        Me.chkcomprestore = New System.Windows.Forms.CheckBox()
        Me.chkcompsticky = New System.Windows.Forms.CheckBox()
        Me.chkcompservicesclick = New System.Windows.Forms.CheckBox()
        Me.chkcompservices = New System.Windows.Forms.CheckBox()
        Me.chkcomppaintclick = New System.Windows.Forms.CheckBox()
        Me.chkcomppaint = New System.Windows.Forms.CheckBox()
        Me.chkcomprestartclick = New System.Windows.Forms.CheckBox()
        Me.chkcomplockclick = New System.Windows.Forms.CheckBox()
        Me.chkcomptaskclick = New System.Windows.Forms.CheckBox()
        Me.chkcompsnipclick = New System.Windows.Forms.CheckBox()
        Me.chkcompresourceclick = New System.Windows.Forms.CheckBox()
        Me.chkcomprestart = New System.Windows.Forms.CheckBox()
        Me.chkcomplock = New System.Windows.Forms.CheckBox()
        Me.chkcomptask = New System.Windows.Forms.CheckBox()
        Me.chkcompsnip = New System.Windows.Forms.CheckBox()
        Me.chkcompresource = New System.Windows.Forms.CheckBox()
        Me.chkcompregeditclick = New System.Windows.Forms.CheckBox()
        Me.chkcompnotepadclick = New System.Windows.Forms.CheckBox()
        Me.chkcompconfigclick = New System.Windows.Forms.CheckBox()
        Me.chkcompflipclick = New System.Windows.Forms.CheckBox()
        Me.chkcompdeviceclick = New System.Windows.Forms.CheckBox()
        Me.chkcompgodmodeclick = New System.Windows.Forms.CheckBox()
        Me.chkcompdefragclick = New System.Windows.Forms.CheckBox()
        Me.chkcompcalclick = New System.Windows.Forms.CheckBox()
        Me.chkcompcontrolclick = New System.Windows.Forms.CheckBox()
        Me.chkcompadmclick = New System.Windows.Forms.CheckBox()
        Me.chkcompreg = New System.Windows.Forms.CheckBox()
        Me.chkcompnotepad = New System.Windows.Forms.CheckBox()
        Me.chkcompconfig = New System.Windows.Forms.CheckBox()
        Me.chkcompflip3d = New System.Windows.Forms.CheckBox()
        Me.chkcompdevice = New System.Windows.Forms.CheckBox()
        Me.chkcompgodmode = New System.Windows.Forms.CheckBox()
        Me.chkcompdefrag = New System.Windows.Forms.CheckBox()
        Me.chkcompcalc = New System.Windows.Forms.CheckBox()
        Me.chkcompcontrol = New System.Windows.Forms.CheckBox()
        Me.chkcompadmintools = New System.Windows.Forms.CheckBox()
        Me.tabbackup = New System.Windows.Forms.TabPage()
        Me.btnrestoreandremove = New System.Windows.Forms.Button()
        Me.lblsettingsbackup = New System.Windows.Forms.Label()
        Me.lblsettingssuccessful = New System.Windows.Forms.Label()
        Me.btnsettingsrestorebackup = New System.Windows.Forms.Button()
        Me.lblsettingsinfo = New System.Windows.Forms.Label()
        Me.btnsettingscreaterestore = New System.Windows.Forms.Button()
        Me.btnsettingsopenrestore = New System.Windows.Forms.Button()
        Me.btnsettingscreateregbackup = New System.Windows.Forms.Button()
        Me.btnsettingsrestoredefaultregistry = New System.Windows.Forms.Button()
        Me.chksettingsrecommend = New System.Windows.Forms.Label()
        Me.tababout = New System.Windows.Forms.TabPage()
        Me.lblaboutinfo = New System.Windows.Forms.Label()
        Me.lnkaboutda = New System.Windows.Forms.LinkLabel()
        Me.lnkaboutcontact = New System.Windows.Forms.LinkLabel()
        Me.lblaboutaka = New System.Windows.Forms.Label()
        Me.lblaboutauthor = New System.Windows.Forms.Label()
        Me.lnkaboutdownloads = New System.Windows.Forms.LinkLabel()
        Me.lnkaboutfeedback = New System.Windows.Forms.LinkLabel()
        Me.lnkabouttwc = New System.Windows.Forms.LinkLabel()
        Me.lblaboutcreated = New System.Windows.Forms.Label()
        Me.tabhelp = New System.Windows.Forms.TabPage()
        Me.tabdrive = New System.Windows.Forms.TabPage()
        Me.lbldriveinfo = New System.Windows.Forms.Label()
        Me.chkdrivescleanupicon = New System.Windows.Forms.CheckBox()
        Me.chkdrivesdefragicon = New System.Windows.Forms.CheckBox()
        Me.chkdrivesmanageicon = New System.Windows.Forms.CheckBox()
        Me.chkdrivesadminicon = New System.Windows.Forms.CheckBox()
        Me.chkdrivescleanupclick = New System.Windows.Forms.CheckBox()
        Me.chkdrivescleanup = New System.Windows.Forms.CheckBox()
        Me.chkdrivesmanageclick = New System.Windows.Forms.CheckBox()
        Me.chkdrivesmanage = New System.Windows.Forms.CheckBox()
        Me.chkdrivesdefragclick = New System.Windows.Forms.CheckBox()
        Me.chkdrivesadminclick = New System.Windows.Forms.CheckBox()
        Me.chkdrivesdefrag = New System.Windows.Forms.CheckBox()
        Me.chkdrivesadmin = New System.Windows.Forms.CheckBox()
        Me.tsmenus = New System.Windows.Forms.ToolStrip()
        Me.tsfile = New System.Windows.Forms.ToolStripButton()
        Me.tsdesk = New System.Windows.Forms.ToolStripButton()
        Me.tsdrives = New System.Windows.Forms.ToolStripButton()
        Me.tscomp = New System.Windows.Forms.ToolStripButton()
        Me.tsbackup = New System.Windows.Forms.ToolStripButton()
        Me.tsapply = New System.Windows.Forms.ToolStripButton()
        Me.tsabout = New System.Windows.Forms.ToolStripButton()
        Me.tsclose = New System.Windows.Forms.ToolStripButton()
        Me.toolfunctions = New System.Windows.Forms.ToolStrip()
        Me.tsbfiledeskcompselect = New System.Windows.Forms.ToolStripButton()
        Me.tsbfiledeskcompselectallicon = New System.Windows.Forms.ToolStripButton()
        Me.tsbfiledeskcompselectallclick = New System.Windows.Forms.ToolStripButton()
        Me.tsbundo = New System.Windows.Forms.ToolStripButton()
        Me.Toolhelp = New System.Windows.Forms.ToolStrip()
        Me.tsbhelpfile = New System.Windows.Forms.ToolStripButton()
        Me.timrrestore = New System.Windows.Forms.Timer(Me.components)
        Me.timrbackup = New System.Windows.Forms.Timer(Me.components)
        Me.timrdefault = New System.Windows.Forms.Timer(Me.components)
        Me.progress = New System.Windows.Forms.ProgressBar()
        Me.chkclickcomp = New System.Windows.Forms.CheckBox()
        Me.chkcompyes = New System.Windows.Forms.CheckBox()
        Me.chkclickdesk = New System.Windows.Forms.CheckBox()
        Me.chkdeskyes = New System.Windows.Forms.CheckBox()
        Me.chkclickfile = New System.Windows.Forms.CheckBox()
        Me.chkfileyes = New System.Windows.Forms.CheckBox()
        Me.chkiconfile = New System.Windows.Forms.CheckBox()
        Me.chkicondesk = New System.Windows.Forms.CheckBox()
        Me.chkiconcomp = New System.Windows.Forms.CheckBox()
        Me.piclogo = New System.Windows.Forms.PictureBox()
        Me.chkicondrive = New System.Windows.Forms.CheckBox()
        Me.chkclickdrive = New System.Windows.Forms.CheckBox()
        Me.chkdriveyes = New System.Windows.Forms.CheckBox()
        Me.tabsmenus.SuspendLayout()
        Me.tabfile.SuspendLayout()
        Me.tabdesk.SuspendLayout()
        Me.tabcomputer.SuspendLayout()
        Me.tabbackup.SuspendLayout()
        Me.tababout.SuspendLayout()
        Me.tabdrive.SuspendLayout()
        Me.tsmenus.SuspendLayout()
        Me.toolfunctions.SuspendLayout()
        Me.Toolhelp.SuspendLayout()
        CType(Me.piclogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tabsmenus
        '
        Me.tabsmenus.Controls.Add(Me.tabfile)
        Me.tabsmenus.Controls.Add(Me.tabdesk)
        Me.tabsmenus.Controls.Add(Me.tabcomputer)
        Me.tabsmenus.Controls.Add(Me.tabbackup)
        Me.tabsmenus.Controls.Add(Me.tababout)
        Me.tabsmenus.Controls.Add(Me.tabhelp)
        Me.tabsmenus.Controls.Add(Me.tabdrive)
        Me.tabsmenus.Location = New System.Drawing.Point(0, 40)
        Me.tabsmenus.Name = "tabsmenus"
        Me.tabsmenus.SelectedIndex = 0
        Me.tabsmenus.Size = New System.Drawing.Size(844, 373)
        Me.tabsmenus.TabIndex = 0
        '
        'tabfile
        '
        Me.tabfile.Controls.Add(Me.chkfileselectallicon)
        Me.tabfile.Controls.Add(Me.chkfileselectallclick)
        Me.tabfile.Controls.Add(Me.chkfileselectall)
        Me.tabfile.Controls.Add(Me.chkfilehidefileicon2)
        Me.tabfile.Controls.Add(Me.chkfilehidefileclick2)
        Me.tabfile.Controls.Add(Me.chkfilehidefile2)
        Me.tabfile.Controls.Add(Me.chkfilehidefileicon)
        Me.tabfile.Controls.Add(Me.chkfilehidefileclick)
        Me.tabfile.Controls.Add(Me.chkfilehidefile)
        Me.tabfile.Controls.Add(Me.lblnoiconclick)
        Me.tabfile.Controls.Add(Me.lblfileinfo)
        Me.tabfile.Controls.Add(Me.chkfiletoggleicon)
        Me.tabfile.Controls.Add(Me.chkfiletoggleclick)
        Me.tabfile.Controls.Add(Me.chkfiletoggle)
        Me.tabfile.Controls.Add(Me.chkfileregistericon)
        Me.tabfile.Controls.Add(Me.chkfileownicon)
        Me.tabfile.Controls.Add(Me.chkfilenotepadicon)
        Me.tabfile.Controls.Add(Me.chkfilefilelisticon)
        Me.tabfile.Controls.Add(Me.chkfileadminicon)
        Me.tabfile.Controls.Add(Me.chkfilesendtodrives)
        Me.tabfile.Controls.Add(Me.chkfilefilelistclick)
        Me.tabfile.Controls.Add(Me.chkfilefilelist)
        Me.tabfile.Controls.Add(Me.chkfileregisterclick)
        Me.tabfile.Controls.Add(Me.chkfileregister)
        Me.tabfile.Controls.Add(Me.chkfileownclick)
        Me.tabfile.Controls.Add(Me.chkfilenotepadclick)
        Me.tabfile.Controls.Add(Me.chkfileadminclick)
        Me.tabfile.Controls.Add(Me.chkfileown)
        Me.tabfile.Controls.Add(Me.chkfilenotepad)
        Me.tabfile.Controls.Add(Me.chkfilemoveto)
        Me.tabfile.Controls.Add(Me.chkfileendec)
        Me.tabfile.Controls.Add(Me.chkfilecopyto)
        Me.tabfile.Controls.Add(Me.chkfileadmin)
        Me.tabfile.Location = New System.Drawing.Point(4, 22)
        Me.tabfile.Name = "tabfile"
        Me.tabfile.Padding = New System.Windows.Forms.Padding(3)
        Me.tabfile.Size = New System.Drawing.Size(836, 347)
        Me.tabfile.TabIndex = 0
        Me.tabfile.UseVisualStyleBackColor = True
        '
        'chkfileselectallicon
        '
        Me.chkfileselectallicon.AutoSize = True
        Me.chkfileselectallicon.Enabled = False
        Me.chkfileselectallicon.ForeColor = System.Drawing.SystemColors.WindowText
        Me.chkfileselectallicon.Location = New System.Drawing.Point(257, 211)
        Me.chkfileselectallicon.Name = "chkfileselectallicon"
        Me.chkfileselectallicon.Size = New System.Drawing.Size(47, 17)
        Me.chkfileselectallicon.TabIndex = 81
        Me.chkfileselectallicon.Text = "Icon"
        Me.chkfileselectallicon.UseVisualStyleBackColor = True
        '
        'chkfileselectallclick
        '
        Me.chkfileselectallclick.AutoSize = True
        Me.chkfileselectallclick.Enabled = False
        Me.chkfileselectallclick.ForeColor = System.Drawing.SystemColors.WindowText
        Me.chkfileselectallclick.Location = New System.Drawing.Point(330, 211)
        Me.chkfileselectallclick.Name = "chkfileselectallclick"
        Me.chkfileselectallclick.Size = New System.Drawing.Size(76, 17)
        Me.chkfileselectallclick.TabIndex = 80
        Me.chkfileselectallclick.Text = "Shift+Click"
        Me.chkfileselectallclick.UseVisualStyleBackColor = True
        '
        'chkfileselectall
        '
        Me.chkfileselectall.AutoSize = True
        Me.chkfileselectall.ForeColor = System.Drawing.SystemColors.WindowText
        Me.chkfileselectall.Location = New System.Drawing.Point(30, 212)
        Me.chkfileselectall.Name = "chkfileselectall"
        Me.chkfileselectall.Size = New System.Drawing.Size(70, 17)
        Me.chkfileselectall.TabIndex = 79
        Me.chkfileselectall.Text = "Select All"
        Me.chkfileselectall.UseVisualStyleBackColor = True
        '
        'chkfilehidefileicon2
        '
        Me.chkfilehidefileicon2.AutoSize = True
        Me.chkfilehidefileicon2.Enabled = False
        Me.chkfilehidefileicon2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkfilehidefileicon2.Location = New System.Drawing.Point(257, 141)
        Me.chkfilehidefileicon2.Name = "chkfilehidefileicon2"
        Me.chkfilehidefileicon2.Size = New System.Drawing.Size(47, 17)
        Me.chkfilehidefileicon2.TabIndex = 75
        Me.chkfilehidefileicon2.Text = "Icon"
        Me.chkfilehidefileicon2.UseVisualStyleBackColor = True
        '
        'chkfilehidefileclick2
        '
        Me.chkfilehidefileclick2.AutoSize = True
        Me.chkfilehidefileclick2.Enabled = False
        Me.chkfilehidefileclick2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkfilehidefileclick2.Location = New System.Drawing.Point(330, 141)
        Me.chkfilehidefileclick2.Name = "chkfilehidefileclick2"
        Me.chkfilehidefileclick2.Size = New System.Drawing.Size(76, 17)
        Me.chkfilehidefileclick2.TabIndex = 74
        Me.chkfilehidefileclick2.Text = "Shift+Click"
        Me.chkfilehidefileclick2.UseVisualStyleBackColor = True
        '
        'chkfilehidefile2
        '
        Me.chkfilehidefile2.AutoSize = True
        Me.chkfilehidefile2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkfilehidefile2.Location = New System.Drawing.Point(30, 142)
        Me.chkfilehidefile2.Name = "chkfilehidefile2"
        Me.chkfilehidefile2.Size = New System.Drawing.Size(117, 17)
        Me.chkfilehidefile2.TabIndex = 73
        Me.chkfilehidefile2.Text = "Hide/Show Folders"
        Me.chkfilehidefile2.UseVisualStyleBackColor = True
        '
        'chkfilehidefileicon
        '
        Me.chkfilehidefileicon.AutoSize = True
        Me.chkfilehidefileicon.Enabled = False
        Me.chkfilehidefileicon.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkfilehidefileicon.Location = New System.Drawing.Point(257, 106)
        Me.chkfilehidefileicon.Name = "chkfilehidefileicon"
        Me.chkfilehidefileicon.Size = New System.Drawing.Size(47, 17)
        Me.chkfilehidefileicon.TabIndex = 72
        Me.chkfilehidefileicon.Text = "Icon"
        Me.chkfilehidefileicon.UseVisualStyleBackColor = True
        '
        'chkfilehidefileclick
        '
        Me.chkfilehidefileclick.AutoSize = True
        Me.chkfilehidefileclick.Enabled = False
        Me.chkfilehidefileclick.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkfilehidefileclick.Location = New System.Drawing.Point(330, 106)
        Me.chkfilehidefileclick.Name = "chkfilehidefileclick"
        Me.chkfilehidefileclick.Size = New System.Drawing.Size(76, 17)
        Me.chkfilehidefileclick.TabIndex = 71
        Me.chkfilehidefileclick.Text = "Shift+Click"
        Me.chkfilehidefileclick.UseVisualStyleBackColor = True
        '
        'chkfilehidefile
        '
        Me.chkfilehidefile.AutoSize = True
        Me.chkfilehidefile.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkfilehidefile.Location = New System.Drawing.Point(30, 107)
        Me.chkfilehidefile.Name = "chkfilehidefile"
        Me.chkfilehidefile.Size = New System.Drawing.Size(104, 17)
        Me.chkfilehidefile.TabIndex = 70
        Me.chkfilehidefile.Text = "Hide\Show Files"
        Me.chkfilehidefile.UseVisualStyleBackColor = True
        '
        'lblnoiconclick
        '
        Me.lblnoiconclick.AutoSize = True
        Me.lblnoiconclick.ForeColor = System.Drawing.SystemColors.GrayText
        Me.lblnoiconclick.Location = New System.Drawing.Point(456, 321)
        Me.lblnoiconclick.Name = "lblnoiconclick"
        Me.lblnoiconclick.Size = New System.Drawing.Size(348, 13)
        Me.lblnoiconclick.TabIndex = 69
        Me.lblnoiconclick.Text = "* If there isn't an option for Icon or Shift+Click these options not available"
        '
        'lblfileinfo
        '
        Me.lblfileinfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblfileinfo.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblfileinfo.Location = New System.Drawing.Point(465, 232)
        Me.lblfileinfo.Name = "lblfileinfo"
        Me.lblfileinfo.Size = New System.Drawing.Size(344, 60)
        Me.lblfileinfo.TabIndex = 68
        Me.lblfileinfo.Text = "This creates a Context Menu named Toggle Visibility with Options to Hide/Unhide H" & _
    "idden Files as Submenus. This menu displays under all the Right-Click Menus"
        '
        'chkfiletoggleicon
        '
        Me.chkfiletoggleicon.AutoSize = True
        Me.chkfiletoggleicon.Enabled = False
        Me.chkfiletoggleicon.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.chkfiletoggleicon.Location = New System.Drawing.Point(660, 212)
        Me.chkfiletoggleicon.Name = "chkfiletoggleicon"
        Me.chkfiletoggleicon.Size = New System.Drawing.Size(47, 17)
        Me.chkfiletoggleicon.TabIndex = 56
        Me.chkfiletoggleicon.Text = "Icon"
        Me.chkfiletoggleicon.UseVisualStyleBackColor = True
        '
        'chkfiletoggleclick
        '
        Me.chkfiletoggleclick.AutoSize = True
        Me.chkfiletoggleclick.Enabled = False
        Me.chkfiletoggleclick.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.chkfiletoggleclick.Location = New System.Drawing.Point(743, 212)
        Me.chkfiletoggleclick.Name = "chkfiletoggleclick"
        Me.chkfiletoggleclick.Size = New System.Drawing.Size(76, 17)
        Me.chkfiletoggleclick.TabIndex = 36
        Me.chkfiletoggleclick.Text = "Shift+Click"
        Me.chkfiletoggleclick.UseVisualStyleBackColor = True
        '
        'chkfiletoggle
        '
        Me.chkfiletoggle.AutoSize = True
        Me.chkfiletoggle.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.chkfiletoggle.Location = New System.Drawing.Point(455, 212)
        Me.chkfiletoggle.Name = "chkfiletoggle"
        Me.chkfiletoggle.Size = New System.Drawing.Size(151, 17)
        Me.chkfiletoggle.TabIndex = 8
        Me.chkfiletoggle.Text = "Toggle File/Folder Visibility"
        Me.chkfiletoggle.UseVisualStyleBackColor = True
        '
        'chkfileregistericon
        '
        Me.chkfileregistericon.AutoSize = True
        Me.chkfileregistericon.Enabled = False
        Me.chkfileregistericon.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkfileregistericon.Location = New System.Drawing.Point(660, 43)
        Me.chkfileregistericon.Name = "chkfileregistericon"
        Me.chkfileregistericon.Size = New System.Drawing.Size(47, 17)
        Me.chkfileregistericon.TabIndex = 61
        Me.chkfileregistericon.Text = "Icon"
        Me.chkfileregistericon.UseVisualStyleBackColor = True
        '
        'chkfileownicon
        '
        Me.chkfileownicon.AutoSize = True
        Me.chkfileownicon.Enabled = False
        Me.chkfileownicon.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkfileownicon.Location = New System.Drawing.Point(257, 243)
        Me.chkfileownicon.Name = "chkfileownicon"
        Me.chkfileownicon.Size = New System.Drawing.Size(47, 17)
        Me.chkfileownicon.TabIndex = 60
        Me.chkfileownicon.Text = "Icon"
        Me.chkfileownicon.UseVisualStyleBackColor = True
        '
        'chkfilenotepadicon
        '
        Me.chkfilenotepadicon.AutoSize = True
        Me.chkfilenotepadicon.Enabled = False
        Me.chkfilenotepadicon.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkfilenotepadicon.Location = New System.Drawing.Point(257, 178)
        Me.chkfilenotepadicon.Name = "chkfilenotepadicon"
        Me.chkfilenotepadicon.Size = New System.Drawing.Size(47, 17)
        Me.chkfilenotepadicon.TabIndex = 59
        Me.chkfilenotepadicon.Text = "Icon"
        Me.chkfilenotepadicon.UseVisualStyleBackColor = True
        '
        'chkfilefilelisticon
        '
        Me.chkfilefilelisticon.AutoSize = True
        Me.chkfilefilelisticon.Enabled = False
        Me.chkfilefilelisticon.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkfilefilelisticon.Location = New System.Drawing.Point(257, 75)
        Me.chkfilefilelisticon.Name = "chkfilefilelisticon"
        Me.chkfilefilelisticon.Size = New System.Drawing.Size(47, 17)
        Me.chkfilefilelisticon.TabIndex = 57
        Me.chkfilefilelisticon.Text = "Icon"
        Me.chkfilefilelisticon.UseVisualStyleBackColor = True
        '
        'chkfileadminicon
        '
        Me.chkfileadminicon.AutoSize = True
        Me.chkfileadminicon.Enabled = False
        Me.chkfileadminicon.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkfileadminicon.Location = New System.Drawing.Point(257, 43)
        Me.chkfileadminicon.Name = "chkfileadminicon"
        Me.chkfileadminicon.Size = New System.Drawing.Size(47, 17)
        Me.chkfileadminicon.TabIndex = 55
        Me.chkfileadminicon.Text = "Icon"
        Me.chkfileadminicon.UseVisualStyleBackColor = True
        '
        'chkfilesendtodrives
        '
        Me.chkfilesendtodrives.AutoSize = True
        Me.chkfilesendtodrives.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkfilesendtodrives.Location = New System.Drawing.Point(455, 138)
        Me.chkfilesendtodrives.Name = "chkfilesendtodrives"
        Me.chkfilesendtodrives.Size = New System.Drawing.Size(139, 17)
        Me.chkfilesendtodrives.TabIndex = 53
        Me.chkfilesendtodrives.Text = "Hide Drives in Send To "
        Me.chkfilesendtodrives.UseVisualStyleBackColor = True
        '
        'chkfilefilelistclick
        '
        Me.chkfilefilelistclick.AutoSize = True
        Me.chkfilefilelistclick.Enabled = False
        Me.chkfilefilelistclick.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkfilefilelistclick.Location = New System.Drawing.Point(330, 75)
        Me.chkfilefilelistclick.Name = "chkfilefilelistclick"
        Me.chkfilefilelistclick.Size = New System.Drawing.Size(76, 17)
        Me.chkfilefilelistclick.TabIndex = 52
        Me.chkfilefilelistclick.Text = "Shift+Click"
        Me.chkfilefilelistclick.UseVisualStyleBackColor = True
        '
        'chkfilefilelist
        '
        Me.chkfilefilelist.AutoSize = True
        Me.chkfilefilelist.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkfilefilelist.Location = New System.Drawing.Point(30, 76)
        Me.chkfilefilelist.Name = "chkfilefilelist"
        Me.chkfilefilelist.Size = New System.Drawing.Size(109, 17)
        Me.chkfilefilelist.TabIndex = 51
        Me.chkfilefilelist.Text = "Create File Listing"
        Me.chkfilefilelist.UseVisualStyleBackColor = True
        '
        'chkfileregisterclick
        '
        Me.chkfileregisterclick.AutoSize = True
        Me.chkfileregisterclick.Enabled = False
        Me.chkfileregisterclick.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkfileregisterclick.Location = New System.Drawing.Point(733, 43)
        Me.chkfileregisterclick.Name = "chkfileregisterclick"
        Me.chkfileregisterclick.Size = New System.Drawing.Size(76, 17)
        Me.chkfileregisterclick.TabIndex = 50
        Me.chkfileregisterclick.Text = "Shift+Click"
        Me.chkfileregisterclick.UseVisualStyleBackColor = True
        '
        'chkfileregister
        '
        Me.chkfileregister.AutoSize = True
        Me.chkfileregister.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkfileregister.Location = New System.Drawing.Point(455, 43)
        Me.chkfileregister.Name = "chkfileregister"
        Me.chkfileregister.Size = New System.Drawing.Size(142, 17)
        Me.chkfileregister.TabIndex = 49
        Me.chkfileregister.Text = "Register/Unregister Files"
        Me.chkfileregister.UseVisualStyleBackColor = True
        '
        'chkfileownclick
        '
        Me.chkfileownclick.AutoSize = True
        Me.chkfileownclick.Enabled = False
        Me.chkfileownclick.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkfileownclick.Location = New System.Drawing.Point(330, 243)
        Me.chkfileownclick.Name = "chkfileownclick"
        Me.chkfileownclick.Size = New System.Drawing.Size(76, 17)
        Me.chkfileownclick.TabIndex = 48
        Me.chkfileownclick.Text = "Shift+Click"
        Me.chkfileownclick.UseVisualStyleBackColor = True
        '
        'chkfilenotepadclick
        '
        Me.chkfilenotepadclick.AutoSize = True
        Me.chkfilenotepadclick.Enabled = False
        Me.chkfilenotepadclick.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkfilenotepadclick.Location = New System.Drawing.Point(330, 178)
        Me.chkfilenotepadclick.Name = "chkfilenotepadclick"
        Me.chkfilenotepadclick.Size = New System.Drawing.Size(76, 17)
        Me.chkfilenotepadclick.TabIndex = 47
        Me.chkfilenotepadclick.Text = "Shift+Click"
        Me.chkfilenotepadclick.UseVisualStyleBackColor = True
        '
        'chkfileadminclick
        '
        Me.chkfileadminclick.AutoSize = True
        Me.chkfileadminclick.Enabled = False
        Me.chkfileadminclick.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkfileadminclick.Location = New System.Drawing.Point(330, 43)
        Me.chkfileadminclick.Name = "chkfileadminclick"
        Me.chkfileadminclick.Size = New System.Drawing.Size(76, 17)
        Me.chkfileadminclick.TabIndex = 44
        Me.chkfileadminclick.Text = "Shift+Click"
        Me.chkfileadminclick.UseVisualStyleBackColor = True
        '
        'chkfileown
        '
        Me.chkfileown.AutoSize = True
        Me.chkfileown.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkfileown.Location = New System.Drawing.Point(30, 244)
        Me.chkfileown.Name = "chkfileown"
        Me.chkfileown.Size = New System.Drawing.Size(104, 17)
        Me.chkfileown.TabIndex = 43
        Me.chkfileown.Text = "Take Ownership"
        Me.chkfileown.UseVisualStyleBackColor = True
        '
        'chkfilenotepad
        '
        Me.chkfilenotepad.AutoSize = True
        Me.chkfilenotepad.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkfilenotepad.Location = New System.Drawing.Point(30, 179)
        Me.chkfilenotepad.Name = "chkfilenotepad"
        Me.chkfilenotepad.Size = New System.Drawing.Size(118, 17)
        Me.chkfilenotepad.TabIndex = 41
        Me.chkfilenotepad.Text = "Open with Notepad"
        Me.chkfilenotepad.UseVisualStyleBackColor = True
        '
        'chkfilemoveto
        '
        Me.chkfilemoveto.AutoSize = True
        Me.chkfilemoveto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkfilemoveto.Location = New System.Drawing.Point(455, 173)
        Me.chkfilemoveto.Name = "chkfilemoveto"
        Me.chkfilemoveto.Size = New System.Drawing.Size(69, 17)
        Me.chkfilemoveto.TabIndex = 40
        Me.chkfilemoveto.Text = "Move To"
        Me.chkfilemoveto.UseVisualStyleBackColor = True
        '
        'chkfileendec
        '
        Me.chkfileendec.AutoSize = True
        Me.chkfileendec.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkfileendec.Location = New System.Drawing.Point(455, 106)
        Me.chkfileendec.Name = "chkfileendec"
        Me.chkfileendec.Size = New System.Drawing.Size(104, 17)
        Me.chkfileendec.TabIndex = 39
        Me.chkfileendec.Text = "Encrypt/Decrypt"
        Me.chkfileendec.UseVisualStyleBackColor = True
        '
        'chkfilecopyto
        '
        Me.chkfilecopyto.AutoSize = True
        Me.chkfilecopyto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkfilecopyto.Location = New System.Drawing.Point(455, 75)
        Me.chkfilecopyto.Name = "chkfilecopyto"
        Me.chkfilecopyto.Size = New System.Drawing.Size(66, 17)
        Me.chkfilecopyto.TabIndex = 38
        Me.chkfilecopyto.Text = "Copy To"
        Me.chkfilecopyto.UseVisualStyleBackColor = True
        '
        'chkfileadmin
        '
        Me.chkfileadmin.AutoSize = True
        Me.chkfileadmin.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkfileadmin.Location = New System.Drawing.Point(30, 44)
        Me.chkfileadmin.Name = "chkfileadmin"
        Me.chkfileadmin.Size = New System.Drawing.Size(172, 17)
        Me.chkfileadmin.TabIndex = 37
        Me.chkfileadmin.Text = "Administrator Command Prompt"
        Me.chkfileadmin.UseVisualStyleBackColor = True
        '
        'tabdesk
        '
        Me.tabdesk.Controls.Add(Me.chkdeskdiskicon)
        Me.tabdesk.Controls.Add(Me.chkdeskdiskclick)
        Me.tabdesk.Controls.Add(Me.chkdeskdisk)
        Me.tabdesk.Controls.Add(Me.chkdeskhibernateicon)
        Me.tabdesk.Controls.Add(Me.chkdeskhibernateclick)
        Me.tabdesk.Controls.Add(Me.chkdeskhibernate)
        Me.tabdesk.Controls.Add(Me.chkdesksleepicon)
        Me.tabdesk.Controls.Add(Me.chkdesksleepclick)
        Me.tabdesk.Controls.Add(Me.chkdesksleep)
        Me.tabdesk.Controls.Add(Me.chkdeskrecycleicon)
        Me.tabdesk.Controls.Add(Me.chkdeskrecycleclick)
        Me.tabdesk.Controls.Add(Me.chkdeskrecycle)
        Me.tabdesk.Controls.Add(Me.lbliconclickinfo2)
        Me.tabdesk.Controls.Add(Me.chkdeskshutdownicon)
        Me.tabdesk.Controls.Add(Me.chkdeskshutdownclick)
        Me.tabdesk.Controls.Add(Me.chkdeskshutdown)
        Me.tabdesk.Controls.Add(Me.chkdeskrestarticon)
        Me.tabdesk.Controls.Add(Me.chkdesklockicon)
        Me.tabdesk.Controls.Add(Me.chkdesktaskicon)
        Me.tabdesk.Controls.Add(Me.chkdeskrestoreicon)
        Me.tabdesk.Controls.Add(Me.chkdeskstickyicon)
        Me.tabdesk.Controls.Add(Me.chkdesksnipicon)
        Me.tabdesk.Controls.Add(Me.chkdeskservicesicon)
        Me.tabdesk.Controls.Add(Me.chkdeskresourceicon)
        Me.tabdesk.Controls.Add(Me.chkdeskregediticon)
        Me.tabdesk.Controls.Add(Me.chkdeskpainticon)
        Me.tabdesk.Controls.Add(Me.chkdesknotepadicon)
        Me.tabdesk.Controls.Add(Me.chkdeskconfigicon)
        Me.tabdesk.Controls.Add(Me.chkdeskdeviceicon)
        Me.tabdesk.Controls.Add(Me.chkdeskdefragicon)
        Me.tabdesk.Controls.Add(Me.chkdeskfilelocateicon)
        Me.tabdesk.Controls.Add(Me.chkdeskcontrolicon)
        Me.tabdesk.Controls.Add(Me.chkdeskmanageicon)
        Me.tabdesk.Controls.Add(Me.chkdeskcalcicon)
        Me.tabdesk.Controls.Add(Me.chkdeskgodmodeicon)
        Me.tabdesk.Controls.Add(Me.chkdeskadmintoolsicon)
        Me.tabdesk.Controls.Add(Me.chkdeskfilelocateclick)
        Me.tabdesk.Controls.Add(Me.chkdeskfilelocate)
        Me.tabdesk.Controls.Add(Me.chkdeskmanageclick)
        Me.tabdesk.Controls.Add(Me.chkdeskmanage)
        Me.tabdesk.Controls.Add(Me.chkdeskrestoreclick)
        Me.tabdesk.Controls.Add(Me.chkdeskstickyclick)
        Me.tabdesk.Controls.Add(Me.chkdeskrestore)
        Me.tabdesk.Controls.Add(Me.chkdesksticky)
        Me.tabdesk.Controls.Add(Me.chkdeskservicesclick)
        Me.tabdesk.Controls.Add(Me.chkdeskservices)
        Me.tabdesk.Controls.Add(Me.chkdeskpaintclick)
        Me.tabdesk.Controls.Add(Me.chkdeskpaint)
        Me.tabdesk.Controls.Add(Me.chkdeskrestartclick)
        Me.tabdesk.Controls.Add(Me.chkdesklockclick)
        Me.tabdesk.Controls.Add(Me.chkdesktaskclick)
        Me.tabdesk.Controls.Add(Me.chkdesksnipclick)
        Me.tabdesk.Controls.Add(Me.chkdeskresourceclick)
        Me.tabdesk.Controls.Add(Me.chkdeskrestart)
        Me.tabdesk.Controls.Add(Me.chkdesklock)
        Me.tabdesk.Controls.Add(Me.chkdesktask)
        Me.tabdesk.Controls.Add(Me.chkdesksnip)
        Me.tabdesk.Controls.Add(Me.chkdeskresource)
        Me.tabdesk.Controls.Add(Me.chkdeskregeditclick)
        Me.tabdesk.Controls.Add(Me.chkdesknotepadclick)
        Me.tabdesk.Controls.Add(Me.chkdeskconfigclick)
        Me.tabdesk.Controls.Add(Me.chkdeskflipclick)
        Me.tabdesk.Controls.Add(Me.chkdeskdeviceclick)
        Me.tabdesk.Controls.Add(Me.chkdeskgodmodeclick)
        Me.tabdesk.Controls.Add(Me.chkdeskdefragclick)
        Me.tabdesk.Controls.Add(Me.chkdeskcalclick)
        Me.tabdesk.Controls.Add(Me.chkdeskcontrolclick)
        Me.tabdesk.Controls.Add(Me.chkdeskadmclick)
        Me.tabdesk.Controls.Add(Me.chkdeskreg)
        Me.tabdesk.Controls.Add(Me.chkdesknotepad)
        Me.tabdesk.Controls.Add(Me.chkdeskconfig)
        Me.tabdesk.Controls.Add(Me.chkdeskflip3d)
        Me.tabdesk.Controls.Add(Me.chkdeskdevice)
        Me.tabdesk.Controls.Add(Me.chkdeskgodmode)
        Me.tabdesk.Controls.Add(Me.chkdeskdefrag)
        Me.tabdesk.Controls.Add(Me.chkdeskcalc)
        Me.tabdesk.Controls.Add(Me.chkdeskcontrol)
        Me.tabdesk.Controls.Add(Me.chkdeskadmintools)
        Me.tabdesk.Location = New System.Drawing.Point(4, 22)
        Me.tabdesk.Name = "tabdesk"
        Me.tabdesk.Padding = New System.Windows.Forms.Padding(3)
        Me.tabdesk.Size = New System.Drawing.Size(836, 347)
        Me.tabdesk.TabIndex = 1
        Me.tabdesk.UseVisualStyleBackColor = True
        '
        'chkdeskdiskicon
        '
        Me.chkdeskdiskicon.AutoSize = True
        Me.chkdeskdiskicon.Enabled = False
        Me.chkdeskdiskicon.ForeColor = System.Drawing.SystemColors.WindowText
        Me.chkdeskdiskicon.Location = New System.Drawing.Point(234, 199)
        Me.chkdeskdiskicon.Name = "chkdeskdiskicon"
        Me.chkdeskdiskicon.Size = New System.Drawing.Size(47, 17)
        Me.chkdeskdiskicon.TabIndex = 232
        Me.chkdeskdiskicon.Text = "Icon"
        Me.chkdeskdiskicon.UseVisualStyleBackColor = True
        '
        'chkdeskdiskclick
        '
        Me.chkdeskdiskclick.AutoSize = True
        Me.chkdeskdiskclick.Enabled = False
        Me.chkdeskdiskclick.ForeColor = System.Drawing.SystemColors.WindowText
        Me.chkdeskdiskclick.Location = New System.Drawing.Point(312, 200)
        Me.chkdeskdiskclick.Name = "chkdeskdiskclick"
        Me.chkdeskdiskclick.Size = New System.Drawing.Size(76, 17)
        Me.chkdeskdiskclick.TabIndex = 231
        Me.chkdeskdiskclick.Text = "Shift+Click"
        Me.chkdeskdiskclick.UseVisualStyleBackColor = True
        '
        'chkdeskdisk
        '
        Me.chkdeskdisk.AutoSize = True
        Me.chkdeskdisk.ForeColor = System.Drawing.SystemColors.WindowText
        Me.chkdeskdisk.Location = New System.Drawing.Point(30, 199)
        Me.chkdeskdisk.Name = "chkdeskdisk"
        Me.chkdeskdisk.Size = New System.Drawing.Size(89, 17)
        Me.chkdeskdisk.TabIndex = 230
        Me.chkdeskdisk.Text = "Disk Cleanup"
        Me.chkdeskdisk.UseVisualStyleBackColor = True
        '
        'chkdeskhibernateicon
        '
        Me.chkdeskhibernateicon.AutoSize = True
        Me.chkdeskhibernateicon.Enabled = False
        Me.chkdeskhibernateicon.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkdeskhibernateicon.Location = New System.Drawing.Point(650, 291)
        Me.chkdeskhibernateicon.Name = "chkdeskhibernateicon"
        Me.chkdeskhibernateicon.Size = New System.Drawing.Size(47, 17)
        Me.chkdeskhibernateicon.TabIndex = 229
        Me.chkdeskhibernateicon.Text = "Icon"
        Me.chkdeskhibernateicon.UseVisualStyleBackColor = True
        '
        'chkdeskhibernateclick
        '
        Me.chkdeskhibernateclick.AutoSize = True
        Me.chkdeskhibernateclick.Enabled = False
        Me.chkdeskhibernateclick.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkdeskhibernateclick.Location = New System.Drawing.Point(729, 291)
        Me.chkdeskhibernateclick.Name = "chkdeskhibernateclick"
        Me.chkdeskhibernateclick.Size = New System.Drawing.Size(76, 17)
        Me.chkdeskhibernateclick.TabIndex = 228
        Me.chkdeskhibernateclick.Text = "Shift+Click"
        Me.chkdeskhibernateclick.UseVisualStyleBackColor = True
        '
        'chkdeskhibernate
        '
        Me.chkdeskhibernate.AutoSize = True
        Me.chkdeskhibernate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkdeskhibernate.Location = New System.Drawing.Point(446, 291)
        Me.chkdeskhibernate.Name = "chkdeskhibernate"
        Me.chkdeskhibernate.Size = New System.Drawing.Size(89, 17)
        Me.chkdeskhibernate.TabIndex = 227
        Me.chkdeskhibernate.Text = "Hibernate PC"
        Me.chkdeskhibernate.UseVisualStyleBackColor = True
        '
        'chkdesksleepicon
        '
        Me.chkdesksleepicon.AutoSize = True
        Me.chkdesksleepicon.Enabled = False
        Me.chkdesksleepicon.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkdesksleepicon.Location = New System.Drawing.Point(650, 268)
        Me.chkdesksleepicon.Name = "chkdesksleepicon"
        Me.chkdesksleepicon.Size = New System.Drawing.Size(47, 17)
        Me.chkdesksleepicon.TabIndex = 226
        Me.chkdesksleepicon.Text = "Icon"
        Me.chkdesksleepicon.UseVisualStyleBackColor = True
        '
        'chkdesksleepclick
        '
        Me.chkdesksleepclick.AutoSize = True
        Me.chkdesksleepclick.Enabled = False
        Me.chkdesksleepclick.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkdesksleepclick.Location = New System.Drawing.Point(729, 268)
        Me.chkdesksleepclick.Name = "chkdesksleepclick"
        Me.chkdesksleepclick.Size = New System.Drawing.Size(76, 17)
        Me.chkdesksleepclick.TabIndex = 225
        Me.chkdesksleepclick.Text = "Shift+Click"
        Me.chkdesksleepclick.UseVisualStyleBackColor = True
        '
        'chkdesksleep
        '
        Me.chkdesksleep.AutoSize = True
        Me.chkdesksleep.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkdesksleep.Location = New System.Drawing.Point(446, 268)
        Me.chkdesksleep.Name = "chkdesksleep"
        Me.chkdesksleep.Size = New System.Drawing.Size(70, 17)
        Me.chkdesksleep.TabIndex = 224
        Me.chkdesksleep.Text = "Sleep PC"
        Me.chkdesksleep.UseVisualStyleBackColor = True
        '
        'chkdeskrecycleicon
        '
        Me.chkdeskrecycleicon.AutoSize = True
        Me.chkdeskrecycleicon.Enabled = False
        Me.chkdeskrecycleicon.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkdeskrecycleicon.Location = New System.Drawing.Point(234, 221)
        Me.chkdeskrecycleicon.Name = "chkdeskrecycleicon"
        Me.chkdeskrecycleicon.Size = New System.Drawing.Size(47, 17)
        Me.chkdeskrecycleicon.TabIndex = 223
        Me.chkdeskrecycleicon.Text = "Icon"
        Me.chkdeskrecycleicon.UseVisualStyleBackColor = True
        '
        'chkdeskrecycleclick
        '
        Me.chkdeskrecycleclick.AutoSize = True
        Me.chkdeskrecycleclick.Enabled = False
        Me.chkdeskrecycleclick.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkdeskrecycleclick.Location = New System.Drawing.Point(312, 221)
        Me.chkdeskrecycleclick.Name = "chkdeskrecycleclick"
        Me.chkdeskrecycleclick.Size = New System.Drawing.Size(76, 17)
        Me.chkdeskrecycleclick.TabIndex = 222
        Me.chkdeskrecycleclick.Text = "Shift+Click"
        Me.chkdeskrecycleclick.UseVisualStyleBackColor = True
        '
        'chkdeskrecycle
        '
        Me.chkdeskrecycle.AutoSize = True
        Me.chkdeskrecycle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkdeskrecycle.Location = New System.Drawing.Point(30, 221)
        Me.chkdeskrecycle.Name = "chkdeskrecycle"
        Me.chkdeskrecycle.Size = New System.Drawing.Size(115, 17)
        Me.chkdeskrecycle.TabIndex = 221
        Me.chkdeskrecycle.Text = "Empty Recycle Bin"
        Me.chkdeskrecycle.UseVisualStyleBackColor = True
        '
        'lbliconclickinfo2
        '
        Me.lbliconclickinfo2.AutoSize = True
        Me.lbliconclickinfo2.ForeColor = System.Drawing.SystemColors.GrayText
        Me.lbliconclickinfo2.Location = New System.Drawing.Point(456, 321)
        Me.lbliconclickinfo2.Name = "lbliconclickinfo2"
        Me.lbliconclickinfo2.Size = New System.Drawing.Size(348, 13)
        Me.lbliconclickinfo2.TabIndex = 220
        Me.lbliconclickinfo2.Text = "* If there isn't an option for Icon or Shift+Click these options not available"
        '
        'chkdeskshutdownicon
        '
        Me.chkdeskshutdownicon.AutoSize = True
        Me.chkdeskshutdownicon.Enabled = False
        Me.chkdeskshutdownicon.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkdeskshutdownicon.Location = New System.Drawing.Point(650, 245)
        Me.chkdeskshutdownicon.Name = "chkdeskshutdownicon"
        Me.chkdeskshutdownicon.Size = New System.Drawing.Size(47, 17)
        Me.chkdeskshutdownicon.TabIndex = 219
        Me.chkdeskshutdownicon.Text = "Icon"
        Me.chkdeskshutdownicon.UseVisualStyleBackColor = True
        '
        'chkdeskshutdownclick
        '
        Me.chkdeskshutdownclick.AutoSize = True
        Me.chkdeskshutdownclick.Enabled = False
        Me.chkdeskshutdownclick.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkdeskshutdownclick.Location = New System.Drawing.Point(729, 245)
        Me.chkdeskshutdownclick.Name = "chkdeskshutdownclick"
        Me.chkdeskshutdownclick.Size = New System.Drawing.Size(76, 17)
        Me.chkdeskshutdownclick.TabIndex = 215
        Me.chkdeskshutdownclick.Text = "Shift+Click"
        Me.chkdeskshutdownclick.UseVisualStyleBackColor = True
        '
        'chkdeskshutdown
        '
        Me.chkdeskshutdown.AutoSize = True
        Me.chkdeskshutdown.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkdeskshutdown.Location = New System.Drawing.Point(446, 245)
        Me.chkdeskshutdown.Name = "chkdeskshutdown"
        Me.chkdeskshutdown.Size = New System.Drawing.Size(74, 17)
        Me.chkdeskshutdown.TabIndex = 211
        Me.chkdeskshutdown.Text = "Shutdown"
        Me.chkdeskshutdown.UseVisualStyleBackColor = True
        '
        'chkdeskrestarticon
        '
        Me.chkdeskrestarticon.AutoSize = True
        Me.chkdeskrestarticon.Enabled = False
        Me.chkdeskrestarticon.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkdeskrestarticon.Location = New System.Drawing.Point(650, 222)
        Me.chkdeskrestarticon.Name = "chkdeskrestarticon"
        Me.chkdeskrestarticon.Size = New System.Drawing.Size(47, 17)
        Me.chkdeskrestarticon.TabIndex = 205
        Me.chkdeskrestarticon.Text = "Icon"
        Me.chkdeskrestarticon.UseVisualStyleBackColor = True
        '
        'chkdesklockicon
        '
        Me.chkdesklockicon.AutoSize = True
        Me.chkdesklockicon.Enabled = False
        Me.chkdesklockicon.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkdesklockicon.Location = New System.Drawing.Point(650, 199)
        Me.chkdesklockicon.Name = "chkdesklockicon"
        Me.chkdesklockicon.Size = New System.Drawing.Size(47, 17)
        Me.chkdesklockicon.TabIndex = 204
        Me.chkdesklockicon.Text = "Icon"
        Me.chkdesklockicon.UseVisualStyleBackColor = True
        '
        'chkdesktaskicon
        '
        Me.chkdesktaskicon.AutoSize = True
        Me.chkdesktaskicon.Enabled = False
        Me.chkdesktaskicon.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkdesktaskicon.Location = New System.Drawing.Point(650, 176)
        Me.chkdesktaskicon.Name = "chkdesktaskicon"
        Me.chkdesktaskicon.Size = New System.Drawing.Size(47, 17)
        Me.chkdesktaskicon.TabIndex = 203
        Me.chkdesktaskicon.Text = "Icon"
        Me.chkdesktaskicon.UseVisualStyleBackColor = True
        '
        'chkdeskrestoreicon
        '
        Me.chkdeskrestoreicon.AutoSize = True
        Me.chkdeskrestoreicon.Enabled = False
        Me.chkdeskrestoreicon.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkdeskrestoreicon.Location = New System.Drawing.Point(650, 153)
        Me.chkdeskrestoreicon.Name = "chkdeskrestoreicon"
        Me.chkdeskrestoreicon.Size = New System.Drawing.Size(47, 17)
        Me.chkdeskrestoreicon.TabIndex = 202
        Me.chkdeskrestoreicon.Text = "Icon"
        Me.chkdeskrestoreicon.UseVisualStyleBackColor = True
        '
        'chkdeskstickyicon
        '
        Me.chkdeskstickyicon.AutoSize = True
        Me.chkdeskstickyicon.Enabled = False
        Me.chkdeskstickyicon.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkdeskstickyicon.Location = New System.Drawing.Point(650, 130)
        Me.chkdeskstickyicon.Name = "chkdeskstickyicon"
        Me.chkdeskstickyicon.Size = New System.Drawing.Size(47, 17)
        Me.chkdeskstickyicon.TabIndex = 201
        Me.chkdeskstickyicon.Text = "Icon"
        Me.chkdeskstickyicon.UseVisualStyleBackColor = True
        '
        'chkdesksnipicon
        '
        Me.chkdesksnipicon.AutoSize = True
        Me.chkdesksnipicon.Enabled = False
        Me.chkdesksnipicon.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkdesksnipicon.Location = New System.Drawing.Point(650, 107)
        Me.chkdesksnipicon.Name = "chkdesksnipicon"
        Me.chkdesksnipicon.Size = New System.Drawing.Size(47, 17)
        Me.chkdesksnipicon.TabIndex = 200
        Me.chkdesksnipicon.Text = "Icon"
        Me.chkdesksnipicon.UseVisualStyleBackColor = True
        '
        'chkdeskservicesicon
        '
        Me.chkdeskservicesicon.AutoSize = True
        Me.chkdeskservicesicon.Enabled = False
        Me.chkdeskservicesicon.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkdeskservicesicon.Location = New System.Drawing.Point(650, 83)
        Me.chkdeskservicesicon.Name = "chkdeskservicesicon"
        Me.chkdeskservicesicon.Size = New System.Drawing.Size(47, 17)
        Me.chkdeskservicesicon.TabIndex = 199
        Me.chkdeskservicesicon.Text = "Icon"
        Me.chkdeskservicesicon.UseVisualStyleBackColor = True
        '
        'chkdeskresourceicon
        '
        Me.chkdeskresourceicon.AutoSize = True
        Me.chkdeskresourceicon.Enabled = False
        Me.chkdeskresourceicon.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkdeskresourceicon.Location = New System.Drawing.Point(650, 61)
        Me.chkdeskresourceicon.Name = "chkdeskresourceicon"
        Me.chkdeskresourceicon.Size = New System.Drawing.Size(47, 17)
        Me.chkdeskresourceicon.TabIndex = 198
        Me.chkdeskresourceicon.Text = "Icon"
        Me.chkdeskresourceicon.UseVisualStyleBackColor = True
        '
        'chkdeskregediticon
        '
        Me.chkdeskregediticon.AutoSize = True
        Me.chkdeskregediticon.Enabled = False
        Me.chkdeskregediticon.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkdeskregediticon.Location = New System.Drawing.Point(650, 38)
        Me.chkdeskregediticon.Name = "chkdeskregediticon"
        Me.chkdeskregediticon.Size = New System.Drawing.Size(47, 17)
        Me.chkdeskregediticon.TabIndex = 197
        Me.chkdeskregediticon.Text = "Icon"
        Me.chkdeskregediticon.UseVisualStyleBackColor = True
        '
        'chkdeskpainticon
        '
        Me.chkdeskpainticon.AutoSize = True
        Me.chkdeskpainticon.Enabled = False
        Me.chkdeskpainticon.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkdeskpainticon.Location = New System.Drawing.Point(650, 15)
        Me.chkdeskpainticon.Name = "chkdeskpainticon"
        Me.chkdeskpainticon.Size = New System.Drawing.Size(47, 17)
        Me.chkdeskpainticon.TabIndex = 196
        Me.chkdeskpainticon.Text = "Icon"
        Me.chkdeskpainticon.UseVisualStyleBackColor = True
        '
        'chkdesknotepadicon
        '
        Me.chkdesknotepadicon.AutoSize = True
        Me.chkdesknotepadicon.Enabled = False
        Me.chkdesknotepadicon.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkdesknotepadicon.Location = New System.Drawing.Point(234, 291)
        Me.chkdesknotepadicon.Name = "chkdesknotepadicon"
        Me.chkdesknotepadicon.Size = New System.Drawing.Size(47, 17)
        Me.chkdesknotepadicon.TabIndex = 195
        Me.chkdesknotepadicon.Text = "Icon"
        Me.chkdesknotepadicon.UseVisualStyleBackColor = True
        '
        'chkdeskconfigicon
        '
        Me.chkdeskconfigicon.AutoSize = True
        Me.chkdeskconfigicon.Enabled = False
        Me.chkdeskconfigicon.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkdeskconfigicon.Location = New System.Drawing.Point(234, 268)
        Me.chkdeskconfigicon.Name = "chkdeskconfigicon"
        Me.chkdeskconfigicon.Size = New System.Drawing.Size(47, 17)
        Me.chkdeskconfigicon.TabIndex = 194
        Me.chkdeskconfigicon.Text = "Icon"
        Me.chkdeskconfigicon.UseVisualStyleBackColor = True
        '
        'chkdeskdeviceicon
        '
        Me.chkdeskdeviceicon.AutoSize = True
        Me.chkdeskdeviceicon.Enabled = False
        Me.chkdeskdeviceicon.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkdeskdeviceicon.Location = New System.Drawing.Point(234, 176)
        Me.chkdeskdeviceicon.Name = "chkdeskdeviceicon"
        Me.chkdeskdeviceicon.Size = New System.Drawing.Size(47, 17)
        Me.chkdeskdeviceicon.TabIndex = 191
        Me.chkdeskdeviceicon.Text = "Icon"
        Me.chkdeskdeviceicon.UseVisualStyleBackColor = True
        '
        'chkdeskdefragicon
        '
        Me.chkdeskdefragicon.AutoSize = True
        Me.chkdeskdefragicon.Enabled = False
        Me.chkdeskdefragicon.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkdeskdefragicon.Location = New System.Drawing.Point(234, 153)
        Me.chkdeskdefragicon.Name = "chkdeskdefragicon"
        Me.chkdeskdefragicon.Size = New System.Drawing.Size(47, 17)
        Me.chkdeskdefragicon.TabIndex = 190
        Me.chkdeskdefragicon.Text = "Icon"
        Me.chkdeskdefragicon.UseVisualStyleBackColor = True
        '
        'chkdeskfilelocateicon
        '
        Me.chkdeskfilelocateicon.AutoSize = True
        Me.chkdeskfilelocateicon.Enabled = False
        Me.chkdeskfilelocateicon.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkdeskfilelocateicon.Location = New System.Drawing.Point(234, 130)
        Me.chkdeskfilelocateicon.Name = "chkdeskfilelocateicon"
        Me.chkdeskfilelocateicon.Size = New System.Drawing.Size(47, 17)
        Me.chkdeskfilelocateicon.TabIndex = 189
        Me.chkdeskfilelocateicon.Text = "Icon"
        Me.chkdeskfilelocateicon.UseVisualStyleBackColor = True
        '
        'chkdeskcontrolicon
        '
        Me.chkdeskcontrolicon.AutoSize = True
        Me.chkdeskcontrolicon.Enabled = False
        Me.chkdeskcontrolicon.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkdeskcontrolicon.Location = New System.Drawing.Point(234, 107)
        Me.chkdeskcontrolicon.Name = "chkdeskcontrolicon"
        Me.chkdeskcontrolicon.Size = New System.Drawing.Size(47, 17)
        Me.chkdeskcontrolicon.TabIndex = 188
        Me.chkdeskcontrolicon.Text = "Icon"
        Me.chkdeskcontrolicon.UseVisualStyleBackColor = True
        '
        'chkdeskmanageicon
        '
        Me.chkdeskmanageicon.AutoSize = True
        Me.chkdeskmanageicon.Enabled = False
        Me.chkdeskmanageicon.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkdeskmanageicon.Location = New System.Drawing.Point(234, 84)
        Me.chkdeskmanageicon.Name = "chkdeskmanageicon"
        Me.chkdeskmanageicon.Size = New System.Drawing.Size(47, 17)
        Me.chkdeskmanageicon.TabIndex = 187
        Me.chkdeskmanageicon.Text = "Icon"
        Me.chkdeskmanageicon.UseVisualStyleBackColor = True
        '
        'chkdeskcalcicon
        '
        Me.chkdeskcalcicon.AutoSize = True
        Me.chkdeskcalcicon.Enabled = False
        Me.chkdeskcalcicon.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkdeskcalcicon.Location = New System.Drawing.Point(234, 61)
        Me.chkdeskcalcicon.Name = "chkdeskcalcicon"
        Me.chkdeskcalcicon.Size = New System.Drawing.Size(47, 17)
        Me.chkdeskcalcicon.TabIndex = 186
        Me.chkdeskcalcicon.Text = "Icon"
        Me.chkdeskcalcicon.UseVisualStyleBackColor = True
        '
        'chkdeskgodmodeicon
        '
        Me.chkdeskgodmodeicon.AutoSize = True
        Me.chkdeskgodmodeicon.Enabled = False
        Me.chkdeskgodmodeicon.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkdeskgodmodeicon.Location = New System.Drawing.Point(234, 38)
        Me.chkdeskgodmodeicon.Name = "chkdeskgodmodeicon"
        Me.chkdeskgodmodeicon.Size = New System.Drawing.Size(47, 17)
        Me.chkdeskgodmodeicon.TabIndex = 185
        Me.chkdeskgodmodeicon.Text = "Icon"
        Me.chkdeskgodmodeicon.UseVisualStyleBackColor = True
        '
        'chkdeskadmintoolsicon
        '
        Me.chkdeskadmintoolsicon.AutoSize = True
        Me.chkdeskadmintoolsicon.Enabled = False
        Me.chkdeskadmintoolsicon.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkdeskadmintoolsicon.Location = New System.Drawing.Point(234, 15)
        Me.chkdeskadmintoolsicon.Name = "chkdeskadmintoolsicon"
        Me.chkdeskadmintoolsicon.Size = New System.Drawing.Size(47, 17)
        Me.chkdeskadmintoolsicon.TabIndex = 184
        Me.chkdeskadmintoolsicon.Text = "Icon"
        Me.chkdeskadmintoolsicon.UseVisualStyleBackColor = True
        '
        'chkdeskfilelocateclick
        '
        Me.chkdeskfilelocateclick.AutoSize = True
        Me.chkdeskfilelocateclick.Enabled = False
        Me.chkdeskfilelocateclick.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkdeskfilelocateclick.Location = New System.Drawing.Point(312, 130)
        Me.chkdeskfilelocateclick.Name = "chkdeskfilelocateclick"
        Me.chkdeskfilelocateclick.Size = New System.Drawing.Size(76, 17)
        Me.chkdeskfilelocateclick.TabIndex = 183
        Me.chkdeskfilelocateclick.Text = "Shift+Click"
        Me.chkdeskfilelocateclick.UseVisualStyleBackColor = True
        '
        'chkdeskfilelocate
        '
        Me.chkdeskfilelocate.AutoSize = True
        Me.chkdeskfilelocate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkdeskfilelocate.Location = New System.Drawing.Point(30, 130)
        Me.chkdeskfilelocate.Name = "chkdeskfilelocate"
        Me.chkdeskfilelocate.Size = New System.Drawing.Size(155, 17)
        Me.chkdeskfilelocate.TabIndex = 182
        Me.chkdeskfilelocate.Text = "Current Wallpaper Location"
        Me.chkdeskfilelocate.UseVisualStyleBackColor = True
        '
        'chkdeskmanageclick
        '
        Me.chkdeskmanageclick.AutoSize = True
        Me.chkdeskmanageclick.Enabled = False
        Me.chkdeskmanageclick.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkdeskmanageclick.Location = New System.Drawing.Point(312, 84)
        Me.chkdeskmanageclick.Name = "chkdeskmanageclick"
        Me.chkdeskmanageclick.Size = New System.Drawing.Size(76, 17)
        Me.chkdeskmanageclick.TabIndex = 181
        Me.chkdeskmanageclick.Text = "Shift+Click"
        Me.chkdeskmanageclick.UseVisualStyleBackColor = True
        '
        'chkdeskmanage
        '
        Me.chkdeskmanage.AutoSize = True
        Me.chkdeskmanage.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkdeskmanage.Location = New System.Drawing.Point(29, 84)
        Me.chkdeskmanage.Name = "chkdeskmanage"
        Me.chkdeskmanage.Size = New System.Drawing.Size(136, 17)
        Me.chkdeskmanage.TabIndex = 180
        Me.chkdeskmanage.Text = "Computer Management"
        Me.chkdeskmanage.UseVisualStyleBackColor = True
        '
        'chkdeskrestoreclick
        '
        Me.chkdeskrestoreclick.AutoSize = True
        Me.chkdeskrestoreclick.Enabled = False
        Me.chkdeskrestoreclick.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkdeskrestoreclick.Location = New System.Drawing.Point(729, 153)
        Me.chkdeskrestoreclick.Name = "chkdeskrestoreclick"
        Me.chkdeskrestoreclick.Size = New System.Drawing.Size(76, 17)
        Me.chkdeskrestoreclick.TabIndex = 179
        Me.chkdeskrestoreclick.Text = "Shift+Click"
        Me.chkdeskrestoreclick.UseVisualStyleBackColor = True
        '
        'chkdeskstickyclick
        '
        Me.chkdeskstickyclick.AutoSize = True
        Me.chkdeskstickyclick.Enabled = False
        Me.chkdeskstickyclick.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkdeskstickyclick.Location = New System.Drawing.Point(729, 130)
        Me.chkdeskstickyclick.Name = "chkdeskstickyclick"
        Me.chkdeskstickyclick.Size = New System.Drawing.Size(76, 17)
        Me.chkdeskstickyclick.TabIndex = 178
        Me.chkdeskstickyclick.Text = "Shift+Click"
        Me.chkdeskstickyclick.UseVisualStyleBackColor = True
        '
        'chkdeskrestore
        '
        Me.chkdeskrestore.AutoSize = True
        Me.chkdeskrestore.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkdeskrestore.Location = New System.Drawing.Point(446, 153)
        Me.chkdeskrestore.Name = "chkdeskrestore"
        Me.chkdeskrestore.Size = New System.Drawing.Size(100, 17)
        Me.chkdeskrestore.TabIndex = 177
        Me.chkdeskrestore.Text = "System Restore"
        Me.chkdeskrestore.UseVisualStyleBackColor = True
        '
        'chkdesksticky
        '
        Me.chkdesksticky.AutoSize = True
        Me.chkdesksticky.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkdesksticky.Location = New System.Drawing.Point(446, 130)
        Me.chkdesksticky.Name = "chkdesksticky"
        Me.chkdesksticky.Size = New System.Drawing.Size(86, 17)
        Me.chkdesksticky.TabIndex = 176
        Me.chkdesksticky.Text = "Sticky Notes"
        Me.chkdesksticky.UseVisualStyleBackColor = True
        '
        'chkdeskservicesclick
        '
        Me.chkdeskservicesclick.AutoSize = True
        Me.chkdeskservicesclick.Enabled = False
        Me.chkdeskservicesclick.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkdeskservicesclick.Location = New System.Drawing.Point(729, 83)
        Me.chkdeskservicesclick.Name = "chkdeskservicesclick"
        Me.chkdeskservicesclick.Size = New System.Drawing.Size(76, 17)
        Me.chkdeskservicesclick.TabIndex = 175
        Me.chkdeskservicesclick.Text = "Shift+Click"
        Me.chkdeskservicesclick.UseVisualStyleBackColor = True
        '
        'chkdeskservices
        '
        Me.chkdeskservices.AutoSize = True
        Me.chkdeskservices.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkdeskservices.Location = New System.Drawing.Point(446, 83)
        Me.chkdeskservices.Name = "chkdeskservices"
        Me.chkdeskservices.Size = New System.Drawing.Size(67, 17)
        Me.chkdeskservices.TabIndex = 174
        Me.chkdeskservices.Text = "Services"
        Me.chkdeskservices.UseVisualStyleBackColor = True
        '
        'chkdeskpaintclick
        '
        Me.chkdeskpaintclick.AutoSize = True
        Me.chkdeskpaintclick.Enabled = False
        Me.chkdeskpaintclick.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkdeskpaintclick.Location = New System.Drawing.Point(728, 15)
        Me.chkdeskpaintclick.Name = "chkdeskpaintclick"
        Me.chkdeskpaintclick.Size = New System.Drawing.Size(76, 17)
        Me.chkdeskpaintclick.TabIndex = 173
        Me.chkdeskpaintclick.Text = "Shift+Click"
        Me.chkdeskpaintclick.UseVisualStyleBackColor = True
        '
        'chkdeskpaint
        '
        Me.chkdeskpaint.AutoSize = True
        Me.chkdeskpaint.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkdeskpaint.Location = New System.Drawing.Point(446, 15)
        Me.chkdeskpaint.Name = "chkdeskpaint"
        Me.chkdeskpaint.Size = New System.Drawing.Size(50, 17)
        Me.chkdeskpaint.TabIndex = 172
        Me.chkdeskpaint.Text = "Paint"
        Me.chkdeskpaint.UseVisualStyleBackColor = True
        '
        'chkdeskrestartclick
        '
        Me.chkdeskrestartclick.AutoSize = True
        Me.chkdeskrestartclick.Enabled = False
        Me.chkdeskrestartclick.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkdeskrestartclick.Location = New System.Drawing.Point(729, 222)
        Me.chkdeskrestartclick.Name = "chkdeskrestartclick"
        Me.chkdeskrestartclick.Size = New System.Drawing.Size(76, 17)
        Me.chkdeskrestartclick.TabIndex = 170
        Me.chkdeskrestartclick.Text = "Shift+Click"
        Me.chkdeskrestartclick.UseVisualStyleBackColor = True
        '
        'chkdesklockclick
        '
        Me.chkdesklockclick.AutoSize = True
        Me.chkdesklockclick.Enabled = False
        Me.chkdesklockclick.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkdesklockclick.Location = New System.Drawing.Point(729, 199)
        Me.chkdesklockclick.Name = "chkdesklockclick"
        Me.chkdesklockclick.Size = New System.Drawing.Size(76, 17)
        Me.chkdesklockclick.TabIndex = 169
        Me.chkdesklockclick.Text = "Shift+Click"
        Me.chkdesklockclick.UseVisualStyleBackColor = True
        '
        'chkdesktaskclick
        '
        Me.chkdesktaskclick.AutoSize = True
        Me.chkdesktaskclick.Enabled = False
        Me.chkdesktaskclick.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkdesktaskclick.Location = New System.Drawing.Point(729, 176)
        Me.chkdesktaskclick.Name = "chkdesktaskclick"
        Me.chkdesktaskclick.Size = New System.Drawing.Size(76, 17)
        Me.chkdesktaskclick.TabIndex = 168
        Me.chkdesktaskclick.Text = "Shift+Click"
        Me.chkdesktaskclick.UseVisualStyleBackColor = True
        '
        'chkdesksnipclick
        '
        Me.chkdesksnipclick.AutoSize = True
        Me.chkdesksnipclick.Enabled = False
        Me.chkdesksnipclick.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkdesksnipclick.Location = New System.Drawing.Point(729, 107)
        Me.chkdesksnipclick.Name = "chkdesksnipclick"
        Me.chkdesksnipclick.Size = New System.Drawing.Size(76, 17)
        Me.chkdesksnipclick.TabIndex = 167
        Me.chkdesksnipclick.Text = "Shift+Click"
        Me.chkdesksnipclick.UseVisualStyleBackColor = True
        '
        'chkdeskresourceclick
        '
        Me.chkdeskresourceclick.AutoSize = True
        Me.chkdeskresourceclick.Enabled = False
        Me.chkdeskresourceclick.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkdeskresourceclick.Location = New System.Drawing.Point(729, 61)
        Me.chkdeskresourceclick.Name = "chkdeskresourceclick"
        Me.chkdeskresourceclick.Size = New System.Drawing.Size(76, 17)
        Me.chkdeskresourceclick.TabIndex = 166
        Me.chkdeskresourceclick.Text = "Shift+Click"
        Me.chkdeskresourceclick.UseVisualStyleBackColor = True
        '
        'chkdeskrestart
        '
        Me.chkdeskrestart.AutoSize = True
        Me.chkdeskrestart.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkdeskrestart.Location = New System.Drawing.Point(446, 222)
        Me.chkdeskrestart.Name = "chkdeskrestart"
        Me.chkdeskrestart.Size = New System.Drawing.Size(60, 17)
        Me.chkdeskrestart.TabIndex = 164
        Me.chkdeskrestart.Text = "Restart"
        Me.chkdeskrestart.UseVisualStyleBackColor = True
        '
        'chkdesklock
        '
        Me.chkdesklock.AutoSize = True
        Me.chkdesklock.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkdesklock.Location = New System.Drawing.Point(446, 199)
        Me.chkdesklock.Name = "chkdesklock"
        Me.chkdesklock.Size = New System.Drawing.Size(67, 17)
        Me.chkdesklock.TabIndex = 163
        Me.chkdesklock.Text = "Lock PC"
        Me.chkdesklock.UseVisualStyleBackColor = True
        '
        'chkdesktask
        '
        Me.chkdesktask.AutoSize = True
        Me.chkdesktask.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkdesktask.Location = New System.Drawing.Point(446, 176)
        Me.chkdesktask.Name = "chkdesktask"
        Me.chkdesktask.Size = New System.Drawing.Size(95, 17)
        Me.chkdesktask.TabIndex = 162
        Me.chkdesktask.Text = "Task Manager"
        Me.chkdesktask.UseVisualStyleBackColor = True
        '
        'chkdesksnip
        '
        Me.chkdesksnip.AutoSize = True
        Me.chkdesksnip.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkdesksnip.Location = New System.Drawing.Point(446, 107)
        Me.chkdesksnip.Name = "chkdesksnip"
        Me.chkdesksnip.Size = New System.Drawing.Size(91, 17)
        Me.chkdesksnip.TabIndex = 161
        Me.chkdesksnip.Text = "Snipping Tool"
        Me.chkdesksnip.UseVisualStyleBackColor = True
        '
        'chkdeskresource
        '
        Me.chkdeskresource.AutoSize = True
        Me.chkdeskresource.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkdeskresource.Location = New System.Drawing.Point(446, 61)
        Me.chkdeskresource.Name = "chkdeskresource"
        Me.chkdeskresource.Size = New System.Drawing.Size(110, 17)
        Me.chkdeskresource.TabIndex = 160
        Me.chkdeskresource.Text = "Resource Monitor"
        Me.chkdeskresource.UseVisualStyleBackColor = True
        '
        'chkdeskregeditclick
        '
        Me.chkdeskregeditclick.AutoSize = True
        Me.chkdeskregeditclick.Enabled = False
        Me.chkdeskregeditclick.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkdeskregeditclick.Location = New System.Drawing.Point(729, 38)
        Me.chkdeskregeditclick.Name = "chkdeskregeditclick"
        Me.chkdeskregeditclick.Size = New System.Drawing.Size(76, 17)
        Me.chkdeskregeditclick.TabIndex = 159
        Me.chkdeskregeditclick.Text = "Shift+Click"
        Me.chkdeskregeditclick.UseVisualStyleBackColor = True
        '
        'chkdesknotepadclick
        '
        Me.chkdesknotepadclick.AutoSize = True
        Me.chkdesknotepadclick.Enabled = False
        Me.chkdesknotepadclick.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkdesknotepadclick.Location = New System.Drawing.Point(312, 292)
        Me.chkdesknotepadclick.Name = "chkdesknotepadclick"
        Me.chkdesknotepadclick.Size = New System.Drawing.Size(76, 17)
        Me.chkdesknotepadclick.TabIndex = 158
        Me.chkdesknotepadclick.Text = "Shift+Click"
        Me.chkdesknotepadclick.UseVisualStyleBackColor = True
        '
        'chkdeskconfigclick
        '
        Me.chkdeskconfigclick.AutoSize = True
        Me.chkdeskconfigclick.Enabled = False
        Me.chkdeskconfigclick.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkdeskconfigclick.Location = New System.Drawing.Point(312, 269)
        Me.chkdeskconfigclick.Name = "chkdeskconfigclick"
        Me.chkdeskconfigclick.Size = New System.Drawing.Size(76, 17)
        Me.chkdeskconfigclick.TabIndex = 157
        Me.chkdeskconfigclick.Text = "Shift+Click"
        Me.chkdeskconfigclick.UseVisualStyleBackColor = True
        '
        'chkdeskflipclick
        '
        Me.chkdeskflipclick.AutoSize = True
        Me.chkdeskflipclick.Enabled = False
        Me.chkdeskflipclick.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkdeskflipclick.Location = New System.Drawing.Point(312, 246)
        Me.chkdeskflipclick.Name = "chkdeskflipclick"
        Me.chkdeskflipclick.Size = New System.Drawing.Size(76, 17)
        Me.chkdeskflipclick.TabIndex = 155
        Me.chkdeskflipclick.Text = "Shift+Click"
        Me.chkdeskflipclick.UseVisualStyleBackColor = True
        '
        'chkdeskdeviceclick
        '
        Me.chkdeskdeviceclick.AutoSize = True
        Me.chkdeskdeviceclick.Enabled = False
        Me.chkdeskdeviceclick.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkdeskdeviceclick.Location = New System.Drawing.Point(312, 177)
        Me.chkdeskdeviceclick.Name = "chkdeskdeviceclick"
        Me.chkdeskdeviceclick.Size = New System.Drawing.Size(76, 17)
        Me.chkdeskdeviceclick.TabIndex = 154
        Me.chkdeskdeviceclick.Text = "Shift+Click"
        Me.chkdeskdeviceclick.UseVisualStyleBackColor = True
        '
        'chkdeskgodmodeclick
        '
        Me.chkdeskgodmodeclick.AutoSize = True
        Me.chkdeskgodmodeclick.Enabled = False
        Me.chkdeskgodmodeclick.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkdeskgodmodeclick.Location = New System.Drawing.Point(312, 38)
        Me.chkdeskgodmodeclick.Name = "chkdeskgodmodeclick"
        Me.chkdeskgodmodeclick.Size = New System.Drawing.Size(76, 17)
        Me.chkdeskgodmodeclick.TabIndex = 153
        Me.chkdeskgodmodeclick.Text = "Shift+Click"
        Me.chkdeskgodmodeclick.UseVisualStyleBackColor = True
        '
        'chkdeskdefragclick
        '
        Me.chkdeskdefragclick.AutoSize = True
        Me.chkdeskdefragclick.Enabled = False
        Me.chkdeskdefragclick.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkdeskdefragclick.Location = New System.Drawing.Point(312, 153)
        Me.chkdeskdefragclick.Name = "chkdeskdefragclick"
        Me.chkdeskdefragclick.Size = New System.Drawing.Size(76, 17)
        Me.chkdeskdefragclick.TabIndex = 152
        Me.chkdeskdefragclick.Text = "Shift+Click"
        Me.chkdeskdefragclick.UseVisualStyleBackColor = True
        '
        'chkdeskcalclick
        '
        Me.chkdeskcalclick.AutoSize = True
        Me.chkdeskcalclick.Enabled = False
        Me.chkdeskcalclick.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkdeskcalclick.Location = New System.Drawing.Point(312, 61)
        Me.chkdeskcalclick.Name = "chkdeskcalclick"
        Me.chkdeskcalclick.Size = New System.Drawing.Size(76, 17)
        Me.chkdeskcalclick.TabIndex = 151
        Me.chkdeskcalclick.Text = "Shift+Click"
        Me.chkdeskcalclick.UseVisualStyleBackColor = True
        '
        'chkdeskcontrolclick
        '
        Me.chkdeskcontrolclick.AutoSize = True
        Me.chkdeskcontrolclick.Enabled = False
        Me.chkdeskcontrolclick.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkdeskcontrolclick.Location = New System.Drawing.Point(312, 107)
        Me.chkdeskcontrolclick.Name = "chkdeskcontrolclick"
        Me.chkdeskcontrolclick.Size = New System.Drawing.Size(76, 17)
        Me.chkdeskcontrolclick.TabIndex = 150
        Me.chkdeskcontrolclick.Text = "Shift+Click"
        Me.chkdeskcontrolclick.UseVisualStyleBackColor = True
        '
        'chkdeskadmclick
        '
        Me.chkdeskadmclick.AutoSize = True
        Me.chkdeskadmclick.Enabled = False
        Me.chkdeskadmclick.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkdeskadmclick.Location = New System.Drawing.Point(312, 15)
        Me.chkdeskadmclick.Name = "chkdeskadmclick"
        Me.chkdeskadmclick.Size = New System.Drawing.Size(76, 17)
        Me.chkdeskadmclick.TabIndex = 149
        Me.chkdeskadmclick.Text = "Shift+Click"
        Me.chkdeskadmclick.UseVisualStyleBackColor = True
        '
        'chkdeskreg
        '
        Me.chkdeskreg.AutoSize = True
        Me.chkdeskreg.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkdeskreg.Location = New System.Drawing.Point(446, 38)
        Me.chkdeskreg.Name = "chkdeskreg"
        Me.chkdeskreg.Size = New System.Drawing.Size(94, 17)
        Me.chkdeskreg.TabIndex = 148
        Me.chkdeskreg.Text = "Registry Editor"
        Me.chkdeskreg.UseVisualStyleBackColor = True
        '
        'chkdesknotepad
        '
        Me.chkdesknotepad.AutoSize = True
        Me.chkdesknotepad.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkdesknotepad.Location = New System.Drawing.Point(30, 291)
        Me.chkdesknotepad.Name = "chkdesknotepad"
        Me.chkdesknotepad.Size = New System.Drawing.Size(67, 17)
        Me.chkdesknotepad.TabIndex = 147
        Me.chkdesknotepad.Text = "Notepad"
        Me.chkdesknotepad.UseVisualStyleBackColor = True
        '
        'chkdeskconfig
        '
        Me.chkdeskconfig.AutoSize = True
        Me.chkdeskconfig.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkdeskconfig.Location = New System.Drawing.Point(30, 268)
        Me.chkdeskconfig.Name = "chkdeskconfig"
        Me.chkdeskconfig.Size = New System.Drawing.Size(72, 17)
        Me.chkdeskconfig.TabIndex = 146
        Me.chkdeskconfig.Text = "MSConfig"
        Me.chkdeskconfig.UseVisualStyleBackColor = True
        '
        'chkdeskflip3d
        '
        Me.chkdeskflip3d.AutoSize = True
        Me.chkdeskflip3d.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkdeskflip3d.Location = New System.Drawing.Point(30, 245)
        Me.chkdeskflip3d.Name = "chkdeskflip3d"
        Me.chkdeskflip3d.Size = New System.Drawing.Size(147, 17)
        Me.chkdeskflip3d.TabIndex = 144
        Me.chkdeskflip3d.Text = "Flip3D Windows Switcher"
        Me.chkdeskflip3d.UseVisualStyleBackColor = True
        '
        'chkdeskdevice
        '
        Me.chkdeskdevice.AutoSize = True
        Me.chkdeskdevice.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkdeskdevice.Location = New System.Drawing.Point(30, 176)
        Me.chkdeskdevice.Name = "chkdeskdevice"
        Me.chkdeskdevice.Size = New System.Drawing.Size(105, 17)
        Me.chkdeskdevice.TabIndex = 143
        Me.chkdeskdevice.Text = "Device Manager"
        Me.chkdeskdevice.UseVisualStyleBackColor = True
        '
        'chkdeskgodmode
        '
        Me.chkdeskgodmode.AutoSize = True
        Me.chkdeskgodmode.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkdeskgodmode.Location = New System.Drawing.Point(29, 38)
        Me.chkdeskgodmode.Name = "chkdeskgodmode"
        Me.chkdeskgodmode.Size = New System.Drawing.Size(125, 17)
        Me.chkdeskgodmode.TabIndex = 142
        Me.chkdeskgodmode.Text = "All Tasks (GodMode)"
        Me.chkdeskgodmode.UseVisualStyleBackColor = True
        '
        'chkdeskdefrag
        '
        Me.chkdeskdefrag.AutoSize = True
        Me.chkdeskdefrag.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkdeskdefrag.Location = New System.Drawing.Point(30, 153)
        Me.chkdeskdefrag.Name = "chkdeskdefrag"
        Me.chkdeskdefrag.Size = New System.Drawing.Size(58, 17)
        Me.chkdeskdefrag.TabIndex = 141
        Me.chkdeskdefrag.Text = "Defrag"
        Me.chkdeskdefrag.UseVisualStyleBackColor = True
        '
        'chkdeskcalc
        '
        Me.chkdeskcalc.AutoSize = True
        Me.chkdeskcalc.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkdeskcalc.Location = New System.Drawing.Point(29, 61)
        Me.chkdeskcalc.Name = "chkdeskcalc"
        Me.chkdeskcalc.Size = New System.Drawing.Size(73, 17)
        Me.chkdeskcalc.TabIndex = 140
        Me.chkdeskcalc.Text = "Calculator"
        Me.chkdeskcalc.UseVisualStyleBackColor = True
        '
        'chkdeskcontrol
        '
        Me.chkdeskcontrol.AutoSize = True
        Me.chkdeskcontrol.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkdeskcontrol.Location = New System.Drawing.Point(30, 107)
        Me.chkdeskcontrol.Name = "chkdeskcontrol"
        Me.chkdeskcontrol.Size = New System.Drawing.Size(89, 17)
        Me.chkdeskcontrol.TabIndex = 139
        Me.chkdeskcontrol.Text = "Control Panel"
        Me.chkdeskcontrol.UseVisualStyleBackColor = True
        '
        'chkdeskadmintools
        '
        Me.chkdeskadmintools.AutoSize = True
        Me.chkdeskadmintools.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkdeskadmintools.Location = New System.Drawing.Point(29, 15)
        Me.chkdeskadmintools.Name = "chkdeskadmintools"
        Me.chkdeskadmintools.Size = New System.Drawing.Size(120, 17)
        Me.chkdeskadmintools.TabIndex = 138
        Me.chkdeskadmintools.Text = "Administrative Tools"
        Me.chkdeskadmintools.UseVisualStyleBackColor = True
        '
        'tabcomputer
        '
        Me.tabcomputer.Controls.Add(Me.chkcompdiskicon)
        Me.tabcomputer.Controls.Add(Me.chkcompdiskclick)
        Me.tabcomputer.Controls.Add(Me.chkcompdisk)
        Me.tabcomputer.Controls.Add(Me.chkcomphibernateicon)
        Me.tabcomputer.Controls.Add(Me.chkcomphibernateclick)
        Me.tabcomputer.Controls.Add(Me.chkcomphibernate)
        Me.tabcomputer.Controls.Add(Me.chkcompsleepicon)
        Me.tabcomputer.Controls.Add(Me.chkcompsleepclick)
        Me.tabcomputer.Controls.Add(Me.chkcompsleep)
        Me.tabcomputer.Controls.Add(Me.chkcomprecycleicon)
        Me.tabcomputer.Controls.Add(Me.chkcomprecycleclick)
        Me.tabcomputer.Controls.Add(Me.chkcomprecycle)
        Me.tabcomputer.Controls.Add(Me.lblcompinfo)
        Me.tabcomputer.Controls.Add(Me.chkcompshutdownicon)
        Me.tabcomputer.Controls.Add(Me.chkcompshutdownclick)
        Me.tabcomputer.Controls.Add(Me.chkcompshutdown)
        Me.tabcomputer.Controls.Add(Me.chkcomprestarticon)
        Me.tabcomputer.Controls.Add(Me.chkcomplockicon)
        Me.tabcomputer.Controls.Add(Me.chkcomptaskicon)
        Me.tabcomputer.Controls.Add(Me.chkcomprestoreicon)
        Me.tabcomputer.Controls.Add(Me.chkcompstickyicon)
        Me.tabcomputer.Controls.Add(Me.chkcompsnipicon)
        Me.tabcomputer.Controls.Add(Me.chkcompservicesicon)
        Me.tabcomputer.Controls.Add(Me.chkcompresourceicon)
        Me.tabcomputer.Controls.Add(Me.chkcompregediticon)
        Me.tabcomputer.Controls.Add(Me.chkcomppainticon)
        Me.tabcomputer.Controls.Add(Me.chkcompnotepadicon)
        Me.tabcomputer.Controls.Add(Me.chkcompconfigicon)
        Me.tabcomputer.Controls.Add(Me.chkcompdeviceicon)
        Me.tabcomputer.Controls.Add(Me.chkcompdefragicon)
        Me.tabcomputer.Controls.Add(Me.chkcompfilelocateicon)
        Me.tabcomputer.Controls.Add(Me.chkcompcontrolicon)
        Me.tabcomputer.Controls.Add(Me.chkcompmanageicon)
        Me.tabcomputer.Controls.Add(Me.chkcompcalcicon)
        Me.tabcomputer.Controls.Add(Me.chkcompgodmodeicon)
        Me.tabcomputer.Controls.Add(Me.chkcompadmintoolsicon)
        Me.tabcomputer.Controls.Add(Me.chkcompfilelocateclick)
        Me.tabcomputer.Controls.Add(Me.chkcompfilelocate)
        Me.tabcomputer.Controls.Add(Me.chkcompmanageclick)
        Me.tabcomputer.Controls.Add(Me.chkcompmanage)
        Me.tabcomputer.Controls.Add(Me.chkcomprestoreclick)
        Me.tabcomputer.Controls.Add(Me.chkcompstickyclick)
        Me.tabcomputer.Controls.Add(Me.chkcomprestore)
        Me.tabcomputer.Controls.Add(Me.chkcompsticky)
        Me.tabcomputer.Controls.Add(Me.chkcompservicesclick)
        Me.tabcomputer.Controls.Add(Me.chkcompservices)
        Me.tabcomputer.Controls.Add(Me.chkcomppaintclick)
        Me.tabcomputer.Controls.Add(Me.chkcomppaint)
        Me.tabcomputer.Controls.Add(Me.chkcomprestartclick)
        Me.tabcomputer.Controls.Add(Me.chkcomplockclick)
        Me.tabcomputer.Controls.Add(Me.chkcomptaskclick)
        Me.tabcomputer.Controls.Add(Me.chkcompsnipclick)
        Me.tabcomputer.Controls.Add(Me.chkcompresourceclick)
        Me.tabcomputer.Controls.Add(Me.chkcomprestart)
        Me.tabcomputer.Controls.Add(Me.chkcomplock)
        Me.tabcomputer.Controls.Add(Me.chkcomptask)
        Me.tabcomputer.Controls.Add(Me.chkcompsnip)
        Me.tabcomputer.Controls.Add(Me.chkcompresource)
        Me.tabcomputer.Controls.Add(Me.chkcompregeditclick)
        Me.tabcomputer.Controls.Add(Me.chkcompnotepadclick)
        Me.tabcomputer.Controls.Add(Me.chkcompconfigclick)
        Me.tabcomputer.Controls.Add(Me.chkcompflipclick)
        Me.tabcomputer.Controls.Add(Me.chkcompdeviceclick)
        Me.tabcomputer.Controls.Add(Me.chkcompgodmodeclick)
        Me.tabcomputer.Controls.Add(Me.chkcompdefragclick)
        Me.tabcomputer.Controls.Add(Me.chkcompcalclick)
        Me.tabcomputer.Controls.Add(Me.chkcompcontrolclick)
        Me.tabcomputer.Controls.Add(Me.chkcompadmclick)
        Me.tabcomputer.Controls.Add(Me.chkcompreg)
        Me.tabcomputer.Controls.Add(Me.chkcompnotepad)
        Me.tabcomputer.Controls.Add(Me.chkcompconfig)
        Me.tabcomputer.Controls.Add(Me.chkcompflip3d)
        Me.tabcomputer.Controls.Add(Me.chkcompdevice)
        Me.tabcomputer.Controls.Add(Me.chkcompgodmode)
        Me.tabcomputer.Controls.Add(Me.chkcompdefrag)
        Me.tabcomputer.Controls.Add(Me.chkcompcalc)
        Me.tabcomputer.Controls.Add(Me.chkcompcontrol)
        Me.tabcomputer.Controls.Add(Me.chkcompadmintools)
        Me.tabcomputer.Location = New System.Drawing.Point(4, 22)
        Me.tabcomputer.Name = "tabcomputer"
        Me.tabcomputer.Padding = New System.Windows.Forms.Padding(3)
        Me.tabcomputer.Size = New System.Drawing.Size(836, 347)
        Me.tabcomputer.TabIndex = 2
        Me.tabcomputer.UseVisualStyleBackColor = True
        '
        'chkcompdiskicon
        '
        Me.chkcompdiskicon.AutoSize = True
        Me.chkcompdiskicon.Enabled = False
        Me.chkcompdiskicon.ForeColor = System.Drawing.SystemColors.WindowText
        Me.chkcompdiskicon.Location = New System.Drawing.Point(234, 199)
        Me.chkcompdiskicon.Name = "chkcompdiskicon"
        Me.chkcompdiskicon.Size = New System.Drawing.Size(47, 17)
        Me.chkcompdiskicon.TabIndex = 310
        Me.chkcompdiskicon.Text = "Icon"
        Me.chkcompdiskicon.UseVisualStyleBackColor = True
        '
        'chkcompdiskclick
        '
        Me.chkcompdiskclick.AutoSize = True
        Me.chkcompdiskclick.Enabled = False
        Me.chkcompdiskclick.ForeColor = System.Drawing.SystemColors.WindowText
        Me.chkcompdiskclick.Location = New System.Drawing.Point(312, 200)
        Me.chkcompdiskclick.Name = "chkcompdiskclick"
        Me.chkcompdiskclick.Size = New System.Drawing.Size(76, 17)
        Me.chkcompdiskclick.TabIndex = 309
        Me.chkcompdiskclick.Text = "Shift+Click"
        Me.chkcompdiskclick.UseVisualStyleBackColor = True
        '
        'chkcompdisk
        '
        Me.chkcompdisk.AutoSize = True
        Me.chkcompdisk.ForeColor = System.Drawing.SystemColors.WindowText
        Me.chkcompdisk.Location = New System.Drawing.Point(30, 199)
        Me.chkcompdisk.Name = "chkcompdisk"
        Me.chkcompdisk.Size = New System.Drawing.Size(89, 17)
        Me.chkcompdisk.TabIndex = 308
        Me.chkcompdisk.Text = "Disk Cleanup"
        Me.chkcompdisk.UseVisualStyleBackColor = True
        '
        'chkcomphibernateicon
        '
        Me.chkcomphibernateicon.AutoSize = True
        Me.chkcomphibernateicon.Enabled = False
        Me.chkcomphibernateicon.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkcomphibernateicon.Location = New System.Drawing.Point(650, 291)
        Me.chkcomphibernateicon.Name = "chkcomphibernateicon"
        Me.chkcomphibernateicon.Size = New System.Drawing.Size(47, 17)
        Me.chkcomphibernateicon.TabIndex = 304
        Me.chkcomphibernateicon.Text = "Icon"
        Me.chkcomphibernateicon.UseVisualStyleBackColor = True
        '
        'chkcomphibernateclick
        '
        Me.chkcomphibernateclick.AutoSize = True
        Me.chkcomphibernateclick.Enabled = False
        Me.chkcomphibernateclick.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkcomphibernateclick.Location = New System.Drawing.Point(729, 291)
        Me.chkcomphibernateclick.Name = "chkcomphibernateclick"
        Me.chkcomphibernateclick.Size = New System.Drawing.Size(76, 17)
        Me.chkcomphibernateclick.TabIndex = 303
        Me.chkcomphibernateclick.Text = "Shift+Click"
        Me.chkcomphibernateclick.UseVisualStyleBackColor = True
        '
        'chkcomphibernate
        '
        Me.chkcomphibernate.AutoSize = True
        Me.chkcomphibernate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkcomphibernate.Location = New System.Drawing.Point(446, 291)
        Me.chkcomphibernate.Name = "chkcomphibernate"
        Me.chkcomphibernate.Size = New System.Drawing.Size(89, 17)
        Me.chkcomphibernate.TabIndex = 302
        Me.chkcomphibernate.Text = "Hibernate PC"
        Me.chkcomphibernate.UseVisualStyleBackColor = True
        '
        'chkcompsleepicon
        '
        Me.chkcompsleepicon.AutoSize = True
        Me.chkcompsleepicon.Enabled = False
        Me.chkcompsleepicon.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkcompsleepicon.Location = New System.Drawing.Point(650, 268)
        Me.chkcompsleepicon.Name = "chkcompsleepicon"
        Me.chkcompsleepicon.Size = New System.Drawing.Size(47, 17)
        Me.chkcompsleepicon.TabIndex = 301
        Me.chkcompsleepicon.Text = "Icon"
        Me.chkcompsleepicon.UseVisualStyleBackColor = True
        '
        'chkcompsleepclick
        '
        Me.chkcompsleepclick.AutoSize = True
        Me.chkcompsleepclick.Enabled = False
        Me.chkcompsleepclick.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkcompsleepclick.Location = New System.Drawing.Point(729, 268)
        Me.chkcompsleepclick.Name = "chkcompsleepclick"
        Me.chkcompsleepclick.Size = New System.Drawing.Size(76, 17)
        Me.chkcompsleepclick.TabIndex = 300
        Me.chkcompsleepclick.Text = "Shift+Click"
        Me.chkcompsleepclick.UseVisualStyleBackColor = True
        '
        'chkcompsleep
        '
        Me.chkcompsleep.AutoSize = True
        Me.chkcompsleep.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkcompsleep.Location = New System.Drawing.Point(446, 268)
        Me.chkcompsleep.Name = "chkcompsleep"
        Me.chkcompsleep.Size = New System.Drawing.Size(70, 17)
        Me.chkcompsleep.TabIndex = 299
        Me.chkcompsleep.Text = "Sleep PC"
        Me.chkcompsleep.UseVisualStyleBackColor = True
        '
        'chkcomprecycleicon
        '
        Me.chkcomprecycleicon.AutoSize = True
        Me.chkcomprecycleicon.Enabled = False
        Me.chkcomprecycleicon.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkcomprecycleicon.Location = New System.Drawing.Point(234, 223)
        Me.chkcomprecycleicon.Name = "chkcomprecycleicon"
        Me.chkcomprecycleicon.Size = New System.Drawing.Size(47, 17)
        Me.chkcomprecycleicon.TabIndex = 298
        Me.chkcomprecycleicon.Text = "Icon"
        Me.chkcomprecycleicon.UseVisualStyleBackColor = True
        '
        'chkcomprecycleclick
        '
        Me.chkcomprecycleclick.AutoSize = True
        Me.chkcomprecycleclick.Enabled = False
        Me.chkcomprecycleclick.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkcomprecycleclick.Location = New System.Drawing.Point(312, 223)
        Me.chkcomprecycleclick.Name = "chkcomprecycleclick"
        Me.chkcomprecycleclick.Size = New System.Drawing.Size(76, 17)
        Me.chkcomprecycleclick.TabIndex = 297
        Me.chkcomprecycleclick.Text = "Shift+Click"
        Me.chkcomprecycleclick.UseVisualStyleBackColor = True
        '
        'chkcomprecycle
        '
        Me.chkcomprecycle.AutoSize = True
        Me.chkcomprecycle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkcomprecycle.Location = New System.Drawing.Point(30, 223)
        Me.chkcomprecycle.Name = "chkcomprecycle"
        Me.chkcomprecycle.Size = New System.Drawing.Size(115, 17)
        Me.chkcomprecycle.TabIndex = 296
        Me.chkcomprecycle.Text = "Empty Recycle Bin"
        Me.chkcomprecycle.UseVisualStyleBackColor = True
        '
        'lblcompinfo
        '
        Me.lblcompinfo.AutoSize = True
        Me.lblcompinfo.ForeColor = System.Drawing.SystemColors.GrayText
        Me.lblcompinfo.Location = New System.Drawing.Point(456, 321)
        Me.lblcompinfo.Name = "lblcompinfo"
        Me.lblcompinfo.Size = New System.Drawing.Size(348, 13)
        Me.lblcompinfo.TabIndex = 295
        Me.lblcompinfo.Text = "* If there isn't an option for Icon or Shift+Click these options not available"
        '
        'chkcompshutdownicon
        '
        Me.chkcompshutdownicon.AutoSize = True
        Me.chkcompshutdownicon.Enabled = False
        Me.chkcompshutdownicon.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkcompshutdownicon.Location = New System.Drawing.Point(650, 245)
        Me.chkcompshutdownicon.Name = "chkcompshutdownicon"
        Me.chkcompshutdownicon.Size = New System.Drawing.Size(47, 17)
        Me.chkcompshutdownicon.TabIndex = 294
        Me.chkcompshutdownicon.Text = "Icon"
        Me.chkcompshutdownicon.UseVisualStyleBackColor = True
        '
        'chkcompshutdownclick
        '
        Me.chkcompshutdownclick.AutoSize = True
        Me.chkcompshutdownclick.Enabled = False
        Me.chkcompshutdownclick.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkcompshutdownclick.Location = New System.Drawing.Point(729, 245)
        Me.chkcompshutdownclick.Name = "chkcompshutdownclick"
        Me.chkcompshutdownclick.Size = New System.Drawing.Size(76, 17)
        Me.chkcompshutdownclick.TabIndex = 293
        Me.chkcompshutdownclick.Text = "Shift+Click"
        Me.chkcompshutdownclick.UseVisualStyleBackColor = True
        '
        'chkcompshutdown
        '
        Me.chkcompshutdown.AutoSize = True
        Me.chkcompshutdown.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkcompshutdown.Location = New System.Drawing.Point(446, 245)
        Me.chkcompshutdown.Name = "chkcompshutdown"
        Me.chkcompshutdown.Size = New System.Drawing.Size(74, 17)
        Me.chkcompshutdown.TabIndex = 292
        Me.chkcompshutdown.Text = "Shutdown"
        Me.chkcompshutdown.UseVisualStyleBackColor = True
        '
        'chkcomprestarticon
        '
        Me.chkcomprestarticon.AutoSize = True
        Me.chkcomprestarticon.Enabled = False
        Me.chkcomprestarticon.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkcomprestarticon.Location = New System.Drawing.Point(650, 222)
        Me.chkcomprestarticon.Name = "chkcomprestarticon"
        Me.chkcomprestarticon.Size = New System.Drawing.Size(47, 17)
        Me.chkcomprestarticon.TabIndex = 291
        Me.chkcomprestarticon.Text = "Icon"
        Me.chkcomprestarticon.UseVisualStyleBackColor = True
        '
        'chkcomplockicon
        '
        Me.chkcomplockicon.AutoSize = True
        Me.chkcomplockicon.Enabled = False
        Me.chkcomplockicon.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkcomplockicon.Location = New System.Drawing.Point(650, 199)
        Me.chkcomplockicon.Name = "chkcomplockicon"
        Me.chkcomplockicon.Size = New System.Drawing.Size(47, 17)
        Me.chkcomplockicon.TabIndex = 290
        Me.chkcomplockicon.Text = "Icon"
        Me.chkcomplockicon.UseVisualStyleBackColor = True
        '
        'chkcomptaskicon
        '
        Me.chkcomptaskicon.AutoSize = True
        Me.chkcomptaskicon.Enabled = False
        Me.chkcomptaskicon.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkcomptaskicon.Location = New System.Drawing.Point(650, 176)
        Me.chkcomptaskicon.Name = "chkcomptaskicon"
        Me.chkcomptaskicon.Size = New System.Drawing.Size(47, 17)
        Me.chkcomptaskicon.TabIndex = 289
        Me.chkcomptaskicon.Text = "Icon"
        Me.chkcomptaskicon.UseVisualStyleBackColor = True
        '
        'chkcomprestoreicon
        '
        Me.chkcomprestoreicon.AutoSize = True
        Me.chkcomprestoreicon.Enabled = False
        Me.chkcomprestoreicon.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkcomprestoreicon.Location = New System.Drawing.Point(650, 153)
        Me.chkcomprestoreicon.Name = "chkcomprestoreicon"
        Me.chkcomprestoreicon.Size = New System.Drawing.Size(47, 17)
        Me.chkcomprestoreicon.TabIndex = 288
        Me.chkcomprestoreicon.Text = "Icon"
        Me.chkcomprestoreicon.UseVisualStyleBackColor = True
        '
        'chkcompstickyicon
        '
        Me.chkcompstickyicon.AutoSize = True
        Me.chkcompstickyicon.Enabled = False
        Me.chkcompstickyicon.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkcompstickyicon.Location = New System.Drawing.Point(650, 130)
        Me.chkcompstickyicon.Name = "chkcompstickyicon"
        Me.chkcompstickyicon.Size = New System.Drawing.Size(47, 17)
        Me.chkcompstickyicon.TabIndex = 287
        Me.chkcompstickyicon.Text = "Icon"
        Me.chkcompstickyicon.UseVisualStyleBackColor = True
        '
        'chkcompsnipicon
        '
        Me.chkcompsnipicon.AutoSize = True
        Me.chkcompsnipicon.Enabled = False
        Me.chkcompsnipicon.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkcompsnipicon.Location = New System.Drawing.Point(650, 107)
        Me.chkcompsnipicon.Name = "chkcompsnipicon"
        Me.chkcompsnipicon.Size = New System.Drawing.Size(47, 17)
        Me.chkcompsnipicon.TabIndex = 286
        Me.chkcompsnipicon.Text = "Icon"
        Me.chkcompsnipicon.UseVisualStyleBackColor = True
        '
        'chkcompservicesicon
        '
        Me.chkcompservicesicon.AutoSize = True
        Me.chkcompservicesicon.Enabled = False
        Me.chkcompservicesicon.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkcompservicesicon.Location = New System.Drawing.Point(650, 83)
        Me.chkcompservicesicon.Name = "chkcompservicesicon"
        Me.chkcompservicesicon.Size = New System.Drawing.Size(47, 17)
        Me.chkcompservicesicon.TabIndex = 285
        Me.chkcompservicesicon.Text = "Icon"
        Me.chkcompservicesicon.UseVisualStyleBackColor = True
        '
        'chkcompresourceicon
        '
        Me.chkcompresourceicon.AutoSize = True
        Me.chkcompresourceicon.Enabled = False
        Me.chkcompresourceicon.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkcompresourceicon.Location = New System.Drawing.Point(650, 61)
        Me.chkcompresourceicon.Name = "chkcompresourceicon"
        Me.chkcompresourceicon.Size = New System.Drawing.Size(47, 17)
        Me.chkcompresourceicon.TabIndex = 284
        Me.chkcompresourceicon.Text = "Icon"
        Me.chkcompresourceicon.UseVisualStyleBackColor = True
        '
        'chkcompregediticon
        '
        Me.chkcompregediticon.AutoSize = True
        Me.chkcompregediticon.Enabled = False
        Me.chkcompregediticon.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkcompregediticon.Location = New System.Drawing.Point(650, 38)
        Me.chkcompregediticon.Name = "chkcompregediticon"
        Me.chkcompregediticon.Size = New System.Drawing.Size(47, 17)
        Me.chkcompregediticon.TabIndex = 283
        Me.chkcompregediticon.Text = "Icon"
        Me.chkcompregediticon.UseVisualStyleBackColor = True
        '
        'chkcomppainticon
        '
        Me.chkcomppainticon.AutoSize = True
        Me.chkcomppainticon.Enabled = False
        Me.chkcomppainticon.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkcomppainticon.Location = New System.Drawing.Point(650, 15)
        Me.chkcomppainticon.Name = "chkcomppainticon"
        Me.chkcomppainticon.Size = New System.Drawing.Size(47, 17)
        Me.chkcomppainticon.TabIndex = 282
        Me.chkcomppainticon.Text = "Icon"
        Me.chkcomppainticon.UseVisualStyleBackColor = True
        '
        'chkcompnotepadicon
        '
        Me.chkcompnotepadicon.AutoSize = True
        Me.chkcompnotepadicon.Enabled = False
        Me.chkcompnotepadicon.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkcompnotepadicon.Location = New System.Drawing.Point(234, 291)
        Me.chkcompnotepadicon.Name = "chkcompnotepadicon"
        Me.chkcompnotepadicon.Size = New System.Drawing.Size(47, 17)
        Me.chkcompnotepadicon.TabIndex = 281
        Me.chkcompnotepadicon.Text = "Icon"
        Me.chkcompnotepadicon.UseVisualStyleBackColor = True
        '
        'chkcompconfigicon
        '
        Me.chkcompconfigicon.AutoSize = True
        Me.chkcompconfigicon.Enabled = False
        Me.chkcompconfigicon.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkcompconfigicon.Location = New System.Drawing.Point(234, 270)
        Me.chkcompconfigicon.Name = "chkcompconfigicon"
        Me.chkcompconfigicon.Size = New System.Drawing.Size(47, 17)
        Me.chkcompconfigicon.TabIndex = 280
        Me.chkcompconfigicon.Text = "Icon"
        Me.chkcompconfigicon.UseVisualStyleBackColor = True
        '
        'chkcompdeviceicon
        '
        Me.chkcompdeviceicon.AutoSize = True
        Me.chkcompdeviceicon.Enabled = False
        Me.chkcompdeviceicon.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkcompdeviceicon.Location = New System.Drawing.Point(234, 176)
        Me.chkcompdeviceicon.Name = "chkcompdeviceicon"
        Me.chkcompdeviceicon.Size = New System.Drawing.Size(47, 17)
        Me.chkcompdeviceicon.TabIndex = 279
        Me.chkcompdeviceicon.Text = "Icon"
        Me.chkcompdeviceicon.UseVisualStyleBackColor = True
        '
        'chkcompdefragicon
        '
        Me.chkcompdefragicon.AutoSize = True
        Me.chkcompdefragicon.Enabled = False
        Me.chkcompdefragicon.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkcompdefragicon.Location = New System.Drawing.Point(234, 153)
        Me.chkcompdefragicon.Name = "chkcompdefragicon"
        Me.chkcompdefragicon.Size = New System.Drawing.Size(47, 17)
        Me.chkcompdefragicon.TabIndex = 278
        Me.chkcompdefragicon.Text = "Icon"
        Me.chkcompdefragicon.UseVisualStyleBackColor = True
        '
        'chkcompfilelocateicon
        '
        Me.chkcompfilelocateicon.AutoSize = True
        Me.chkcompfilelocateicon.Enabled = False
        Me.chkcompfilelocateicon.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkcompfilelocateicon.Location = New System.Drawing.Point(234, 130)
        Me.chkcompfilelocateicon.Name = "chkcompfilelocateicon"
        Me.chkcompfilelocateicon.Size = New System.Drawing.Size(47, 17)
        Me.chkcompfilelocateicon.TabIndex = 277
        Me.chkcompfilelocateicon.Text = "Icon"
        Me.chkcompfilelocateicon.UseVisualStyleBackColor = True
        '
        'chkcompcontrolicon
        '
        Me.chkcompcontrolicon.AutoSize = True
        Me.chkcompcontrolicon.Enabled = False
        Me.chkcompcontrolicon.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkcompcontrolicon.Location = New System.Drawing.Point(234, 107)
        Me.chkcompcontrolicon.Name = "chkcompcontrolicon"
        Me.chkcompcontrolicon.Size = New System.Drawing.Size(47, 17)
        Me.chkcompcontrolicon.TabIndex = 276
        Me.chkcompcontrolicon.Text = "Icon"
        Me.chkcompcontrolicon.UseVisualStyleBackColor = True
        '
        'chkcompmanageicon
        '
        Me.chkcompmanageicon.AutoSize = True
        Me.chkcompmanageicon.Enabled = False
        Me.chkcompmanageicon.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkcompmanageicon.Location = New System.Drawing.Point(234, 84)
        Me.chkcompmanageicon.Name = "chkcompmanageicon"
        Me.chkcompmanageicon.Size = New System.Drawing.Size(47, 17)
        Me.chkcompmanageicon.TabIndex = 275
        Me.chkcompmanageicon.Text = "Icon"
        Me.chkcompmanageicon.UseVisualStyleBackColor = True
        '
        'chkcompcalcicon
        '
        Me.chkcompcalcicon.AutoSize = True
        Me.chkcompcalcicon.Enabled = False
        Me.chkcompcalcicon.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkcompcalcicon.Location = New System.Drawing.Point(234, 61)
        Me.chkcompcalcicon.Name = "chkcompcalcicon"
        Me.chkcompcalcicon.Size = New System.Drawing.Size(47, 17)
        Me.chkcompcalcicon.TabIndex = 274
        Me.chkcompcalcicon.Text = "Icon"
        Me.chkcompcalcicon.UseVisualStyleBackColor = True
        '
        'chkcompgodmodeicon
        '
        Me.chkcompgodmodeicon.AutoSize = True
        Me.chkcompgodmodeicon.Enabled = False
        Me.chkcompgodmodeicon.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkcompgodmodeicon.Location = New System.Drawing.Point(234, 38)
        Me.chkcompgodmodeicon.Name = "chkcompgodmodeicon"
        Me.chkcompgodmodeicon.Size = New System.Drawing.Size(47, 17)
        Me.chkcompgodmodeicon.TabIndex = 273
        Me.chkcompgodmodeicon.Text = "Icon"
        Me.chkcompgodmodeicon.UseVisualStyleBackColor = True
        '
        'chkcompadmintoolsicon
        '
        Me.chkcompadmintoolsicon.AutoSize = True
        Me.chkcompadmintoolsicon.Enabled = False
        Me.chkcompadmintoolsicon.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkcompadmintoolsicon.Location = New System.Drawing.Point(234, 15)
        Me.chkcompadmintoolsicon.Name = "chkcompadmintoolsicon"
        Me.chkcompadmintoolsicon.Size = New System.Drawing.Size(47, 17)
        Me.chkcompadmintoolsicon.TabIndex = 272
        Me.chkcompadmintoolsicon.Text = "Icon"
        Me.chkcompadmintoolsicon.UseVisualStyleBackColor = True
        '
        'chkcompfilelocateclick
        '
        Me.chkcompfilelocateclick.AutoSize = True
        Me.chkcompfilelocateclick.Enabled = False
        Me.chkcompfilelocateclick.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkcompfilelocateclick.Location = New System.Drawing.Point(312, 130)
        Me.chkcompfilelocateclick.Name = "chkcompfilelocateclick"
        Me.chkcompfilelocateclick.Size = New System.Drawing.Size(76, 17)
        Me.chkcompfilelocateclick.TabIndex = 271
        Me.chkcompfilelocateclick.Text = "Shift+Click"
        Me.chkcompfilelocateclick.UseVisualStyleBackColor = True
        '
        'chkcompfilelocate
        '
        Me.chkcompfilelocate.AutoSize = True
        Me.chkcompfilelocate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkcompfilelocate.Location = New System.Drawing.Point(30, 130)
        Me.chkcompfilelocate.Name = "chkcompfilelocate"
        Me.chkcompfilelocate.Size = New System.Drawing.Size(155, 17)
        Me.chkcompfilelocate.TabIndex = 270
        Me.chkcompfilelocate.Text = "Current Wallpaper Location"
        Me.chkcompfilelocate.UseVisualStyleBackColor = True
        '
        'chkcompmanageclick
        '
        Me.chkcompmanageclick.AutoSize = True
        Me.chkcompmanageclick.Enabled = False
        Me.chkcompmanageclick.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkcompmanageclick.Location = New System.Drawing.Point(312, 84)
        Me.chkcompmanageclick.Name = "chkcompmanageclick"
        Me.chkcompmanageclick.Size = New System.Drawing.Size(76, 17)
        Me.chkcompmanageclick.TabIndex = 269
        Me.chkcompmanageclick.Text = "Shift+Click"
        Me.chkcompmanageclick.UseVisualStyleBackColor = True
        '
        'chkcompmanage
        '
        Me.chkcompmanage.AutoSize = True
        Me.chkcompmanage.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkcompmanage.Location = New System.Drawing.Point(30, 84)
        Me.chkcompmanage.Name = "chkcompmanage"
        Me.chkcompmanage.Size = New System.Drawing.Size(136, 17)
        Me.chkcompmanage.TabIndex = 268
        Me.chkcompmanage.Text = "Computer Management"
        Me.chkcompmanage.UseVisualStyleBackColor = True
        '
        'chkcomprestoreclick
        '
        Me.chkcomprestoreclick.AutoSize = True
        Me.chkcomprestoreclick.Enabled = False
        Me.chkcomprestoreclick.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkcomprestoreclick.Location = New System.Drawing.Point(729, 153)
        Me.chkcomprestoreclick.Name = "chkcomprestoreclick"
        Me.chkcomprestoreclick.Size = New System.Drawing.Size(76, 17)
        Me.chkcomprestoreclick.TabIndex = 267
        Me.chkcomprestoreclick.Text = "Shift+Click"
        Me.chkcomprestoreclick.UseVisualStyleBackColor = True
        '
        'chkcompstickyclick
        '
        Me.chkcompstickyclick.AutoSize = True
        Me.chkcompstickyclick.Enabled = False
        Me.chkcompstickyclick.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkcompstickyclick.Location = New System.Drawing.Point(729, 130)
        Me.chkcompstickyclick.Name = "chkcompstickyclick"
        Me.chkcompstickyclick.Size = New System.Drawing.Size(76, 17)
        Me.chkcompstickyclick.TabIndex = 266
        Me.chkcompstickyclick.Text = "Shift+Click"
        Me.chkcompstickyclick.UseVisualStyleBackColor = True
        '
        'chkcomprestore
        '
        Me.chkcomprestore.AutoSize = True
        Me.chkcomprestore.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkcomprestore.Location = New System.Drawing.Point(446, 153)
        Me.chkcomprestore.Name = "chkcomprestore"
        Me.chkcomprestore.Size = New System.Drawing.Size(100, 17)
        Me.chkcomprestore.TabIndex = 265
        Me.chkcomprestore.Text = "System Restore"
        Me.chkcomprestore.UseVisualStyleBackColor = True
        '
        'chkcompsticky
        '
        Me.chkcompsticky.AutoSize = True
        Me.chkcompsticky.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkcompsticky.Location = New System.Drawing.Point(446, 130)
        Me.chkcompsticky.Name = "chkcompsticky"
        Me.chkcompsticky.Size = New System.Drawing.Size(86, 17)
        Me.chkcompsticky.TabIndex = 264
        Me.chkcompsticky.Text = "Sticky Notes"
        Me.chkcompsticky.UseVisualStyleBackColor = True
        '
        'chkcompservicesclick
        '
        Me.chkcompservicesclick.AutoSize = True
        Me.chkcompservicesclick.Enabled = False
        Me.chkcompservicesclick.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkcompservicesclick.Location = New System.Drawing.Point(729, 83)
        Me.chkcompservicesclick.Name = "chkcompservicesclick"
        Me.chkcompservicesclick.Size = New System.Drawing.Size(76, 17)
        Me.chkcompservicesclick.TabIndex = 263
        Me.chkcompservicesclick.Text = "Shift+Click"
        Me.chkcompservicesclick.UseVisualStyleBackColor = True
        '
        'chkcompservices
        '
        Me.chkcompservices.AutoSize = True
        Me.chkcompservices.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkcompservices.Location = New System.Drawing.Point(446, 83)
        Me.chkcompservices.Name = "chkcompservices"
        Me.chkcompservices.Size = New System.Drawing.Size(67, 17)
        Me.chkcompservices.TabIndex = 262
        Me.chkcompservices.Text = "Services"
        Me.chkcompservices.UseVisualStyleBackColor = True
        '
        'chkcomppaintclick
        '
        Me.chkcomppaintclick.AutoSize = True
        Me.chkcomppaintclick.Enabled = False
        Me.chkcomppaintclick.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkcomppaintclick.Location = New System.Drawing.Point(728, 15)
        Me.chkcomppaintclick.Name = "chkcomppaintclick"
        Me.chkcomppaintclick.Size = New System.Drawing.Size(76, 17)
        Me.chkcomppaintclick.TabIndex = 261
        Me.chkcomppaintclick.Text = "Shift+Click"
        Me.chkcomppaintclick.UseVisualStyleBackColor = True
        '
        'chkcomppaint
        '
        Me.chkcomppaint.AutoSize = True
        Me.chkcomppaint.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkcomppaint.Location = New System.Drawing.Point(446, 15)
        Me.chkcomppaint.Name = "chkcomppaint"
        Me.chkcomppaint.Size = New System.Drawing.Size(50, 17)
        Me.chkcomppaint.TabIndex = 260
        Me.chkcomppaint.Text = "Paint"
        Me.chkcomppaint.UseVisualStyleBackColor = True
        '
        'chkcomprestartclick
        '
        Me.chkcomprestartclick.AutoSize = True
        Me.chkcomprestartclick.Enabled = False
        Me.chkcomprestartclick.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkcomprestartclick.Location = New System.Drawing.Point(729, 222)
        Me.chkcomprestartclick.Name = "chkcomprestartclick"
        Me.chkcomprestartclick.Size = New System.Drawing.Size(76, 17)
        Me.chkcomprestartclick.TabIndex = 259
        Me.chkcomprestartclick.Text = "Shift+Click"
        Me.chkcomprestartclick.UseVisualStyleBackColor = True
        '
        'chkcomplockclick
        '
        Me.chkcomplockclick.AutoSize = True
        Me.chkcomplockclick.Enabled = False
        Me.chkcomplockclick.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkcomplockclick.Location = New System.Drawing.Point(729, 199)
        Me.chkcomplockclick.Name = "chkcomplockclick"
        Me.chkcomplockclick.Size = New System.Drawing.Size(76, 17)
        Me.chkcomplockclick.TabIndex = 258
        Me.chkcomplockclick.Text = "Shift+Click"
        Me.chkcomplockclick.UseVisualStyleBackColor = True
        '
        'chkcomptaskclick
        '
        Me.chkcomptaskclick.AutoSize = True
        Me.chkcomptaskclick.Enabled = False
        Me.chkcomptaskclick.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkcomptaskclick.Location = New System.Drawing.Point(729, 176)
        Me.chkcomptaskclick.Name = "chkcomptaskclick"
        Me.chkcomptaskclick.Size = New System.Drawing.Size(76, 17)
        Me.chkcomptaskclick.TabIndex = 257
        Me.chkcomptaskclick.Text = "Shift+Click"
        Me.chkcomptaskclick.UseVisualStyleBackColor = True
        '
        'chkcompsnipclick
        '
        Me.chkcompsnipclick.AutoSize = True
        Me.chkcompsnipclick.Enabled = False
        Me.chkcompsnipclick.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkcompsnipclick.Location = New System.Drawing.Point(729, 107)
        Me.chkcompsnipclick.Name = "chkcompsnipclick"
        Me.chkcompsnipclick.Size = New System.Drawing.Size(76, 17)
        Me.chkcompsnipclick.TabIndex = 256
        Me.chkcompsnipclick.Text = "Shift+Click"
        Me.chkcompsnipclick.UseVisualStyleBackColor = True
        '
        'chkcompresourceclick
        '
        Me.chkcompresourceclick.AutoSize = True
        Me.chkcompresourceclick.Enabled = False
        Me.chkcompresourceclick.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkcompresourceclick.Location = New System.Drawing.Point(729, 61)
        Me.chkcompresourceclick.Name = "chkcompresourceclick"
        Me.chkcompresourceclick.Size = New System.Drawing.Size(76, 17)
        Me.chkcompresourceclick.TabIndex = 255
        Me.chkcompresourceclick.Text = "Shift+Click"
        Me.chkcompresourceclick.UseVisualStyleBackColor = True
        '
        'chkcomprestart
        '
        Me.chkcomprestart.AutoSize = True
        Me.chkcomprestart.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkcomprestart.Location = New System.Drawing.Point(446, 222)
        Me.chkcomprestart.Name = "chkcomprestart"
        Me.chkcomprestart.Size = New System.Drawing.Size(60, 17)
        Me.chkcomprestart.TabIndex = 254
        Me.chkcomprestart.Text = "Restart"
        Me.chkcomprestart.UseVisualStyleBackColor = True
        '
        'chkcomplock
        '
        Me.chkcomplock.AutoSize = True
        Me.chkcomplock.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkcomplock.Location = New System.Drawing.Point(446, 199)
        Me.chkcomplock.Name = "chkcomplock"
        Me.chkcomplock.Size = New System.Drawing.Size(67, 17)
        Me.chkcomplock.TabIndex = 253
        Me.chkcomplock.Text = "Lock PC"
        Me.chkcomplock.UseVisualStyleBackColor = True
        '
        'chkcomptask
        '
        Me.chkcomptask.AutoSize = True
        Me.chkcomptask.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkcomptask.Location = New System.Drawing.Point(446, 176)
        Me.chkcomptask.Name = "chkcomptask"
        Me.chkcomptask.Size = New System.Drawing.Size(95, 17)
        Me.chkcomptask.TabIndex = 252
        Me.chkcomptask.Text = "Task Manager"
        Me.chkcomptask.UseVisualStyleBackColor = True
        '
        'chkcompsnip
        '
        Me.chkcompsnip.AutoSize = True
        Me.chkcompsnip.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkcompsnip.Location = New System.Drawing.Point(446, 107)
        Me.chkcompsnip.Name = "chkcompsnip"
        Me.chkcompsnip.Size = New System.Drawing.Size(91, 17)
        Me.chkcompsnip.TabIndex = 251
        Me.chkcompsnip.Text = "Snipping Tool"
        Me.chkcompsnip.UseVisualStyleBackColor = True
        '
        'chkcompresource
        '
        Me.chkcompresource.AutoSize = True
        Me.chkcompresource.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkcompresource.Location = New System.Drawing.Point(446, 61)
        Me.chkcompresource.Name = "chkcompresource"
        Me.chkcompresource.Size = New System.Drawing.Size(110, 17)
        Me.chkcompresource.TabIndex = 250
        Me.chkcompresource.Text = "Resource Monitor"
        Me.chkcompresource.UseVisualStyleBackColor = True
        '
        'chkcompregeditclick
        '
        Me.chkcompregeditclick.AutoSize = True
        Me.chkcompregeditclick.Enabled = False
        Me.chkcompregeditclick.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkcompregeditclick.Location = New System.Drawing.Point(729, 38)
        Me.chkcompregeditclick.Name = "chkcompregeditclick"
        Me.chkcompregeditclick.Size = New System.Drawing.Size(76, 17)
        Me.chkcompregeditclick.TabIndex = 249
        Me.chkcompregeditclick.Text = "Shift+Click"
        Me.chkcompregeditclick.UseVisualStyleBackColor = True
        '
        'chkcompnotepadclick
        '
        Me.chkcompnotepadclick.AutoSize = True
        Me.chkcompnotepadclick.Enabled = False
        Me.chkcompnotepadclick.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkcompnotepadclick.Location = New System.Drawing.Point(312, 292)
        Me.chkcompnotepadclick.Name = "chkcompnotepadclick"
        Me.chkcompnotepadclick.Size = New System.Drawing.Size(76, 17)
        Me.chkcompnotepadclick.TabIndex = 248
        Me.chkcompnotepadclick.Text = "Shift+Click"
        Me.chkcompnotepadclick.UseVisualStyleBackColor = True
        '
        'chkcompconfigclick
        '
        Me.chkcompconfigclick.AutoSize = True
        Me.chkcompconfigclick.Enabled = False
        Me.chkcompconfigclick.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkcompconfigclick.Location = New System.Drawing.Point(312, 271)
        Me.chkcompconfigclick.Name = "chkcompconfigclick"
        Me.chkcompconfigclick.Size = New System.Drawing.Size(76, 17)
        Me.chkcompconfigclick.TabIndex = 247
        Me.chkcompconfigclick.Text = "Shift+Click"
        Me.chkcompconfigclick.UseVisualStyleBackColor = True
        '
        'chkcompflipclick
        '
        Me.chkcompflipclick.AutoSize = True
        Me.chkcompflipclick.Enabled = False
        Me.chkcompflipclick.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkcompflipclick.Location = New System.Drawing.Point(312, 248)
        Me.chkcompflipclick.Name = "chkcompflipclick"
        Me.chkcompflipclick.Size = New System.Drawing.Size(76, 17)
        Me.chkcompflipclick.TabIndex = 246
        Me.chkcompflipclick.Text = "Shift+Click"
        Me.chkcompflipclick.UseVisualStyleBackColor = True
        '
        'chkcompdeviceclick
        '
        Me.chkcompdeviceclick.AutoSize = True
        Me.chkcompdeviceclick.Enabled = False
        Me.chkcompdeviceclick.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkcompdeviceclick.Location = New System.Drawing.Point(312, 177)
        Me.chkcompdeviceclick.Name = "chkcompdeviceclick"
        Me.chkcompdeviceclick.Size = New System.Drawing.Size(76, 17)
        Me.chkcompdeviceclick.TabIndex = 245
        Me.chkcompdeviceclick.Text = "Shift+Click"
        Me.chkcompdeviceclick.UseVisualStyleBackColor = True
        '
        'chkcompgodmodeclick
        '
        Me.chkcompgodmodeclick.AutoSize = True
        Me.chkcompgodmodeclick.Enabled = False
        Me.chkcompgodmodeclick.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkcompgodmodeclick.Location = New System.Drawing.Point(312, 38)
        Me.chkcompgodmodeclick.Name = "chkcompgodmodeclick"
        Me.chkcompgodmodeclick.Size = New System.Drawing.Size(76, 17)
        Me.chkcompgodmodeclick.TabIndex = 244
        Me.chkcompgodmodeclick.Text = "Shift+Click"
        Me.chkcompgodmodeclick.UseVisualStyleBackColor = True
        '
        'chkcompdefragclick
        '
        Me.chkcompdefragclick.AutoSize = True
        Me.chkcompdefragclick.Enabled = False
        Me.chkcompdefragclick.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkcompdefragclick.Location = New System.Drawing.Point(312, 153)
        Me.chkcompdefragclick.Name = "chkcompdefragclick"
        Me.chkcompdefragclick.Size = New System.Drawing.Size(76, 17)
        Me.chkcompdefragclick.TabIndex = 243
        Me.chkcompdefragclick.Text = "Shift+Click"
        Me.chkcompdefragclick.UseVisualStyleBackColor = True
        '
        'chkcompcalclick
        '
        Me.chkcompcalclick.AutoSize = True
        Me.chkcompcalclick.Enabled = False
        Me.chkcompcalclick.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkcompcalclick.Location = New System.Drawing.Point(312, 61)
        Me.chkcompcalclick.Name = "chkcompcalclick"
        Me.chkcompcalclick.Size = New System.Drawing.Size(76, 17)
        Me.chkcompcalclick.TabIndex = 242
        Me.chkcompcalclick.Text = "Shift+Click"
        Me.chkcompcalclick.UseVisualStyleBackColor = True
        '
        'chkcompcontrolclick
        '
        Me.chkcompcontrolclick.AutoSize = True
        Me.chkcompcontrolclick.Enabled = False
        Me.chkcompcontrolclick.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkcompcontrolclick.Location = New System.Drawing.Point(312, 107)
        Me.chkcompcontrolclick.Name = "chkcompcontrolclick"
        Me.chkcompcontrolclick.Size = New System.Drawing.Size(76, 17)
        Me.chkcompcontrolclick.TabIndex = 241
        Me.chkcompcontrolclick.Text = "Shift+Click"
        Me.chkcompcontrolclick.UseVisualStyleBackColor = True
        '
        'chkcompadmclick
        '
        Me.chkcompadmclick.AutoSize = True
        Me.chkcompadmclick.Enabled = False
        Me.chkcompadmclick.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkcompadmclick.Location = New System.Drawing.Point(312, 15)
        Me.chkcompadmclick.Name = "chkcompadmclick"
        Me.chkcompadmclick.Size = New System.Drawing.Size(76, 17)
        Me.chkcompadmclick.TabIndex = 240
        Me.chkcompadmclick.Text = "Shift+Click"
        Me.chkcompadmclick.UseVisualStyleBackColor = True
        '
        'chkcompreg
        '
        Me.chkcompreg.AutoSize = True
        Me.chkcompreg.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkcompreg.Location = New System.Drawing.Point(446, 38)
        Me.chkcompreg.Name = "chkcompreg"
        Me.chkcompreg.Size = New System.Drawing.Size(94, 17)
        Me.chkcompreg.TabIndex = 239
        Me.chkcompreg.Text = "Registry Editor"
        Me.chkcompreg.UseVisualStyleBackColor = True
        '
        'chkcompnotepad
        '
        Me.chkcompnotepad.AutoSize = True
        Me.chkcompnotepad.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkcompnotepad.Location = New System.Drawing.Point(30, 291)
        Me.chkcompnotepad.Name = "chkcompnotepad"
        Me.chkcompnotepad.Size = New System.Drawing.Size(67, 17)
        Me.chkcompnotepad.TabIndex = 238
        Me.chkcompnotepad.Text = "Notepad"
        Me.chkcompnotepad.UseVisualStyleBackColor = True
        '
        'chkcompconfig
        '
        Me.chkcompconfig.AutoSize = True
        Me.chkcompconfig.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkcompconfig.Location = New System.Drawing.Point(30, 270)
        Me.chkcompconfig.Name = "chkcompconfig"
        Me.chkcompconfig.Size = New System.Drawing.Size(72, 17)
        Me.chkcompconfig.TabIndex = 237
        Me.chkcompconfig.Text = "MSConfig"
        Me.chkcompconfig.UseVisualStyleBackColor = True
        '
        'chkcompflip3d
        '
        Me.chkcompflip3d.AutoSize = True
        Me.chkcompflip3d.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkcompflip3d.Location = New System.Drawing.Point(30, 247)
        Me.chkcompflip3d.Name = "chkcompflip3d"
        Me.chkcompflip3d.Size = New System.Drawing.Size(147, 17)
        Me.chkcompflip3d.TabIndex = 236
        Me.chkcompflip3d.Text = "Flip3D Windows Switcher"
        Me.chkcompflip3d.UseVisualStyleBackColor = True
        '
        'chkcompdevice
        '
        Me.chkcompdevice.AutoSize = True
        Me.chkcompdevice.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkcompdevice.Location = New System.Drawing.Point(30, 176)
        Me.chkcompdevice.Name = "chkcompdevice"
        Me.chkcompdevice.Size = New System.Drawing.Size(105, 17)
        Me.chkcompdevice.TabIndex = 235
        Me.chkcompdevice.Text = "Device Manager"
        Me.chkcompdevice.UseVisualStyleBackColor = True
        '
        'chkcompgodmode
        '
        Me.chkcompgodmode.AutoSize = True
        Me.chkcompgodmode.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkcompgodmode.Location = New System.Drawing.Point(30, 39)
        Me.chkcompgodmode.Name = "chkcompgodmode"
        Me.chkcompgodmode.Size = New System.Drawing.Size(125, 17)
        Me.chkcompgodmode.TabIndex = 234
        Me.chkcompgodmode.Text = "All Tasks (GodMode)"
        Me.chkcompgodmode.UseVisualStyleBackColor = True
        '
        'chkcompdefrag
        '
        Me.chkcompdefrag.AutoSize = True
        Me.chkcompdefrag.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkcompdefrag.Location = New System.Drawing.Point(30, 153)
        Me.chkcompdefrag.Name = "chkcompdefrag"
        Me.chkcompdefrag.Size = New System.Drawing.Size(58, 17)
        Me.chkcompdefrag.TabIndex = 233
        Me.chkcompdefrag.Text = "Defrag"
        Me.chkcompdefrag.UseVisualStyleBackColor = True
        '
        'chkcompcalc
        '
        Me.chkcompcalc.AutoSize = True
        Me.chkcompcalc.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkcompcalc.Location = New System.Drawing.Point(30, 61)
        Me.chkcompcalc.Name = "chkcompcalc"
        Me.chkcompcalc.Size = New System.Drawing.Size(73, 17)
        Me.chkcompcalc.TabIndex = 232
        Me.chkcompcalc.Text = "Calculator"
        Me.chkcompcalc.UseVisualStyleBackColor = True
        '
        'chkcompcontrol
        '
        Me.chkcompcontrol.AutoSize = True
        Me.chkcompcontrol.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkcompcontrol.Location = New System.Drawing.Point(30, 107)
        Me.chkcompcontrol.Name = "chkcompcontrol"
        Me.chkcompcontrol.Size = New System.Drawing.Size(89, 17)
        Me.chkcompcontrol.TabIndex = 231
        Me.chkcompcontrol.Text = "Control Panel"
        Me.chkcompcontrol.UseVisualStyleBackColor = True
        '
        'chkcompadmintools
        '
        Me.chkcompadmintools.AutoSize = True
        Me.chkcompadmintools.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkcompadmintools.Location = New System.Drawing.Point(30, 16)
        Me.chkcompadmintools.Name = "chkcompadmintools"
        Me.chkcompadmintools.Size = New System.Drawing.Size(120, 17)
        Me.chkcompadmintools.TabIndex = 230
        Me.chkcompadmintools.Text = "Administrative Tools"
        Me.chkcompadmintools.UseVisualStyleBackColor = True
        '
        'tabbackup
        '
        Me.tabbackup.Controls.Add(Me.btnrestoreandremove)
        Me.tabbackup.Controls.Add(Me.lblsettingsbackup)
        Me.tabbackup.Controls.Add(Me.lblsettingssuccessful)
        Me.tabbackup.Controls.Add(Me.btnsettingsrestorebackup)
        Me.tabbackup.Controls.Add(Me.lblsettingsinfo)
        Me.tabbackup.Controls.Add(Me.btnsettingscreaterestore)
        Me.tabbackup.Controls.Add(Me.btnsettingsopenrestore)
        Me.tabbackup.Controls.Add(Me.btnsettingscreateregbackup)
        Me.tabbackup.Controls.Add(Me.btnsettingsrestoredefaultregistry)
        Me.tabbackup.Controls.Add(Me.chksettingsrecommend)
        Me.tabbackup.Location = New System.Drawing.Point(4, 22)
        Me.tabbackup.Name = "tabbackup"
        Me.tabbackup.Padding = New System.Windows.Forms.Padding(3)
        Me.tabbackup.Size = New System.Drawing.Size(836, 347)
        Me.tabbackup.TabIndex = 3
        Me.tabbackup.UseVisualStyleBackColor = True
        '
        'btnrestoreandremove
        '
        Me.btnrestoreandremove.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.btnrestoreandremove.Location = New System.Drawing.Point(573, 105)
        Me.btnrestoreandremove.Name = "btnrestoreandremove"
        Me.btnrestoreandremove.Size = New System.Drawing.Size(115, 62)
        Me.btnrestoreandremove.TabIndex = 22
        Me.btnrestoreandremove.Text = "Remove Backups and System32/RightClickFiles"
        Me.btnrestoreandremove.UseVisualStyleBackColor = True
        '
        'lblsettingsbackup
        '
        Me.lblsettingsbackup.AutoSize = True
        Me.lblsettingsbackup.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblsettingsbackup.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblsettingsbackup.Location = New System.Drawing.Point(75, 279)
        Me.lblsettingsbackup.Name = "lblsettingsbackup"
        Me.lblsettingsbackup.Size = New System.Drawing.Size(183, 15)
        Me.lblsettingsbackup.TabIndex = 21
        Me.lblsettingsbackup.Text = "Registry Backed Up at 12:00 PM"
        Me.lblsettingsbackup.Visible = False
        '
        'lblsettingssuccessful
        '
        Me.lblsettingssuccessful.AutoSize = True
        Me.lblsettingssuccessful.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblsettingssuccessful.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblsettingssuccessful.Location = New System.Drawing.Point(559, 279)
        Me.lblsettingssuccessful.Name = "lblsettingssuccessful"
        Me.lblsettingssuccessful.Size = New System.Drawing.Size(209, 15)
        Me.lblsettingssuccessful.TabIndex = 20
        Me.lblsettingssuccessful.Text = "Restore Point generated at 12:00 PM"
        Me.lblsettingssuccessful.Visible = False
        '
        'btnsettingsrestorebackup
        '
        Me.btnsettingsrestorebackup.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.btnsettingsrestorebackup.Location = New System.Drawing.Point(432, 173)
        Me.btnsettingsrestorebackup.Name = "btnsettingsrestorebackup"
        Me.btnsettingsrestorebackup.Size = New System.Drawing.Size(115, 62)
        Me.btnsettingsrestorebackup.TabIndex = 19
        Me.btnsettingsrestorebackup.Text = "Restore Registry Backup"
        Me.btnsettingsrestorebackup.UseVisualStyleBackColor = True
        '
        'lblsettingsinfo
        '
        Me.lblsettingsinfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblsettingsinfo.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblsettingsinfo.Location = New System.Drawing.Point(75, 12)
        Me.lblsettingsinfo.Name = "lblsettingsinfo"
        Me.lblsettingsinfo.Size = New System.Drawing.Size(693, 90)
        Me.lblsettingsinfo.TabIndex = 18
        Me.lblsettingsinfo.Text = resources.GetString("lblsettingsinfo.Text")
        '
        'btnsettingscreaterestore
        '
        Me.btnsettingscreaterestore.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.btnsettingscreaterestore.Location = New System.Drawing.Point(156, 173)
        Me.btnsettingscreaterestore.Name = "btnsettingscreaterestore"
        Me.btnsettingscreaterestore.Size = New System.Drawing.Size(115, 62)
        Me.btnsettingscreaterestore.TabIndex = 17
        Me.btnsettingscreaterestore.Text = "Create A System Restore Point"
        Me.btnsettingscreaterestore.UseVisualStyleBackColor = True
        '
        'btnsettingsopenrestore
        '
        Me.btnsettingsopenrestore.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.btnsettingsopenrestore.Location = New System.Drawing.Point(573, 173)
        Me.btnsettingsopenrestore.Name = "btnsettingsopenrestore"
        Me.btnsettingsopenrestore.Size = New System.Drawing.Size(115, 62)
        Me.btnsettingsopenrestore.TabIndex = 16
        Me.btnsettingsopenrestore.Text = "Restore System Using System Restore"
        Me.btnsettingsopenrestore.UseVisualStyleBackColor = True
        '
        'btnsettingscreateregbackup
        '
        Me.btnsettingscreateregbackup.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.btnsettingscreateregbackup.Location = New System.Drawing.Point(156, 105)
        Me.btnsettingscreateregbackup.Name = "btnsettingscreateregbackup"
        Me.btnsettingscreateregbackup.Size = New System.Drawing.Size(115, 62)
        Me.btnsettingscreateregbackup.TabIndex = 15
        Me.btnsettingscreateregbackup.Text = "Create Registry Backup"
        Me.btnsettingscreateregbackup.UseVisualStyleBackColor = True
        '
        'btnsettingsrestoredefaultregistry
        '
        Me.btnsettingsrestoredefaultregistry.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.btnsettingsrestoredefaultregistry.Location = New System.Drawing.Point(432, 105)
        Me.btnsettingsrestoredefaultregistry.Name = "btnsettingsrestoredefaultregistry"
        Me.btnsettingsrestoredefaultregistry.Size = New System.Drawing.Size(115, 62)
        Me.btnsettingsrestoredefaultregistry.TabIndex = 14
        Me.btnsettingsrestoredefaultregistry.Text = "Restore Default Registry Backup"
        Me.btnsettingsrestoredefaultregistry.UseVisualStyleBackColor = True
        '
        'chksettingsrecommend
        '
        Me.chksettingsrecommend.AutoSize = True
        Me.chksettingsrecommend.ForeColor = System.Drawing.SystemColors.GrayText
        Me.chksettingsrecommend.Location = New System.Drawing.Point(103, 314)
        Me.chksettingsrecommend.Name = "chksettingsrecommend"
        Me.chksettingsrecommend.Size = New System.Drawing.Size(623, 13)
        Me.chksettingsrecommend.TabIndex = 13
        Me.chksettingsrecommend.Text = "*Creating a Backup is recommended before applying any changes to your Registry in" & _
    " the event you may have to Rollback changes"
        '
        'tababout
        '
        Me.tababout.Controls.Add(Me.lblaboutinfo)
        Me.tababout.Controls.Add(Me.lnkaboutda)
        Me.tababout.Controls.Add(Me.lnkaboutcontact)
        Me.tababout.Controls.Add(Me.lblaboutaka)
        Me.tababout.Controls.Add(Me.lblaboutauthor)
        Me.tababout.Controls.Add(Me.lnkaboutdownloads)
        Me.tababout.Controls.Add(Me.lnkaboutfeedback)
        Me.tababout.Controls.Add(Me.lnkabouttwc)
        Me.tababout.Controls.Add(Me.lblaboutcreated)
        Me.tababout.Location = New System.Drawing.Point(4, 22)
        Me.tababout.Name = "tababout"
        Me.tababout.Padding = New System.Windows.Forms.Padding(3)
        Me.tababout.Size = New System.Drawing.Size(836, 347)
        Me.tababout.TabIndex = 4
        Me.tababout.UseVisualStyleBackColor = True
        '
        'lblaboutinfo
        '
        Me.lblaboutinfo.BackColor = System.Drawing.SystemColors.Window
        Me.lblaboutinfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblaboutinfo.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblaboutinfo.Location = New System.Drawing.Point(71, 23)
        Me.lblaboutinfo.Name = "lblaboutinfo"
        Me.lblaboutinfo.Size = New System.Drawing.Size(692, 188)
        Me.lblaboutinfo.TabIndex = 9
        Me.lblaboutinfo.Text = resources.GetString("lblaboutinfo.Text")
        '
        'lnkaboutda
        '
        Me.lnkaboutda.AutoSize = True
        Me.lnkaboutda.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkaboutda.LinkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lnkaboutda.Location = New System.Drawing.Point(548, 318)
        Me.lnkaboutda.Name = "lnkaboutda"
        Me.lnkaboutda.Size = New System.Drawing.Size(216, 18)
        Me.lnkaboutda.TabIndex = 17
        Me.lnkaboutda.TabStop = True
        Me.lnkaboutda.Text = "SampleCreator@Deviantart"
        '
        'lnkaboutcontact
        '
        Me.lnkaboutcontact.AutoSize = True
        Me.lnkaboutcontact.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkaboutcontact.LinkColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lnkaboutcontact.Location = New System.Drawing.Point(633, 293)
        Me.lnkaboutcontact.Name = "lnkaboutcontact"
        Me.lnkaboutcontact.Size = New System.Drawing.Size(131, 18)
        Me.lnkaboutcontact.TabIndex = 16
        Me.lnkaboutcontact.TabStop = True
        Me.lnkaboutcontact.Text = "Contact the Author"
        '
        'lblaboutaka
        '
        Me.lblaboutaka.AutoSize = True
        Me.lblaboutaka.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblaboutaka.Location = New System.Drawing.Point(581, 258)
        Me.lblaboutaka.Name = "lblaboutaka"
        Me.lblaboutaka.Size = New System.Drawing.Size(183, 18)
        Me.lblaboutaka.TabIndex = 15
        Me.lblaboutaka.Text = "aka SampleCreator"
        '
        'lblaboutauthor
        '
        Me.lblaboutauthor.AutoSize = True
        Me.lblaboutauthor.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblaboutauthor.Location = New System.Drawing.Point(502, 226)
        Me.lblaboutauthor.Name = "lblaboutauthor"
        Me.lblaboutauthor.Size = New System.Drawing.Size(262, 24)
        Me.lblaboutauthor.TabIndex = 14
        Me.lblaboutauthor.Text = "Created by Alex Sample"
        '
        'lnkaboutdownloads
        '
        Me.lnkaboutdownloads.AutoSize = True
        Me.lnkaboutdownloads.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkaboutdownloads.LinkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lnkaboutdownloads.Location = New System.Drawing.Point(83, 318)
        Me.lnkaboutdownloads.Name = "lnkaboutdownloads"
        Me.lnkaboutdownloads.Size = New System.Drawing.Size(345, 18)
        Me.lnkaboutdownloads.TabIndex = 13
        Me.lnkaboutdownloads.TabStop = True
        Me.lnkaboutdownloads.Text = "Download more Applications by Sample Portal"
        '
        'lnkaboutfeedback
        '
        Me.lnkaboutfeedback.AutoSize = True
        Me.lnkaboutfeedback.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkaboutfeedback.LinkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lnkaboutfeedback.Location = New System.Drawing.Point(83, 293)
        Me.lnkaboutfeedback.Name = "lnkaboutfeedback"
        Me.lnkaboutfeedback.Size = New System.Drawing.Size(271, 18)
        Me.lnkaboutfeedback.TabIndex = 12
        Me.lnkaboutfeedback.TabStop = True
        Me.lnkaboutfeedback.Text = "Feedback Page for Right-Click Extender"
        '
        'lnkabouttwc
        '
        Me.lnkabouttwc.AutoSize = True
        Me.lnkabouttwc.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkabouttwc.LinkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lnkabouttwc.Location = New System.Drawing.Point(83, 265)
        Me.lnkabouttwc.Name = "lnkabouttwc"
        Me.lnkabouttwc.Size = New System.Drawing.Size(164, 18)
        Me.lnkabouttwc.TabIndex = 11
        Me.lnkabouttwc.TabStop = True
        Me.lnkabouttwc.Text = "Visit Sample Portal"
        '
        'lblaboutcreated
        '
        Me.lblaboutcreated.AutoSize = True
        Me.lblaboutcreated.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblaboutcreated.Location = New System.Drawing.Point(82, 226)
        Me.lblaboutcreated.Name = "lblaboutcreated"
        Me.lblaboutcreated.Size = New System.Drawing.Size(288, 24)
        Me.lblaboutcreated.TabIndex = 10
        Me.lblaboutcreated.Text = "Created for Sample Portal"
        '
        'tabhelp
        '
        Me.tabhelp.Location = New System.Drawing.Point(4, 22)
        Me.tabhelp.Name = "tabhelp"
        Me.tabhelp.Padding = New System.Windows.Forms.Padding(3)
        Me.tabhelp.Size = New System.Drawing.Size(836, 347)
        Me.tabhelp.TabIndex = 5
        Me.tabhelp.UseVisualStyleBackColor = True
        '
        'tabdrive
        '
        Me.tabdrive.Controls.Add(Me.lbldriveinfo)
        Me.tabdrive.Controls.Add(Me.chkdrivescleanupicon)
        Me.tabdrive.Controls.Add(Me.chkdrivesdefragicon)
        Me.tabdrive.Controls.Add(Me.chkdrivesmanageicon)
        Me.tabdrive.Controls.Add(Me.chkdrivesadminicon)
        Me.tabdrive.Controls.Add(Me.chkdrivescleanupclick)
        Me.tabdrive.Controls.Add(Me.chkdrivescleanup)
        Me.tabdrive.Controls.Add(Me.chkdrivesmanageclick)
        Me.tabdrive.Controls.Add(Me.chkdrivesmanage)
        Me.tabdrive.Controls.Add(Me.chkdrivesdefragclick)
        Me.tabdrive.Controls.Add(Me.chkdrivesadminclick)
        Me.tabdrive.Controls.Add(Me.chkdrivesdefrag)
        Me.tabdrive.Controls.Add(Me.chkdrivesadmin)
        Me.tabdrive.Location = New System.Drawing.Point(4, 22)
        Me.tabdrive.Name = "tabdrive"
        Me.tabdrive.Padding = New System.Windows.Forms.Padding(3)
        Me.tabdrive.Size = New System.Drawing.Size(836, 347)
        Me.tabdrive.TabIndex = 6
        Me.tabdrive.Text = "TabPage1"
        Me.tabdrive.UseVisualStyleBackColor = True
        '
        'lbldriveinfo
        '
        Me.lbldriveinfo.AutoSize = True
        Me.lbldriveinfo.ForeColor = System.Drawing.SystemColors.GrayText
        Me.lbldriveinfo.Location = New System.Drawing.Point(456, 321)
        Me.lbldriveinfo.Name = "lbldriveinfo"
        Me.lbldriveinfo.Size = New System.Drawing.Size(348, 13)
        Me.lbldriveinfo.TabIndex = 218
        Me.lbldriveinfo.Text = "* If there isn't an option for Icon or Shift+Click these options not available"
        '
        'chkdrivescleanupicon
        '
        Me.chkdrivescleanupicon.AutoSize = True
        Me.chkdrivescleanupicon.Enabled = False
        Me.chkdrivescleanupicon.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkdrivescleanupicon.Location = New System.Drawing.Point(235, 125)
        Me.chkdrivescleanupicon.Name = "chkdrivescleanupicon"
        Me.chkdrivescleanupicon.Size = New System.Drawing.Size(47, 17)
        Me.chkdrivescleanupicon.TabIndex = 210
        Me.chkdrivescleanupicon.Text = "Icon"
        Me.chkdrivescleanupicon.UseVisualStyleBackColor = True
        '
        'chkdrivesdefragicon
        '
        Me.chkdrivesdefragicon.AutoSize = True
        Me.chkdrivesdefragicon.Enabled = False
        Me.chkdrivesdefragicon.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkdrivesdefragicon.Location = New System.Drawing.Point(235, 102)
        Me.chkdrivesdefragicon.Name = "chkdrivesdefragicon"
        Me.chkdrivesdefragicon.Size = New System.Drawing.Size(47, 17)
        Me.chkdrivesdefragicon.TabIndex = 209
        Me.chkdrivesdefragicon.Text = "Icon"
        Me.chkdrivesdefragicon.UseVisualStyleBackColor = True
        '
        'chkdrivesmanageicon
        '
        Me.chkdrivesmanageicon.AutoSize = True
        Me.chkdrivesmanageicon.Enabled = False
        Me.chkdrivesmanageicon.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkdrivesmanageicon.Location = New System.Drawing.Point(235, 148)
        Me.chkdrivesmanageicon.Name = "chkdrivesmanageicon"
        Me.chkdrivesmanageicon.Size = New System.Drawing.Size(47, 17)
        Me.chkdrivesmanageicon.TabIndex = 208
        Me.chkdrivesmanageicon.Text = "Icon"
        Me.chkdrivesmanageicon.UseVisualStyleBackColor = True
        '
        'chkdrivesadminicon
        '
        Me.chkdrivesadminicon.AutoSize = True
        Me.chkdrivesadminicon.Enabled = False
        Me.chkdrivesadminicon.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkdrivesadminicon.Location = New System.Drawing.Point(235, 79)
        Me.chkdrivesadminicon.Name = "chkdrivesadminicon"
        Me.chkdrivesadminicon.Size = New System.Drawing.Size(47, 17)
        Me.chkdrivesadminicon.TabIndex = 205
        Me.chkdrivesadminicon.Text = "Icon"
        Me.chkdrivesadminicon.UseVisualStyleBackColor = True
        '
        'chkdrivescleanupclick
        '
        Me.chkdrivescleanupclick.AutoSize = True
        Me.chkdrivescleanupclick.Enabled = False
        Me.chkdrivescleanupclick.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkdrivescleanupclick.Location = New System.Drawing.Point(313, 125)
        Me.chkdrivescleanupclick.Name = "chkdrivescleanupclick"
        Me.chkdrivescleanupclick.Size = New System.Drawing.Size(76, 17)
        Me.chkdrivescleanupclick.TabIndex = 204
        Me.chkdrivescleanupclick.Text = "Shift+Click"
        Me.chkdrivescleanupclick.UseVisualStyleBackColor = True
        '
        'chkdrivescleanup
        '
        Me.chkdrivescleanup.AutoSize = True
        Me.chkdrivescleanup.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkdrivescleanup.Location = New System.Drawing.Point(31, 125)
        Me.chkdrivescleanup.Name = "chkdrivescleanup"
        Me.chkdrivescleanup.Size = New System.Drawing.Size(89, 17)
        Me.chkdrivescleanup.TabIndex = 203
        Me.chkdrivescleanup.Text = "Disk Cleanup"
        Me.chkdrivescleanup.UseVisualStyleBackColor = True
        '
        'chkdrivesmanageclick
        '
        Me.chkdrivesmanageclick.AutoSize = True
        Me.chkdrivesmanageclick.Enabled = False
        Me.chkdrivesmanageclick.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkdrivesmanageclick.Location = New System.Drawing.Point(313, 148)
        Me.chkdrivesmanageclick.Name = "chkdrivesmanageclick"
        Me.chkdrivesmanageclick.Size = New System.Drawing.Size(76, 17)
        Me.chkdrivesmanageclick.TabIndex = 202
        Me.chkdrivesmanageclick.Text = "Shift+Click"
        Me.chkdrivesmanageclick.UseVisualStyleBackColor = True
        '
        'chkdrivesmanage
        '
        Me.chkdrivesmanage.AutoSize = True
        Me.chkdrivesmanage.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkdrivesmanage.Location = New System.Drawing.Point(31, 148)
        Me.chkdrivesmanage.Name = "chkdrivesmanage"
        Me.chkdrivesmanage.Size = New System.Drawing.Size(65, 17)
        Me.chkdrivesmanage.TabIndex = 201
        Me.chkdrivesmanage.Text = "Manage"
        Me.chkdrivesmanage.UseVisualStyleBackColor = True
        '
        'chkdrivesdefragclick
        '
        Me.chkdrivesdefragclick.AutoSize = True
        Me.chkdrivesdefragclick.Enabled = False
        Me.chkdrivesdefragclick.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkdrivesdefragclick.Location = New System.Drawing.Point(314, 102)
        Me.chkdrivesdefragclick.Name = "chkdrivesdefragclick"
        Me.chkdrivesdefragclick.Size = New System.Drawing.Size(76, 17)
        Me.chkdrivesdefragclick.TabIndex = 197
        Me.chkdrivesdefragclick.Text = "Shift+Click"
        Me.chkdrivesdefragclick.UseVisualStyleBackColor = True
        '
        'chkdrivesadminclick
        '
        Me.chkdrivesadminclick.AutoSize = True
        Me.chkdrivesadminclick.Enabled = False
        Me.chkdrivesadminclick.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkdrivesadminclick.Location = New System.Drawing.Point(314, 79)
        Me.chkdrivesadminclick.Name = "chkdrivesadminclick"
        Me.chkdrivesadminclick.Size = New System.Drawing.Size(76, 17)
        Me.chkdrivesadminclick.TabIndex = 196
        Me.chkdrivesadminclick.Text = "Shift+Click"
        Me.chkdrivesadminclick.UseVisualStyleBackColor = True
        '
        'chkdrivesdefrag
        '
        Me.chkdrivesdefrag.AutoSize = True
        Me.chkdrivesdefrag.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkdrivesdefrag.Location = New System.Drawing.Point(31, 102)
        Me.chkdrivesdefrag.Name = "chkdrivesdefrag"
        Me.chkdrivesdefrag.Size = New System.Drawing.Size(86, 17)
        Me.chkdrivesdefrag.TabIndex = 192
        Me.chkdrivesdefrag.Text = "Defrag Drive"
        Me.chkdrivesdefrag.UseVisualStyleBackColor = True
        '
        'chkdrivesadmin
        '
        Me.chkdrivesadmin.AutoSize = True
        Me.chkdrivesadmin.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkdrivesadmin.Location = New System.Drawing.Point(31, 79)
        Me.chkdrivesadmin.Name = "chkdrivesadmin"
        Me.chkdrivesadmin.Size = New System.Drawing.Size(172, 17)
        Me.chkdrivesadmin.TabIndex = 191
        Me.chkdrivesadmin.Text = "Administrator Command Prompt"
        Me.chkdrivesadmin.UseVisualStyleBackColor = True
        '
        'tsmenus
        '
        Me.tsmenus.AutoSize = False
        Me.tsmenus.BackColor = System.Drawing.SystemColors.WindowText
        Me.tsmenus.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tsmenus.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsfile, Me.tsdesk, Me.tsdrives, Me.tscomp, Me.tsbackup, Me.tsapply, Me.tsabout, Me.tsclose})
        Me.tsmenus.Location = New System.Drawing.Point(0, 0)
        Me.tsmenus.Name = "tsmenus"
        Me.tsmenus.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.tsmenus.Size = New System.Drawing.Size(835, 64)
        Me.tsmenus.TabIndex = 1
        Me.tsmenus.Text = "ToolStrip1"
        '
        'tsfile
        '
        Me.tsfile.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsfile.ForeColor = System.Drawing.SystemColors.Window
        Me.tsfile.Image = CType(resources.GetObject("tsfile.Image"), System.Drawing.Image)
        Me.tsfile.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tsfile.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsfile.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsfile.Margin = New System.Windows.Forms.Padding(3, 1, 0, 2)
        Me.tsfile.Name = "tsfile"
        Me.tsfile.Size = New System.Drawing.Size(61, 61)
        Me.tsfile.Text = "Files/Folders"
        '
        'tsdesk
        '
        Me.tsdesk.BackColor = System.Drawing.SystemColors.WindowText
        Me.tsdesk.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsdesk.ForeColor = System.Drawing.SystemColors.Window
        Me.tsdesk.Image = CType(resources.GetObject("tsdesk.Image"), System.Drawing.Image)
        Me.tsdesk.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsdesk.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsdesk.Margin = New System.Windows.Forms.Padding(3, 1, 0, 2)
        Me.tsdesk.Name = "tsdesk"
        Me.tsdesk.Size = New System.Drawing.Size(61, 61)
        Me.tsdesk.Text = "Desktop"
        '
        'tsdrives
        '
        Me.tsdrives.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsdrives.Image = My.Resources.Resources.drives
        Me.tsdrives.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsdrives.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsdrives.Name = "tsdrives"
        Me.tsdrives.Size = New System.Drawing.Size(61, 61)
        Me.tsdrives.Text = "Drives"
        '
        'tscomp
        '
        Me.tscomp.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tscomp.ForeColor = System.Drawing.SystemColors.Window
        Me.tscomp.Image = CType(resources.GetObject("tscomp.Image"), System.Drawing.Image)
        Me.tscomp.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tscomp.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tscomp.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tscomp.Margin = New System.Windows.Forms.Padding(3, 1, 290, 2)
        Me.tscomp.Name = "tscomp"
        Me.tscomp.Size = New System.Drawing.Size(61, 61)
        Me.tscomp.Text = "My Computer"
        '
        'tsbackup
        '
        Me.tsbackup.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbackup.ForeColor = System.Drawing.SystemColors.Window
        Me.tsbackup.Image = CType(resources.GetObject("tsbackup.Image"), System.Drawing.Image)
        Me.tsbackup.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbackup.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbackup.Name = "tsbackup"
        Me.tsbackup.Size = New System.Drawing.Size(61, 61)
        Me.tsbackup.Text = "Backups"
        '
        'tsapply
        '
        Me.tsapply.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsapply.ForeColor = System.Drawing.SystemColors.Window
        Me.tsapply.Image = My.Resources.Resources.apply
        Me.tsapply.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsapply.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsapply.Margin = New System.Windows.Forms.Padding(3, 1, 0, 2)
        Me.tsapply.Name = "tsapply"
        Me.tsapply.Size = New System.Drawing.Size(61, 61)
        Me.tsapply.Text = "Apply"
        '
        'tsabout
        '
        Me.tsabout.BackColor = System.Drawing.SystemColors.WindowText
        Me.tsabout.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsabout.ForeColor = System.Drawing.SystemColors.Window
        Me.tsabout.Image = CType(resources.GetObject("tsabout.Image"), System.Drawing.Image)
        Me.tsabout.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsabout.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsabout.Margin = New System.Windows.Forms.Padding(3, 1, 35, 2)
        Me.tsabout.Name = "tsabout"
        Me.tsabout.Size = New System.Drawing.Size(61, 61)
        Me.tsabout.Text = "About"
        '
        'tsclose
        '
        Me.tsclose.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsclose.ForeColor = System.Drawing.SystemColors.Window
        Me.tsclose.Image = My.Resources.Resources.close
        Me.tsclose.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsclose.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsclose.Name = "tsclose"
        Me.tsclose.Size = New System.Drawing.Size(61, 61)
        Me.tsclose.Text = "Close"
        '
        'toolfunctions
        '
        Me.toolfunctions.AutoSize = False
        Me.toolfunctions.BackColor = System.Drawing.SystemColors.WindowText
        Me.toolfunctions.Dock = System.Windows.Forms.DockStyle.None
        Me.toolfunctions.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.toolfunctions.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbfiledeskcompselect, Me.tsbfiledeskcompselectallicon, Me.tsbfiledeskcompselectallclick, Me.tsbundo})
        Me.toolfunctions.Location = New System.Drawing.Point(0, 411)
        Me.toolfunctions.Name = "toolfunctions"
        Me.toolfunctions.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.toolfunctions.Size = New System.Drawing.Size(629, 39)
        Me.toolfunctions.Stretch = True
        Me.toolfunctions.TabIndex = 16
        Me.toolfunctions.TabStop = True
        '
        'tsbfiledeskcompselect
        '
        Me.tsbfiledeskcompselect.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbfiledeskcompselect.ForeColor = System.Drawing.SystemColors.Window
        Me.tsbfiledeskcompselect.Image = CType(resources.GetObject("tsbfiledeskcompselect.Image"), System.Drawing.Image)
        Me.tsbfiledeskcompselect.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbfiledeskcompselect.Margin = New System.Windows.Forms.Padding(3, 1, 3, 2)
        Me.tsbfiledeskcompselect.Name = "tsbfiledeskcompselect"
        Me.tsbfiledeskcompselect.Size = New System.Drawing.Size(159, 36)
        Me.tsbfiledeskcompselect.Text = "Select All File Menu Options"
        '
        'tsbfiledeskcompselectallicon
        '
        Me.tsbfiledeskcompselectallicon.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbfiledeskcompselectallicon.Enabled = False
        Me.tsbfiledeskcompselectallicon.ForeColor = System.Drawing.SystemColors.Window
        Me.tsbfiledeskcompselectallicon.Image = CType(resources.GetObject("tsbfiledeskcompselectallicon.Image"), System.Drawing.Image)
        Me.tsbfiledeskcompselectallicon.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbfiledeskcompselectallicon.Name = "tsbfiledeskcompselectallicon"
        Me.tsbfiledeskcompselectallicon.Size = New System.Drawing.Size(130, 36)
        Me.tsbfiledeskcompselectallicon.Text = "Select All Icon Options"
        '
        'tsbfiledeskcompselectallclick
        '
        Me.tsbfiledeskcompselectallclick.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbfiledeskcompselectallclick.Enabled = False
        Me.tsbfiledeskcompselectallclick.ForeColor = System.Drawing.SystemColors.Window
        Me.tsbfiledeskcompselectallclick.Image = CType(resources.GetObject("tsbfiledeskcompselectallclick.Image"), System.Drawing.Image)
        Me.tsbfiledeskcompselectallclick.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbfiledeskcompselectallclick.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.tsbfiledeskcompselectallclick.Name = "tsbfiledeskcompselectallclick"
        Me.tsbfiledeskcompselectallclick.Size = New System.Drawing.Size(165, 36)
        Me.tsbfiledeskcompselectallclick.Text = "Select All Shift+Click Options"
        '
        'tsbundo
        '
        Me.tsbundo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbundo.ForeColor = System.Drawing.SystemColors.Window
        Me.tsbundo.Image = CType(resources.GetObject("tsbundo.Image"), System.Drawing.Image)
        Me.tsbundo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbundo.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.tsbundo.Name = "tsbundo"
        Me.tsbundo.Size = New System.Drawing.Size(96, 36)
        Me.tsbundo.Text = "Undo Selections"
        '
        'Toolhelp
        '
        Me.Toolhelp.AutoSize = False
        Me.Toolhelp.BackColor = System.Drawing.SystemColors.WindowText
        Me.Toolhelp.Dock = System.Windows.Forms.DockStyle.None
        Me.Toolhelp.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.Toolhelp.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbhelpfile})
        Me.Toolhelp.Location = New System.Drawing.Point(629, 411)
        Me.Toolhelp.Name = "Toolhelp"
        Me.Toolhelp.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.Toolhelp.Size = New System.Drawing.Size(207, 39)
        Me.Toolhelp.Stretch = True
        Me.Toolhelp.TabIndex = 18
        Me.Toolhelp.TabStop = True
        Me.Toolhelp.Text = "ToolStrip1"
        '
        'tsbhelpfile
        '
        Me.tsbhelpfile.AutoSize = False
        Me.tsbhelpfile.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbhelpfile.Image = My.Resources.Resources.help
        Me.tsbhelpfile.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbhelpfile.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbhelpfile.Margin = New System.Windows.Forms.Padding(150, 1, 3, 2)
        Me.tsbhelpfile.Name = "tsbhelpfile"
        Me.tsbhelpfile.Size = New System.Drawing.Size(40, 40)
        Me.tsbhelpfile.Text = "Help"
        '
        'progress
        '
        Me.progress.Location = New System.Drawing.Point(0, 450)
        Me.progress.Name = "progress"
        Me.progress.Size = New System.Drawing.Size(836, 23)
        Me.progress.TabIndex = 19
        Me.progress.Visible = False
        '
        'chkclickcomp
        '
        Me.chkclickcomp.AutoSize = True
        Me.chkclickcomp.Checked = True
        Me.chkclickcomp.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkclickcomp.Location = New System.Drawing.Point(878, 222)
        Me.chkclickcomp.Name = "chkclickcomp"
        Me.chkclickcomp.Size = New System.Drawing.Size(74, 17)
        Me.chkclickcomp.TabIndex = 29
        Me.chkclickcomp.Text = "clickcomp"
        Me.chkclickcomp.UseVisualStyleBackColor = True
        '
        'chkcompyes
        '
        Me.chkcompyes.AutoSize = True
        Me.chkcompyes.Checked = True
        Me.chkcompyes.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkcompyes.Location = New System.Drawing.Point(878, 200)
        Me.chkcompyes.Name = "chkcompyes"
        Me.chkcompyes.Size = New System.Drawing.Size(52, 17)
        Me.chkcompyes.TabIndex = 28
        Me.chkcompyes.Text = "comp"
        Me.chkcompyes.UseVisualStyleBackColor = True
        '
        'chkclickdesk
        '
        Me.chkclickdesk.AutoSize = True
        Me.chkclickdesk.Checked = True
        Me.chkclickdesk.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkclickdesk.Location = New System.Drawing.Point(878, 155)
        Me.chkclickdesk.Name = "chkclickdesk"
        Me.chkclickdesk.Size = New System.Drawing.Size(71, 17)
        Me.chkclickdesk.TabIndex = 27
        Me.chkclickdesk.Text = "clickdesk"
        Me.chkclickdesk.UseVisualStyleBackColor = True
        '
        'chkdeskyes
        '
        Me.chkdeskyes.AutoSize = True
        Me.chkdeskyes.Checked = True
        Me.chkdeskyes.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkdeskyes.Location = New System.Drawing.Point(878, 132)
        Me.chkdeskyes.Name = "chkdeskyes"
        Me.chkdeskyes.Size = New System.Drawing.Size(49, 17)
        Me.chkdeskyes.TabIndex = 26
        Me.chkdeskyes.Text = "desk"
        Me.chkdeskyes.UseVisualStyleBackColor = True
        '
        'chkclickfile
        '
        Me.chkclickfile.AutoSize = True
        Me.chkclickfile.Checked = True
        Me.chkclickfile.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkclickfile.Location = New System.Drawing.Point(878, 88)
        Me.chkclickfile.Name = "chkclickfile"
        Me.chkclickfile.Size = New System.Drawing.Size(61, 17)
        Me.chkclickfile.TabIndex = 25
        Me.chkclickfile.Text = "clickfile"
        Me.chkclickfile.UseVisualStyleBackColor = True
        '
        'chkfileyes
        '
        Me.chkfileyes.AutoSize = True
        Me.chkfileyes.Checked = True
        Me.chkfileyes.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkfileyes.Location = New System.Drawing.Point(878, 65)
        Me.chkfileyes.Name = "chkfileyes"
        Me.chkfileyes.Size = New System.Drawing.Size(39, 17)
        Me.chkfileyes.TabIndex = 24
        Me.chkfileyes.Text = "file"
        Me.chkfileyes.UseVisualStyleBackColor = True
        '
        'chkiconfile
        '
        Me.chkiconfile.AutoSize = True
        Me.chkiconfile.Checked = True
        Me.chkiconfile.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkiconfile.Location = New System.Drawing.Point(878, 109)
        Me.chkiconfile.Name = "chkiconfile"
        Me.chkiconfile.Size = New System.Drawing.Size(59, 17)
        Me.chkiconfile.TabIndex = 30
        Me.chkiconfile.Text = "iconfile"
        Me.chkiconfile.UseVisualStyleBackColor = True
        '
        'chkicondesk
        '
        Me.chkicondesk.AutoSize = True
        Me.chkicondesk.Checked = True
        Me.chkicondesk.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkicondesk.Location = New System.Drawing.Point(878, 178)
        Me.chkicondesk.Name = "chkicondesk"
        Me.chkicondesk.Size = New System.Drawing.Size(69, 17)
        Me.chkicondesk.TabIndex = 31
        Me.chkicondesk.Text = "icondesk"
        Me.chkicondesk.UseVisualStyleBackColor = True
        '
        'chkiconcomp
        '
        Me.chkiconcomp.AutoSize = True
        Me.chkiconcomp.Checked = True
        Me.chkiconcomp.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkiconcomp.Location = New System.Drawing.Point(878, 245)
        Me.chkiconcomp.Name = "chkiconcomp"
        Me.chkiconcomp.Size = New System.Drawing.Size(72, 17)
        Me.chkiconcomp.TabIndex = 32
        Me.chkiconcomp.Text = "iconcomp"
        Me.chkiconcomp.UseVisualStyleBackColor = True
        '
        'piclogo
        '
        Me.piclogo.BackgroundImage = My.Resources.Resources.logo
        Me.piclogo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.piclogo.Location = New System.Drawing.Point(0, 448)
        Me.piclogo.Name = "piclogo"
        Me.piclogo.Size = New System.Drawing.Size(836, 118)
        Me.piclogo.TabIndex = 2
        Me.piclogo.TabStop = False
        '
        'chkicondrive
        '
        Me.chkicondrive.AutoSize = True
        Me.chkicondrive.Checked = True
        Me.chkicondrive.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkicondrive.Location = New System.Drawing.Point(878, 313)
        Me.chkicondrive.Name = "chkicondrive"
        Me.chkicondrive.Size = New System.Drawing.Size(69, 17)
        Me.chkicondrive.TabIndex = 35
        Me.chkicondrive.Text = "icondrive"
        Me.chkicondrive.UseVisualStyleBackColor = True
        '
        'chkclickdrive
        '
        Me.chkclickdrive.AutoSize = True
        Me.chkclickdrive.Checked = True
        Me.chkclickdrive.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkclickdrive.Location = New System.Drawing.Point(878, 290)
        Me.chkclickdrive.Name = "chkclickdrive"
        Me.chkclickdrive.Size = New System.Drawing.Size(71, 17)
        Me.chkclickdrive.TabIndex = 34
        Me.chkclickdrive.Text = "clickdrive"
        Me.chkclickdrive.UseVisualStyleBackColor = True
        '
        'chkdriveyes
        '
        Me.chkdriveyes.AutoSize = True
        Me.chkdriveyes.Checked = True
        Me.chkdriveyes.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkdriveyes.Location = New System.Drawing.Point(878, 268)
        Me.chkdriveyes.Name = "chkdriveyes"
        Me.chkdriveyes.Size = New System.Drawing.Size(49, 17)
        Me.chkdriveyes.TabIndex = 33
        Me.chkdriveyes.Text = "drive"
        Me.chkdriveyes.UseVisualStyleBackColor = True
        '
        'main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.ClientSize = New System.Drawing.Size(835, 567)
        Me.Controls.Add(Me.chkicondrive)
        Me.Controls.Add(Me.chkclickdrive)
        Me.Controls.Add(Me.chkdriveyes)
        Me.Controls.Add(Me.chkiconcomp)
        Me.Controls.Add(Me.chkicondesk)
        Me.Controls.Add(Me.chkiconfile)
        Me.Controls.Add(Me.chkclickcomp)
        Me.Controls.Add(Me.chkcompyes)
        Me.Controls.Add(Me.chkclickdesk)
        Me.Controls.Add(Me.chkdeskyes)
        Me.Controls.Add(Me.chkclickfile)
        Me.Controls.Add(Me.chkfileyes)
        Me.Controls.Add(Me.progress)
        Me.Controls.Add(Me.piclogo)
        Me.Controls.Add(Me.Toolhelp)
        Me.Controls.Add(Me.toolfunctions)
        Me.Controls.Add(Me.tsmenus)
        Me.Controls.Add(Me.tabsmenus)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Right-Click Extender v2"
        Me.tabsmenus.ResumeLayout(False)
        Me.tabfile.ResumeLayout(False)
        Me.tabfile.PerformLayout()
        Me.tabdesk.ResumeLayout(False)
        Me.tabdesk.PerformLayout()
        Me.tabcomputer.ResumeLayout(False)
        Me.tabcomputer.PerformLayout()
        Me.tabbackup.ResumeLayout(False)
        Me.tabbackup.PerformLayout()
        Me.tababout.ResumeLayout(False)
        Me.tababout.PerformLayout()
        Me.tabdrive.ResumeLayout(False)
        Me.tabdrive.PerformLayout()
        Me.tsmenus.ResumeLayout(False)
        Me.tsmenus.PerformLayout()
        Me.toolfunctions.ResumeLayout(False)
        Me.toolfunctions.PerformLayout()
        Me.Toolhelp.ResumeLayout(False)
        Me.Toolhelp.PerformLayout()
        CType(Me.piclogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
