' Stand-in for the Windows service control manager's service table, shared by the ServiceControllerEx
' and sc stand-ins (sc links this file). The table is kept in the registry as Windows keeps it:
' HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Services\<name> with Start (2 Automatic, 3 Manual,
' 4 Disabled), DisplayName, Description, ImagePath and DependOnService. The stand-in's own values:
' StandInName (the name with its letter case: Mono keeps key names in lower case), StandInStatus
' (a System.ServiceProcess.ServiceControllerStatus number) and StandInCanPauseAndContinue (0/1).
' Keys are opened and closed for each access and flushed after each write, so that every process
' (the programs, sc, tests) sees the same state.
Imports System.IO
Imports System.ServiceProcess
Imports Microsoft.Win32

Namespace ServiceControllerEx

    Friend Module ServiceTable

        Friend Const ServicesPath As String = "SYSTEM\CurrentControlSet\Services"
        Friend Const NameValue As String = "StandInName"
        Friend Const StatusValue As String = "StandInStatus"
        Friend Const CanPauseValue As String = "StandInCanPauseAndContinue"

        Private ReadOnly SeedLock As New Object()
        Private Seeded As Boolean

        ' Opens the key of one service, or returns Nothing when there is none. Key names are found in
        ' any letter case, as on Windows.
        Friend Function OpenService(ByVal name As String, ByVal writable As Boolean) As RegistryKey
            EnsureSeeded()
            If Not ValidName(name) Then Return Nothing
            Return Registry.LocalMachine.OpenSubKey(ServicesPath & "\" & name, writable)
        End Function

        Friend Function ValidName(ByVal name As String) As Boolean
            Return Not String.IsNullOrEmpty(name) AndAlso name.Length <= 256 AndAlso name.IndexOfAny("\/".ToCharArray()) < 0
        End Function

        ' The service names, with their letter case, sorted.
        Friend Function ServiceNames() As String()
            EnsureSeeded()
            Dim names As New List(Of String)
            Using services As RegistryKey = Registry.LocalMachine.OpenSubKey(ServicesPath)
                If services Is Nothing Then Return names.ToArray()
                For Each keyName As String In services.GetSubKeyNames()
                    Using key As RegistryKey = services.OpenSubKey(keyName)
                        names.Add(StoredName(key, keyName))
                    End Using
                Next
            End Using
            names.Sort(StringComparer.OrdinalIgnoreCase)
            Return names.ToArray()
        End Function

        Friend Function StoredName(ByVal key As RegistryKey, ByVal fallback As String) As String
            Dim value As Object = If(key Is Nothing, Nothing, key.GetValue(NameValue))
            If value Is Nothing OrElse value.ToString().Length = 0 Then Return fallback
            Return value.ToString()
        End Function

        Friend Function ReadInt(ByVal key As RegistryKey, ByVal valueName As String, ByVal fallback As Integer) As Integer
            Try
                Dim value As Object = key.GetValue(valueName)
                If value Is Nothing Then Return fallback
                Return Convert.ToInt32(value)
            Catch ex As Exception
                Return fallback
            End Try
        End Function

        Friend Function ReadStatus(ByVal key As RegistryKey) As ServiceControllerStatus
            Return CType(ReadInt(key, StatusValue, ServiceControllerStatus.Stopped), ServiceControllerStatus)
        End Function

        Friend Sub WriteInt(ByVal key As RegistryKey, ByVal valueName As String, ByVal value As Integer)
            key.SetValue(valueName, value, RegistryValueKind.DWord)
            key.Flush()
        End Sub

        ' DependOnService as a list of service names (group entries, which start with "+", left out).
        Friend Function Dependencies(ByVal key As RegistryKey) As List(Of String)
            Dim result As New List(Of String)
            Dim value As Object = key.GetValue("DependOnService")
            Dim items As String() = If(TryCast(value, String()), If(value Is Nothing, New String() {}, New String() {value.ToString()}))
            For Each item As String In items
                If Not String.IsNullOrEmpty(item) AndAlso Not item.StartsWith("+") Then result.Add(item)
            Next
            Return result
        End Function

        ' Enters a service into the table. Returns False when one of that name is there already.
        Friend Function Create(ByVal name As String, ByVal displayName As String, ByVal description As String, _
                               ByVal start As Integer, ByVal status As ServiceControllerStatus, ByVal canPause As Boolean, _
                               ByVal dependOn As String(), ByVal imagePath As String) As Boolean
            Using existing As RegistryKey = OpenService(name, False)
                If existing IsNot Nothing Then Return False
            End Using
            Using key As RegistryKey = Registry.LocalMachine.CreateSubKey(ServicesPath & "\" & name)
                key.SetValue(NameValue, name, RegistryValueKind.String)
                key.SetValue("DisplayName", If(String.IsNullOrEmpty(displayName), name, displayName), RegistryValueKind.String)
                If Not String.IsNullOrEmpty(description) Then key.SetValue("Description", description, RegistryValueKind.String)
                key.SetValue("ImagePath", If(imagePath, String.Empty), RegistryValueKind.ExpandString)
                If dependOn IsNot Nothing AndAlso dependOn.Length > 0 Then key.SetValue("DependOnService", dependOn, RegistryValueKind.MultiString)
                key.SetValue("Start", start, RegistryValueKind.DWord)
                key.SetValue(CanPauseValue, If(canPause, 1, 0), RegistryValueKind.DWord)
                key.SetValue(StatusValue, CInt(status), RegistryValueKind.DWord)
                key.Flush()
            End Using
            Return True
        End Function

        ' Removes a service from the table. Returns False when there is none of that name.
        Friend Function Delete(ByVal name As String) As Boolean
            Using key As RegistryKey = OpenService(name, False)
                If key Is Nothing Then Return False
            End Using
            Registry.LocalMachine.DeleteSubKeyTree(ServicesPath & "\" & name)
            Return True
        End Function

        ' The first time the table is used in this process: when the Services key holds no service,
        ' the seed list (services.txt, embedded) is entered.
        Private Sub EnsureSeeded()
            SyncLock SeedLock
                If Seeded Then Return
                Seeded = True
                Using services As RegistryKey = Registry.LocalMachine.CreateSubKey(ServicesPath)
                    If services.GetSubKeyNames().Length > 0 Then Return
                End Using
                Using stream As Stream = GetType(ServiceTable).Assembly.GetManifestResourceStream("services.txt")
                    If stream Is Nothing Then Return
                    Using reader As New StreamReader(stream)
                        Do
                            Dim line As String = reader.ReadLine()
                            If line Is Nothing Then Exit Do
                            If line.Trim().Length = 0 OrElse line.StartsWith("#") Then Continue Do
                            Dim f As String() = line.Split("|"c)
                            If f.Length < 8 Then Continue Do
                            Dim deps As String() = f(6).Split(New Char() {","c}, StringSplitOptions.RemoveEmptyEntries)
                            Dim status As ServiceControllerStatus = CType([Enum].Parse(GetType(ServiceControllerStatus), f(4), True), ServiceControllerStatus)
                            Create(f(0), f(1), f(2), CInt(f(3)), status, f(5) = "1", deps, f(7))
                        Loop
                    End Using
                End Using
            End SyncLock
        End Sub

    End Module

End Namespace
