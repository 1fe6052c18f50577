' Stand-in for the ServiceControllerEx library (a service controller with start type and description)
' and, through it, for the Windows service control manager, which does not exist here (Mono's
' System.ServiceProcess.ServiceController throws NotImplementedException on Linux). It works on the
' registry-backed service table of ServiceTable.vb. Only the members that the programs call.
' Transitions complete at once; nothing is cached in the instance but its ServiceName, so one instance
' can be used from several threads.
Imports System.ComponentModel
Imports System.ServiceProcess
Imports Microsoft.Win32

Namespace ServiceControllerEx

    ''' <summary>
    ''' Keeps no state but the service name: each member opens that service's registry key, reads or
    ''' writes it, and closes it before returning. Status is therefore read fresh on every call,
    ''' whereas System.ServiceProcess.ServiceController keeps the status it last read until Refresh
    ''' is called. Start and Stop walk DependOnService links recursively. They share a list of
    ''' lower-cased names already visited, so a cycle of dependencies ends instead of recursing
    ''' forever.
    ''' </summary>
    Public Class ServiceControllerEx

        Private _serviceName As String = String.Empty

        Public Sub New()
        End Sub

        Public Property ServiceName As String
            Get
                Return _serviceName
            End Get
            Set(ByVal value As String)
                ' System.ServiceProcess.ServiceController also throws ArgumentException here for
                ' an empty or invalid name. This stub accepts any string that is not Nothing, and
                ' an unknown name fails only later, when a member opens its key and gets
                ' InvalidOperationException.
                If value Is Nothing Then Throw New ArgumentNullException("value")
                _serviceName = value
            End Set
        End Property

        Public ReadOnly Property CanPauseAndContinue As Boolean
            Get
                Using key As RegistryKey = OpenKey(_serviceName, False)
                    Return ReadInt(key, CanPauseValue, 0) <> 0
                End Using
            End Get
        End Property

        Public ReadOnly Property DisplayName As String
            Get
                Dim name As String = _serviceName
                Using key As RegistryKey = OpenKey(name, False)
                    Dim value As Object = key.GetValue("DisplayName")
                    Return If(value Is Nothing, StoredName(key, name), value.ToString())
                End Using
            End Get
        End Property

        Public ReadOnly Property Description As String
            Get
                Using key As RegistryKey = OpenKey(_serviceName, False)
                    Dim value As Object = key.GetValue("Description")
                    Return If(value Is Nothing, String.Empty, value.ToString())
                End Using
            End Get
        End Property

        Public ReadOnly Property Status As ServiceControllerStatus
            Get
                Using key As RegistryKey = OpenKey(_serviceName, False)
                    Return ReadStatus(key)
                End Using
            End Get
        End Property

        ' "Automatic", "Manual" or "Disabled" in any letter case; written as Start 2, 3 or 4.
        Public WriteOnly Property StartupType As String
            Set(ByVal value As String)
                Using key As RegistryKey = OpenKey(_serviceName, True)
                    Select Case If(value, String.Empty).ToLowerInvariant()
                        Case "automatic" : WriteInt(key, "Start", 2)
                        Case "manual" : WriteInt(key, "Start", 3)
                        Case "disabled" : WriteInt(key, "Start", 4)
                        Case Else : Throw New ArgumentException("Unknown startup type '" & value & "': use Automatic, Manual or Disabled.", "value")
                    End Select
                End Using
            End Set
        End Property

        ' Starts the service, and first the services it depends on, as the service control manager does.
        Public Sub Start()
            StartService(_serviceName, New List(Of String))
        End Sub

        ' Stops the service, and first the services that depend on it, as ServiceController.Stop does.
        Public Sub [Stop]()
            Dim name As String = _serviceName
            Using key As RegistryKey = OpenKey(name, True)
                If ReadStatus(key) = ServiceControllerStatus.Stopped Then Throw Failed("stop", name, 1062, "The service has not been started.")
            End Using
            StopService(name, New List(Of String))
        End Sub

        Public Sub Pause()
            Dim name As String = _serviceName
            Using key As RegistryKey = OpenKey(name, True)
                If ReadInt(key, CanPauseValue, 0) = 0 Then Throw Failed("pause", name, 1052, "The requested control is not valid for this service.")
                If ReadStatus(key) <> ServiceControllerStatus.Running Then Throw Failed("pause", name, 1062, "The service has not been started.")
                WriteInt(key, StatusValue, CInt(ServiceControllerStatus.Paused))
            End Using
        End Sub

        Public Sub [Continue]()
            Dim name As String = _serviceName
            Using key As RegistryKey = OpenKey(name, True)
                If ReadStatus(key) <> ServiceControllerStatus.Paused Then Throw Failed("resume", name, 1052, "The requested control is not valid for this service.")
                WriteInt(key, StatusValue, CInt(ServiceControllerStatus.Running))
            End Using
        End Sub

        ' Polls the stored state until it is the one wanted; System.ServiceProcess.TimeoutException when
        ' the time runs out.
        Public Sub WaitForStatus(ByVal desiredStatus As ServiceControllerStatus, ByVal timeout As TimeSpan)
            Dim clock As Stopwatch = Stopwatch.StartNew()
            Do
                ' ServiceController rejects a desiredStatus outside the enum with
                ' InvalidEnumArgumentException. Here such a value never equals the stored status,
                ' so the loop runs until the timeout and then throws TimeoutException.
                If Status = desiredStatus Then Return
                If clock.Elapsed >= timeout Then Throw New System.ServiceProcess.TimeoutException("Time out has expired and the operation has not been completed.")
                ' ServiceController sleeps 250 ms between polls. Here each sleep is at most 100
                ' ms, never longer than the time left, and at least 1 ms. For example, with a
                ' timeout of 250 ms and 180 ms elapsed, the sleep is 70 ms.
                Threading.Thread.Sleep(CInt(Math.Max(1, Math.Min(100, (timeout - clock.Elapsed).TotalMilliseconds))))
            Loop
        End Sub

        ' Nothing is held open between calls; the instance can be used again after ServiceName is set.
        Public Sub Close()
        End Sub

        Public Shared Function GetServices() As ServiceControllerEx()
            Dim result As New List(Of ServiceControllerEx)
            For Each name As String In ServiceNames()
                result.Add(New ServiceControllerEx() With {.ServiceName = name})
            Next
            Return result.ToArray()
        End Function

        ' The services named in this one's DependOnService (those that are installed).
        Public ReadOnly Property ServicesDependedOn As ServiceControllerEx()
            Get
                Dim result As New List(Of ServiceControllerEx)
                Using key As RegistryKey = OpenKey(_serviceName, False)
                    For Each dependency As String In Dependencies(key)
                        Using depKey As RegistryKey = OpenService(dependency, False)
                            If depKey IsNot Nothing Then result.Add(New ServiceControllerEx() With {.ServiceName = StoredName(depKey, dependency)})
                        End Using
                    Next
                End Using
                Return result.ToArray()
            End Get
        End Property

        ' The services whose DependOnService names this one.
        Public ReadOnly Property DependentServices As ServiceControllerEx()
            Get
                Dim name As String = _serviceName
                OpenKey(name, False).Close()
                Dim result As New List(Of ServiceControllerEx)
                For Each other As String In ServiceNames()
                    Using otherKey As RegistryKey = OpenService(other, False)
                        If otherKey IsNot Nothing AndAlso Dependencies(otherKey).Exists(Function(d) String.Equals(d, name, StringComparison.OrdinalIgnoreCase)) Then
                            result.Add(New ServiceControllerEx() With {.ServiceName = other})
                        End If
                    End Using
                Next
                Return result.ToArray()
            End Get
        End Property

        Private Shared Function OpenKey(ByVal name As String, ByVal writable As Boolean) As RegistryKey
            Dim key As RegistryKey = OpenService(name, writable)
            If key Is Nothing Then Throw New InvalidOperationException("Service " & name & " was not found on computer '.'.")
            Return key
        End Function

        Private Shared Function Failed(ByVal action As String, ByVal name As String, ByVal code As Integer, ByVal reason As String) As InvalidOperationException
            Dim what As String = If(action = "start", "Cannot start service " & name, "Cannot " & action & " " & name & " service")
            Return New InvalidOperationException(what & " on computer '.'.", New Win32Exception(code, reason))
        End Function

        Private Shared Sub StartService(ByVal name As String, ByVal visited As List(Of String))
            visited.Add(name.ToLowerInvariant())
            Using key As RegistryKey = OpenKey(name, True)
                If ReadInt(key, "Start", 3) = 4 Then Throw Failed("start", name, 1058, "The service cannot be started, either because it is disabled or because it has no enabled devices associated with it.")
                If ReadStatus(key) <> ServiceControllerStatus.Stopped Then Throw Failed("start", name, 1056, "An instance of the service is already running.")
                For Each dependency As String In Dependencies(key)
                    If visited.Contains(dependency.ToLowerInvariant()) Then Continue For
                    Using depKey As RegistryKey = OpenService(dependency, False)
                        If depKey Is Nothing Then Throw Failed("start", name, 1075, "The dependency service does not exist or has been marked for deletion.")
                        If ReadStatus(depKey) <> ServiceControllerStatus.Stopped Then Continue For
                    End Using
                    Try
                        StartService(dependency, visited)
                    Catch ex As InvalidOperationException
                        Throw Failed("start", name, 1068, "The dependency service or group failed to start.")
                    End Try
                Next
                WriteInt(key, StatusValue, CInt(ServiceControllerStatus.Running))
            End Using
        End Sub

        Private Shared Sub StopService(ByVal name As String, ByVal visited As List(Of String))
            visited.Add(name.ToLowerInvariant())
            For Each dependent As ServiceControllerEx In New ServiceControllerEx() With {.ServiceName = name}.DependentServices
                If visited.Contains(dependent.ServiceName.ToLowerInvariant()) Then Continue For
                If dependent.Status <> ServiceControllerStatus.Stopped Then StopService(dependent.ServiceName, visited)
            Next
            Using key As RegistryKey = OpenKey(name, True)
                WriteInt(key, StatusValue, CInt(ServiceControllerStatus.Stopped))
            End Using
        End Sub

    End Class

End Namespace
