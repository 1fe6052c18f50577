' What the tests share: starting a program's main window, waiting while the forms run, answering
' the message boxes and modal dialogs that the programs show (so none blocks a run), a checked
' assertion, and the folders that the test command prepares (see tests/run).
Imports System.Reflection
Imports Microsoft.VisualBasic.ApplicationServices

Module Support

    ''' <summary>Texts of the message boxes shown since the last Reset, in order.</summary>
    Friend Messages As New List(Of String)
    ''' <summary>Answers given to the next message boxes; OK (or the first button) when empty.</summary>
    Friend Answers As New Queue(Of DialogResult)
    ''' <summary>Called for a modal form of a program while it is shown; it may close it.</summary>
    Friend OnDialog As Action(Of Form)

    Private ReadOnly watcher As New Timer With {.Interval = 100}

    Friend ReadOnly WorkDir As String = Environment.GetEnvironmentVariable("TEST_WORK")
    Friend ReadOnly ServerDir As String = Path.Combine(WorkDir, "www")
    Friend ReadOnly ServerUrl As String = "http://127.0.0.1:" & Environment.GetEnvironmentVariable("TEST_PORT") & "/"

    Friend Sub StartDialogWatcher()
        AddHandler watcher.Tick, AddressOf Watch
        watcher.Start()
    End Sub

    Private Sub Watch(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If f.GetType().FullName = "System.Windows.Forms.MessageBox+MessageBoxForm" Then
                Messages.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                f.DialogResult = If(Answers.Count > 0, Answers.Dequeue(), DialogResult.OK)
            ElseIf f.Modal AndAlso OnDialog IsNot Nothing Then
                OnDialog(f)
            End If
        Next
    End Sub

    ''' <summary>Lets the forms run until the condition holds; false when the time runs out.</summary>
    Friend Function WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal milliseconds As Integer = 10000) As Boolean
        Dim until As Date = Date.Now.AddMilliseconds(milliseconds)
        Do Until condition()
            If Date.Now > until Then Return False
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Return True
    End Function

    ''' <summary>
    ''' Starts a program's main window as its start does: the command line set as My.Application.Run
    ''' fills it from Main's arguments, then the window shown. ServicesOptimizer's fade timer is held,
    ''' as the end of its fade-in reads a hidden registry path that throws with the stand-in's text;
    ''' without arguments its start-up is waited for (a switch's run can end before the fade-in).
    ''' </summary>
    Friend Function StartMain(Of T As Form)(ByVal application As ConsoleApplicationBase, ByVal main As T, ByVal ParamArray args() As String) As T
        GetType(ConsoleApplicationBase).GetProperty("InternalCommandLine", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(application, New ObjectModel.ReadOnlyCollection(Of String)(args))
        Dim optimizer As ServicesOptimizer.FrmMain = TryCast(main, ServicesOptimizer.FrmMain)
        If optimizer IsNot Nothing Then optimizer.FadeTimer.Interval = Integer.MaxValue
        main.Show()
        If optimizer IsNot Nothing AndAlso args.Length = 0 Then Check(WaitFor(Function() optimizer.FadeTimer.Enabled), "start-up finished")
        Return main
    End Function

''' <summary>A service's Start value in the stand-in's table (the registry): 2 Automatic, 3 Manual, 4 Disabled.</summary>
    Friend Function StartType(ByVal name As String) As Integer
        Return CInt(Microsoft.Win32.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\" & name, "Start", 0))
    End Function

    ''' <summary>A service's Start value and status, as "4 Stopped".</summary>
    Friend Function StartAndStatus(ByVal name As String) As String
        Return StartType(name) & " " & New ServiceControllerEx.ServiceControllerEx() With {.ServiceName = name}.Status.ToString()
    End Function

    Friend Sub Pump(ByVal milliseconds As Integer)
        WaitFor(Function() False, milliseconds)
    End Sub

    Friend Sub Check(ByVal condition As Boolean, ByVal what As String)
        If Not condition Then Throw New Exception("Check failed: " & what)
    End Sub

    Friend Sub CheckEqual(ByVal expected As Object, ByVal actual As Object, ByVal what As String)
        If Not Equals(expected, actual) Then Throw New Exception("Check failed: " & what & ": expected <" & CStr(expected) & "> but was <" & CStr(actual) & ">")
    End Sub

    ''' <summary>Calls a program's non-public member, as its own event wiring would.</summary>
    Friend Function Invoke(ByVal target As Object, ByVal name As String, ParamArray ByVal args() As Object) As Object
        Return target.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.Static).Invoke(target, args)
    End Function

    ''' <summary>Command lines of the running processes that run the given program.</summary>
    Friend Function Running(ByVal program As String) As List(Of Integer)
        Dim found As New List(Of Integer)
        For Each dir As String In Directory.GetDirectories("/proc")
            Dim pid As Integer
            If Integer.TryParse(Path.GetFileName(dir), pid) Then
                Try
                    If File.ReadAllText(Path.Combine(dir, "cmdline")).Contains(program) Then found.Add(pid)
                Catch ex As IOException
                End Try
            End If
        Next
        Return found
    End Function

    Friend Sub Reset()
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            f.Dispose()
        Next
        Messages.Clear()
        Answers.Clear()
        OnDialog = Nothing
    End Sub

End Module
