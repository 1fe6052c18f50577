Option Strict On
Option Explicit On


<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"), _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
 Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
Friend Module Resources2

    Private resourceMan As Global.System.Resources.ResourceManager

    Private resourceCulture As Global.System.Globalization.CultureInfo

    '''<summary>
    '''  Returns the cached ResourceManager instance used by this class.
    '''</summary>
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
        Get
            If Object.ReferenceEquals(resourceMan, Nothing) Then
                resourceMan = New Global.System.Resources.ResourceManager("Resources2", GetType(Resources2).Assembly)
            End If
            Return resourceMan
        End Get
    End Property

    '''<summary>
    '''  The "completed" image of the progress dialogs.
    '''</summary>
    Friend ReadOnly Property Complete() As Global.System.Drawing.Bitmap
        Get
            Return CType(ResourceManager.GetObject("Complete", resourceCulture), Global.System.Drawing.Bitmap)
        End Get
    End Property

    '''<summary>
    '''  The image of the progress dialogs while they work.
    '''</summary>
    Friend Function GetWorkingImage() As Global.System.Drawing.Bitmap
        Return CType(ResourceManager.GetObject("Working", resourceCulture), Global.System.Drawing.Bitmap)
    End Function
End Module
