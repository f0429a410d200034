' Handles the main window's menu, toolbar, image-button and checkbox events. Each toolbar handler
' works as a page switch: it sets the Visible flag of every content panel and of the two
' page-specific buttons, clears the status label, recolours the menu, toolbar and status strip,
' and sets the window title. The form keeps no separate current-page variable, so these Visible
' flags are the only record of which page is showing. Image buttons pass a fixed file name to
' imgOpen and turn any failure into a message box, while the two checkboxes apply or undo registry
' tweaks on every click.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the about form modelessly and then disables this form, so clicks only reach the about
    ''' form while it is open; this form stays disabled until something sets Enabled back to True.
    ''' </summary>
    Private Sub mnuHelpAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHelpAbout.Click
        frmAbout.Show()
        Me.Enabled = False
    End Sub

    ''' <summary>
    ''' End stops the process at once, so FormClosing and FormClosed handlers do not run and no
    ''' cleanup on those events takes place.
    ''' </summary>
    Private Sub mnuFileExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuFileExit.Click
        End
    End Sub

    ''' <summary>
    ''' Process.Start with a web address hands it to the shell, which opens it with the default
    ''' browser; this depends on the system having a handler registered for that protocol.
    ''' </summary>
    Private Sub mnuHelpSupport_click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuHelpSupport.Click
        System.Diagnostics.Process.Start("http://www.support-forum.example/forum/viewforum.php?f=185")
    End Sub

    ''' <summary>
    ''' Opens the site's home page the same way as the support menu item, through the shell's
    ''' default browser.
    ''' </summary>
    Private Sub toolDrarodexHome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolDrarodexHome.Click
        System.Diagnostics.Process.Start("http://www.support-forum.example")
    End Sub

    ''' <summary>
    ''' Same immediate termination as the File &gt; Exit menu item, bypassing the form's closing
    ''' events.
    ''' </summary>
    Private Sub toolExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolExit.Click
        End
    End Sub

    ''' <summary>
    ''' All page handlers below follow one rule: each must assign Visible for every content panel
    ''' and for both btnDWMDone and btnRestartExplorer, because nothing else hides the previous
    ''' page. A new panel therefore has to be added to every handler, or it stays on screen after
    ''' the user switches away. Orange backgrounds mark the how-to pages.
    ''' </summary>
    Private Sub ToolFlip3D_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolFlip3D.Click
        pnlVFHowto.Visible = False
        pnlHowtoMagnify.Visible = False
        pnlIntro.Visible = False
        pnlDWM.Visible = False
        pnlMiscTweaks.Visible = False
        pnlHowto_VSP.Visible = False
        ' A single space clears the previous page's status message without leaving the label with
        ' an empty string.
        Status.Text = " "
        pnlNewSM.Visible = False
        btnDWMDone.Visible = False
        btnRestartExplorer.Visible = False
        MainMenu.BackgroundImage = My.Resources.Orange_Glass
        ToolStrip.BackgroundImage = My.Resources.Orange
        StripStatus.BackgroundImage = My.Resources.Orange
        Me.Text = "VistaTweakPRO - How-to: Flip 3D"
    End Sub

    ''' <summary>
    ''' Shows only the virtual folders how-to panel and uses the orange how-to colour scheme.
    ''' </summary>
    Private Sub toolHowto_VF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolHowto_VF.Click
        pnlVFHowto.Visible = True
        pnlHowtoMagnify.Visible = False
        pnlIntro.Visible = False
        pnlDWM.Visible = False
        pnlMiscTweaks.Visible = False
        pnlHowto_VSP.Visible = False
        Status.Text = " "
        pnlNewSM.Visible = False
        btnDWMDone.Visible = False
        btnRestartExplorer.Visible = False
        MainMenu.BackgroundImage = My.Resources.Orange_Glass
        ToolStrip.BackgroundImage = My.Resources.Orange
        StripStatus.BackgroundImage = My.Resources.Orange
        Me.Text = "VistaTweakPRO - How-to: Use Virtual Folders"
    End Sub

    ''' <summary>
    ''' The home page is the only one that uses the blue images, and its title is the one that
    ''' carries the build label instead of a page name.
    ''' </summary>
    Private Sub toolHome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolHome.Click
        pnlHowtoMagnify.Visible = False
        pnlIntro.Visible = True
        pnlVFHowto.Visible = False
        pnlDWM.Visible = False
        pnlMiscTweaks.Visible = False
        pnlHowto_VSP.Visible = False
        Status.Text = " "
        pnlNewSM.Visible = False
        btnDWMDone.Visible = False
        btnRestartExplorer.Visible = False
        MainMenu.BackgroundImage = My.Resources.Blue_Glass
        ToolStrip.BackgroundImage = My.Resources.Blue
        StripStatus.BackgroundImage = My.Resources.Blue
        ' Because this title text is set only in the home handler, returning home is the way to
        ' restore it after visiting any other page.
        Me.Text = "VistaTweakPRO - Build 0.85 (Public Beta 1)"
    End Sub

    ''' <summary>
    ''' Shows only the magnify how-to panel, with the orange how-to colours.
    ''' </summary>
    Private Sub toolHowto_Magnify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolHowto_Magnify.Click
        pnlHowtoMagnify.Visible = True
        pnlIntro.Visible = False
        pnlVFHowto.Visible = False
        pnlDWM.Visible = False
        pnlMiscTweaks.Visible = False
        pnlHowto_VSP.Visible = False
        Status.Text = " "
        pnlNewSM.Visible = False
        btnDWMDone.Visible = False
        btnRestartExplorer.Visible = False
        MainMenu.BackgroundImage = My.Resources.Orange_Glass
        ToolStrip.BackgroundImage = My.Resources.Orange
        StripStatus.BackgroundImage = My.Resources.Orange
        Me.Text = "VistaTweakPRO - How-to: Magnify Images"
    End Sub

    ''' <summary>
    ''' The DWM page is the only one that makes btnDWMDone visible, and it uses the green scheme.
    ''' </summary>
    Private Sub toolDWM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolDWM.Click
        pnlHowtoMagnify.Visible = False
        pnlIntro.Visible = False
        pnlVFHowto.Visible = False
        pnlDWM.Visible = True
        pnlMiscTweaks.Visible = False
        pnlHowto_VSP.Visible = False
        Status.Text = " "
        pnlNewSM.Visible = False
        ' Every other handler sets btnDWMDone back to False, so this button appears only while the
        ' DWM panel is showing.
        btnDWMDone.Visible = True
        btnRestartExplorer.Visible = False
        MainMenu.BackgroundImage = My.Resources.Green_Glass
        ToolStrip.BackgroundImage = My.Resources.Green
        StripStatus.BackgroundImage = My.Resources.Green
        Me.Text = "VistaTweakPRO - DWM VistaTweaks"
    End Sub

    ''' <summary>
    ''' The misc tweaks page uses the red scheme and is the only page that shows btnRestartExplorer.
    ''' It sets the flags in a different order from the other handlers, but all of them run before
    ''' the form repaints, so only the final values matter.
    ''' </summary>
    Private Sub toolTweak_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolTweak.Click
        pnlHowtoMagnify.Visible = False
        pnlIntro.Visible = False
        pnlVFHowto.Visible = False
        pnlDWM.Visible = False
        pnlHowto_VSP.Visible = False
        Status.Text = " "
        pnlMiscTweaks.Visible = True
        pnlNewSM.Visible = False
        ' Every other handler hides btnRestartExplorer, so the restart option is offered only on
        ' the page whose checkboxes need an explorer restart.
        btnRestartExplorer.Visible = True
        btnDWMDone.Visible = False
        MainMenu.BackgroundImage = My.Resources.Red_Glass
        ToolStrip.BackgroundImage = My.Resources.Red
        StripStatus.BackgroundImage = My.Resources.Red
        Me.Text = "VistaTweakPRO - Misc VistaTweaks"
    End Sub

    ''' <summary>
    ''' Shows only the solutions panel how-to, with the orange how-to colours.
    ''' </summary>
    Private Sub toolHowTo_VSP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolHowTo_VSP.Click
        pnlHowtoMagnify.Visible = False
        pnlIntro.Visible = False
        pnlVFHowto.Visible = False
        pnlDWM.Visible = False
        pnlMiscTweaks.Visible = False
        pnlHowto_VSP.Visible = True
        Status.Text = " "
        pnlNewSM.Visible = False
        btnDWMDone.Visible = False
        btnRestartExplorer.Visible = False
        MainMenu.BackgroundImage = My.Resources.Orange_Glass
        ToolStrip.BackgroundImage = My.Resources.Orange
        StripStatus.BackgroundImage = My.Resources.Orange
        Me.Text = "VistaTweakPRO - How-to: Vista Solutions Panel"
    End Sub

    ''' <summary>
    ''' Shows only the start menu how-to panel, with the orange how-to colours.
    ''' </summary>
    Private Sub toolHowto_SM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolHowto_SM.Click
        pnlHowtoMagnify.Visible = False
        pnlIntro.Visible = False
        pnlVFHowto.Visible = False
        pnlDWM.Visible = False
        pnlMiscTweaks.Visible = False
        pnlHowto_VSP.Visible = False
        Status.Text = " "
        pnlNewSM.Visible = True
        btnDWMDone.Visible = False
        btnRestartExplorer.Visible = False
        MainMenu.BackgroundImage = My.Resources.Orange_Glass
        ToolStrip.BackgroundImage = My.Resources.Orange
        StripStatus.BackgroundImage = My.Resources.Orange
        Me.Text = "VistaTweakPRO - How-to: The New Start Menu"
    End Sub

    ''' <summary>
    ''' Each image button passes a fixed file name to imgOpen. The bare Catch traps any exception
    ''' imgOpen raises, whatever its type, and shows one fixed message in its place. As a result,
    ''' the details of the real error never reach the user.
    ''' </summary>
    Private Sub btnImage1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImage1.Click
        Try
            imgOpen("Image 1.jpg")
        Catch
            MessageBox.Show("Could not open file ""Image 1.png"" This could have happened if VistaTweakPRO is inside a compressed folder, such as zip or rar. Please extract the files try again.")
        End Try
    End Sub

    Private Sub btnImage2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImage2.Click
        Try
            imgOpen("Image 2.png")
        Catch
            MessageBox.Show("Could not open file ""Image 2.png"" This could have happened if VistaTweakPRO is inside a compressed folder, such as zip or rar. Please extract the files try again.")
        End Try
    End Sub

    Private Sub btnImage3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImage3.Click
        Try
            imgOpen("Image 3.png")
        Catch
            MessageBox.Show("Could not open file ""Image 3.png"" This could have happened if VistaTweakPRO is inside a compressed folder, such as zip or rar. Please extract the files try again.")
        End Try
    End Sub

    Private Sub btnImage4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImage4.Click
        Try
            imgOpen("Image 4.png")
        Catch
            MessageBox.Show("Could not open file ""Image 4.png"" This could have happened if VistaTweakPRO is inside a compressed folder, such as zip or rar. Please extract the files try again.")
        End Try
    End Sub

    ''' <summary>
    ''' The start menu images are numbered 5 and 6 in the same sequence as the other image buttons,
    ''' so every button maps to its own distinct file name.
    ''' </summary>
    Private Sub btnHSMenu_Image1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHSMenu_Image1.Click
        Try
            imgOpen("Image 5.jpg")
        Catch
            MessageBox.Show("Could not open file ""Image 5.jpg"" This could have happened if VistaTweakPRO is inside a compressed folder, such as zip or rar. Please extract the files try again.")
        End Try
    End Sub

    Private Sub btnHSMenu_Image2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHSMenu_Image2.Click
        Try
            imgOpen("Image 6.jpg")
        Catch
            MessageBox.Show("Could not open file ""Image 6.jpg"" This could have happened if VistaTweakPRO is inside a compressed folder, such as zip or rar. Please extract the files try again.")
        End Try
    End Sub

    ''' <summary>
    ''' The seven solutions panel buttons continue the numbering from Image 7 to Image 13, each with
    ''' its own copy of the try and message pattern.
    ''' </summary>
    Private Sub btnVSP_Image1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVSP_Image1.Click
        Try
            imgOpen("Image 7.jpg")
        Catch
            MessageBox.Show("Could not open file ""Image 7.jpg"" This could have happened if VistaTweakPRO is inside a compressed folder, such as zip or rar. Please extract the files try again.")
        End Try
    End Sub

    Private Sub btnVSP_Image2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVSP_Image2.Click
        Try
            imgOpen("Image 8.jpg")
        Catch
            MessageBox.Show("Could not open file ""Image 8.jpg"" This could have happened if VistaTweakPRO is inside a compressed folder, such as zip or rar. Please extract the files try again.")
        End Try
    End Sub

    Private Sub btnVSP_Image3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVSP_Image3.Click
        Try
            imgOpen("Image 9.jpg")
        Catch
            MessageBox.Show("Could not open file ""Image 9.jpg"" This could have happened if VistaTweakPRO is inside a compressed folder, such as zip or rar. Please extract the files try again.")
        End Try
    End Sub

    Private Sub btnVSP_Image4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVSP_Image4.Click
        Try
            imgOpen("Image 10.jpg")
        Catch
            MessageBox.Show("Could not open file ""Image 10.jpg"" This could have happened if VistaTweakPRO is inside a compressed folder, such as zip or rar. Please extract the files try again.")
        End Try
    End Sub

    Private Sub btnVSP_Image5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVSP_Image5.Click
        Try
            imgOpen("Image 11.jpg")
        Catch
            MessageBox.Show("Could not open file ""Image 11.jpg"" This could have happened if VistaTweakPRO is inside a compressed folder, such as zip or rar. Please extract the files try again.")
        End Try
    End Sub

    Private Sub btnVSP_Image6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVSP_Image6.Click
        Try
            imgOpen("Image 12.jpg")
        Catch
            MessageBox.Show("Could not open file ""Image 12.jpg"" This could have happened if VistaTweakPRO is inside a compressed folder, such as zip or rar. Please extract the files try again.")
        End Try
    End Sub

    Private Sub btnVSP_Image7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVSP_Image7.Click
        Try
            imgOpen("Image 13.jpg")
        Catch
            MessageBox.Show("Could not open file ""Image 13.jpg"" This could have happened if VistaTweakPRO is inside a compressed folder, such as zip or rar. Please extract the files try again.")
        End Try
    End Sub

    ''' <summary>
    ''' The last two buttons use .gif files. imgOpen receives the full name with its extension, so
    ''' each extension must match the file on disk.
    ''' </summary>
    Private Sub btnSM_Image1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSM_Image1.Click
        Try
            imgOpen("Image 14.gif")
        Catch
            MessageBox.Show("Could not open file ""Image 14.gif"" This could have happened if VistaTweakPRO is inside a compressed folder, such as zip or rar. Please extract the files try again.")
        End Try
    End Sub

    Private Sub btnSM_Image2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSM_Image2.Click
        Try
            imgOpen("Image 15.gif")
        Catch
            MessageBox.Show("Could not open file ""Image 15.gif"" This could have happened if VistaTweakPRO is inside a compressed folder, such as zip or rar. Please extract the files try again.")
        End Try
    End Sub

    Private Sub boxCmdPromt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles boxCmdPrompt.Click
        ' The handler runs on Click, after the checkbox has already toggled. Checked therefore
        ' reflects the new state: True means apply the tweak and False means remove it.
        If boxCmdPrompt.Checked = True Then
            If boxCmdPrompt.CheckState = CheckState.Checked Then
                ' Creates the verb key before its command subkey, because the second call names
                ' the first as its parent path.
                CreateSubKey("SOFTWARE\Classes\Folder\shell", "Command Prompt Here")
                CreateSubKey("SOFTWARE\Classes\Folder\shell\Command Prompt Here", "command")
                ' An empty value name writes the key's default value, which the shell reads as the
                ' command line for the verb. Cmd.exe /k keeps the window open after pushd changes
                ' to the folder that the shell substitutes for %L.
                CreateValue("SOFTWARE\Classes\Folder\shell\Command Prompt Here\command\", "", "Cmd.exe /k pushd %L")
                StatusBar("""Command Prompt Here"" tweak has been inplemented")
            End If
        Else
            ' Deleting the verb key removes its command subkey along with it, which undoes the
            ' three writes made above.
            DeleteKey("SOFTWARE\Classes\Folder\shell\Command Prompt Here")
        End If
    End Sub

    Private Sub boxShortcutText_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles boxShortcutText.Click
        ' Both branches write the same binary value named link under the current user's Explorer
        ' key, and they differ only in the four bytes written.
        If boxShortcutText.Checked = True Then
            Try
                Dim Key2 As Microsoft.Win32.RegistryKey
                ' OpenSubKey returns Nothing if the key does not exist. The SetValue call below
                ' then throws, and the Catch reports the failure.
                Key2 = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer", True)
                Key2.SetValue("link", New Byte() {&H0, &H0, &H0, &H0}, Microsoft.Win32.RegistryValueKind.Binary)
                ' Close is skipped if SetValue throws, so on failure the key is left to be
                ' released when it is garbage-collected.
                Key2.Close()
            Catch
                MsgBox("Could not edit reg key LocalMachine\Software\Micrsoft\CurrentVersion\Explorer\""link""")
            End Try
            ' This line sits after End Try, so the status message appears whether or not the
            ' registry write succeeded.
            StatusBar("The text ""- Shortcut"" will not be included in future shortcuts you create")
        Else
            Try
                Dim Key As Microsoft.Win32.RegistryKey
                Key = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer", True)
                ' Writes the other four-byte value into the same link entry, under the same
                ' failure handling as the checked branch.
                Key.SetValue("link", New Byte() {&H17, &H0, &H0, &H0}, Microsoft.Win32.RegistryValueKind.Binary)
                Key.Close()
            Catch
                MsgBox("Could not edit reg key LocalMachine\Software\Micrsoft\CurrentVersion\Explorer\""link""")
            End Try
            StatusBar("The text ""- Shortcut"" will be added to new shortcuts from now on")
        End If
        ' Runs after either branch, so every click on this checkbox ends with the restart
        ' reminder.
        StatusBar("You have to restart explorer for changes to take effect")
    End Sub

End Class
