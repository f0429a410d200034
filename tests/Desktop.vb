Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program's code as the desktop runs it: on a thread of its own, so the default form
''' instances are new, with every message box or other modal window that the code opens answered
''' and its caption kept.
''' </summary>
Module Desktop
    Public Messages As New List(Of String)

    Sub Run(ByVal body As Action, Optional ByVal answer As DialogResult = DialogResult.OK)
        Dim failure As Exception = Nothing
        Messages.Clear()
        Dim thread As New Threading.Thread(Sub()
                                               Dim timer As New Timer With {.Interval = 50}
                                               AddHandler timer.Tick, Sub()
                                                                          For Each f As Form In New ArrayList(Application.OpenForms)
                                                                              If f.Modal Then
                                                                                  Messages.Add(f.Text)
                                                                                  f.DialogResult = answer
                                                                              End If
                                                                          Next
                                                                      End Sub
                                               timer.Start()
                                               Try
                                                   body()
                                               Catch ex As Exception
                                                   failure = ex
                                               End Try
                                               timer.Stop()
                                               For Each f As Form In New ArrayList(Application.OpenForms)
                                                   f.Dispose()
                                               Next
                                           End Sub)
        thread.SetApartmentState(Threading.ApartmentState.STA)
        thread.Start()
        thread.Join()
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    ''' <summary>Starts the program's main window on a finished first run, as the program does.</summary>
    Function StartMain() As VistaTweakPRO.frmMain
        HKLM("SOFTWARE\JalteTec").SetValue("FirstRun", 1)
        Dim main As VistaTweakPRO.frmMain = VistaTweakPRO.My.MyProject.Forms.frmMain
        main.Show()
        Return main
    End Function

    ''' <summary>An idle process that the program sees under the given name, as it sees a Windows one.</summary>
    Function StartIdle(ByVal name As String) As Process
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), name)
        IO.File.Copy("/bin/sleep", file, True)
        Return Process.Start(file, "600")
    End Function

    ''' <summary>A click of the mouse, for controls that have no PerformClick.</summary>
    Sub Click(ByVal target As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, New Object() {EventArgs.Empty})
    End Sub

    ''' <summary>The mouse resting on a control.</summary>
    Sub Hover(ByVal target As Control)
        GetType(Control).GetMethod("OnMouseHover", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, New Object() {EventArgs.Empty})
    End Sub

    Function HKLM(ByVal key As String) As RegistryKey
        Return Registry.LocalMachine.CreateSubKey(key)
    End Function

    Function HKCU(ByVal key As String) As RegistryKey
        Return Registry.CurrentUser.CreateSubKey(key)
    End Function
End Module
