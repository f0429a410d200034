''' <summary>
''' Drives the DWM page of the main form through Desktop.Run and checks three things: the values the
''' Done button writes under the DWM key, which boxes are enabled by which, and how a stored value
''' shows on start. Values pairs each registry value name with its checkbox, and both Tick and
''' AssertWritten walk that one table, so a new option needs only a new entry there.
''' </summary>
Public Class DWMTests
    Private Const DWM As String = "SOFTWARE\Microsoft\DWM"

    Private Shared Function Values(ByVal main As VistaTweakPRO.frmMain) As Dictionary(Of String, CheckBox)
        Return New Dictionary(Of String, CheckBox) From {{"Blur", main.boxBlurringWindows}, {"RenderClientAreaOnly", main.boxRemoveBorder}, {"Glass", main.boxAreoGlass}, {"UseAlternateButtons", main.boxChangedButtons}, {"ForceSoftwareD3D", main.boxD3D}, {"Animations", main.boxMinMaxEffect}, {"AnimationsShiftKey", main.boxShiftDWM}, {"EnableMachineCheck", main.boxUnsupportdCards}}
    End Function

    ''' <summary>Ticks every other box, starting with the first when first is True.</summary>
    Private Shared Sub Tick(ByVal main As VistaTweakPRO.frmMain, ByVal first As Boolean)
        ' With first True, the boxes come out checked, unchecked, checked and so on in the table's
        ' enumeration order, so one pass covers both written values, 1 and 0.
        For Each box In Values(main).Values
            box.Checked = first
            first = Not first
        Next
    End Sub

    Private Shared Sub AssertWritten(ByVal main As VistaTweakPRO.frmMain)
        For Each pair In Values(main)
            ' A checked box expects the integer 1 and an unchecked one 0; a missing value reads as
            ' Nothing and fails the check.
            Assert.Equal(If(pair.Value.Checked, 1, 0), HKLM(DWM).GetValue(pair.Key))
        Next
    End Sub

    <Fact>
    Public Sub ImplementChangesEndsUxssAndWritesTheBoxes()
        ' The idle process is named uxss so that the Done button's code finds it by name, and the
        ' test expects it to end within five seconds.
        Dim uxss = StartIdle("uxss")
        Run(Sub()
                Dim main = StartMain()
                main.toolDWM.PerformClick()
                Tick(main, True)
                main.btnDWMDone.PerformClick()
                Assert.True(uxss.WaitForExit(5000))
                Assert.Empty(Messages)
                AssertWritten(main)
            End Sub)
    End Sub

    <Fact>
    Public Sub WithNoUxssAnsweredNoNothingIsWritten()
        Run(Sub()
                ' False lets the delete pass when the key is already absent. With no uxss process
                ' running and every dialog answered No, the expected captions are the log-off
                ' question and then the no-changes notice, and the recreated key must hold no
                ' values.
                Registry.LocalMachine.DeleteSubKeyTree(DWM, False)
                Dim main = StartMain()
                main.toolDWM.PerformClick()
                Tick(main, False)
                main.btnDWMDone.PerformClick()
                Assert.Equal({"Log off?", "No Changes Made"}, Messages)
                Assert.Empty(HKLM(DWM).GetValueNames())
            End Sub, DialogResult.No)
    End Sub

    <Fact>
    Public Sub GlassAndAnimationsEnableTheBoxesThatNeedThem()
        Run(Sub()
                Dim main = StartMain()
                main.toolDWM.PerformClick()
                main.boxMinMaxEffect.Checked = True
                main.boxAreoGlass.Checked = True
                ' Click runs OnClick, which flips a CheckBox whose AutoCheck is on, so this click
                ' clears Glass and every other DWM box must turn disabled; the next click sets
                ' Glass again and re-enables them all.
                Click(main.boxAreoGlass)
                Assert.All(Values(main).Values.Where(Function(box) box IsNot main.boxAreoGlass), Sub(box) Assert.False(box.Enabled))
                Click(main.boxAreoGlass)
                Assert.All(Values(main).Values, Sub(box) Assert.True(box.Enabled))
                ' Clearing Animations disables the shift-key box that depends on it.
                Click(main.boxMinMaxEffect)
                Assert.False(main.boxShiftDWM.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub StoredShiftKeyShowsChecked()
        Run(Sub()
                HKLM(DWM).SetValue("AnimationsShiftKey", 1)
                Assert.True(StartMain().boxShiftDWM.Checked)
            End Sub)
    End Sub

    <Fact>
    Public Sub RestartExplorerEndsExplorer()
        Dim explorer = StartIdle("explorer")
        Run(Sub()
                Dim main = StartMain()
                main.toolTweak.PerformClick()
                main.btnRestartExplorer.PerformClick()
                Assert.True(explorer.WaitForExit(5000))
            End Sub)
    End Sub
End Class
