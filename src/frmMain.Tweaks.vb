' Handles the main form's events by turning clicks into registry writes, process kills and
' status-bar hints. Click handlers read a text box or check state, trim the text, and pass a key
' path, value name and value to registry helpers defined elsewhere in the class; most then report
' through StatusBar. The icon-size handlers first read AdvancedOptions under the program's own key
' and skip their size check when it equals 1, and leaving the tools menu deletes that value. The
' DWM check boxes enable and disable one another, so glass gates every dependent option and the
' min/max effect also gates the slow-motion option. Hover handlers only set a hint, and panel
' hovers blank it again, so the hint follows the pointer.
Imports Microsoft.Win32

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checked already holds its new state when Click fires, so a checked box deletes IsShortcut
    ''' under HKCR\lnkfile and an unchecked box writes it back.
    ''' </summary>
    Private Sub boxShortcutArrow_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles boxShortcutArrow.Click

        If boxShortcutArrow.Checked Then
            DeleteValueClassesRoot("lnkfile", "IsShortcut")
            StatusBar("The shortcut arrow will not be on shortcuts anymore")
        Else
            Dim regtweaks As RegistryKey
            ' The key is opened writable because SetValue needs write access, and the value is
            ' restored as an empty string of kind String under the same name the checked branch
            ' deletes; Close releases the handle.
            regtweaks = Registry.ClassesRoot.OpenSubKey("lnkfile", True)
            regtweaks.SetValue("IsShortcut", "", RegistryValueKind.String)
            regtweaks.Close()
            StatusBar("The shortcut arrow has been re-added to shortcuts")
        End If


    End Sub

    Private Sub btnIETitle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIETitle.Click
        ' The trimmed text goes to Window Title under the current user's Internet Explorer Main
        ' key, so leading and trailing spaces typed in the box never reach the registry.
        CreateValueStringCurrentUser("Software\Microsoft\Internet Explorer\Main", "Window Title", Trim(txtIETitle.Text))
        StatusBar("You must restart IE for the changes to take effect")
    End Sub

    Private Sub btnOrgName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOrgName.Click
        ' Uses CreateValueString, the helper without the CurrentUser suffix, while the IE title
        ' uses the CurrentUser variant; RegisteredOwner below is written the same way under the
        ' same path.
        CreateValueString("SOFTWARE\Microsoft\Windows NT\CurrentVersion", "RegisteredOrganization", Trim(txtOrgName.Text))
        StatusBar("The Registered Organization name has been updated")
    End Sub

    Private Sub btnRegName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegName.Click
        CreateValueString("SOFTWARE\Microsoft\Windows NT\CurrentVersion", "RegisteredOwner", Trim(txtRegName.Text))
        StatusBar("The Registered User name has been updated")
    End Sub

    Private Sub btnSMIcon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSMIcon.Click
        ' When the AdvancedOptions value under the program's own key equals 1, any text is written
        ' without the size check. Outside advanced options mode this handler shows no status text
        ' after a successful write.
        If FindValue("SOFTWARE\JalteTec", "AdvancedOptions") = 1 Then
            ' Shell Icon Size is written with the string helper, unlike the desktop size, so the
            ' trimmed text is stored as text.
            CreateValueStringCurrentUser("Control Panel\Desktop\WindowMetrics\", "Shell Icon Size", Trim(txtSMIcon.Text))
            StatusBar("You have to restart explorer for changes to take effect")
        Else
            ' The check compares the raw text but the write uses the trimmed text, so " 32" with a
            ' leading space is rejected even though "32" would be stored. The accepted set is 16,
            ' 32, 48, 64, 72, 80, 96, 112 and 128, and each entry must match exactly, so "032"
            ' fails.
            If txtSMIcon.Text = "128" Or txtSMIcon.Text = "112" Or txtSMIcon.Text = "96" Or txtSMIcon.Text = "80" Or txtSMIcon.Text = "72" Or txtSMIcon.Text = "64" Or txtSMIcon.Text = "48" Or txtSMIcon.Text = "32" Or txtSMIcon.Text = "16" Then
                CreateValueStringCurrentUser("Control Panel\Desktop\WindowMetrics\", "Shell Icon Size", Trim(txtSMIcon.Text))
            Else
                MsgBox("Please enter one of the following numbers: 16, 32, 48, 64, 80, 96, 112, or 128")
            End If
        End If
    End Sub

    Private Sub btnDesktopIcon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDesktopIcon.Click
        ' Same advanced options bypass as the Start Menu size. The trimmed text goes straight to
        ' IconSize under Bags\1\Desktop as a DWORD, so it must still be a number.
        If FindValue("SOFTWARE\JalteTec", "AdvancedOptions") = 1 Then
            CreateValueCurrentUser("Software\Microsoft\Windows\Shell\Bags\1\Desktop", "IconSize", Trim(txtDesktopIcon.Text))
            StatusBar("You have to restart explorer for changes to take effect")
        Else
            ' Same exact-text comparison and the same accepted set as the Start Menu size check.
            If txtDesktopIcon.Text = "128" Or txtDesktopIcon.Text = "112" Or txtDesktopIcon.Text = "96" Or txtDesktopIcon.Text = "80" Or txtDesktopIcon.Text = "72" Or txtDesktopIcon.Text = "64" Or txtDesktopIcon.Text = "48" Or txtDesktopIcon.Text = "32" Or txtDesktopIcon.Text = "16" Then
                Dim regtweaks As RegistryKey
                regtweaks = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\Shell\Bags\1\Desktop", True)
                ' The write goes through CreateValueCurrentUser with the full path, so the key
                ' opened just above must exist for Close to run.
                CreateValueCurrentUser("Software\Microsoft\Windows\Shell\Bags\1\Desktop", "IconSize", Trim(txtDesktopIcon.Text))
                regtweaks.Close()
                StatusBar("You have to restart explorer for changes to take effect")
            Else
                MsgBox("Please enter one of the following numbers: 16, 32, 48, 64, 80, 96, 112, or 128")
            End If
        End If
    End Sub

    Private Sub btnDesktopXP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDesktopXP.Click
        ' Setting the box first keeps the displayed size in step with the stored one, and Trim of
        ' "32" gives "32". This path bypasses both the AdvancedOptions lookup and the size check.
        txtDesktopIcon.Text = "32"
        CreateValueCurrentUser("Software\Microsoft\Windows\Shell\Bags\1\Desktop", "IconSize", Trim(txtDesktopIcon.Text))
        StatusBar("You have to restart explorer for changes to take effect")
    End Sub


    ''' <summary>
    ''' The Administrator value under UserList gets "1" when the box is checked and "0" only after
    ''' the user confirms the warning below.
    ''' </summary>
    Private Sub boxAdminLogon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles boxAdminLogon.Click
        If boxAdminLogon.Checked Then
            CreateValue("SOFTWARE\Microsoft\Windows NT\CurrentVersion\Winlogon\SpecialAccounts\UserList", "Administrator", "1")
        Else
            Dim response As Integer
            ' Any answer other than Yes falls to the branch that keeps the account visible.
            response = MsgBox("WARNING: If you remove the Admin from the logon screen, you must have another user account made. If not, you will be unable to log in at all. Are you sure you want to continue?", vbYesNo + vbExclamation, "Are you sure?")
            If response = vbYes Then
                CreateValue("SOFTWARE\Microsoft\Windows NT\CurrentVersion\Winlogon\SpecialAccounts\UserList", "Administrator", "0")
                StatusBar("The Registered organization name has been updated")
            Else
                ' Declining writes "1" again and re-checks the box so the form matches the
                ' registry. Setting Checked from code does not raise Click, so this does not
                ' re-enter the handler.
                CreateValue("SOFTWARE\Microsoft\Windows NT\CurrentVersion\Winlogon\SpecialAccounts\UserList", "Administrator", "1")
                StatusBar("The Registered organization name has been updated")
                If (boxAdminLogon.Checked = False) Then
                    boxAdminLogon.Checked = True
                End If

            End If
        End If

    End Sub

    ''' <summary>
    ''' Each hover handler below only puts a fixed hint in the status bar, and the hint stays until
    ''' another hover replaces it or a panel hover blanks it.
    ''' </summary>
    Private Sub toolDWM_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles toolDWM.MouseHover
        StatusBar("DWM VistaTweaks")
    End Sub

    Private Sub toolExit_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles toolExit.MouseHover
        StatusBar("Close Window")
    End Sub
    Private Sub toolExtra_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs)
        StatusBar("Extras")
    End Sub

    Private Sub toolHome_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles toolHome.MouseHover
        StatusBar("Introduction")
    End Sub

    Private Sub toolHowto_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles toolHowTo.MouseHover
        StatusBar("Open the dropdown menu beside this")
    End Sub

    Private Sub toolHowto_Magnify_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles toolHowto_Magnify.MouseHover
        StatusBar("How-To: Magnify Images")
    End Sub

    Private Sub toolHowto_SM_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles toolHowto_SM.MouseHover
        StatusBar("How-To: New Start Menu")
    End Sub

    Private Sub toolHowto_VF_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles toolHowto_VF.MouseHover
        StatusBar("How-To: Virtual Folders")
    End Sub

    Private Sub toolHowto_VSP_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles toolHowTo_VSP.MouseHover
        StatusBar("How-To: Vista Solutions Panel")
    End Sub

    Private Sub toolTweak_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles toolTweak.MouseHover
        StatusBar("Misc VistaTweaks")
    End Sub

    ''' <summary>
    ''' The group box, its label and both pickers show the same hint, so hovering anywhere in the
    ''' shortcuts area gives one message.
    ''' </summary>
    Private Sub grpAddNewShortcuts_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles grpAddNewShortcuts.MouseHover
        StatusBar("Add shortcuts to programs that are otherwise hard to find")
    End Sub
    Private Sub lblAddShortcuts_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAddShortcuts.MouseHover
        StatusBar("Add shortcuts to programs that are otherwise hard to find")
    End Sub

    Private Sub ChooseProgram_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChooseProgram.MouseHover
        StatusBar("Add shortcuts to programs that are otherwise hard to find")
    End Sub

    Private Sub ChooseLocation_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChooseLocation.MouseHover
        StatusBar("Add shortcuts to programs that are otherwise hard to find")
    End Sub

    ''' <summary>
    ''' The IE title group, button, label and text box share one hint for the same reason.
    ''' </summary>
    Private Sub grpChangeIETitlebar_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles grpChangeIETitlebar.MouseHover
        StatusBar("Add text to the end of the titlebar in IE 7")
    End Sub

    Private Sub btnIETitle_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnIETitle.MouseHover
        StatusBar("Add text to the end of the titlebar in IE 7")
    End Sub

    Private Sub lblIETitle_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblIETitle.MouseHover
        StatusBar("Add text to the end of the titlebar in IE 7")
    End Sub

    Private Sub txtIETitle_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtIETitle.MouseHover
        StatusBar("Add text to the end of the titlebar in IE 7")
    End Sub

    ''' <summary>
    ''' All eight controls in the registered name and organization area share this hint.
    ''' </summary>
    Private Sub grpRegOrgName_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles grpRegOrgName.MouseHover
        StatusBar("When running certain programs, your name/organization shows up")
    End Sub

    Private Sub btnOrgName_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOrgName.MouseHover
        StatusBar("When running certain programs, your name/organization shows up")
    End Sub

    Private Sub btnRegName_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRegName.MouseHover
        StatusBar("When running certain programs, your name/organization shows up")
    End Sub

    Private Sub lblOrgName_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblOrgName.MouseHover
        StatusBar("When running certain programs, your name/organization shows up")
    End Sub

    Private Sub lblRegName_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblRegName.MouseHover
        StatusBar("When running certain programs, your name/organization shows up")
    End Sub

    Private Sub lblRegOrgName_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblRegOrgName.MouseHover
        StatusBar("When running certain programs, your name/organization shows up")
    End Sub

    Private Sub txtOrgName_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOrgName.MouseHover
        StatusBar("When running certain programs, your name/organization shows up")
    End Sub

    Private Sub txtRegName_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRegName.MouseHover
        StatusBar("When running certain programs, your name/organization shows up")
    End Sub

    ''' <summary>
    ''' The desktop icon group, text box, button and label share this hint, while the XP button
    ''' below gets its own.
    ''' </summary>
    Private Sub grpDesktopIconSize_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles grpDesktopIconSize.MouseHover
        StatusBar("Change the Desktop's icon size")
    End Sub

    Private Sub txtDesktopIcon_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDesktopIcon.MouseHover
        StatusBar("Change the Desktop's icon size")
    End Sub

    Private Sub btnDesktopIcon_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDesktopIcon.MouseHover
        StatusBar("Change the Desktop's icon size")
    End Sub

    Private Sub lblDesktopIcon_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblDesktopIcon.MouseHover
        StatusBar("Change the Desktop's icon size")
    End Sub

    Private Sub btnDesktopXP_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDesktopXP.MouseHover
        StatusBar("Sets icon size to 32, Windows XP's default.")
    End Sub

    ''' <summary>
    ''' The Start Menu size controls share one hint like the other groups.
    ''' </summary>
    Private Sub grpSMIconSize_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles grpSMIconSize.MouseHover
        StatusBar("Change the Start Menu's icon size")
    End Sub

    Private Sub btnSMIcon_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSMIcon.MouseHover
        StatusBar("Change the Start Menu's icon size")
    End Sub

    Private Sub lblSMIcon_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblSMIcon.MouseHover
        StatusBar("Change the Start Menu's icon size")
    End Sub

    Private Sub txtSMIcon_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSMIcon.MouseHover
        StatusBar("Change the Start Menu's icon size")
    End Sub

    ''' <summary>
    ''' Hints for the DWM option boxes, which boxAreoGlass_Click below enables and disables as a
    ''' set.
    ''' </summary>
    Private Sub boxRemoveBorder_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles boxRemoveBorder.MouseHover
        StatusBar("Remove the border from the windows")
    End Sub
    Private Sub boxAdminLogon_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles boxAdminLogon.MouseHover
        StatusBar("Add the Administrator to the Logon screen")
    End Sub
    Private Sub boxAreoGlass_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles boxAreoGlass.MouseHover
        StatusBar("Enables transparency behind the windows")
    End Sub
    Private Sub boxBlurringWindows_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles boxBlurringWindows.MouseHover
        StatusBar("Enable blurring behind the windows")
    End Sub
    Private Sub boxChangedButtons_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles boxChangedButtons.MouseHover
        StatusBar("Make your window buttons Minimize/Maximize/Close go elongated")
    End Sub
    Private Sub boxD3D_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles boxD3D.MouseHover
        StatusBar("Force your software to use Direct 3D")
    End Sub
    Private Sub boxMinMaxEffect_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles boxMinMaxEffect.MouseHover
        StatusBar("Enable Special DWM effects and animations")
    End Sub
    Private Sub boxShiftDWM_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles boxShiftDWM.MouseHover
        StatusBar("Holding shift key will show effects in slow motion")
    End Sub
    Private Sub boxUnsupportdCards_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles boxUnsupportdCards.MouseHover
        StatusBar("Allow unsupported cards to use DWM")
    End Sub
    Private Sub boxShortcutArrow_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles boxShortcutArrow.MouseHover
        StatusBar("Remove the shortcut arrow from all shortcuts")
    End Sub
    Private Sub boxShortcutText_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles boxShortcutText.MouseHover
        ' The doubled quotes inside the literal put plain quote marks around - Shortcut in the
        ' status text.
        StatusBar("Stop the text ""- Shortcut"" from being added to new shortucts")
    End Sub
    Private Sub mnuHelpSupport_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuHelpSupport.MouseHover
        StatusBar("Go to JalteTec support forum")
    End Sub
    Private Sub toolDrarodexHome_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles toolDrarodexHome.MouseHover
        StatusBar("Check out JalteTec.org")
    End Sub

    ''' <summary>
    ''' The slow-motion option depends on the min/max effect, so its Enabled state follows this box
    ''' whenever the box is clicked.
    ''' </summary>
    Private Sub boxMinMaxEffect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles boxMinMaxEffect.Click
        If boxMinMaxEffect.Checked = False Then
            boxShiftDWM.Enabled = False
        Else
            boxShiftDWM.Enabled = True
        End If

    End Sub
    ''' <summary>
    ''' Unchecking glass disables every dependent DWM option. Checking it re-enables them, the
    ''' slow-motion option only while the min/max effect is checked.
    ''' </summary>
    Private Sub boxAreoGlass_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles boxAreoGlass.Click
        If boxAreoGlass.Checked = False Then
            boxShiftDWM.Enabled = False
            boxMinMaxEffect.Enabled = False
            boxBlurringWindows.Enabled = False
            boxD3D.Enabled = False
            boxRemoveBorder.Enabled = False
            boxUnsupportdCards.Enabled = False
            boxChangedButtons.Enabled = False
        Else
            boxMinMaxEffect.Enabled = True
            boxBlurringWindows.Enabled = True
            boxD3D.Enabled = True
            boxRemoveBorder.Enabled = True
            ' Re-enabling glass restores slow motion only when min/max is checked: glass on with
            ' min/max unchecked leaves boxShiftDWM disabled, and the same state would result from
            ' clicking min/max itself.
            boxShiftDWM.Enabled = boxMinMaxEffect.Checked
            boxUnsupportdCards.Enabled = True
            boxChangedButtons.Enabled = True
        End If

    End Sub

    Private Sub boxRemoveBorder_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles boxRemoveBorder.Click
        Dim result As DialogResult
        ' Only checking the box asks for confirmation; unchecking it shows no dialog.
        If boxRemoveBorder.Checked = True Then

            result = MessageBox.Show("Warning: This will hide the window border on all windows. You can still use the titlebar and Minimize/Maximize/Close buttons, but you will have to guess and click. To continue with removing the border, click OK. If you dont want to continue, click cancel", "Continue?", Windows.Forms.MessageBoxButtons.OKCancel, Windows.Forms.MessageBoxIcon.Exclamation)

            ' Cancel, which the dialog also returns when closed with Escape or the title-bar
            ' button, clears the box; setting Checked from code does not raise Click, so the
            ' prompt is not shown twice. OK leaves the box checked.
            Select Case result
                Case System.Windows.Forms.DialogResult.Cancel
                    boxRemoveBorder.Checked = False
            End Select
        End If
    End Sub

    Private Sub btnRestartDWM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim uxssInstances() As Process

        ' Every process whose name matches UXSS is killed; the name match ignores case and
        ' excludes the .exe suffix. When none are running the loop does nothing and no prompt
        ' appears.
        Try
            uxssInstances = Process.GetProcessesByName("UXSS")

            Dim inst As Process = Nothing
            For Each inst In uxssInstances
                inst.Kill()
            Next

        Catch

            ' This branch is reached only when the lookup or a Kill throws. It looks for uxss
            ' again and offers to start uxss.exe only when none are left.
            Dim DefaultDWMProcess As String = "uxss"

            Dim Processes As Process() = Process.GetProcessesByName(DefaultDWMProcess)


            If Processes.Length <= 0 Then
                Dim response As Integer
                ' Only Yes starts uxss.exe.
                response = MsgBox("UXSS.EXE is not running. Would you like to start it?", vbYesNo)

                If response = vbYes Then
                    Process.Start("uxss.exe")
                End If
            End If
        End Try
    End Sub
    Private Sub btnRestartExplorer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRestartExplorer.Click

        Dim explorerInstences() As Process
        ' Every process named explorer is killed; nothing in this handler starts a new one.
        explorerInstences = Process.GetProcessesByName("EXPLORER")

        Dim inst As Process

        For Each inst In explorerInstences
            inst.Kill()
        Next
    End Sub

    Private Sub lblCompleteIntro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblCompleteIntro.Click
        ' The main form stays disabled after the intro is shown until something re-enables it, so
        ' the user works only in the intro form meanwhile.
        frmIntro.Show()
        Me.Enabled = False
    End Sub

    Private Sub lblHomeLink_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Process.Start("http://www.jaltetec.org")
    End Sub

    Private Sub btnSkipCheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSkipCheck.Click

        ' Calls DWM directly, without the uxss running check that btnDWMDone_Click makes first.
        DWM()
    End Sub

    Private Sub btnRerunEvents_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRerunEvents.Click
        ' Runs the same routine that frmMain_Load runs, so the load-time setup can be repeated
        ' without restarting the program.
        FormLoadFunction()
    End Sub

    Private Sub mnuToolsDebug_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuToolsDebug.Click
        ' Only shows a fixed message; no setting or control state changes here.
        MessageBox.Show("You are running the debug version of Windows Vista. This version has several features activated for use if you are debuging or if you are an advanced user. Think of it as a easter egg. Here are the features:" & vbCr & vbCr & "* Ability to re-run the Vista re-start" & vbCr & "* Ability to restart DWM tweaks with uxss.exe not running" & vbCr & "* Disable check for only certain sizes for changing Desktop icons" & vbCr & "* Disable check for only certain sizes for changing Start Menu icons", "Not running Vista!", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub mnuToolsLeave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuToolsLeave.Click
        ' Hides every advanced control and menu entry that the tools menu exposes, including this
        ' item itself.
        btnSkipCheck.Visible = False
        btnRerunEvents.Visible = False
        mnuTools.Visible = False
        mnuToolsDebug.Visible = False
        mnuToolsLeave.Visible = False

        ' Registry key names ignore case, so this Software path names the same key that the
        ' icon-size handlers read as SOFTWARE. Removing AdvancedOptions means FindValue no longer
        ' finds it set to 1 there.
        DeleteValue("Software\JalteTec", "AdvancedOptions")
    End Sub

    ''' <summary>
    ''' Each panel hover below blanks the status bar so a hint from a control does not stay after
    ''' the pointer leaves it.
    ''' </summary>
    Private Sub pnlDWM_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnlDWM.MouseHover
        StatusBarBlank()
    End Sub

    Private Sub pnlHowto_VSP_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnlHowto_VSP.MouseHover
        StatusBarBlank()
    End Sub

    Private Sub pnlHowtoMagnify_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnlHowtoMagnify.MouseHover
        StatusBarBlank()
    End Sub

    Private Sub pnlIntro_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnlIntro.MouseHover
        StatusBarBlank()
    End Sub

    Private Sub pnlMiscTweaks_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnlMiscTweaks.MouseHover
        StatusBarBlank()
    End Sub

    Private Sub pnlNewSM_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnlNewSM.MouseHover
        StatusBarBlank()
    End Sub

    Private Sub pnlVFHowto_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnlVFHowto.MouseHover
        StatusBarBlank()
    End Sub

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Load and btnRerunEvents_Click share FormLoadFunction, so a change to startup behaviour
        ' affects both.
        FormLoadFunction()
    End Sub

    Private Sub btnDWMDone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDWMDone.Click

        Dim DefaultDWMProcess As String = "uxss"

        ' Fewer than one match means no uxss process is running; the lookup ignores case, so
        ' "uxss" and "UXSS" below find the same processes.
        Dim Processes As Process() = Process.GetProcessesByName(DefaultDWMProcess)

        If Processes.Length < 1 Then
            Dim Result As DialogResult = MessageBox.Show("Uxss.exe (DWM) is not running. The fastest way to fix this is to Log off/on. Note that if you log off, you will not have time to save any open documents/files. Would you like to have this program log you off now? ", "Log off?", Windows.Forms.MessageBoxButtons.YesNo, Windows.Forms.MessageBoxIcon.Question)

            ' Yes calls LogOff and then still falls through to DWM(); only No leaves through Exit
            ' Sub.
            If Result = System.Windows.Forms.DialogResult.Yes Then
                LogOff()
            Else
                MessageBox.Show("No Changes have been made - you must log off and back on to reset DWM", "No Changes Made", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Information)
                Exit Sub
            End If
        Else
            Dim uxssInstances() As Process
            ' The list is fetched again rather than reusing Processes, and every match is killed
            ' before DWM() runs.
            uxssInstances = Process.GetProcessesByName("UXSS")
            Dim inst As Process = Nothing
            For Each inst In uxssInstances
                inst.Kill()
            Next
        End If
        ' DWM() runs on every path except when the user declines to log off.
        DWM()
    End Sub

    Private Sub btnCreateShortcut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCreateShortcut.Click
        ' All work for the shortcut panel happens in ShortcutsTweak.
        ShortcutsTweak()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Passing a URL to Process.Start opens the page with the system's default handler for web
        ' addresses.
        Process.Start("http://www.jaltetec.org/forum/viewtopic.php?t=64354")
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Opens another forum page the same way as Button2.
        Process.Start("http://www.jaltetec.org/forum/viewtopic.php?t=62321")
    End Sub


End Class
