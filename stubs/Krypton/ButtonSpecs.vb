' Stand-in for the ComponentFactory Krypton Toolkit, which no package registry here serves: only the
' types and members that the programs use, written from their callers. This file: the button specs
' (small buttons that a header draws in its strip) and the collections the designers AddRange into.
Imports System.Collections.ObjectModel

Namespace ComponentFactory.Krypton.Toolkit

    ' A list that designers fill with AddRange; Added lets an owner adopt each new item.
    Public Class ItemCollection(Of T)
        Inherits Collection(Of T)
        Friend Added As Action(Of T)

        Public Sub AddRange(items As T())
            For Each x In items
                Add(x)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, x As T)
            MyBase.InsertItem(index, x)
            Added?.Invoke(x)
        End Sub
    End Class

    <ToolboxItem(False), DesignTimeVisible(False)>
    Public MustInherit Class ButtonSpec
        Inherits Component

        Private _text, _toolTipBody, _uniqueName As String
        Private _image As Image
        Private _edge As PaletteRelativeEdgeAlign
        Private _style As PaletteButtonStyle
        Private _type As PaletteButtonSpecStyle
        Private _enabled As ButtonEnabled
        Private _visible As Boolean = True
        Private _menu As ContextMenuStrip
        Friend Owner As HeaderStrip

        Public Event Click As EventHandler

        ' Sets a field and repaints the header that shows this spec.
        Friend Sub Change(Of T)(ByRef field As T, value As T)
            field = value
            Owner?.Refresh()
        End Sub

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                Change(_text, value)
            End Set
        End Property

        Public Property Image As Image
            Get
                Return _image
            End Get
            Set(value As Image)
                Change(_image, value)
            End Set
        End Property

        Public Property ToolTipBody As String
            Get
                Return _toolTipBody
            End Get
            Set(value As String)
                Change(_toolTipBody, value)
            End Set
        End Property

        Public Property UniqueName As String
            Get
                Return _uniqueName
            End Get
            Set(value As String)
                _uniqueName = value
            End Set
        End Property

        Public Property Edge As PaletteRelativeEdgeAlign
            Get
                Return _edge
            End Get
            Set(value As PaletteRelativeEdgeAlign)
                Change(_edge, value)
            End Set
        End Property

        Public Property Style As PaletteButtonStyle
            Get
                Return _style
            End Get
            Set(value As PaletteButtonStyle)
                ' The style is kept and triggers a repaint, but DrawSpec never reads it, so every
                ' spec is drawn alike in this stub, whereas the toolkit takes a spec's look from
                ' this style.
                Change(_style, value)
            End Set
        End Property

        Public Property Type As PaletteButtonSpecStyle
            Get
                Return _type
            End Get
            Set(value As PaletteButtonSpecStyle)
                Change(_type, value)
            End Set
        End Property

        Public Property Enabled As ButtonEnabled
            Get
                Return _enabled
            End Get
            Set(value As ButtonEnabled)
                Change(_enabled, value)
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                Change(_visible, value)
            End Set
        End Property

        Public Property ContextMenuStrip As ContextMenuStrip
            Get
                Return _menu
            End Get
            Set(value As ContextMenuStrip)
                _menu = value
            End Set
        End Property

        Friend ReadOnly Property CanClick As Boolean
            Get
                Return _visible AndAlso _enabled <> ButtonEnabled.False AndAlso (Owner Is Nothing OrElse Owner.HostEnabled)
            End Get
        End Property

        Friend Overridable ReadOnly Property IsChecked As Boolean
            Get
                Return False
            End Get
        End Property

        Friend Overridable Sub Toggle()
        End Sub

        ' What a mouse click on the spec does: toggle a check spec, raise Click, drop the menu.
        Public Sub PerformClick()
            If Not CanClick Then Return
            Toggle()
            RaiseEvent Click(Me, EventArgs.Empty)
            If _menu IsNot Nothing Then Owner?.ShowMenu(Me, _menu)
        End Sub
    End Class

    Public Class ButtonSpecAny
        Inherits ButtonSpec
        Private _checked As ButtonCheckState

        Public Property Checked As ButtonCheckState
            Get
                Return _checked
            End Get
            Set(value As ButtonCheckState)
                Change(_checked, value)
            End Set
        End Property

        Friend Overrides ReadOnly Property IsChecked As Boolean
            Get
                Return _checked = ButtonCheckState.Checked
            End Get
        End Property

        Friend Overrides Sub Toggle()
            If _checked <> ButtonCheckState.NotCheckButton Then
                Checked = If(_checked = ButtonCheckState.Checked, ButtonCheckState.Unchecked, ButtonCheckState.Checked)
            End If
        End Sub
    End Class

    ''' <summary>
    ''' Adds nothing to ButtonSpec, so each spec lands on the group's single strip; the toolkit's
    ''' ButtonSpecHeaderGroup also carries a HeaderLocation that can put it on the secondary header.
    ''' </summary>
    Public Class ButtonSpecHeaderGroup
        Inherits ButtonSpec
    End Class

End Namespace
