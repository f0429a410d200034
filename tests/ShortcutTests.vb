Imports System.IO

Public Class ShortcutTests
    ''' <summary>
    ''' Shortcut folders are built under this environment variable's path, and the second test
    ''' searches this path's parent folder.
    ''' </summary>
    Private ReadOnly Programs As String = Environment.GetEnvironmentVariable("AllUsersPrograms")

    <Fact>
    Public Sub TwoTickedProgramsGoToSystemTools()
        Run(Sub()
                Dim main = StartMain()
                main.toolTweak.PerformClick()
                ' The list indexes are zero-based, so the second and third items are checked, and
                ' the assertions below expect Service Editor and Device Manager.
                main.ChooseProgram.SetItemChecked(1, True)
                main.ChooseProgram.SetItemChecked(2, True)
                main.ChooseLocation.SelectedItem = "Start Menu - Accessories\System Tools"
                main.btnCreateShortcut.PerformClick()
                Assert.Equal("Shortcuts Created", main.Status.Text)
                ' If WINDIR were C:\Windows, the expected target would be
                ' TargetPath=C:\Windows\System32\services.msc.
                Dim systemDir = Environment.GetEnvironmentVariable("WINDIR") & "\System32\"
                Dim folder = Path.Combine(Programs, "Accessories", "System Tools")
                ' ReadAllLines reads the .lnk file as text, so the file must contain this exact
                ' TargetPath line.
                Assert.Contains("TargetPath=" & systemDir & "services.msc", File.ReadAllLines(Path.Combine(folder, "Service Editor.lnk")))
                Assert.Contains("TargetPath=" & systemDir & "devmgmt.msc", File.ReadAllLines(Path.Combine(folder, "Device Manager.lnk")))
            End Sub)
    End Sub

    <Fact>
    Public Sub NoProgramOrNoLocationWritesNothing()
        Run(Sub()
                Dim main = StartMain()
                main.toolTweak.PerformClick()
                ' Nothing is checked yet, so the shortcut message comes before any check of the
                ' location.
                main.btnCreateShortcut.PerformClick()
                Assert.Equal("You must select a shortcut", main.Status.Text)
                ' With an item checked but still no location, the status moves on to the location
                ' message.
                main.ChooseProgram.SetItemChecked(4, True)
                main.btnCreateShortcut.PerformClick()
                Assert.Equal("You must select a location to create the shortcuts", main.Status.Text)
                ' AllDirectories searches every folder below the parent of Programs, so neither
                ' failed click may leave this shortcut anywhere.
                Assert.Empty(Directory.GetFiles(Path.GetDirectoryName(Programs), "DirectX Diagnosis.lnk", SearchOption.AllDirectories))
            End Sub)
    End Sub
End Class
