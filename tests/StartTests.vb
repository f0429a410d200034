''' <summary>
''' Checks how the main form starts up under different registry states. Each test wraps its body in
''' Run, and most start the form with StartMain. The tests read or set values under the
''' CurrentVersion key and the SOFTWARE\JalteTec key, then check form controls and the Messages
''' collection. The tests that change CurrentBuildNumber or CurrentVersion put back "5112" and "6.0"
''' in a Finally block, because other tests here start the form on build 5112 with no other message
''' expected. Only the build 5219 test passes Run a second argument, DialogResult.No.
''' </summary>
Public Class StartTests
    Private Const CurrentVersion As String = "SOFTWARE\Microsoft\Windows NT\CurrentVersion"

    <Fact>
    Public Sub Build5112FillsTheBoxesFromTheRegistryWithNoMessage()
        Run(Sub()
                Dim main = StartMain()
                ' The expected text is read from the registry when the assertion runs, so the test
                ' holds for whatever owner is stored.
                Assert.Equal(HKLM(CurrentVersion).GetValue("RegisteredOwner"), main.txtRegName.Text)
                Assert.Equal(HKLM(CurrentVersion).GetValue("RegisteredOrganization"), main.txtOrgName.Text)
                ' GetValue returns Object, and ToString turns it into the text compared with the
                ' box; a missing value would throw here.
                Assert.Equal(HKCU("Control Panel\Desktop\WindowMetrics\").GetValue("Shell Icon Size").ToString(), main.txtSMIcon.Text)
                Assert.Equal(HKCU("Software\Microsoft\Windows\Shell\Bags\1\Desktop").GetValue("IconSize").ToString(), main.txtDesktopIcon.Text)
                Assert.True(main.toolDWM.Enabled)
                Assert.True(main.pnlIntro.Visible)
                Assert.Empty(Messages)
            End Sub)
    End Sub

    <Fact>
    Public Sub FirstRunShowsTheIntroductionAndClosingItEnablesTheMainWindow()
        Run(Sub()
                ' Passing False means no exception is thrown if FirstRun is already absent, which
                ' forces the first-run path.
                HKLM("SOFTWARE\JalteTec").DeleteValue("FirstRun", False)
                ' The form is shown through the default instance rather than StartMain.
                Dim main = VistaTweakPRO.My.MyProject.Forms.frmMain
                main.Show()
                Assert.Equal({"Introduction to VistaTweakPRO"}, Messages)
                Assert.True(main.Enabled)
                ' After start-up FirstRun must hold 1, so the next start is no longer a first run.
                Assert.Equal(1, HKLM("SOFTWARE\JalteTec").GetValue("FirstRun"))
            End Sub)
    End Sub

    <Fact>
    Public Sub AboutAndIntroductionDisableTheMainWindowUntilClosed()
        Run(Sub()
                Dim main = StartMain()
                main.mnuHelpAbout.PerformClick()
                Assert.True(VistaTweakPRO.My.MyProject.Forms.frmAbout.Visible)
                Assert.False(main.Enabled)
                VistaTweakPRO.My.MyProject.Forms.frmAbout.btnClose.PerformClick()
                Assert.True(main.Enabled)

                ' Labels have no PerformClick method, so the Click helper is used here.
                Click(main.lblCompleteIntro)
                Assert.True(VistaTweakPRO.My.MyProject.Forms.frmIntro.Visible)
                Assert.False(main.Enabled)
                ' This window is closed directly rather than through a button, so the main form
                ' must be re-enabled when the window closes.
                VistaTweakPRO.My.MyProject.Forms.frmIntro.Close()
                Assert.True(main.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub ToolbarShowsOnePageAtATime()
        Run(Sub()
                Dim main = StartMain()
                main.toolTweak.PerformClick()
                Assert.True(main.pnlMiscTweaks.Visible)
                Assert.True(main.btnRestartExplorer.Visible)
                Assert.False(main.pnlIntro.Visible)
                main.toolDWM.PerformClick()
                Assert.True(main.pnlDWM.Visible)
                Assert.False(main.pnlMiscTweaks.Visible)
                Assert.False(main.btnRestartExplorer.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub AdvancedOptionsShowTheToolsMenuAndLeaveDeletesThem()
        Run(Sub()
                ' The value is set before the form starts, because start-up is where the single
                ' advanced message is expected.
                HKLM("SOFTWARE\JalteTec").SetValue("AdvancedOptions", 1)
                Dim main = StartMain()
                Assert.Single(Messages, "Running Advanced Options version")
                Assert.True(main.mnuTools.Visible)
                Assert.True(main.btnRerunEvents.Visible)
                main.mnuToolsLeave.PerformClick()
                Assert.False(main.mnuTools.Visible)
                ' GetValue returns Nothing for a deleted value, which is why Leave is checked with
                ' Assert.Null.
                Assert.Null(HKLM("SOFTWARE\JalteTec").GetValue("AdvancedOptions"))
            End Sub)
    End Sub

    <Fact>
    Public Sub Build5219AnsweredNoGivesThePlainLook()
        Try
            HKLM(CurrentVersion).SetValue("CurrentBuildNumber", "5219")
            ' The test name calls DialogResult.No the No answer, and with it the intro panel turns
            ' WhiteSmoke and neither form keeps a background image.
            Run(Sub()
                    Dim main = StartMain()
                    Assert.Single(Messages, "Problems with DWM + VistaTweakPRO")
                    Assert.Equal(Color.WhiteSmoke, main.pnlIntro.BackColor)
                    Assert.Null(main.BackgroundImage)
                    Assert.Null(VistaTweakPRO.My.MyProject.Forms.frmIntro.BackgroundImage)
                End Sub, DialogResult.No)
        Finally
            HKLM(CurrentVersion).SetValue("CurrentBuildNumber", "5112")
        End Try
    End Sub

    <Fact>
    Public Sub NotVistaHidesTheDesktopIconGroup()
        Try
            ' Build 2600 with version 5.1 must produce the single "Not running Vista!" message.
            HKLM(CurrentVersion).SetValue("CurrentBuildNumber", "2600")
            HKLM(CurrentVersion).SetValue("CurrentVersion", "5.1")
            Run(Sub()
                    Dim main = StartMain()
                    main.toolTweak.PerformClick()
                    Assert.Single(Messages, "Not running Vista!")
                    Assert.False(main.grpDesktopIconSize.Visible)
                    ' When the desktop group is hidden, the start menu group takes over its title.
                    Assert.Equal("Change Desktop icon size", main.grpSMIconSize.Text)
                    Assert.False(main.toolDWM.Enabled)
                End Sub)
        Finally
            HKLM(CurrentVersion).SetValue("CurrentBuildNumber", "5112")
            HKLM(CurrentVersion).SetValue("CurrentVersion", "6.0")
        End Try
    End Sub
End Class
