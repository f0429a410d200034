' Creates Windows shortcut files for system tools picked on the main form. ShortcutsTweak reads
' the checked programs and the chosen location, then for each program uses the private lookup
' functions to map the display name to a System32 file, that file to an icon, and the location to
' a subfolder. It writes each shortcut through the WScript.Shell COM object. Results and input
' errors are reported only through the status text.
Option Strict Off
Option Explicit On

Module modShortcuts
    Public Function ShortcutsTweak() As String
        Dim objShell
        Dim objLnk
        Dim strLnkFile As String
        Dim strTargetDir
        Dim strProgramFile As String
        Dim strIconPath As String
        Dim strFolderPart As String
        Dim strProgramName As String
        Dim strShellName As String

        ' Nothing is written unless at least one program is checked and the location list no
        ' longer shows its placeholder text.
        If frmMain.ChooseProgram.CheckedItems.Count <> 0 Then
            If frmMain.ChooseLocation.Text <> "Choose location" Then
                Dim strLocation As String
                Dim strCheckedMsg As String = ""
                For I As Integer = 0 To frmMain.ChooseProgram.CheckedItems.Count - 1
                    strCheckedMsg &= ("Checked Item " & (I + 1).ToString) & " = " & frmMain.ChooseProgram.CheckedItems(I).ToString & vbCrLf
                    strProgramName = frmMain.ChooseProgram.CheckedItems(I).ToString
                    objShell = CreateObject("WScript.Shell")
                    ' SelectedItem is read directly, so an entry must actually be selected, not
                    ' only typed.
                    strLocation = frmMain.ChooseLocation.SelectedItem.ToString

                    strFolderPart = strFolder(strLocation)
                    strShellName = strShellFolder(strLocation)

                    ' For example, "Device Manager" with "Start Menu - Accessories\System Tools"
                    ' gives "\Accessories\System Tools\Device Manager.lnk", which is then appended
                    ' to the all-users Programs folder.
                    strLnkFile = "\" & strFolderPart & strProgramName & ".lnk"

                    Select Case strLocation

                        Case "Desktop"

                            strTargetDir = objShell.SpecialFolders("AllUsersDesktop")
                        Case "Start Menu"

                            strTargetDir = objShell.SpecialFolders("AllUsersPrograms")
                        Case "Start Menu - Accessories\System Tools"

                            strTargetDir = objShell.SpecialFolders("AllUsersPrograms")
                        Case Else
                            ' An unknown location leaves the folder empty, so the shortcut path
                            ' starts with a bare backslash.
                            strTargetDir = ""
                    End Select

                    ' An unlisted program name maps to "", which leaves the target as the System32
                    ' folder itself.
                    strProgramFile = strName(strProgramName)
                    strIconPath = strIcon(strProgramFile)
                    objLnk = objShell.CreateShortcut(strTargetDir & strLnkFile)
                    objLnk.Description = strProgramName
                    objLnk.IconLocation = strIconPath
                    Dim objEnv
                    objEnv = objShell.Environment("SYSTEM")
                    Dim strSysDir
                    ' WINDIR comes from the system environment block, and the resulting System32
                    ' path serves as both the target folder and the working folder.
                    strSysDir = objEnv("WINDIR") & "\System32\"
                    objLnk.TargetPath = strSysDir & strProgramFile
                    ' WScript window style 3 opens the tool maximized.
                    objLnk.WindowStyle = 3
                    objLnk.WorkingDirectory = strSysDir
                    objLnk.Save()
                Next
                StatusBar("Shortcuts Created")
            Else
                StatusBar("You must select a location to create the shortcuts")
            End If
        Else
            StatusBar("You must select a shortcut")
        End If
        objLnk = Nothing
        ' Assigning Nothing to the function name makes the function return Nothing.
        ShortcutsTweak = Nothing
    End Function
    ' This rids the "strName" attribute for the TargetPath attribute in the objlNk
    Private Function strName(ByVal strNew As String) As String
        Select Case (strNew)
            Case "Windows Defragmenter"
                strName = "dfrg.msc"
            Case "Service Editor"
                strName = "services.msc"
            Case "Device Manager"
                strName = "devmgmt.msc"
            Case "Group Policy Editor"
                strName = "gpedit.msc"
            Case "DirectX Diagnosis"
                strName = "dxdiag.exe"
            Case Else
                strName = ""
        End Select
    End Function

    ' This gets the icon location so "strFolder" is after the program
    ' So it gets the icon from the Windows\System32 Folder
    Private Function strIcon(ByVal strIconName As String) As String
        ' Icons are given as file,index pairs into shell32.dll, while dxdiag.exe supplies its own
        ' icon by file name alone.
        Select Case (strIconName)
            Case "dfrg.msc"
                strIcon = "shell32.dll,80"
            Case "services.msc"
                strIcon = "shell32.dll,90"
            Case "devmgmt.msc"
                strIcon = "shell32.dll,15"
            Case "gpedit.msc"
                strIcon = "shell32.dll,111"
            Case "dxdiag.exe"
                strIcon = strIconName
            Case Else
                strIcon = ""
        End Select
    End Function
    ' Gives the program a regestration to put it in a specific folder
    Private Function strFolder(ByVal strFolderPath As String) As String
        Select Case (strFolderPath)
            Case "Desktop"
                strFolder = ""
            Case "Start Menu"
                strFolder = ""
            Case "Start Menu - Accessories\System Tools"
                strFolder = "Accessories\System Tools\"
            Case Else
                strFolder = ""
        End Select
    End Function

    ' Gives a shell folder to go get the "SpecialFolders"
    Private Function strShellFolder(ByVal strShellPath As String) As String
        ' Maps a location to a WScript.Shell SpecialFolders name, and any unknown location gives
        ' "".
        Select Case (strShellPath)
            Case "Desktop"
                strShellFolder = "AllUsersDesktop"
            Case "Start Menu"
                strShellFolder = "AllUsersPrograms"
            Case "Start Menu - Accessories\System Tools"
                strShellFolder = "AllUsersProgams"
            Case Else
                strShellFolder = ""
        End Select
    End Function
End Module
