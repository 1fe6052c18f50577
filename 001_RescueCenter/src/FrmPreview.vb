''' <summary>
''' Lists what applying a snapshot would do, one row per entry; FrmMain fills lstPreview and shows
''' it.
''' </summary>
Public Class FrmPreview

End Class
