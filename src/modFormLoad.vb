' Runs at startup to fit frmMain to the Windows build it finds and to fill its controls from the
' registry. It first reads the build number to decide which tweaks are shown or enabled, and it
' may end the program outright. Next it creates the registry subkeys that the tweaks write to,
' then reads the application's own settings for advanced mode and first run. Last, it copies the
' current registry values into the DWM checkboxes and the text boxes on the other tabs. Most
' registry steps sit in their own Try, so one failure shows a message and loading goes on.
Imports Microsoft.Win32

Module modFormLoad

    ''' <summary>
    ''' Sets frmMain's controls directly, so the form must already exist when this is called; on
    ''' first run it also blocks while frmIntro is shown.
    ''' </summary>
    Public Function FormLoadFunction() As String 'This is where the checks for OS are made, and commands are performed when the form is loaded

        ' The If/ElseIf chain tests the builds 5219, 5112 and 5231 before the general
        ' CurrentVersion "6.0" test, and each branch reads the registry again. A build that
        ' matches none of these and does not report 6.0 falls through to the non-Vista branch.
        Try 'Determines the OS version, and disables tweaks if a non-Vista system, or alpha build is found
            If FindValue("SOFTWARE\Microsoft\Windows NT\CurrentVersion", "CurrentBuildNumber") = "5219" Then
                frmMain.toolDWM.Enabled = True
                frmMain.toolHowTo.Enabled = True
                frmMain.boxAreoGlass.Visible = True
                frmMain.boxBlurringWindows.Visible = True
                ' Yes is the default button and keeps the effects; only No calls NoEffects.
                If MessageBox.Show("VistaTweakPRO detects you are using Windows Vista build 5219. There are some problems with DWM in this build, and it interfers with some effects used in the language this program was written in. Click ""Yes"" to use the effects, or click ""No"" to disable the problemetic effects" & vbCr & vbCr & "Check out www.updates.example for updates to see if this problem has been bypassed", "Problems with DWM + VistaTweakPRO", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1) = DialogResult.No Then
                    NoEffects()
                End If
            ElseIf FindValue("SOFTWARE\Microsoft\Windows NT\CurrentVersion", "CurrentBuildNumber") = "5112" Then
                ' Build 5112 gets no prompt; it enables the DWM tools, forces the blur box
                ' unchecked and replaces Label2 with a restart and driver note.
                frmMain.toolDWM.Enabled = True
                frmMain.toolHowTo.Enabled = True
                frmMain.boxBlurringWindows.Visible = True
                frmMain.boxAreoGlass.Visible = True
                frmMain.boxBlurringWindows.Checked = False
                frmMain.Label2.Text = "Note: DWM tweaks require a restart of DWM. (Click ""Implement Changes)""" & vbCr & "To use DWM, you must have LDDM drivers"
            ElseIf FindValue("SOFTWARE\Microsoft\Windows NT\CurrentVersion", "CurrentBuildNumber") = "5231" Then
                ' Inside build 5231, one specific BuildLab value shows a stop message, and End
                ' then terminates the process at once, skipping every later step. Any other 5231
                ' lab continues like 5219, except that it also hides boxShortcutArrow.
                If FindValue("SOFTWARE\Microsoft\Windows NT\CurrentVersion", "BuildLab") = "5231.winmain.050912-2020" Then
                    MessageBox.Show("VistaTweakPRO detects you are using the illegally leaked version of Vista build 5231. VistaTweakPRO does not support this build." & vbCr & vbCr & "This application will now terminate", "Illegal build detected", MessageBoxButtons.OK, MessageBoxIcon.Stop, MessageBoxDefaultButton.Button1)
                    End
                End If
                frmMain.toolDWM.Enabled = True
                frmMain.toolHowTo.Enabled = True
                frmMain.boxAreoGlass.Visible = True
                frmMain.boxBlurringWindows.Visible = True
                frmMain.boxShortcutArrow.Visible = False
                If MessageBox.Show("VistaTweakPRO detects you are using Windows Vista build 5231. There are some problems with DWM in this build, and it interfers with some effects used in the language this program was written in. Click ""Yes"" to use the effects, or click ""No"" to disable the problemetic effects" & vbCr & vbCr & "Check out www.updates.example for updates to see if this problem has been bypassed", "Problems with DWM + VistaTweakPRO", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1) = DialogResult.No Then
                    NoEffects()
                End If
            ElseIf FindValue("SOFTWARE\Microsoft\Windows NT\CurrentVersion", "CurrentVersion") = "6.0" Then
                ' Another 6.0 build only asks to continue: Cancel ends the program, while OK
                ' leaves the controls in their designer state, since this branch enables nothing.
                If MessageBox.Show("VistaTweakPRO detects you are running a version of Windows Vista not supported by this application. The tweaks may not be compatible with this version. Click OK to continue, or Cancel to stop" & vbCr & vbCr & "Check out www.updates.example for updates to see if this problem has been bypassed", "Unsupported Vista build", MessageBoxButtons.OKCancel, MessageBoxIcon.Information) = DialogResult.Cancel Then
                    End
                End If
            Else
                ' On a system that is not Vista, the desktop icon group is hidden and the start
                ' menu icon group is relabelled as the desktop icon control.
                frmMain.grpDesktopIconSize.Visible = False
                frmMain.grpSMIconSize.Text = "Change Desktop icon size"
                frmMain.lblSMIcon.Text = "Enter icon size for Desktop" & vbCr & "icons (Max 128px)"
                frmMain.lblRegOrgName.Text = "This will allow you to change your Registered user name" & vbCr & "and Organization"
                MessageBox.Show("VistaTweakPRO detects you are not running Windows Vista, or you are running a version not supoorted. Please check www.updates.example for new updates." & vbCr & vbCr & "The tweaks for Vista have been disabled. However, tweaks that are compatible with any NT based system are avalible.", "Not running Vista!", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch
            ' Any exception anywhere in the version chain lands here; controls keep whatever state
            ' was set before the failure, and loading goes on.
            MsgBox("Could not determine the OS", MsgBoxStyle.Critical)
        End Try

        ' The intro panel is shown whichever version branch ran.
        frmMain.pnlIntro.Visible = True

        ' These subkeys are created before any of the reads below, so the lookups under DWM,
        ' UserList and the application's own key have a key to open.
        Try 'Creates subkeys in registry
            CreateSubKey("Software\Microsoft", "DWM")
        Catch
            MsgBox("Could not create registry key Local Machine\Software\Microsoft\""DWM""", MsgBoxStyle.Critical)
        End Try

        Try
            CreateSubKey("SOFTWARE\Microsoft\Windows NT\CurrentVersion\Winlogon", "SpecialAccounts")
        Catch
            MsgBox("Could not create registry key Local Machine\Software\Microsoft\Windows NT\CurrentVersion\Winlogon\""SpecialAccounts""", MsgBoxStyle.Critical)
        End Try
        Try
            ' UserList is a child of SpecialAccounts, so this call has to follow the one that
            ' creates SpecialAccounts.
            CreateSubKey("SOFTWARE\Microsoft\Windows NT\CurrentVersion\Winlogon\SpecialAccounts", "UserList")
        Catch
            MsgBox("Could not create registry key Local Machine\Software\Microsoft\Windows NT\CurrentVersion\Winlogon\""SpecialAccounts""", MsgBoxStyle.Critical)
        End Try
        Try
            CreateSubKey("SOFTWARE", "JalteTec")
        Catch
            MsgBox("Could not create registry key Local Machine\Software\""JalteTec""", MsgBoxStyle.Critical)
        End Try

        ' This read is not inside a Try, so an exception from it would leave FormLoadFunction. A
        ' stored 1 reveals the debug buttons and the Tools menu items.
        If FindValue("SOFTWARE\JalteTec", "AdvancedOptions") = 1 Then
            frmMain.btnSkipCheck.Visible = True
            frmMain.btnRerunEvents.Visible = True
            MessageBox.Show("You are running the advanced options version of VistaTweakPRO. This version has several extra features activated. It is mostly used by the developer for debugging. Think of it as a easter egg. Here are the features:" & vbCr & vbCr & "* Ability to re-run the VistaTweakPRO start" & vbCr & "* Ability to restart DWM tweaks with uxss.exe not running" & vbCr & "* Disable check for only certain sizes for changing Desktop icons" & vbCr & "* Disable check for only certain sizes for changing Start Menu icons" & vbCr & vbCr & "Note that if you are not an advanced user, you should not be using this feature. Disable it by going to Tools > Leave", "Running Advanced Options version", MessageBoxButtons.OK, MessageBoxIcon.Information)
            frmMain.mnuTools.Visible = True
            frmMain.mnuToolsDebug.Visible = True
            frmMain.mnuToolsLeave.Visible = True
        End If
        ' FirstRun is set to "1" straight after, so the introduction is shown on the first run only.
        If FindValue("SOFTWARE\JalteTec", "FirstRun") = 0 Then
            frmMain.Enabled = False 'Want the introduction to go first, as a message box does; closing it enables the form
            ' ShowDialog blocks until frmIntro closes, so FirstRun is written only after the
            ' introduction has ended.
            frmIntro.ShowDialog()
            CreateValue("SOFTWARE\JalteTec", "FirstRun", "1")
        End If
        ' Only a stored 1 checks a box here, and no box is ever unchecked. A 0 written by DWM
        ' therefore leaves each box in its designer state.
        If FindValue("SOFTWARE\Microsoft\DWM", "Glass") = 1 Then
            frmMain.boxAreoGlass.Checked = True
        End If
        If FindValue("SOFTWARE\Microsoft\DWM", "RenderClientAreaOnly") = 1 Then
            frmMain.boxRemoveBorder.Checked = True
        End If
        If FindValue("SOFTWARE\Microsoft\DWM", "Blur") = 1 Then
            frmMain.boxBlurringWindows.Checked = True
        End If
        If FindValue("SOFTWARE\Microsoft\DWM", "Animations") = 1 Then
            frmMain.boxMinMaxEffect.Checked = True
        End If
        If FindValue("SOFTWARE\Microsoft\DWM", "AnimationsShiftKey") = 1 Then
            frmMain.boxShiftDWM.Checked = True
        End If
        If FindValue("SOFTWARE\Microsoft\DWM", "EnableMachineCheck") = 1 Then
            frmMain.boxUnsupportdCards.Checked = True
        End If
        If FindValue("SOFTWARE\Microsoft\DWM", "ForceSoftwareD3D") = 1 Then
            frmMain.boxD3D.Checked = True
        End If
        If FindValue("SOFTWARE\Microsoft\DWM", "UseAlternateButtons") = 1 Then
            frmMain.boxChangedButtons.Checked = True
        End If

        'Tab architecture begin

        Dim regVistaTweakPRO As RegistryKey
        ' The IE window title comes from the current user hive, and OpenSubKey with only a path
        ' opens it read-only. This step has no Try around it.
        regVistaTweakPRO = Registry.CurrentUser
        regVistaTweakPRO = regVistaTweakPRO.OpenSubKey("SOFTWARE\Microsoft\Internet Explorer\Main")
        Dim IETitle As Object = regVistaTweakPRO.GetValue("Window Title")
        regVistaTweakPRO.Close()
        frmMain.txtIETitle.Text = IETitle
        Try
            ' Each text box read has its own Try, so a missing value shows an error and leaves
            ' only that box unfilled.
            frmMain.txtSMIcon.Text = FindValueCurrentUser("Control Panel\Desktop\WindowMetrics\", "Shell Icon Size")
        Catch
            MessageBox.Show("Could not find reg key CurrentUser\ControlPanel\Desktop\WindowMetrics\""Shell Icon Size""", "Error Creating registry key", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        Try
            frmMain.txtDesktopIcon.Text = FindValueCurrentUser("Software\Microsoft\Windows\Shell\Bags\1\Desktop", "IconSize")
        Catch
            MessageBox.Show("Could not find reg key CurrentUser\Software\Microsoft\Windows\Shell\Bags\1\Desktop\""IconSize""", "Error Creating registry key", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        Try
            ' The registered organization and owner are read from the same CurrentVersion key that
            ' the version checks used.
            frmMain.txtOrgName.Text = FindValue("SOFTWARE\Microsoft\Windows NT\CurrentVersion", "RegisteredOrganization")
        Catch
            MessageBox.Show("Could not find reg key Local Machine\Software\Microsoft\Windows NT\CurrentVersion\""RegisteredOrganization""", "Error Creating registry key", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        Try
            frmMain.txtRegName.Text = FindValue("SOFTWARE\Microsoft\Windows NT\CurrentVersion", "RegisteredOwner")
        Catch
            MessageBox.Show("Could not find reg key Local Machine\Software\Microsoft\Windows NT\CurrentVersion\""RegisteredOwner""", "Error Creating registry key", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        Try
            ' Unlike the DWM boxes, this box is set both ways: a stored 1 checks it, and any other
            ' value unchecks it.
            If FindValue("SOFTWARE\Microsoft\Windows NT\CurrentVersion\Winlogon\SpecialAccounts\UserList", "Administrator") = 1 Then
                frmMain.boxAdminLogon.Checked = True
            Else
                frmMain.boxAdminLogon.Checked = False
            End If
        Catch
            MessageBox.Show("Could not find reg key Local Machine\Software\Microsoft\Windows NT\CurrentVersion\Winlogon\SpecialAccounts\UserList\""Administrator""", "Error Creating registry key", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        Try
            ' IsShortcut is read twice. A single space or an empty reading checks
            ' boxShortcutArrow, and any other reading leaves the box as it is.
            If FindValueClassesRoot("lnkfile", "IsShortcut") = " " Or FindValueClassesRoot("lnkfile", "IsShortcut") = "" Then
                frmMain.boxShortcutArrow.Checked = True
            End If
        Catch
            MessageBox.Show("Could not find reg key ClassesRoot\lnkfile\""IsShortcut""", "Error Creating registry key", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        'Tab architecture end

    End Function

End Module
