' Logs the current user off through the Win32 API. DoExitWindows first enables the shutdown
' privilege on the process token and only then calls ExitWindowsEx with the given flags. LogOff is
' the public entry point and passes the logoff flag.
Option Strict Off
Option Explicit On

Imports System.Runtime.InteropServices

Module modLogoff
    ' API Declaration for Shutdown
    <DllImport("user32.dll", EntryPoint:="LockWorkStation", ExactSpelling:=True)>
    Public Function LockWorkStation() As Boolean
    End Function

    <DllImport("kernel32.dll", EntryPoint:="GetCurrentProcess", ExactSpelling:=True)>
    Public Function GetCurrentProcess() As IntPtr
    End Function

    <DllImport("kernel32.dll", EntryPoint:="CloseHandle", ExactSpelling:=True, SetLastError:=True)>
    Friend Function CloseHandle(ByVal h As IntPtr) As Boolean
    End Function

    <DllImport("advapi32.dll", EntryPoint:="OpenProcessToken", SetLastError:=True)>
    Public Function OpenProcessToken(ByVal h As IntPtr, ByVal acc As Integer, ByRef phtok As IntPtr) As Boolean
    End Function

    <DllImport("advapi32.dll", EntryPoint:="LookupPrivilegeValue", SetLastError:=True)>
    Friend Function LookupPrivilegeValue(ByVal host As String, ByVal name As String, ByRef pluid As Long) As Boolean
    End Function

    <DllImport("advapi32.dll", EntryPoint:="AdjustTokenPrivileges", ExactSpelling:=True, SetLastError:=True)>
    Friend Function AdjustTokenPrivileges(ByVal htok As IntPtr, ByVal disall As Boolean, ByRef newst As Luid, ByVal len As Integer, ByVal prev As IntPtr, ByVal relen As IntPtr) As Boolean
    End Function

    <DllImport("user32.dll", EntryPoint:="ExitWindowsEx", ExactSpelling:=True, SetLastError:=True)>
    Friend Function ExitWindowsEx(ByVal flg As Integer, ByVal rea As Integer) As Boolean
    End Function

    ''' <summary>
    ''' Mirrors a TOKEN_PRIVILEGES block that holds one privilege: a count, a 64-bit LUID and its
    ''' attributes. Pack 1 puts the fields at offsets 0, 4 and 12, 16 bytes in all, so the Long is
    ''' not padded out to an 8-byte boundary.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=1)>
    Friend Structure Luid
        Public Count As Integer
        Public PrivilegeLuid As Long
        Public Attr As Integer
    End Structure
    Private Const SE_PRIVILEGE_ENABLED = &H2
    Private Const TOKEN_QUERY = &H8
    Private Const TOKEN_ADJUST_PRIVILEGES = &H20
    Private Const SE_SHUTDOWN_NAME = "SeShutdownPrivilege"
    Private Const EWX_LOGOFF = 0
    Private Const EWX_FORCE = 4
    Private Const EWX_POWEROFF = 8
    Private Const EWX_FORCEIFHUNG = 16
    ' Used to Autologoff
    Private Sub DoExitWindows(ByVal flg As Integer)
        Dim hProcess, hToken As IntPtr

        Dim TP As Luid

        hProcess = GetCurrentProcess()
        hToken = IntPtr.Zero

        ' Asks for a token handle that can both read and change privileges, as
        ' AdjustTokenPrivileges needs.
        OpenProcessToken(hProcess, TOKEN_ADJUST_PRIVILEGES Or TOKEN_QUERY, hToken)

        TP.Count = 1
        TP.PrivilegeLuid = 0
        TP.Attr = SE_PRIVILEGE_ENABLED

        ' Fills TP.PrivilegeLuid in place through the ByRef parameter, and vbNullString makes the
        ' lookup use the local system.
        LookupPrivilegeValue(vbNullString, SE_SHUTDOWN_NAME, TP.PrivilegeLuid)

        ' False leaves the token's other privileges as they are. The zero length and null buffers
        ' mean the previous state is not returned.
        AdjustTokenPrivileges(hToken, False, TP, 0, IntPtr.Zero, IntPtr.Zero)
        CloseHandle(hToken)

        ' The second argument is the reason code, passed as zero.
        ExitWindowsEx(flg, 0)
    End Sub
    ' Logs The current user off
    Sub LogOff()
        DoExitWindows(EWX_LOGOFF)
    End Sub
End Module
