Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.MainMenu = New System.Windows.Forms.MenuStrip
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuFileExit = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuTools = New System.Windows.Forms.ToolStripMenuItem
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuToolsDebug = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuToolsLeave = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHelpSupport = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuHelpAbout = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStrip = New System.Windows.Forms.ToolStrip
        Me.toolHome = New System.Windows.Forms.ToolStripButton
        Me.toolDWM = New System.Windows.Forms.ToolStripButton
        Me.toolTweak = New System.Windows.Forms.ToolStripButton
        Me.toolHowTo = New System.Windows.Forms.ToolStripSplitButton
        Me.toolHowto_VF = New System.Windows.Forms.ToolStripMenuItem
        Me.toolHowto_Magnify = New System.Windows.Forms.ToolStripMenuItem
        Me.toolHowTo_VSP = New System.Windows.Forms.ToolStripMenuItem
        Me.toolHowto_SM = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolFlip3D = New System.Windows.Forms.ToolStripMenuItem
        Me.toolDrarodexHome = New System.Windows.Forms.ToolStripButton
        Me.toolInfo = New System.Windows.Forms.ToolStripButton
        Me.toolExit = New System.Windows.Forms.ToolStripButton
        Me.pnlIntro = New System.Windows.Forms.Panel
        Me.btnRerunEvents = New System.Windows.Forms.Button
        Me.lblCompleteIntro = New System.Windows.Forms.Label
        Me.lblTweakGuide = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.picIntroGlobe = New System.Windows.Forms.PictureBox
        Me.lblIntro = New System.Windows.Forms.Label
        Me.pnlHowtoMagnify = New System.Windows.Forms.Panel
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.btnHSMenu_Image2 = New System.Windows.Forms.Button
        Me.btnHSMenu_Image1 = New System.Windows.Forms.Button
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.btnImage1 = New System.Windows.Forms.Button
        Me.btnImage2 = New System.Windows.Forms.Button
        Me.btnImage3 = New System.Windows.Forms.Button
        Me.btnImage4 = New System.Windows.Forms.Button
        Me.pnlVFHowto = New System.Windows.Forms.Panel
        Me.pnlDWM = New System.Windows.Forms.Panel
        Me.btnSkipCheck = New System.Windows.Forms.Button
        Me.lblVistaMayFreeze = New System.Windows.Forms.Label
        Me.boxChangedButtons = New System.Windows.Forms.CheckBox
        Me.boxMinMaxEffect = New System.Windows.Forms.CheckBox
        Me.boxAreoGlass = New System.Windows.Forms.CheckBox
        Me.boxRemoveBorder = New System.Windows.Forms.CheckBox
        Me.boxBlurringWindows = New System.Windows.Forms.CheckBox
        Me.boxD3D = New System.Windows.Forms.CheckBox
        Me.boxShiftDWM = New System.Windows.Forms.CheckBox
        Me.boxUnsupportdCards = New System.Windows.Forms.CheckBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.btnDWMDone = New System.Windows.Forms.Button
        Me.pnlMiscTweaks = New System.Windows.Forms.Panel
        Me.boxCmdPrompt = New System.Windows.Forms.CheckBox
        Me.grpAddNewShortcuts = New System.Windows.Forms.GroupBox
        Me.lblAddShortcuts = New System.Windows.Forms.Label
        Me.btnCreateShortcut = New System.Windows.Forms.Button
        Me.ChooseLocation = New System.Windows.Forms.ComboBox
        Me.ChooseProgram = New System.Windows.Forms.CheckedListBox
        Me.boxShortcutArrow = New System.Windows.Forms.CheckBox
        Me.boxShortcutText = New System.Windows.Forms.CheckBox
        Me.grpRegOrgName = New System.Windows.Forms.GroupBox
        Me.lblRegOrgName = New System.Windows.Forms.Label
        Me.lblRegName = New System.Windows.Forms.Label
        Me.lblOrgName = New System.Windows.Forms.Label
        Me.btnOrgName = New System.Windows.Forms.Button
        Me.btnRegName = New System.Windows.Forms.Button
        Me.txtOrgName = New System.Windows.Forms.TextBox
        Me.txtRegName = New System.Windows.Forms.TextBox
        Me.grpDesktopIconSize = New System.Windows.Forms.GroupBox
        Me.btnDesktopXP = New System.Windows.Forms.Button
        Me.btnDesktopIcon = New System.Windows.Forms.Button
        Me.lblDesktopIcon = New System.Windows.Forms.Label
        Me.txtDesktopIcon = New System.Windows.Forms.TextBox
        Me.boxAdminLogon = New System.Windows.Forms.CheckBox
        Me.grpChangeIETitlebar = New System.Windows.Forms.GroupBox
        Me.btnIETitle = New System.Windows.Forms.Button
        Me.lblIETitle = New System.Windows.Forms.Label
        Me.txtIETitle = New System.Windows.Forms.TextBox
        Me.grpSMIconSize = New System.Windows.Forms.GroupBox
        Me.btnSMIcon = New System.Windows.Forms.Button
        Me.lblSMIcon = New System.Windows.Forms.Label
        Me.txtSMIcon = New System.Windows.Forms.TextBox
        Me.btnRestartExplorer = New System.Windows.Forms.Button
        Me.pnlHowto_VSP = New System.Windows.Forms.Panel
        Me.btnVSP_Image7 = New System.Windows.Forms.Button
        Me.btnVSP_Image6 = New System.Windows.Forms.Button
        Me.btnVSP_Image5 = New System.Windows.Forms.Button
        Me.btnVSP_Image4 = New System.Windows.Forms.Button
        Me.btnVSP_Image3 = New System.Windows.Forms.Button
        Me.btnVSP_Image2 = New System.Windows.Forms.Button
        Me.btnVSP_Image1 = New System.Windows.Forms.Button
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.StripStatus = New System.Windows.Forms.StatusStrip
        Me.Status = New System.Windows.Forms.ToolStripStatusLabel
        Me.pnlNewSM = New System.Windows.Forms.Panel
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.btnSM_Image2 = New System.Windows.Forms.Button
        Me.btnSM_Image1 = New System.Windows.Forms.Button
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.MainMenu.SuspendLayout()
        Me.ToolStrip.SuspendLayout()
        Me.pnlIntro.SuspendLayout()
        CType(Me.picIntroGlobe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlHowtoMagnify.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlVFHowto.SuspendLayout()
        Me.pnlDWM.SuspendLayout()
        Me.pnlMiscTweaks.SuspendLayout()
        Me.grpAddNewShortcuts.SuspendLayout()
        Me.grpRegOrgName.SuspendLayout()
        Me.grpDesktopIconSize.SuspendLayout()
        Me.grpChangeIETitlebar.SuspendLayout()
        Me.grpSMIconSize.SuspendLayout()
        Me.pnlHowto_VSP.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StripStatus.SuspendLayout()
        Me.pnlNewSM.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainMenu
        '
        Me.MainMenu.BackColor = System.Drawing.SystemColors.Control
        Me.MainMenu.BackgroundImage = My.Resources.Resources.Blue_Glass
        Me.MainMenu.GripMargin = New System.Windows.Forms.Padding(0)
        Me.MainMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuTools, Me.mnuHelp})
        Me.MainMenu.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu.Name = "MainMenu"
        Me.MainMenu.Padding = New System.Windows.Forms.Padding(0)
        Me.MainMenu.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.MainMenu.Size = New System.Drawing.Size(492, 24)
        Me.MainMenu.Stretch = False
        Me.MainMenu.TabIndex = 0
        '
        'mnuFile
        '
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator1, Me.mnuFileExit})
        Me.mnuFile.Name = "mnuFile"
        Me.mnuFile.Text = "&File"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Visible = False
        '
        'mnuFileExit
        '
        Me.mnuFileExit.Image = CType(resources.GetObject("mnuFileExit.Image"), System.Drawing.Image)
        Me.mnuFileExit.Name = "mnuFileExit"
        Me.mnuFileExit.Text = "E&xit"
        '
        'mnuTools
        '
        Me.mnuTools.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OptionsToolStripMenuItem, Me.mnuToolsDebug, Me.mnuToolsLeave})
        Me.mnuTools.Name = "mnuTools"
        Me.mnuTools.Text = "&Tools"
        Me.mnuTools.Visible = False
        '
        'OptionsToolStripMenuItem
        '
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        Me.OptionsToolStripMenuItem.Text = "&Options"
        Me.OptionsToolStripMenuItem.Visible = False
        '
        'mnuToolsDebug
        '
        Me.mnuToolsDebug.Image = CType(resources.GetObject("mnuToolsDebug.Image"), System.Drawing.Image)
        Me.mnuToolsDebug.Name = "mnuToolsDebug"
        Me.mnuToolsDebug.Text = "&Advanced Options Message"
        Me.mnuToolsDebug.Visible = False
        '
        'mnuToolsLeave
        '
        Me.mnuToolsLeave.Image = CType(resources.GetObject("mnuToolsLeave.Image"), System.Drawing.Image)
        Me.mnuToolsLeave.Name = "mnuToolsLeave"
        Me.mnuToolsLeave.Text = "&Leave Advanced Options mode"
        Me.mnuToolsLeave.Visible = False
        '
        'mnuHelp
        '
        Me.mnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuHelpSupport, Me.ToolStripSeparator2, Me.mnuHelpAbout})
        Me.mnuHelp.Name = "mnuHelp"
        Me.mnuHelp.Text = "&Help"
        '
        'mnuHelpSupport
        '
        Me.mnuHelpSupport.Image = CType(resources.GetObject("mnuHelpSupport.Image"), System.Drawing.Image)
        Me.mnuHelpSupport.Name = "mnuHelpSupport"
        Me.mnuHelpSupport.Text = "&Online Support"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Visible = False
        '
        'mnuHelpAbout
        '
        Me.mnuHelpAbout.Image = CType(resources.GetObject("mnuHelpAbout.Image"), System.Drawing.Image)
        Me.mnuHelpAbout.Name = "mnuHelpAbout"
        Me.mnuHelpAbout.Text = "About"
        '
        'ToolStrip
        '
        Me.ToolStrip.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip.BackgroundImage = My.Resources.Resources.Blue
        Me.ToolStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.toolHome, Me.toolDWM, Me.toolTweak, Me.toolHowTo, Me.toolDrarodexHome, Me.toolInfo, Me.toolExit})
        Me.ToolStrip.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.ToolStrip.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip.Size = New System.Drawing.Size(492, 52)
        Me.ToolStrip.TabIndex = 3
        Me.ToolStrip.Text = "ToolStrip"
        '
        'toolHome
        '
        Me.toolHome.Image = CType(resources.GetObject("toolHome.Image"), System.Drawing.Image)
        Me.toolHome.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toolHome.Margin = New System.Windows.Forms.Padding(10, 1, 5, 2)
        Me.toolHome.Name = "toolHome"
        Me.toolHome.Text = "&Home"
        Me.toolHome.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.toolHome.ToolTipText = "Introduction"
        '
        'toolDWM
        '
        Me.toolDWM.Enabled = False
        Me.toolDWM.Image = CType(resources.GetObject("toolDWM.Image"), System.Drawing.Image)
        Me.toolDWM.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toolDWM.Name = "toolDWM"
        Me.toolDWM.Text = "&DWM Tweaks"
        Me.toolDWM.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.toolDWM.ToolTipText = "DWM VistaTweaks"
        '
        'toolTweak
        '
        Me.toolTweak.Image = CType(resources.GetObject("toolTweak.Image"), System.Drawing.Image)
        Me.toolTweak.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toolTweak.Name = "toolTweak"
        Me.toolTweak.Text = "&Misc Tweaks"
        Me.toolTweak.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.toolTweak.ToolTipText = "Misc VistaTweaks"
        '
        'toolHowTo
        '
        Me.toolHowTo.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.toolHowto_VF, Me.toolHowto_Magnify, Me.toolHowTo_VSP, Me.toolHowto_SM, Me.ToolFlip3D})
        Me.toolHowTo.Enabled = False
        Me.toolHowTo.Image = CType(resources.GetObject("toolHowTo.Image"), System.Drawing.Image)
        Me.toolHowTo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toolHowTo.Name = "toolHowTo"
        Me.toolHowTo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.toolHowTo.Text = "H&ow-Tos"
        Me.toolHowTo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.toolHowTo.ToolTipText = "Open the dropdown menu beside this"
        '
        'toolHowto_VF
        '
        Me.toolHowto_VF.Image = CType(resources.GetObject("toolHowto_VF.Image"), System.Drawing.Image)
        Me.toolHowto_VF.Name = "toolHowto_VF"
        Me.toolHowto_VF.Text = "&Virtual Folders"
        '
        'toolHowto_Magnify
        '
        Me.toolHowto_Magnify.Image = CType(resources.GetObject("toolHowto_Magnify.Image"), System.Drawing.Image)
        Me.toolHowto_Magnify.Name = "toolHowto_Magnify"
        Me.toolHowto_Magnify.Text = "&Magnify Images"
        '
        'toolHowTo_VSP
        '
        Me.toolHowTo_VSP.Image = CType(resources.GetObject("toolHowTo_VSP.Image"), System.Drawing.Image)
        Me.toolHowTo_VSP.Name = "toolHowTo_VSP"
        Me.toolHowTo_VSP.Text = "&Vista Solutions &Panel"
        '
        'toolHowto_SM
        '
        Me.toolHowto_SM.Image = CType(resources.GetObject("toolHowto_SM.Image"), System.Drawing.Image)
        Me.toolHowto_SM.Name = "toolHowto_SM"
        Me.toolHowto_SM.Text = "The New &Start Menu"
        '
        'ToolFlip3D
        '
        Me.ToolFlip3D.Name = "ToolFlip3D"
        Me.ToolFlip3D.Text = "&Flip 3D"
        Me.ToolFlip3D.Visible = False
        '
        'toolDrarodexHome
        '
        Me.toolDrarodexHome.Image = CType(resources.GetObject("toolDrarodexHome.Image"), System.Drawing.Image)
        Me.toolDrarodexHome.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toolDrarodexHome.Name = "toolDrarodexHome"
        Me.toolDrarodexHome.Text = "&JalteTec.org"
        Me.toolDrarodexHome.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'toolInfo
        '
        Me.toolInfo.Image = CType(resources.GetObject("toolInfo.Image"), System.Drawing.Image)
        Me.toolInfo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toolInfo.Margin = New System.Windows.Forms.Padding(5, 1, 5, 2)
        Me.toolInfo.Name = "toolInfo"
        Me.toolInfo.Text = "System Info"
        Me.toolInfo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.toolInfo.ToolTipText = "Your computers System Information"
        Me.toolInfo.Visible = False
        '
        'toolExit
        '
        Me.toolExit.Image = CType(resources.GetObject("toolExit.Image"), System.Drawing.Image)
        Me.toolExit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toolExit.Margin = New System.Windows.Forms.Padding(60, 1, 0, 2)
        Me.toolExit.Name = "toolExit"
        Me.toolExit.Text = "E&xit"
        Me.toolExit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.toolExit.ToolTipText = "Close Window"
        '
        'pnlIntro
        '
        Me.pnlIntro.BackColor = System.Drawing.Color.Transparent
        Me.pnlIntro.BackgroundImage = My.Resources.Resources.Flag
        Me.pnlIntro.Controls.Add(Me.Button2)
        Me.pnlIntro.Controls.Add(Me.Button1)
        Me.pnlIntro.Controls.Add(Me.btnRerunEvents)
        Me.pnlIntro.Controls.Add(Me.lblCompleteIntro)
        Me.pnlIntro.Controls.Add(Me.lblTweakGuide)
        Me.pnlIntro.Controls.Add(Me.Label4)
        Me.pnlIntro.Controls.Add(Me.picIntroGlobe)
        Me.pnlIntro.Controls.Add(Me.lblIntro)
        Me.pnlIntro.Location = New System.Drawing.Point(0, 79)
        Me.pnlIntro.Name = "pnlIntro"
        Me.pnlIntro.Size = New System.Drawing.Size(492, 316)
        Me.pnlIntro.TabIndex = 4
        Me.pnlIntro.Visible = False
        '
        'btnRerunEvents
        '
        Me.btnRerunEvents.Location = New System.Drawing.Point(287, 268)
        Me.btnRerunEvents.Name = "btnRerunEvents"
        Me.btnRerunEvents.Size = New System.Drawing.Size(195, 25)
        Me.btnRerunEvents.TabIndex = 14
        Me.btnRerunEvents.Text = "Re-run VistaTweakPRO run events"
        Me.btnRerunEvents.Visible = False
        '
        'lblCompleteIntro
        '
        Me.lblCompleteIntro.AutoSize = True
        Me.lblCompleteIntro.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblCompleteIntro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCompleteIntro.ForeColor = System.Drawing.Color.Blue
        Me.lblCompleteIntro.Location = New System.Drawing.Point(11, 238)
        Me.lblCompleteIntro.Name = "lblCompleteIntro"
        Me.lblCompleteIntro.Size = New System.Drawing.Size(134, 13)
        Me.lblCompleteIntro.TabIndex = 13
        Me.lblCompleteIntro.Text = "Read complete Introduction"
        '
        'lblTweakGuide
        '
        Me.lblTweakGuide.AutoSize = True
        Me.lblTweakGuide.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblTweakGuide.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTweakGuide.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTweakGuide.Location = New System.Drawing.Point(7, 301)
        Me.lblTweakGuide.Name = "lblTweakGuide"
        Me.lblTweakGuide.Size = New System.Drawing.Size(245, 13)
        Me.lblTweakGuide.TabIndex = 12
        Me.lblTweakGuide.Text = "Check out JalteTec Official Tweaking Guides:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(6, 72)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(136, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "About TweakVistaPRO "
        '
        'picIntroGlobe
        '
        Me.picIntroGlobe.Image = CType(resources.GetObject("picIntroGlobe.Image"), System.Drawing.Image)
        Me.picIntroGlobe.Location = New System.Drawing.Point(4, 2)
        Me.picIntroGlobe.Name = "picIntroGlobe"
        Me.picIntroGlobe.Size = New System.Drawing.Size(65, 66)
        Me.picIntroGlobe.TabIndex = 1
        Me.picIntroGlobe.TabStop = False
        '
        'lblIntro
        '
        Me.lblIntro.AutoSize = True
        Me.lblIntro.Location = New System.Drawing.Point(6, 2)
        Me.lblIntro.Name = "lblIntro"
        Me.lblIntro.Size = New System.Drawing.Size(472, 234)
        Me.lblIntro.TabIndex = 6
        Me.lblIntro.Text = resources.GetString("lblIntro.Text")
        '
        'pnlHowtoMagnify
        '
        Me.pnlHowtoMagnify.BackColor = System.Drawing.Color.Transparent
        Me.pnlHowtoMagnify.BackgroundImage = My.Resources.Resources.Flag
        Me.pnlHowtoMagnify.Controls.Add(Me.PictureBox2)
        Me.pnlHowtoMagnify.Controls.Add(Me.btnHSMenu_Image2)
        Me.pnlHowtoMagnify.Controls.Add(Me.btnHSMenu_Image1)
        Me.pnlHowtoMagnify.Controls.Add(Me.TextBox2)
        Me.pnlHowtoMagnify.Location = New System.Drawing.Point(0, 79)
        Me.pnlHowtoMagnify.Name = "pnlHowtoMagnify"
        Me.pnlHowtoMagnify.Size = New System.Drawing.Size(492, 316)
        Me.pnlHowtoMagnify.TabIndex = 6
        Me.pnlHowtoMagnify.Visible = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(66, 10)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(361, 48)
        Me.PictureBox2.TabIndex = 4
        Me.PictureBox2.TabStop = False
        '
        'btnHSMenu_Image2
        '
        Me.btnHSMenu_Image2.Location = New System.Drawing.Point(114, 290)
        Me.btnHSMenu_Image2.Name = "btnHSMenu_Image2"
        Me.btnHSMenu_Image2.Size = New System.Drawing.Size(67, 18)
        Me.btnHSMenu_Image2.TabIndex = 3
        Me.btnHSMenu_Image2.Text = "Image 2"
        '
        'btnHSMenu_Image1
        '
        Me.btnHSMenu_Image1.Location = New System.Drawing.Point(22, 290)
        Me.btnHSMenu_Image1.Name = "btnHSMenu_Image1"
        Me.btnHSMenu_Image1.Size = New System.Drawing.Size(67, 18)
        Me.btnHSMenu_Image1.TabIndex = 2
        Me.btnHSMenu_Image1.Text = "Image 1"
        '
        'TextBox2
        '
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox2.Location = New System.Drawing.Point(22, 74)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox2.Size = New System.Drawing.Size(443, 210)
        Me.TextBox2.TabIndex = 1
        Me.TextBox2.Text = resources.GetString("TextBox2.Text")
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.InitialImage = CType(resources.GetObject("PictureBox1.InitialImage"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(66, 10)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(361, 48)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'TextBox1
        '
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1.Location = New System.Drawing.Point(22, 74)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox1.Size = New System.Drawing.Size(443, 210)
        Me.TextBox1.TabIndex = 1
        Me.TextBox1.Text = resources.GetString("TextBox1.Text")
        '
        'btnImage1
        '
        Me.btnImage1.Location = New System.Drawing.Point(22, 290)
        Me.btnImage1.Name = "btnImage1"
        Me.btnImage1.Size = New System.Drawing.Size(67, 18)
        Me.btnImage1.TabIndex = 2
        Me.btnImage1.Text = "Image 1"
        '
        'btnImage2
        '
        Me.btnImage2.Location = New System.Drawing.Point(114, 290)
        Me.btnImage2.Name = "btnImage2"
        Me.btnImage2.Size = New System.Drawing.Size(67, 18)
        Me.btnImage2.TabIndex = 3
        Me.btnImage2.Text = "Image 2"
        '
        'btnImage3
        '
        Me.btnImage3.Location = New System.Drawing.Point(203, 290)
        Me.btnImage3.Name = "btnImage3"
        Me.btnImage3.Size = New System.Drawing.Size(67, 18)
        Me.btnImage3.TabIndex = 4
        Me.btnImage3.Text = "Image 3"
        '
        'btnImage4
        '
        Me.btnImage4.Location = New System.Drawing.Point(297, 290)
        Me.btnImage4.Name = "btnImage4"
        Me.btnImage4.Size = New System.Drawing.Size(67, 18)
        Me.btnImage4.TabIndex = 5
        Me.btnImage4.Text = "Image 4"
        '
        'pnlVFHowto
        '
        Me.pnlVFHowto.BackColor = System.Drawing.Color.Transparent
        Me.pnlVFHowto.BackgroundImage = My.Resources.Resources.Flag
        Me.pnlVFHowto.Controls.Add(Me.btnImage4)
        Me.pnlVFHowto.Controls.Add(Me.btnImage3)
        Me.pnlVFHowto.Controls.Add(Me.btnImage2)
        Me.pnlVFHowto.Controls.Add(Me.btnImage1)
        Me.pnlVFHowto.Controls.Add(Me.TextBox1)
        Me.pnlVFHowto.Controls.Add(Me.PictureBox1)
        Me.pnlVFHowto.Location = New System.Drawing.Point(0, 79)
        Me.pnlVFHowto.Name = "pnlVFHowto"
        Me.pnlVFHowto.Size = New System.Drawing.Size(492, 316)
        Me.pnlVFHowto.TabIndex = 5
        Me.pnlVFHowto.Visible = False
        '
        'pnlDWM
        '
        Me.pnlDWM.BackColor = System.Drawing.Color.White
        Me.pnlDWM.BackgroundImage = My.Resources.Resources.Flag
        Me.pnlDWM.Controls.Add(Me.btnSkipCheck)
        Me.pnlDWM.Controls.Add(Me.lblVistaMayFreeze)
        Me.pnlDWM.Controls.Add(Me.boxChangedButtons)
        Me.pnlDWM.Controls.Add(Me.boxMinMaxEffect)
        Me.pnlDWM.Controls.Add(Me.boxAreoGlass)
        Me.pnlDWM.Controls.Add(Me.boxRemoveBorder)
        Me.pnlDWM.Controls.Add(Me.boxBlurringWindows)
        Me.pnlDWM.Controls.Add(Me.boxD3D)
        Me.pnlDWM.Controls.Add(Me.boxShiftDWM)
        Me.pnlDWM.Controls.Add(Me.boxUnsupportdCards)
        Me.pnlDWM.Controls.Add(Me.Label2)
        Me.pnlDWM.Controls.Add(Me.Label5)
        Me.pnlDWM.Location = New System.Drawing.Point(0, 79)
        Me.pnlDWM.Name = "pnlDWM"
        Me.pnlDWM.Size = New System.Drawing.Size(492, 316)
        Me.pnlDWM.TabIndex = 7
        Me.pnlDWM.Visible = False
        '
        'btnSkipCheck
        '
        Me.btnSkipCheck.Location = New System.Drawing.Point(353, 251)
        Me.btnSkipCheck.Name = "btnSkipCheck"
        Me.btnSkipCheck.Size = New System.Drawing.Size(118, 24)
        Me.btnSkipCheck.TabIndex = 14
        Me.btnSkipCheck.Text = "Skip uxss.exe Check"
        Me.btnSkipCheck.Visible = False
        '
        'lblVistaMayFreeze
        '
        Me.lblVistaMayFreeze.AutoSize = True
        Me.lblVistaMayFreeze.BackColor = System.Drawing.Color.Transparent
        Me.lblVistaMayFreeze.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVistaMayFreeze.Location = New System.Drawing.Point(7, 289)
        Me.lblVistaMayFreeze.Name = "lblVistaMayFreeze"
        Me.lblVistaMayFreeze.Size = New System.Drawing.Size(434, 24)
        Me.lblVistaMayFreeze.TabIndex = 11
        Me.lblVistaMayFreeze.Text = "Due to the inherent instability of a Beta Operating System, Vista may freeze, loc" & _
            "k up, or otherwise result in" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "distorted graphics while under" & _
            "going tweaks. Should this occur, simply log off and back on"
        '
        'boxChangedButtons
        '
        Me.boxChangedButtons.AutoSize = True
        Me.boxChangedButtons.BackColor = System.Drawing.Color.Transparent
        Me.boxChangedButtons.Location = New System.Drawing.Point(33, 149)
        Me.boxChangedButtons.Name = "boxChangedButtons"
        Me.boxChangedButtons.Size = New System.Drawing.Size(216, 17)
        Me.boxChangedButtons.TabIndex = 8
        Me.boxChangedButtons.Text = "Square Minimize/Maximize/Close buttons"
        Me.boxChangedButtons.UseVisualStyleBackColor = False
        '
        'boxMinMaxEffect
        '
        Me.boxMinMaxEffect.AutoSize = True
        Me.boxMinMaxEffect.BackColor = System.Drawing.Color.Transparent
        Me.boxMinMaxEffect.Checked = True
        Me.boxMinMaxEffect.CheckState = System.Windows.Forms.CheckState.Checked
        Me.boxMinMaxEffect.Location = New System.Drawing.Point(33, 123)
        Me.boxMinMaxEffect.Name = "boxMinMaxEffect"
        Me.boxMinMaxEffect.Size = New System.Drawing.Size(145, 17)
        Me.boxMinMaxEffect.TabIndex = 7
        Me.boxMinMaxEffect.Text = "Minimize/Maximize effects"
        Me.boxMinMaxEffect.UseVisualStyleBackColor = False
        '
        'boxAreoGlass
        '
        Me.boxAreoGlass.AutoSize = True
        Me.boxAreoGlass.BackColor = System.Drawing.Color.Transparent
        Me.boxAreoGlass.Checked = True
        Me.boxAreoGlass.CheckState = System.Windows.Forms.CheckState.Checked
        Me.boxAreoGlass.Location = New System.Drawing.Point(33, 198)
        Me.boxAreoGlass.Name = "boxAreoGlass"
        Me.boxAreoGlass.Size = New System.Drawing.Size(109, 17)
        Me.boxAreoGlass.TabIndex = 6
        Me.boxAreoGlass.Text = "Enable Aero Glass"
        Me.boxAreoGlass.UseVisualStyleBackColor = False
        Me.boxAreoGlass.Visible = False
        '
        'boxRemoveBorder
        '
        Me.boxRemoveBorder.AutoSize = True
        Me.boxRemoveBorder.BackColor = System.Drawing.Color.Transparent
        Me.boxRemoveBorder.Location = New System.Drawing.Point(33, 98)
        Me.boxRemoveBorder.Name = "boxRemoveBorder"
        Me.boxRemoveBorder.Size = New System.Drawing.Size(175, 17)
        Me.boxRemoveBorder.TabIndex = 5
        Me.boxRemoveBorder.Text = "Remove border around windows"
        Me.boxRemoveBorder.UseVisualStyleBackColor = False
        '
        'boxBlurringWindows
        '
        Me.boxBlurringWindows.AutoSize = True
        Me.boxBlurringWindows.BackColor = System.Drawing.Color.Transparent
        Me.boxBlurringWindows.Checked = True
        Me.boxBlurringWindows.CheckState = System.Windows.Forms.CheckState.Checked
        Me.boxBlurringWindows.Location = New System.Drawing.Point(33, 222)
        Me.boxBlurringWindows.Name = "boxBlurringWindows"
        Me.boxBlurringWindows.Size = New System.Drawing.Size(189, 17)
        Me.boxBlurringWindows.TabIndex = 4
        Me.boxBlurringWindows.Text = "Enable blurring behind the windows"
        Me.boxBlurringWindows.UseVisualStyleBackColor = False
        Me.boxBlurringWindows.Visible = False
        '
        'boxD3D
        '
        Me.boxD3D.AutoSize = True
        Me.boxD3D.BackColor = System.Drawing.Color.Transparent
        Me.boxD3D.Location = New System.Drawing.Point(33, 174)
        Me.boxD3D.Name = "boxD3D"
        Me.boxD3D.Size = New System.Drawing.Size(172, 17)
        Me.boxD3D.TabIndex = 3
        Me.boxD3D.Text = "Force software to use Direct 3D"
        Me.boxD3D.UseVisualStyleBackColor = False
        '
        'boxShiftDWM
        '
        Me.boxShiftDWM.AutoSize = True
        Me.boxShiftDWM.BackColor = System.Drawing.Color.Transparent
        Me.boxShiftDWM.Location = New System.Drawing.Point(33, 73)
        Me.boxShiftDWM.Name = "boxShiftDWM"
        Me.boxShiftDWM.Size = New System.Drawing.Size(291, 17)
        Me.boxShiftDWM.TabIndex = 2
        Me.boxShiftDWM.Text = "Slow down DWM animations when shift key is held down"
        Me.boxShiftDWM.UseVisualStyleBackColor = False
        '
        'boxUnsupportdCards
        '
        Me.boxUnsupportdCards.AutoSize = True
        Me.boxUnsupportdCards.BackColor = System.Drawing.Color.Transparent
        Me.boxUnsupportdCards.Checked = True
        Me.boxUnsupportdCards.CheckState = System.Windows.Forms.CheckState.Checked
        Me.boxUnsupportdCards.Location = New System.Drawing.Point(33, 48)
        Me.boxUnsupportdCards.Name = "boxUnsupportdCards"
        Me.boxUnsupportdCards.Size = New System.Drawing.Size(183, 17)
        Me.boxUnsupportdCards.TabIndex = 1
        Me.boxUnsupportdCards.Text = "Do not support unsupported cards"
        Me.boxUnsupportdCards.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte), True)
        Me.Label2.Location = New System.Drawing.Point(11, 7)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(495, 32)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Note: DWM tweaks require a restart of DWM (Click ""Implement Changes)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "If you are not" & _
            " using LDDM drivers, VistaTweakPRO may not render correctly"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(-1, -11)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(0, 0)
        Me.Label5.TabIndex = 13
        '
        'btnDWMDone
        '
        Me.btnDWMDone.BackColor = System.Drawing.Color.Transparent
        Me.btnDWMDone.Location = New System.Drawing.Point(383, 397)
        Me.btnDWMDone.Name = "btnDWMDone"
        Me.btnDWMDone.Size = New System.Drawing.Size(110, 23)
        Me.btnDWMDone.TabIndex = 9
        Me.btnDWMDone.Text = "&Implement Changes"
        Me.btnDWMDone.UseVisualStyleBackColor = False
        Me.btnDWMDone.Visible = False
        '
        'pnlMiscTweaks
        '
        Me.pnlMiscTweaks.BackColor = System.Drawing.Color.Transparent
        Me.pnlMiscTweaks.BackgroundImage = My.Resources.Resources.Flag
        Me.pnlMiscTweaks.Controls.Add(Me.boxCmdPrompt)
        Me.pnlMiscTweaks.Controls.Add(Me.grpAddNewShortcuts)
        Me.pnlMiscTweaks.Controls.Add(Me.boxShortcutArrow)
        Me.pnlMiscTweaks.Controls.Add(Me.boxShortcutText)
        Me.pnlMiscTweaks.Controls.Add(Me.grpRegOrgName)
        Me.pnlMiscTweaks.Controls.Add(Me.grpDesktopIconSize)
        Me.pnlMiscTweaks.Controls.Add(Me.boxAdminLogon)
        Me.pnlMiscTweaks.Controls.Add(Me.grpChangeIETitlebar)
        Me.pnlMiscTweaks.Controls.Add(Me.grpSMIconSize)
        Me.pnlMiscTweaks.ForeColor = System.Drawing.Color.Cornsilk
        Me.pnlMiscTweaks.Location = New System.Drawing.Point(0, 79)
        Me.pnlMiscTweaks.Name = "pnlMiscTweaks"
        Me.pnlMiscTweaks.Size = New System.Drawing.Size(492, 316)
        Me.pnlMiscTweaks.TabIndex = 8
        Me.pnlMiscTweaks.Visible = False
        '
        'boxCmdPrompt
        '
        Me.boxCmdPrompt.AutoSize = True
        Me.boxCmdPrompt.ForeColor = System.Drawing.Color.Black
        Me.boxCmdPrompt.Location = New System.Drawing.Point(21, 52)
        Me.boxCmdPrompt.Name = "boxCmdPrompt"
        Me.boxCmdPrompt.Size = New System.Drawing.Size(245, 17)
        Me.boxCmdPrompt.TabIndex = 17
        Me.boxCmdPrompt.Text = "Add ""Command Prompt Here""  to context menu"
        Me.boxCmdPrompt.Visible = False
        '
        'grpAddNewShortcuts
        '
        Me.grpAddNewShortcuts.Controls.Add(Me.lblAddShortcuts)
        Me.grpAddNewShortcuts.Controls.Add(Me.btnCreateShortcut)
        Me.grpAddNewShortcuts.Controls.Add(Me.ChooseLocation)
        Me.grpAddNewShortcuts.Controls.Add(Me.ChooseProgram)
        Me.grpAddNewShortcuts.Location = New System.Drawing.Point(313, 13)
        Me.grpAddNewShortcuts.Name = "grpAddNewShortcuts"
        Me.grpAddNewShortcuts.Size = New System.Drawing.Size(173, 215)
        Me.grpAddNewShortcuts.TabIndex = 16
        Me.grpAddNewShortcuts.TabStop = False
        Me.grpAddNewShortcuts.Text = "Add Shortcuts"
        '
        'lblAddShortcuts
        '
        Me.lblAddShortcuts.AutoSize = True
        Me.lblAddShortcuts.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAddShortcuts.Location = New System.Drawing.Point(9, 14)
        Me.lblAddShortcuts.Name = "lblAddShortcuts"
        Me.lblAddShortcuts.Size = New System.Drawing.Size(148, 52)
        Me.lblAddShortcuts.TabIndex = 4
        Me.lblAddShortcuts.Text = "This will make shortcuts of files" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "otherwise hard to get on your " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Desktop," & _
            " in the Start menu, or" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "in Start Menu/System Tools"
        '
        'btnCreateShortcut
        '
        Me.btnCreateShortcut.ForeColor = System.Drawing.Color.Black
        Me.btnCreateShortcut.Location = New System.Drawing.Point(5, 189)
        Me.btnCreateShortcut.Name = "btnCreateShortcut"
        Me.btnCreateShortcut.Size = New System.Drawing.Size(163, 23)
        Me.btnCreateShortcut.TabIndex = 3
        Me.btnCreateShortcut.Text = "Create Shortcuts"
        '
        'ChooseLocation
        '
        Me.ChooseLocation.FormattingEnabled = True
        Me.ChooseLocation.Items.AddRange(New Object() {"Start Menu", "Desktop", "Start Menu - Accessories\System Tools"})
        Me.ChooseLocation.Location = New System.Drawing.Point(5, 165)
        Me.ChooseLocation.Name = "ChooseLocation"
        Me.ChooseLocation.Size = New System.Drawing.Size(163, 21)
        Me.ChooseLocation.TabIndex = 2
        Me.ChooseLocation.Text = "Choose location"
        '
        'ChooseProgram
        '
        Me.ChooseProgram.CheckOnClick = True
        Me.ChooseProgram.FormattingEnabled = True
        Me.ChooseProgram.Items.AddRange(New Object() {"Windows Defragmenter", "Service Editor", "Device Manager", "Group Policy Editor", "DirectX Diagnosis"})
        Me.ChooseProgram.Location = New System.Drawing.Point(5, 72)
        Me.ChooseProgram.Name = "ChooseProgram"
        Me.ChooseProgram.ScrollAlwaysVisible = True
        Me.ChooseProgram.Size = New System.Drawing.Size(163, 89)
        Me.ChooseProgram.TabIndex = 1
        Me.ChooseProgram.ThreeDCheckBoxes = True
        '
        'boxShortcutArrow
        '
        Me.boxShortcutArrow.AutoSize = True
        Me.boxShortcutArrow.ForeColor = System.Drawing.Color.Black
        Me.boxShortcutArrow.Location = New System.Drawing.Point(21, 30)
        Me.boxShortcutArrow.Name = "boxShortcutArrow"
        Me.boxShortcutArrow.Size = New System.Drawing.Size(203, 17)
        Me.boxShortcutArrow.TabIndex = 15
        Me.boxShortcutArrow.Text = "Remove Shortcut arrow from shortucts"
        '
        'boxShortcutText
        '
        Me.boxShortcutText.AutoSize = True
        Me.boxShortcutText.ForeColor = System.Drawing.Color.Black
        Me.boxShortcutText.Location = New System.Drawing.Point(21, 74)
        Me.boxShortcutText.Name = "boxShortcutText"
        Me.boxShortcutText.Size = New System.Drawing.Size(266, 17)
        Me.boxShortcutText.TabIndex = 14
        Me.boxShortcutText.Text = "Disallow ""- Shortcut""  from being added to shortcuts"
        Me.boxShortcutText.Visible = False
        '
        'grpRegOrgName
        '
        Me.grpRegOrgName.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.grpRegOrgName.Controls.Add(Me.lblRegOrgName)
        Me.grpRegOrgName.Controls.Add(Me.lblRegName)
        Me.grpRegOrgName.Controls.Add(Me.lblOrgName)
        Me.grpRegOrgName.Controls.Add(Me.btnOrgName)
        Me.grpRegOrgName.Controls.Add(Me.btnRegName)
        Me.grpRegOrgName.Controls.Add(Me.txtOrgName)
        Me.grpRegOrgName.Controls.Add(Me.txtRegName)
        Me.grpRegOrgName.Location = New System.Drawing.Point(5, 118)
        Me.grpRegOrgName.Name = "grpRegOrgName"
        Me.grpRegOrgName.Size = New System.Drawing.Size(304, 110)
        Me.grpRegOrgName.TabIndex = 13
        Me.grpRegOrgName.TabStop = False
        Me.grpRegOrgName.Text = "Change the registered owner and organization"
        '
        'lblRegOrgName
        '
        Me.lblRegOrgName.AutoSize = True
        Me.lblRegOrgName.ForeColor = System.Drawing.Color.Black
        Me.lblRegOrgName.Location = New System.Drawing.Point(5, 18)
        Me.lblRegOrgName.Name = "lblRegOrgName"
        Me.lblRegOrgName.Size = New System.Drawing.Size(290, 26)
        Me.lblRegOrgName.TabIndex = 6
        Me.lblRegOrgName.Text = "By default, Vista uses ""Windows User"" as the registered user" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "name. This will allow you to" & _
            " change it and the Organization"
        '
        'lblRegName
        '
        Me.lblRegName.AutoSize = True
        Me.lblRegName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRegName.ForeColor = System.Drawing.Color.Black
        Me.lblRegName.Location = New System.Drawing.Point(6, 85)
        Me.lblRegName.Name = "lblRegName"
        Me.lblRegName.Size = New System.Drawing.Size(108, 13)
        Me.lblRegName.TabIndex = 5
        Me.lblRegName.Text = "Registered Owner:"
        '
        'lblOrgName
        '
        Me.lblOrgName.AutoSize = True
        Me.lblOrgName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOrgName.ForeColor = System.Drawing.Color.Black
        Me.lblOrgName.Location = New System.Drawing.Point(5, 57)
        Me.lblOrgName.Name = "lblOrgName"
        Me.lblOrgName.Size = New System.Drawing.Size(114, 13)
        Me.lblOrgName.TabIndex = 4
        Me.lblOrgName.Text = "Organization Name:"
        '
        'btnOrgName
        '
        Me.btnOrgName.ForeColor = System.Drawing.Color.Black
        Me.btnOrgName.Location = New System.Drawing.Point(248, 53)
        Me.btnOrgName.Name = "btnOrgName"
        Me.btnOrgName.Size = New System.Drawing.Size(52, 23)
        Me.btnOrgName.TabIndex = 3
        Me.btnOrgName.Text = "Change"
        '
        'btnRegName
        '
        Me.btnRegName.ForeColor = System.Drawing.Color.Black
        Me.btnRegName.Location = New System.Drawing.Point(248, 81)
        Me.btnRegName.Name = "btnRegName"
        Me.btnRegName.Size = New System.Drawing.Size(53, 23)
        Me.btnRegName.TabIndex = 2
        Me.btnRegName.Text = "Change"
        '
        'txtOrgName
        '
        Me.txtOrgName.Location = New System.Drawing.Point(126, 55)
        Me.txtOrgName.Name = "txtOrgName"
        Me.txtOrgName.Size = New System.Drawing.Size(117, 20)
        Me.txtOrgName.TabIndex = 1
        '
        'txtRegName
        '
        Me.txtRegName.Location = New System.Drawing.Point(126, 83)
        Me.txtRegName.Name = "txtRegName"
        Me.txtRegName.Size = New System.Drawing.Size(117, 20)
        Me.txtRegName.TabIndex = 0
        '
        'grpDesktopIconSize
        '
        Me.grpDesktopIconSize.Controls.Add(Me.btnDesktopXP)
        Me.grpDesktopIconSize.Controls.Add(Me.btnDesktopIcon)
        Me.grpDesktopIconSize.Controls.Add(Me.lblDesktopIcon)
        Me.grpDesktopIconSize.Controls.Add(Me.txtDesktopIcon)
        Me.grpDesktopIconSize.Location = New System.Drawing.Point(168, 230)
        Me.grpDesktopIconSize.Name = "grpDesktopIconSize"
        Me.grpDesktopIconSize.Size = New System.Drawing.Size(148, 80)
        Me.grpDesktopIconSize.TabIndex = 11
        Me.grpDesktopIconSize.TabStop = False
        Me.grpDesktopIconSize.Text = "Change Desktop icon size"
        '
        'btnDesktopXP
        '
        Me.btnDesktopXP.ForeColor = System.Drawing.Color.Black
        Me.btnDesktopXP.Location = New System.Drawing.Point(112, 51)
        Me.btnDesktopXP.Name = "btnDesktopXP"
        Me.btnDesktopXP.Size = New System.Drawing.Size(26, 20)
        Me.btnDesktopXP.TabIndex = 13
        Me.btnDesktopXP.Text = "XP"
        '
        'btnDesktopIcon
        '
        Me.btnDesktopIcon.ForeColor = System.Drawing.Color.Black
        Me.btnDesktopIcon.Location = New System.Drawing.Point(55, 51)
        Me.btnDesktopIcon.Name = "btnDesktopIcon"
        Me.btnDesktopIcon.Size = New System.Drawing.Size(57, 20)
        Me.btnDesktopIcon.TabIndex = 2
        Me.btnDesktopIcon.Text = "Change"
        '
        'lblDesktopIcon
        '
        Me.lblDesktopIcon.AutoSize = True
        Me.lblDesktopIcon.ForeColor = System.Drawing.Color.Black
        Me.lblDesktopIcon.Location = New System.Drawing.Point(6, 16)
        Me.lblDesktopIcon.Name = "lblDesktopIcon"
        Me.lblDesktopIcon.Size = New System.Drawing.Size(130, 26)
        Me.lblDesktopIcon.TabIndex = 1
        Me.lblDesktopIcon.Text = "Enter icon size for Desktop" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "icons (Max 128px)"
        '
        'txtDesktopIcon
        '
        Me.txtDesktopIcon.Location = New System.Drawing.Point(6, 51)
        Me.txtDesktopIcon.MaxLength = 3
        Me.txtDesktopIcon.Name = "txtDesktopIcon"
        Me.txtDesktopIcon.Size = New System.Drawing.Size(43, 20)
        Me.txtDesktopIcon.TabIndex = 0
        Me.txtDesktopIcon.WordWrap = False
        '
        'boxAdminLogon
        '
        Me.boxAdminLogon.AutoSize = True
        Me.boxAdminLogon.ForeColor = System.Drawing.Color.Black
        Me.boxAdminLogon.Location = New System.Drawing.Point(21, 8)
        Me.boxAdminLogon.Name = "boxAdminLogon"
        Me.boxAdminLogon.Size = New System.Drawing.Size(184, 17)
        Me.boxAdminLogon.TabIndex = 10
        Me.boxAdminLogon.Text = "Add Administrator to Logon screen"
        '
        'grpChangeIETitlebar
        '
        Me.grpChangeIETitlebar.Controls.Add(Me.btnIETitle)
        Me.grpChangeIETitlebar.Controls.Add(Me.lblIETitle)
        Me.grpChangeIETitlebar.Controls.Add(Me.txtIETitle)
        Me.grpChangeIETitlebar.Location = New System.Drawing.Point(320, 230)
        Me.grpChangeIETitlebar.Name = "grpChangeIETitlebar"
        Me.grpChangeIETitlebar.Size = New System.Drawing.Size(167, 80)
        Me.grpChangeIETitlebar.TabIndex = 9
        Me.grpChangeIETitlebar.TabStop = False
        Me.grpChangeIETitlebar.Text = "Change IE titlebar"
        '
        'btnIETitle
        '
        Me.btnIETitle.ForeColor = System.Drawing.Color.Black
        Me.btnIETitle.Location = New System.Drawing.Point(105, 51)
        Me.btnIETitle.Name = "btnIETitle"
        Me.btnIETitle.Size = New System.Drawing.Size(56, 20)
        Me.btnIETitle.TabIndex = 2
        Me.btnIETitle.Text = "Change"
        '
        'lblIETitle
        '
        Me.lblIETitle.AutoSize = True
        Me.lblIETitle.ForeColor = System.Drawing.Color.Black
        Me.lblIETitle.Location = New System.Drawing.Point(5, 16)
        Me.lblIETitle.Name = "lblIETitle"
        Me.lblIETitle.Size = New System.Drawing.Size(150, 26)
        Me.lblIETitle.TabIndex = 1
        Me.lblIETitle.Text = "Enter the label you want to add" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to Internet Explorer"
        '
        'txtIETitle
        '
        Me.txtIETitle.Location = New System.Drawing.Point(5, 51)
        Me.txtIETitle.MaxLength = 10000
        Me.txtIETitle.Name = "txtIETitle"
        Me.txtIETitle.Size = New System.Drawing.Size(95, 20)
        Me.txtIETitle.TabIndex = 0
        Me.txtIETitle.WordWrap = False
        '
        'grpSMIconSize
        '
        Me.grpSMIconSize.Controls.Add(Me.btnSMIcon)
        Me.grpSMIconSize.Controls.Add(Me.lblSMIcon)
        Me.grpSMIconSize.Controls.Add(Me.txtSMIcon)
        Me.grpSMIconSize.Location = New System.Drawing.Point(5, 230)
        Me.grpSMIconSize.Name = "grpSMIconSize"
        Me.grpSMIconSize.Size = New System.Drawing.Size(159, 80)
        Me.grpSMIconSize.TabIndex = 7
        Me.grpSMIconSize.TabStop = False
        Me.grpSMIconSize.Text = "Change Start Menu icon size"
        '
        'btnSMIcon
        '
        Me.btnSMIcon.ForeColor = System.Drawing.Color.Black
        Me.btnSMIcon.Location = New System.Drawing.Point(55, 51)
        Me.btnSMIcon.Name = "btnSMIcon"
        Me.btnSMIcon.Size = New System.Drawing.Size(78, 20)
        Me.btnSMIcon.TabIndex = 2
        Me.btnSMIcon.Text = "Change size"
        '
        'lblSMIcon
        '
        Me.lblSMIcon.AutoSize = True
        Me.lblSMIcon.ForeColor = System.Drawing.Color.Black
        Me.lblSMIcon.Location = New System.Drawing.Point(5, 15)
        Me.lblSMIcon.Name = "lblSMIcon"
        Me.lblSMIcon.Size = New System.Drawing.Size(142, 26)
        Me.lblSMIcon.TabIndex = 1
        Me.lblSMIcon.Text = "Enter icon size for Start Menu" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "icons (Max 128px)"
        '
        'txtSMIcon
        '
        Me.txtSMIcon.Location = New System.Drawing.Point(6, 51)
        Me.txtSMIcon.MaxLength = 3
        Me.txtSMIcon.Name = "txtSMIcon"
        Me.txtSMIcon.Size = New System.Drawing.Size(43, 20)
        Me.txtSMIcon.TabIndex = 0
        Me.txtSMIcon.WordWrap = False
        '
        'btnRestartExplorer
        '
        Me.btnRestartExplorer.ForeColor = System.Drawing.Color.Black
        Me.btnRestartExplorer.Location = New System.Drawing.Point(383, 397)
        Me.btnRestartExplorer.Name = "btnRestartExplorer"
        Me.btnRestartExplorer.Size = New System.Drawing.Size(110, 23)
        Me.btnRestartExplorer.TabIndex = 12
        Me.btnRestartExplorer.Text = "Restart Explorer"
        Me.btnRestartExplorer.Visible = False
        '
        'pnlHowto_VSP
        '
        Me.pnlHowto_VSP.BackColor = System.Drawing.Color.Transparent
        Me.pnlHowto_VSP.BackgroundImage = My.Resources.Resources.Flag
        Me.pnlHowto_VSP.Controls.Add(Me.btnVSP_Image7)
        Me.pnlHowto_VSP.Controls.Add(Me.btnVSP_Image6)
        Me.pnlHowto_VSP.Controls.Add(Me.btnVSP_Image5)
        Me.pnlHowto_VSP.Controls.Add(Me.btnVSP_Image4)
        Me.pnlHowto_VSP.Controls.Add(Me.btnVSP_Image3)
        Me.pnlHowto_VSP.Controls.Add(Me.btnVSP_Image2)
        Me.pnlHowto_VSP.Controls.Add(Me.btnVSP_Image1)
        Me.pnlHowto_VSP.Controls.Add(Me.TextBox4)
        Me.pnlHowto_VSP.Controls.Add(Me.PictureBox3)
        Me.pnlHowto_VSP.Location = New System.Drawing.Point(0, 79)
        Me.pnlHowto_VSP.Name = "pnlHowto_VSP"
        Me.pnlHowto_VSP.Size = New System.Drawing.Size(492, 316)
        Me.pnlHowto_VSP.TabIndex = 9
        Me.pnlHowto_VSP.Visible = False
        '
        'btnVSP_Image7
        '
        Me.btnVSP_Image7.Location = New System.Drawing.Point(423, 290)
        Me.btnVSP_Image7.Name = "btnVSP_Image7"
        Me.btnVSP_Image7.Size = New System.Drawing.Size(67, 18)
        Me.btnVSP_Image7.TabIndex = 8
        Me.btnVSP_Image7.Text = "Image 7"
        '
        'btnVSP_Image6
        '
        Me.btnVSP_Image6.Location = New System.Drawing.Point(353, 290)
        Me.btnVSP_Image6.Name = "btnVSP_Image6"
        Me.btnVSP_Image6.Size = New System.Drawing.Size(67, 18)
        Me.btnVSP_Image6.TabIndex = 7
        Me.btnVSP_Image6.Text = "Image 6"
        '
        'btnVSP_Image5
        '
        Me.btnVSP_Image5.Location = New System.Drawing.Point(283, 290)
        Me.btnVSP_Image5.Name = "btnVSP_Image5"
        Me.btnVSP_Image5.Size = New System.Drawing.Size(67, 18)
        Me.btnVSP_Image5.TabIndex = 6
        Me.btnVSP_Image5.Text = "Image 5"
        '
        'btnVSP_Image4
        '
        Me.btnVSP_Image4.Location = New System.Drawing.Point(213, 290)
        Me.btnVSP_Image4.Name = "btnVSP_Image4"
        Me.btnVSP_Image4.Size = New System.Drawing.Size(67, 18)
        Me.btnVSP_Image4.TabIndex = 5
        Me.btnVSP_Image4.Text = "Image 4"
        '
        'btnVSP_Image3
        '
        Me.btnVSP_Image3.Location = New System.Drawing.Point(143, 290)
        Me.btnVSP_Image3.Name = "btnVSP_Image3"
        Me.btnVSP_Image3.Size = New System.Drawing.Size(67, 18)
        Me.btnVSP_Image3.TabIndex = 4
        Me.btnVSP_Image3.Text = "Image 3"
        '
        'btnVSP_Image2
        '
        Me.btnVSP_Image2.Location = New System.Drawing.Point(73, 290)
        Me.btnVSP_Image2.Name = "btnVSP_Image2"
        Me.btnVSP_Image2.Size = New System.Drawing.Size(67, 18)
        Me.btnVSP_Image2.TabIndex = 3
        Me.btnVSP_Image2.Text = "Image 2"
        '
        'btnVSP_Image1
        '
        Me.btnVSP_Image1.Location = New System.Drawing.Point(3, 290)
        Me.btnVSP_Image1.Name = "btnVSP_Image1"
        Me.btnVSP_Image1.Size = New System.Drawing.Size(67, 18)
        Me.btnVSP_Image1.TabIndex = 2
        Me.btnVSP_Image1.Text = "Image 1"
        '
        'TextBox4
        '
        Me.TextBox4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox4.Location = New System.Drawing.Point(22, 74)
        Me.TextBox4.Multiline = True
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.ReadOnly = True
        Me.TextBox4.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox4.Size = New System.Drawing.Size(443, 210)
        Me.TextBox4.TabIndex = 1
        Me.TextBox4.Text = resources.GetString("TextBox4.Text")
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.InitialImage = CType(resources.GetObject("PictureBox3.InitialImage"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(66, 10)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(361, 48)
        Me.PictureBox3.TabIndex = 0
        Me.PictureBox3.TabStop = False
        '
        'StripStatus
        '
        Me.StripStatus.BackColor = System.Drawing.SystemColors.Desktop
        Me.StripStatus.BackgroundImage = My.Resources.Resources.Blue
        Me.StripStatus.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Status})
        Me.StripStatus.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Table
        Me.StripStatus.Location = New System.Drawing.Point(0, 396)
        Me.StripStatus.Name = "StripStatus"
        Me.StripStatus.RenderMode = System.Windows.Forms.ToolStripRenderMode.ManagerRenderMode
        Me.StripStatus.Size = New System.Drawing.Size(492, 23)
        Me.StripStatus.SizingGrip = False
        Me.StripStatus.TabIndex = 10
        Me.StripStatus.Text = "StatusStrip1"
        '
        'Status
        '
        Me.Status.ActiveLinkColor = System.Drawing.Color.RosyBrown
        Me.Status.ForeColor = System.Drawing.Color.White
        Me.Status.LinkColor = System.Drawing.Color.White
        Me.Status.Name = "Status"
        '
        'pnlNewSM
        '
        Me.pnlNewSM.BackColor = System.Drawing.Color.Transparent
        Me.pnlNewSM.BackgroundImage = My.Resources.Resources.Flag
        Me.pnlNewSM.Controls.Add(Me.PictureBox4)
        Me.pnlNewSM.Controls.Add(Me.btnSM_Image2)
        Me.pnlNewSM.Controls.Add(Me.btnSM_Image1)
        Me.pnlNewSM.Controls.Add(Me.TextBox5)
        Me.pnlNewSM.Location = New System.Drawing.Point(0, 79)
        Me.pnlNewSM.Name = "pnlNewSM"
        Me.pnlNewSM.Size = New System.Drawing.Size(492, 316)
        Me.pnlNewSM.TabIndex = 11
        Me.pnlNewSM.Visible = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(66, 10)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(361, 48)
        Me.PictureBox4.TabIndex = 4
        Me.PictureBox4.TabStop = False
        '
        'btnSM_Image2
        '
        Me.btnSM_Image2.Location = New System.Drawing.Point(114, 290)
        Me.btnSM_Image2.Name = "btnSM_Image2"
        Me.btnSM_Image2.Size = New System.Drawing.Size(67, 18)
        Me.btnSM_Image2.TabIndex = 3
        Me.btnSM_Image2.Text = "Image 2"
        '
        'btnSM_Image1
        '
        Me.btnSM_Image1.Location = New System.Drawing.Point(22, 290)
        Me.btnSM_Image1.Name = "btnSM_Image1"
        Me.btnSM_Image1.Size = New System.Drawing.Size(67, 18)
        Me.btnSM_Image1.TabIndex = 2
        Me.btnSM_Image1.Text = "Image 1"
        '
        'TextBox5
        '
        Me.TextBox5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox5.Location = New System.Drawing.Point(22, 74)
        Me.TextBox5.Multiline = True
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.ReadOnly = True
        Me.TextBox5.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox5.Size = New System.Drawing.Size(443, 210)
        Me.TextBox5.TabIndex = 1
        Me.TextBox5.Text = resources.GetString("TextBox5.Text")
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(260, 295)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(53, 20)
        Me.Button1.TabIndex = 15
        Me.Button1.Text = "5112"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(323, 295)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(53, 20)
        Me.Button2.TabIndex = 16
        Me.Button2.Text = "5219"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(492, 419)
        Me.Controls.Add(Me.pnlIntro)
        Me.Controls.Add(Me.btnDWMDone)
        Me.Controls.Add(Me.btnRestartExplorer)
        Me.Controls.Add(Me.ToolStrip)
        Me.Controls.Add(Me.StripStatus)
        Me.Controls.Add(Me.MainMenu)
        Me.Controls.Add(Me.pnlHowto_VSP)
        Me.Controls.Add(Me.pnlHowtoMagnify)
        Me.Controls.Add(Me.pnlNewSM)
        Me.Controls.Add(Me.pnlVFHowto)
        Me.Controls.Add(Me.pnlDWM)
        Me.Controls.Add(Me.pnlMiscTweaks)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MainMenu
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "VistaTweakPRO - Build 0.85 (Beta 1)"
        Me.MainMenu.ResumeLayout(False)
        Me.ToolStrip.ResumeLayout(False)
        Me.pnlIntro.ResumeLayout(False)
        Me.pnlIntro.PerformLayout()
        CType(Me.picIntroGlobe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlHowtoMagnify.ResumeLayout(False)
        Me.pnlHowtoMagnify.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlVFHowto.ResumeLayout(False)
        Me.pnlVFHowto.PerformLayout()
        Me.pnlDWM.ResumeLayout(False)
        Me.pnlDWM.PerformLayout()
        Me.pnlMiscTweaks.ResumeLayout(False)
        Me.pnlMiscTweaks.PerformLayout()
        Me.grpAddNewShortcuts.ResumeLayout(False)
        Me.grpAddNewShortcuts.PerformLayout()
        Me.grpRegOrgName.ResumeLayout(False)
        Me.grpRegOrgName.PerformLayout()
        Me.grpDesktopIconSize.ResumeLayout(False)
        Me.grpDesktopIconSize.PerformLayout()
        Me.grpChangeIETitlebar.ResumeLayout(False)
        Me.grpChangeIETitlebar.PerformLayout()
        Me.grpSMIconSize.ResumeLayout(False)
        Me.grpSMIconSize.PerformLayout()
        Me.pnlHowto_VSP.ResumeLayout(False)
        Me.pnlHowto_VSP.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StripStatus.ResumeLayout(False)
        Me.pnlNewSM.ResumeLayout(False)
        Me.pnlNewSM.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
