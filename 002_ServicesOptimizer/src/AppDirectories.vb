Imports System.ServiceProcess

Module AppDirectories

    Private svcEx As New ServiceControllerEx.ServiceControllerEx()

    Friend CurrentPath As String

    'Make the profile locations available
    Friend ReadOnly DocumentPath1 As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\ServicesOptimizer\"
    ''' <summary>
    ''' Built once when the module loads. Each path ends in a backslash so callers can append a file
    ''' name directly. Backup sits inside Snapshots.
    ''' </summary>
    Friend ReadOnly DocumentPath2 As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\ServicesOptimizer\Profiles\Customized\"
    Friend ReadOnly DocumentPath3 As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\ServicesOptimizer\Snapshots\"
    Friend ReadOnly DocumentPath4 As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\ServicesOptimizer\Snapshots\Backup\"
    Friend ReadOnly DocumentPath5 As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\ServicesOptimizer\Diagnostics\"


End Module
