''' <summary>
''' Writes each DWM tweak checkbox on frmMain to a value of the same key path,
''' Software\Microsoft\DWM, through CreateValue: "1" when the box is checked and "0" when it is not.
''' A box that is disabled is skipped, so its stored value stays as it was. Each write has its own
''' Try, so one failed write shows a message and the tweaks after it are still applied.
''' FormLoadFunction reads these same values back and checks a box only for a stored 1, so a tweak
''' saved as "1" here comes back checked on the next start.
''' </summary>
Module modDWM
    Public Function DWM() As String 'Applies the DWM tweaks
        ' The Enabled test comes first: a disabled box is not written at all, while an enabled but
        ' unchecked box is written as "0".
        If frmMain.boxBlurringWindows.Enabled = True Then
            If frmMain.boxBlurringWindows.Checked = True Then
                Try
                    CreateValue("Software\Microsoft\DWM", "Blur", "1")
                Catch
                    ' The bare Catch takes any exception from CreateValue, shows the message, and
                    ' lets the function go on to the next tweak.
                    MsgBox("Could not edit reg key LocalMachine\Software\Micrsoft\DWM\""Blur""")
                End Try
            Else
                ' Unchecked writes an explicit "0" rather than leaving the value alone, so a tweak
                ' turned off here also reads back as unchecked on the next load.
                Try
                    CreateValue("Software\Microsoft\DWM", "Blur", "0")
                Catch
                    MsgBox("Could not edit reg key LocalMachine\Software\Micrsoft\DWM\""Blur""")
                End Try
            End If
        End If

        ' boxRemoveBorder maps straight to RenderClientAreaOnly, with checked giving "1" and no
        ' inversion.
        If frmMain.boxRemoveBorder.Enabled = True Then
            If frmMain.boxRemoveBorder.Checked = True Then
                Try
                    CreateValue("Software\Microsoft\DWM", "RenderClientAreaOnly", "1")
                Catch
                    MsgBox("Could not edit reg key LocalMachine\Software\Micrsoft\DWM\""RenderClientAreaOnly""")
                End Try
            Else
                Try
                    CreateValue("Software\Microsoft\DWM", "RenderClientAreaOnly", "0")
                Catch
                    MsgBox("Could not edit reg key LocalMachine\Software\Micrsoft\DWM\""RenderClientAreaOnly""")
                End Try
            End If
        End If

        ' boxAreoGlass drives the Glass value; the load code checks this box again when Glass
        ' reads back as 1.
        If frmMain.boxAreoGlass.Enabled = True Then
            If frmMain.boxAreoGlass.Checked = True Then
                Try
                    CreateValue("Software\Microsoft\DWM", "Glass", "1")
                Catch
                    MsgBox("Could not edit reg key LocalMachine\Software\Micrsoft\DWM\""Glass""")
                End Try
            Else
                Try
                    CreateValue("Software\Microsoft\DWM", "Glass", "0")
                Catch
                    MsgBox("Could not edit reg key LocalMachine\Software\Micrsoft\DWM\""Glass""")
                End Try
            End If
        End If

        ' boxChangedButtons maps to UseAlternateButtons.
        If frmMain.boxChangedButtons.Enabled = True Then
            If frmMain.boxChangedButtons.Checked = True Then
                Try
                    CreateValue("Software\Microsoft\DWM", "UseAlternateButtons", "1")
                Catch
                    MsgBox("Could not edit reg key LocalMachine\Software\Micrsoft\DWM\""UseAlternateButtons""")
                End Try
            Else
                Try
                    CreateValue("Software\Microsoft\DWM", "UseAlternateButtons", "0")
                Catch
                    MsgBox("Could not edit reg key LocalMachine\Software\Micrsoft\DWM\""UseAlternateButtons""")
                End Try
            End If
        End If

        ' Example: boxD3D enabled and unchecked writes ForceSoftwareD3D as "0"; on the next load
        ' that value is not 1, so the box keeps its designer state.
        If frmMain.boxD3D.Enabled = True Then
            If frmMain.boxD3D.Checked = True Then
                Try
                    CreateValue("Software\Microsoft\DWM", "ForceSoftwareD3D", "1")
                Catch
                    MsgBox("Could not edit reg key LocalMachine\Software\Micrsoft\DWM\""ForceSoftwareD3D""")
                End Try
            Else
                Try
                    CreateValue("Software\Microsoft\DWM", "ForceSoftwareD3D", "0")
                Catch
                    MsgBox("Could not edit reg key LocalMachine\Software\Micrsoft\DWM\""ForceSoftwareD3D""")
                End Try
            End If
        End If

        ' The value written is named Animations, not after the box, and the load code reads
        ' Animations back into boxMinMaxEffect.
        If frmMain.boxMinMaxEffect.Enabled = True Then
            If frmMain.boxMinMaxEffect.Checked = True Then
                Try
                    CreateValue("Software\Microsoft\DWM", "Animations", "1")
                Catch
                    MsgBox("Could not edit reg key LocalMachine\Software\Micrsoft\DWM\""boxMinMaxEffect""")
                End Try
            Else
                Try
                    CreateValue("Software\Microsoft\DWM", "Animations", "0")
                Catch
                    MsgBox("Could not edit reg key LocalMachine\Software\Micrsoft\DWM\""boxMinMaxEffect""")
                End Try
            End If
        End If

        ' AnimationsShiftKey follows boxShiftDWM; the load code checks this box when the stored
        ' value is 1.
        If frmMain.boxShiftDWM.Enabled = True Then
            If frmMain.boxShiftDWM.Checked = True Then
                Try
                    CreateValue("Software\Microsoft\DWM", "AnimationsShiftKey", "1")
                Catch
                    MsgBox("Could not edit reg key LocalMachine\Software\Micrsoft\DWM\""AnimationsShiftKey""")
                End Try
            Else
                Try
                    CreateValue("Software\Microsoft\DWM", "AnimationsShiftKey", "0")
                Catch
                    MsgBox("Could not edit reg key LocalMachine\Software\Micrsoft\DWM\""AnimationsShiftKey""")
                End Try
            End If
        End If

        ' boxUnsupportdCards writes EnableMachineCheck directly, so checked stores "1" here just
        ' as for every other tweak in this function.
        If frmMain.boxUnsupportdCards.Enabled = True Then
            If frmMain.boxUnsupportdCards.Checked = True Then
                Try
                    CreateValue("Software\Microsoft\DWM", "EnableMachineCheck", "1")
                Catch
                    MsgBox("Could not edit reg key LocalMachine\Software\Micrsoft\DWM\""EnableMachineCheck""")
                End Try
            Else
                Try
                    CreateValue("Software\Microsoft\DWM", "EnableMachineCheck", "0")
                Catch
                    MsgBox("Could not edit reg key LocalMachine\Software\Micrsoft\DWM\""EnableMachineCheck""")
                End Try
            End If
        End If
    End Function
End Module
