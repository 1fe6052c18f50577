Namespace ServicesOptimizer
Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents Header As ComponentFactory.Krypton.Toolkit.KryptonHeader
    Friend WithEvents MdiController As SelneTo.Components.MdiClientController
    Friend WithEvents Manager As ComponentFactory.Krypton.Toolkit.KryptonManager
    Friend WithEvents ProgressWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents HelpButtonSpec As ComponentFactory.Krypton.Toolkit.ButtonSpecAny
    Friend WithEvents RefreshTimer As System.Windows.Forms.Timer
    Friend WithEvents MainContextMenu As ComponentFactory.Krypton.Toolkit.KryptonContextMenu
    Friend WithEvents ContextMenuItems As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems
    Friend WithEvents FirstMenuItem As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents SecondMenuItem As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents ThirdMenuItem As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents FourthMenuItem As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents FifthMenuItem As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents SecondWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents ThirdWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents SixthMenuItem As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents ContentPanel As System.Windows.Forms.Panel
    Friend WithEvents Group As ComponentFactory.Krypton.Toolkit.KryptonGroup
    Friend WithEvents DropButton As ComponentFactory.Krypton.Toolkit.KryptonDropButton
    Friend WithEvents FirstLabel As System.Windows.Forms.Label
    Friend WithEvents SecondLabel As System.Windows.Forms.Label
    Friend WithEvents ThirdLabel As System.Windows.Forms.Label
    Friend WithEvents HeaderGroup As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents HeaderButton As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Friend WithEvents FirstTracker As Tracker.Tracker
    Friend WithEvents SecondTracker As Tracker.Tracker
    Friend WithEvents FourthLabel As System.Windows.Forms.Label
    Friend WithEvents FifthLabel As System.Windows.Forms.Label
    Friend WithEvents SixthLabel As System.Windows.Forms.Label
    Friend WithEvents ThirdTracker As Tracker.Tracker
    Friend WithEvents SecondHeaderGroup As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents SecondHeaderButton As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Friend WithEvents SeventhLabel As System.Windows.Forms.Label
    Friend WithEvents EighthLabel As System.Windows.Forms.Label
    Friend WithEvents NinthLabel As System.Windows.Forms.Label
    Friend WithEvents TenthLabel As System.Windows.Forms.Label
    Friend WithEvents EleventhLabel As System.Windows.Forms.Label
    Friend WithEvents TwelfthLabel As System.Windows.Forms.Label
    Friend WithEvents ThirteenthLabel As System.Windows.Forms.Label
    Friend WithEvents FourteenthLabel As System.Windows.Forms.Label
    Friend WithEvents FirstButton As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents SecondButton As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents ThirdButton As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents FourthButton As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents ThirdHeaderGroup As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents ThirdHeaderButton As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Friend WithEvents FourthHeaderButton As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Friend WithEvents FifthHeaderButton As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Friend WithEvents Picture As System.Windows.Forms.PictureBox
    Friend WithEvents WrapLabel As ComponentFactory.Krypton.Toolkit.KryptonWrapLabel
    Friend WithEvents SecondGroup As ComponentFactory.Krypton.Toolkit.KryptonGroup
    Friend WithEvents FifthButton As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents SixthButton As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents SeventhButton As ComponentFactory.Krypton.Toolkit.KryptonButton
End Class
End Namespace
