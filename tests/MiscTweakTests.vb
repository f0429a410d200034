''' <summary>
''' Drives the Tweaks page of the main form through Desktop.Run and checks what each button or
''' checkbox writes to the registry, along with the status-bar help and the Advanced Options gate on
''' icon sizes. The constants name the keys the tests read back, and because HKLM and HKCU create a
''' key when it is missing, reading back never fails on an absent key. Some tests make several Run
''' calls in a row, and each later call starts from the registry that the earlier one left.
''' </summary>
Public Class MiscTweakTests
    Private Const CurrentVersion As String = "SOFTWARE\Microsoft\Windows NT\CurrentVersion"
    Private Const Desktop As String = "Software\Microsoft\Windows\Shell\Bags\1\Desktop"
    Private Const WindowMetrics As String = "Control Panel\Desktop\WindowMetrics\"
    Private Const UserList As String = "SOFTWARE\Microsoft\Windows NT\CurrentVersion\Winlogon\SpecialAccounts\UserList"

    <Fact>
    Public Sub IETitleIsWritten()
        Run(Sub()
                Dim main = StartMain()
                main.toolTweak.PerformClick()
                ' The leading and trailing spaces are expected to be trimmed before the title is
                ' stored.
                main.txtIETitle.Text = " Tweaked "
                main.btnIETitle.PerformClick()
                Assert.Equal("Tweaked", HKCU("Software\Microsoft\Internet Explorer\Main").GetValue("Window Title"))
            End Sub)
    End Sub

    <Fact>
    Public Sub RegisteredOwnerAndOrganizationAreWritten()
        Run(Sub()
                Dim main = StartMain()
                main.toolTweak.PerformClick()
                main.txtRegName.Text = "New Owner"
                main.btnRegName.PerformClick()
                main.txtOrgName.Text = "New Organization"
                main.btnOrgName.PerformClick()
                Assert.Equal("New Owner", HKLM(CurrentVersion).GetValue("RegisteredOwner"))
                Assert.Equal("New Organization", HKLM(CurrentVersion).GetValue("RegisteredOrganization"))
            End Sub)
    End Sub

    <Fact>
    Public Sub IconSizesAreWritten()
        Run(Sub()
                Dim main = StartMain()
                main.toolTweak.PerformClick()
                main.txtSMIcon.Text = "48"
                main.btnSMIcon.PerformClick()
                ' The two icon sizes land in different kinds of value, the start-menu size as a
                ' string and the desktop size as a DWORD, as the GetValueKind checks below
                ' require.
                Assert.Equal("48", HKCU(WindowMetrics).GetValue("Shell Icon Size"))
                main.txtDesktopIcon.Text = "64"
                main.btnDesktopIcon.PerformClick()
                Assert.Equal("64", HKCU(Desktop).GetValue("IconSize"))
                Assert.Equal(RegistryValueKind.DWord, HKCU(Desktop).GetValueKind("IconSize"))
                Assert.Equal(RegistryValueKind.String, HKCU(WindowMetrics).GetValueKind("Shell Icon Size"))
                ' The XP button resets the desktop size to 32 in both the text box and the
                ' registry.
                main.btnDesktopXP.PerformClick()
                Assert.Equal("32", main.txtDesktopIcon.Text)
                Assert.Equal("32", HKCU(Desktop).GetValue("IconSize"))
            End Sub)
    End Sub

    <Fact>
    Public Sub SizeOutsideTheListIsWrittenOnlyWithAdvancedOptions()
        Try
            Run(Sub()
                    ' With AdvancedOptions set to 1, the program starts in advanced mode and shows
                    ' one notice, and 50, a size outside the list, is written to both values.
                    HKLM("SOFTWARE\JalteTec").SetValue("AdvancedOptions", 1)
                    Dim main = StartMain()
                    main.toolTweak.PerformClick()
                    main.txtSMIcon.Text = "50"
                    main.btnSMIcon.PerformClick()
                    main.txtDesktopIcon.Text = "50"
                    main.btnDesktopIcon.PerformClick()
                    Assert.Equal({"Running Advanced Options version"}, Messages)
                    Assert.Equal("50", HKCU(WindowMetrics).GetValue("Shell Icon Size"))
                    Assert.Equal("50", HKCU(Desktop).GetValue("IconSize"))

                    ' After leaving advanced mode, the same 50 is sent through both buttons again,
                    ' and each click is expected to open one more dialog, bringing the count to
                    ' three.
                    main.mnuToolsLeave.PerformClick()
                    main.btnSMIcon.PerformClick()
                    main.btnDesktopIcon.PerformClick()
                    Assert.Equal(3, Messages.Count)
                End Sub)
        Finally
            ' The flag is removed in Finally so that later tests, whose StartMain never clears it,
            ' do not start in advanced mode even when this test fails.
            HKLM("SOFTWARE\JalteTec").DeleteValue("AdvancedOptions", False)
        End Try
    End Sub

    <Fact>
    Public Sub HoverShowsHelpInTheStatusBarAndThePageBlanksIt()
        Run(Sub()
                Dim main = StartMain()
                main.toolTweak.PerformClick()
                Hover(main.lblAddShortcuts)
                Assert.Equal("Add shortcuts to programs that are otherwise hard to find", main.Status.Text)
                ' Resting on the panel itself replaces the help with a single space, not an empty
                ' string.
                Hover(main.pnlMiscTweaks)
                Assert.Equal(" ", main.Status.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub AdministratorOnTheLogonScreenIsShownAndHiddenOnlyWhenConfirmed()
        Run(Sub()
                ' A stored 0 shows the box unchecked, and with the default OK answer the click
                ' writes 1.
                HKLM(UserList).SetValue("Administrator", 0)
                Dim main = StartMain()
                main.toolTweak.PerformClick()
                Assert.False(main.boxAdminLogon.Checked)
                Click(main.boxAdminLogon)
                Assert.Equal(1, HKLM(UserList).GetValue("Administrator"))
            End Sub)
        ' This Run starts from the 1 left by the first one; answering No keeps the value at 1 and
        ' the box checked.
        Run(Sub()
                Dim main = StartMain()
                main.toolTweak.PerformClick()
                Click(main.boxAdminLogon)
                Assert.Equal(1, HKLM(UserList).GetValue("Administrator"))
                Assert.True(main.boxAdminLogon.Checked)
            End Sub, DialogResult.No)
        ' Answering Yes lets the same click write 0, which hides the account on the logon screen
        ' again.
        Run(Sub()
                Dim main = StartMain()
                main.toolTweak.PerformClick()
                Click(main.boxAdminLogon)
                Assert.Equal(0, HKLM(UserList).GetValue("Administrator"))
            End Sub, DialogResult.Yes)
    End Sub

    <Fact>
    Public Sub ShortcutArrowIsAddedAndRemovedAgain()
        Run(Sub()
                ' DeleteValue without its second argument throws when the value is absent, so
                ' IsShortcut must exist before the test starts; once it is gone, the box starts
                ' checked.
                Registry.ClassesRoot.OpenSubKey("lnkfile", True).DeleteValue("IsShortcut")
                Dim main = StartMain()
                main.toolTweak.PerformClick()
                Assert.True(main.boxShortcutArrow.Checked)
                Click(main.boxShortcutArrow)
                Assert.Equal("", Registry.ClassesRoot.OpenSubKey("lnkfile").GetValue("IsShortcut"))
                Click(main.boxShortcutArrow)
                Assert.Null(Registry.ClassesRoot.OpenSubKey("lnkfile").GetValue("IsShortcut"))
                ' The third click sets the value back, so lnkfile ends with IsShortcut present,
                ' which the opening DeleteValue needs on the next run.
                Click(main.boxShortcutArrow)
            End Sub)
    End Sub
End Class
