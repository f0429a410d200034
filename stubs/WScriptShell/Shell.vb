' Stand-in for the Windows Script Host's WScript.Shell COM object, which CreateObject finds here by
' its ProgId. It holds only the members that VistaTweakPRO calls. The special folders and the
' system variables are read from environment variables of the same name (AllUsersDesktop,
' AllUsersPrograms, WINDIR), which the start and test commands point into their run folder.

<Runtime.InteropServices.ProgId("WScript.Shell")>
Public Class Shell

    Public Function SpecialFolders(ByVal name As String) As String
        Return System.Environment.GetEnvironmentVariable(name)
    End Function

    Public Function Environment(ByVal type As String) As Variables
        Return New Variables
    End Function

    ''' <summary>Backslashes in the path are Windows separators.</summary>
    Public Function CreateShortcut(ByVal pathLink As String) As Shortcut
        Return New Shortcut With {.FullName = pathLink.Replace("\"c, Path.DirectorySeparatorChar)}
    End Function
End Class

Public Class Variables
    Default Public ReadOnly Property Item(ByVal name As String) As String
        Get
            Return System.Environment.GetEnvironmentVariable(name)
        End Get
    End Property
End Class

Public Class Shortcut
    Public FullName As String
    Public Description As String
    Public IconLocation As String
    Public TargetPath As String
    Public WindowStyle As Integer
    Public WorkingDirectory As String

    ''' <summary>Writes the shortcut as plain text; fails, as Windows does, when its folder is missing.</summary>
    Public Sub Save()
        File.WriteAllLines(FullName, New String() {"[Shortcut]", "Description=" & Description, "IconLocation=" & IconLocation, "TargetPath=" & TargetPath, "WindowStyle=" & WindowStyle, "WorkingDirectory=" & WorkingDirectory})
    End Sub
End Class
