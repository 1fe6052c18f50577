' Stand-in for Windows' sc.exe, the service control command: "create" and "delete" on the same
' registry-backed service table as the ServiceControllerEx stand-in (ServiceTable.vb, linked).
'   sc create <name> binPath= <file> [DisplayName= <text>] [start= auto|demand|disabled]
'   sc delete <name>
' As in sc, an option name ends with "=" and its value is the next argument; a value that arrives
' unquoted in several arguments runs up to the next option. Answers as sc does, exit code 0 on
' success and the Windows error number on failure. A new service is Stopped.
Imports System.ServiceProcess
Imports ServiceControllerEx.ServiceTable

Module ScProgram

    Private ReadOnly OptionNames As String() = {"start=", "binpath=", "displayname="}

    Function Main(ByVal args As String()) As Integer
        Dim command As String = If(args.Length > 0, args(0).ToLowerInvariant(), String.Empty)
        If command = "create" AndAlso args.Length > 1 Then Return CreateCommand(args)
        If command = "delete" AndAlso args.Length > 1 Then Return DeleteCommand(args(1))
        Console.WriteLine("DESCRIPTION:")
        Console.WriteLine("        Stand-in for sc: creates or deletes an entry in the service table.")
        Console.WriteLine("USAGE:")
        Console.WriteLine("        sc create <name> binPath= <file> [DisplayName= <text>] [start= auto|demand|disabled]")
        Console.WriteLine("        sc delete <name>")
        Return 1639
    End Function

    Private Function CreateCommand(ByVal args As String()) As Integer
        Dim name As String = args(1)
        Dim values As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        Dim current As String = Nothing
        For i As Integer = 2 To args.Length - 1
            Dim arg As String = args(i)
            Dim optionName As String = Array.Find(OptionNames, Function(o) arg.StartsWith(o, StringComparison.OrdinalIgnoreCase))
            If optionName IsNot Nothing Then
                current = optionName
                values(current) = arg.Substring(optionName.Length)
            ElseIf current IsNot Nothing Then
                values(current) = If(values(current).Length = 0, arg, values(current) & " " & arg)
            Else
                Return Fail("CreateService", 87, "The parameter is incorrect.")
            End If
        Next
        Dim start As Integer = 3
        Dim startText As String = Nothing
        If values.TryGetValue("start=", startText) Then
            Select Case startText.ToLowerInvariant()
                Case "auto" : start = 2
                Case "demand" : start = 3
                Case "disabled" : start = 4
                Case Else : Return Fail("CreateService", 87, "The parameter is incorrect.")
            End Select
        End If
        Dim binPath As String = Nothing
        If Not values.TryGetValue("binpath=", binPath) OrElse binPath.Length = 0 Then Return Fail("CreateService", 87, "The parameter is incorrect.")
        If Not ValidName(name) Then Return Fail("CreateService", 123, "The filename, directory name, or volume label syntax is incorrect.")
        Dim displayName As String = Nothing
        values.TryGetValue("displayname=", displayName)
        If Not Create(name, displayName, Nothing, start, ServiceControllerStatus.Stopped, False, Nothing, binPath) Then
            Return Fail("CreateService", 1073, "The specified service already exists.")
        End If
        Console.WriteLine("[SC] CreateService SUCCESS")
        Return 0
    End Function

    Private Function DeleteCommand(ByVal name As String) As Integer
        If Not Delete(name) Then Return Fail("OpenService", 1060, "The specified service does not exist as an installed service.")
        Console.WriteLine("[SC] DeleteService SUCCESS")
        Return 0
    End Function

    Private Function Fail(ByVal operation As String, ByVal code As Integer, ByVal reason As String) As Integer
        Console.WriteLine("[SC] " & operation & " FAILED " & code & ":")
        Console.WriteLine()
        Console.WriteLine(reason)
        Console.WriteLine()
        Return code
    End Function

End Module
