Namespace ServicesOptimizer
''' <summary>
''' The notice shown after the automatic snapshot, before services are changed. OK closes it.
''' </summary>
Public Class FrmRestorePoint

End Class
End Namespace
