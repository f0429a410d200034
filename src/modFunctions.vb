' Gathers shared helpers that read, write and delete registry values under HKEY_LOCAL_MACHINE,
' HKEY_CURRENT_USER and HKEY_CLASSES_ROOT, set the main form's status text, open files from the
' program's images folder, and flatten the look of three forms. Each registry helper opens the
' given subkey path from its hive, does one operation and closes the key, so callers pass a path
' relative to the hive. Write and delete helpers open the key writable and the Find helpers open
' it read-only. None of them creates KeyLocation, so a missing path makes OpenSubKey return
' Nothing and the next call throw. Most members return Nothing and act only through side effects.
Option Strict Off
Option Explicit On

Imports Microsoft.Win32

Module modFunctions
    ''' <summary>
    ''' Reads the binary "link" value under the current user's Explorer key and returns its
    ''' bytes as decimal text joined with no separator. The value must exist, or LinkBytes is
    ''' Nothing and LinkBytes.Length throws.
    ''' </summary>
    Function GetBinaryValue() As String
        Dim MyReg As RegistryKey
        Dim LinkBytes() As Byte
        Dim I As Integer
        Dim strBinary As String

        ' If the Explorer key is missing, MyReg is Nothing and the GetValue call throws.
        MyReg = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer", True)
        LinkBytes = MyReg.GetValue("link")
        MyReg.Close()

        ' Each byte is appended as decimal text with no padding, so the bytes 1, 255, 0 give
        ' "12550". strBinary starts as Nothing, which VB concatenation treats as an empty string.
        For I = 0 To LinkBytes.Length - 1
            strBinary = strBinary & Convert.ToString(LinkBytes(I))
        Next
        Return strBinary
    End Function
    ' Simply opens images from your hard drive
    Public Function imgOpen(ByVal imgStr As String)
        Dim strAppPath As String
        Dim strImagePath As String

        strAppPath = Application.StartupPath
        ' Builds StartupPath\images\imgStr, so an imgStr of "a.png" opens images\a.png beside the
        ' executable with whatever program the shell associates with that file type.
        strImagePath = strAppPath & "\images\" & imgStr

        Process.Start(strImagePath)

        Return Nothing
    End Function
    'Edits the text for thr status bar
    Function StatusBar(ByVal StatusText As String)
        ' Writes to the default instance of frmMain, so the text shows on that form whichever form
        ' calls this.
        frmMain.Status.Text = StatusText

        Return Nothing
    End Function
    'Used to change the statusbar to blank when the mouse is no longer hoving over a control
    Public Function StatusBarBlank()

        StatusBar(" ")

        Return Nothing
    End Function
    ' Makes a subkey
    Function CreateSubKey(ByVal KeyLocation As String, ByVal SubKeyName As String)
        Dim key_handle As RegistryKey
        Dim KeyRoot As RegistryKey
        ' KeyLocation is relative to HKEY_LOCAL_MACHINE and must already exist. CreateSubKey opens
        ' SubKeyName if it is already there, so a second call still leaves one key.
        key_handle = Registry.LocalMachine
        KeyRoot = key_handle.OpenSubKey(KeyLocation, True)
        Dim newKey As RegistryKey = KeyRoot.CreateSubKey(SubKeyName)
        newKey.Close()
        KeyRoot.Close()

        Return Nothing
    End Function
    ' Creates a Value for a ValueName
    Function CreateValueString(ByVal KeyLocation As String, ByVal ValueName As String, ByVal ValueToPutInValueCreated As String)
        Dim key_handle As RegistryKey
        Dim KeyRoot As RegistryKey

        key_handle = Registry.LocalMachine
        KeyRoot = key_handle.OpenSubKey(KeyLocation, True)
        ' Stores the value as REG_SZ, creating it if absent and replacing any value of the same
        ' name.
        KeyRoot.SetValue(ValueName, ValueToPutInValueCreated, RegistryValueKind.String)
        KeyRoot.Close()

        Return Nothing
    End Function
    ''' <summary>
    ''' Same string write as CreateValueString, but the path is relative to HKEY_CURRENT_USER.
    ''' </summary>
    Function CreateValueStringCurrentUser(ByVal KeyLocation As String, ByVal ValueName As String, ByVal ValueToPutInValueCreated As String)
        Dim key_handle As RegistryKey
        Dim KeyRoot As RegistryKey
        key_handle = Registry.CurrentUser

        KeyRoot = key_handle.OpenSubKey(KeyLocation, True)
        KeyRoot.SetValue(ValueName, ValueToPutInValueCreated, RegistryValueKind.String)
        KeyRoot.Close()

        Return Nothing
    End Function

    Function CreateValue(ByVal KeyLocation As String, ByVal ValueName As String, ByVal ValueToPutInValueCreated As String)
        Dim key_handle As RegistryKey
        Dim KeyRoot As RegistryKey
        key_handle = Registry.LocalMachine

        KeyRoot = key_handle.OpenSubKey(KeyLocation, True)
        ' The value arrives as a string but is written as a DWORD, so SetValue converts it to a
        ' 32-bit integer: "1" stores 1, while non-numeric text makes SetValue throw.
        KeyRoot.SetValue(ValueName, ValueToPutInValueCreated, RegistryValueKind.DWord)
        KeyRoot.Close()

        Return Nothing
    End Function
    ' Creates a Value for ValueName
    Function CreateValueClassesRoot(ByVal KeyLocation As String, ByVal ValueName As String, ByVal ValueToPutInValueCreated As String)
        Dim key_handle As RegistryKey
        Dim KeyRoot As RegistryKey

        ' Same DWORD write as CreateValue, but under HKEY_CLASSES_ROOT.
        key_handle = Registry.ClassesRoot
        KeyRoot = key_handle.OpenSubKey(KeyLocation, True)
        KeyRoot.SetValue(ValueName, ValueToPutInValueCreated, RegistryValueKind.DWord)
        KeyRoot.Close()

        Return Nothing
    End Function

    ' Create Value In It
    Function CreateValueCurrentUser(ByVal KeyLocation As String, ByVal ValueName As String, ByVal ValueToPutInValueCreated As String)
        Dim key_handle As RegistryKey
        Dim KeyRoot As RegistryKey

        ' Same DWORD write as CreateValue, but under HKEY_CURRENT_USER.
        key_handle = Registry.CurrentUser

        KeyRoot = key_handle.OpenSubKey(KeyLocation, True)
        KeyRoot.SetValue(ValueName, ValueToPutInValueCreated, RegistryValueKind.DWord)
        KeyRoot.Close()

        Return Nothing
    End Function

    Function FindValueCurrentUser(ByVal KeyLocation As String, ByVal ValueName As String)

        Dim KeyRoot As RegistryKey
        KeyRoot = Registry.CurrentUser


        ' The key is opened read-only, and the hive variable is reused for the subkey, so Close
        ' releases only the subkey handle. GetValue returns Nothing for an absent ValueName, but a
        ' missing KeyLocation throws on the next line.
        KeyRoot = KeyRoot.OpenSubKey(KeyLocation)
        Dim ValueFound As Object = KeyRoot.GetValue(ValueName)
        KeyRoot.Close()


        Return ValueFound
    End Function

    Function FindValueClassesRoot(ByVal KeyLocation As String, ByVal ValueName As String)

        Dim KeyRoot As RegistryKey
        KeyRoot = Registry.ClassesRoot


        ' Same lookup as FindValueCurrentUser, read from HKEY_CLASSES_ROOT.
        KeyRoot = KeyRoot.OpenSubKey(KeyLocation)
        Dim ValueFound As Object = KeyRoot.GetValue(ValueName)
        KeyRoot.Close()


        Return ValueFound
    End Function

    Function FindValue(ByVal KeyLocation As String, ByVal ValueName As String)

        Dim KeyRoot As RegistryKey
        KeyRoot = Registry.LocalMachine


        ' Same lookup as FindValueCurrentUser, read from HKEY_LOCAL_MACHINE.
        KeyRoot = KeyRoot.OpenSubKey(KeyLocation)
        Dim ValueFound As Object = KeyRoot.GetValue(ValueName)
        KeyRoot.Close()


        Return ValueFound
    End Function

    Function DeleteValueClassesRoot(ByVal KeyLocation As String, ByVal ValueName As String)
        Dim key_handle As RegistryKey
        Dim KeyRoot As RegistryKey
        key_handle = Registry.ClassesRoot

        KeyRoot = key_handle.OpenSubKey(KeyLocation, True)
        ' DeleteValue called with one argument throws when ValueName does not exist, so callers
        ' may only delete values known to be present.
        KeyRoot.DeleteValue(ValueName)
        KeyRoot.Close()


        Return Nothing
    End Function


    Function DeleteValueCurrentUser(ByVal KeyLocation As String, ByVal ValueName As String)
        Dim key_handle As RegistryKey
        Dim KeyRoot As RegistryKey
        key_handle = Registry.CurrentUser

        KeyRoot = key_handle.OpenSubKey(KeyLocation, True)
        ' Same delete as DeleteValueClassesRoot, under HKEY_CURRENT_USER.
        KeyRoot.DeleteValue(ValueName)
        KeyRoot.Close()


        Return Nothing
    End Function

    Function DeleteValue(ByVal KeyLocation As String, ByVal ValueName As String)
        Dim key_handle As RegistryKey
        Dim KeyRoot As RegistryKey
        key_handle = Registry.LocalMachine

        KeyRoot = key_handle.OpenSubKey(KeyLocation, True)
        ' Same delete as DeleteValueClassesRoot, under HKEY_LOCAL_MACHINE.
        KeyRoot.DeleteValue(ValueName)
        KeyRoot.Close()


        Return Nothing
    End Function

    Function DeleteKey(ByVal KeyLocation As String)
        ' Removes KeyLocation under HKEY_LOCAL_MACHINE together with every subkey and value
        ' beneath it.
        My.Computer.Registry.LocalMachine.DeleteSubKeyTree(KeyLocation)
        Return Nothing
    End Function

    ''' <summary>
    ''' Gives the main, about and intro forms a flat look by setting each listed control and form to
    ''' a WhiteSmoke background and clearing the background images of the panels and forms. Only the
    ''' controls named here change, so a control added to one of these forms keeps its own colours
    ''' unless a line for it is added.
    ''' </summary>
    Function NoEffects()

        frmMain.StripStatus.BackColor = Color.WhiteSmoke
        frmMain.MainMenu.BackColor = Color.WhiteSmoke
        frmMain.ToolStrip.BackColor = Color.WhiteSmoke
        frmMain.pnlHowtoMagnify.BackColor = Color.WhiteSmoke
        frmMain.pnlIntro.BackColor = Color.WhiteSmoke
        frmMain.pnlVFHowto.BackColor = Color.WhiteSmoke
        frmMain.pnlDWM.BackColor = Color.WhiteSmoke
        frmMain.pnlMiscTweaks.BackColor = Color.WhiteSmoke
        frmMain.pnlHowto_VSP.BackColor = Color.WhiteSmoke
        frmMain.pnlNewSM.BackColor = Color.WhiteSmoke

        frmMain.pnlHowtoMagnify.BackgroundImage = Nothing
        frmMain.pnlIntro.BackgroundImage = Nothing
        frmMain.pnlVFHowto.BackgroundImage = Nothing
        frmMain.pnlDWM.BackgroundImage = Nothing
        frmMain.pnlMiscTweaks.BackgroundImage = Nothing

        frmMain.pnlHowto_VSP.BackgroundImage = Nothing
        frmMain.pnlNewSM.BackgroundImage = Nothing
        frmMain.lblIntro.BackColor = Color.WhiteSmoke
        frmMain.Button1.BackColor = Color.WhiteSmoke
        frmMain.Button2.BackColor = Color.WhiteSmoke
        frmMain.lblCompleteIntro.BackColor = Color.WhiteSmoke
        frmMain.lblTweakGuide.BackColor = Color.WhiteSmoke
        frmMain.btnRerunEvents.BackColor = Color.WhiteSmoke
        frmMain.picIntroGlobe.BackColor = Color.WhiteSmoke
        frmMain.Label2.BackColor = Color.WhiteSmoke
        frmMain.btnSkipCheck.BackColor = Color.WhiteSmoke
        frmMain.lblVistaMayFreeze.BackColor = Color.WhiteSmoke
        'unsupported vidoe cards dwm
        frmMain.boxUnsupportdCards.BackColor = Color.WhiteSmoke
        frmMain.boxMinMaxEffect.BackColor = Color.WhiteSmoke
        frmMain.boxD3D.BackColor = Color.WhiteSmoke
        frmMain.boxAreoGlass.BackColor = Color.WhiteSmoke
        frmMain.boxBlurringWindows.BackColor = Color.WhiteSmoke
        frmMain.boxChangedButtons.BackColor = Color.WhiteSmoke
        frmMain.boxRemoveBorder.BackColor = Color.WhiteSmoke
        frmMain.boxShiftDWM.BackColor = Color.WhiteSmoke
        frmMain.btnDWMDone.BackColor = Color.WhiteSmoke

        ' The about and intro forms are reached through their default instances, which VB creates
        ' on first use if they are not already open.
        frmAbout.lblLink.BackColor = Color.WhiteSmoke
        frmAbout.lblLink2.BackColor = Color.WhiteSmoke
        frmAbout.PictureBox1.BackColor = Color.WhiteSmoke
        frmAbout.PictureBox2.BackColor = Color.WhiteSmoke
        frmAbout.Label2.BackColor = Color.WhiteSmoke
        frmAbout.Label6.BackColor = Color.WhiteSmoke
        frmAbout.LinkDonate.BackColor = Color.WhiteSmoke
        frmAbout.btnClose.BackColor = Color.WhiteSmoke
        frmAbout.Label3.BackColor = Color.WhiteSmoke
        frmAbout.Label4.BackColor = Color.WhiteSmoke
        frmAbout.Label5.BackColor = Color.WhiteSmoke
        frmIntro.PictureBox1.BackColor = Color.WhiteSmoke
        frmIntro.PictureBox2.BackColor = Color.WhiteSmoke
        frmIntro.Label1.BackColor = Color.WhiteSmoke
        frmIntro.linkDonate.BackColor = Color.WhiteSmoke
        frmIntro.Button1.BackColor = Color.WhiteSmoke
        frmAbout.BackColor = Color.WhiteSmoke
        frmIntro.BackColor = Color.WhiteSmoke
        frmAbout.BackgroundImage = Nothing
        frmMain.BackgroundImage = Nothing
        frmIntro.BackgroundImage = Nothing



        Return Nothing
    End Function
End Module
