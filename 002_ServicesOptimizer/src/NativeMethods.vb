' Declares kernel32's SetProcessWorkingSetSize, which sets a process's minimum and maximum working
' set, beside a private ServiceController.
Imports Microsoft.Win32
Imports System.ServiceProcess

Module NativeMethods

    Private svcMem As New ServiceController

    Private Declare Auto Function SetProcessWorkingSetSize Lib "kernel32.dll" (
       ByVal process As IntPtr,
       ByVal minimumWorkingSetSize As Integer,
       ByVal maximumWorkingSetSize As Integer) As Boolean

End Module
