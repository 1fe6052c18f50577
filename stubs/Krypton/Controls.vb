' Stand-in for the ComponentFactory Krypton Toolkit, which no package registry here serves: only the
' types and members that the programs use, written from their callers. This file: the buttons, the
' drop button's context menu, the labels, the border edge and the manager.
Namespace ComponentFactory.Krypton.Toolkit

    ' A Button whose Values.Text / Values.Image are its Text / Image; the palette states keep what is
    ' set, and near text/image alignment, the normal font and padding are applied when it is created.
    Public Class KryptonButton
        Inherits Button

        Public Sub New()
            Values = New ButtonValues(Me)
            TextImageRelation = TextImageRelation.ImageBeforeText
        End Sub

        Public ReadOnly Property Values As ButtonValues
        Public ReadOnly Property StateNormal As New PaletteTriple
        Public ReadOnly Property StatePressed As New PaletteTriple
        Public ReadOnly Property StateTracking As New PaletteTriple
        Public ReadOnly Property StateDisabled As New PaletteTriple
        Public ReadOnly Property OverrideFocus As New PaletteTriple
        Public ReadOnly Property OverrideDefault As New PaletteTriple
        Public Property PaletteMode As PaletteMode

        Protected Overrides Sub OnCreateControl()
            Dim c = StateNormal.Content
            If c.ShortText.Font IsNot Nothing Then Font = c.ShortText.Font
            If c.ShortText.TextH = PaletteRelativeAlign.Near Then TextAlign = ContentAlignment.MiddleLeft
            If c.Image.ImageH = PaletteRelativeAlign.Near Then ImageAlign = ContentAlignment.MiddleLeft
            With c.Padding
                If c.Padding <> New Padding(-1) Then Padding = New Padding(Math.Max(0, .Left), Math.Max(0, .Top), Math.Max(0, .Right), Math.Max(0, .Bottom))
            End With
            ' The black palettes draw white text on their own dark back, as the headers do.
            If PaletteMode = PaletteMode.Office2007Black OrElse PaletteMode = PaletteMode.Office2010Black Then
                BackColor = Color.FromArgb(48, 48, 48)
                ForeColor = Color.White
            End If
            MyBase.OnCreateControl()
        End Sub
    End Class

    ' A KryptonButton that drops its KryptonContextMenu (as a ContextMenuStrip) below itself when clicked.
    Public Class KryptonDropButton
        Inherits KryptonButton
        Private strip As ContextMenuStrip

        Public Property KryptonContextMenu As KryptonContextMenu
        Public Property Splitter As Boolean = True

        Protected Overrides Sub OnClick(e As EventArgs)
            MyBase.OnClick(e)
            If KryptonContextMenu Is Nothing Then Return
            strip?.Dispose()
            strip = New ContextMenuStrip()
            For Each item In KryptonContextMenu.Items
                item.AddTo(strip.Items)
            Next
            strip.Show(Me, New Point(0, Height))
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim x = Width - 14, y = Height \ 2 - 1
            Using b As New SolidBrush(If(Enabled, ForeColor, SystemColors.GrayText))
                e.Graphics.FillPolygon(b, {New Point(x, y), New Point(x + 7, y), New Point(x + 3, y + 4)})
            End Using
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then strip?.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    <ToolboxItem(False), DesignTimeVisible(False)>
    Public MustInherit Class KryptonContextMenuItemBase
        Inherits Component
        Friend MustOverride Sub AddTo(items As ToolStripItemCollection)
    End Class

    ' A group of menu entries, shown in place.
    Public Class KryptonContextMenuItems
        Inherits KryptonContextMenuItemBase
        Public ReadOnly Property Items As New ItemCollection(Of KryptonContextMenuItemBase)

        Friend Overrides Sub AddTo(items As ToolStripItemCollection)
            For Each item In Me.Items
                item.AddTo(items)
            Next
        End Sub
    End Class

    Public Class KryptonContextMenuItem
        Inherits KryptonContextMenuItemBase
        Public Property Text As String
        Public Event Click As EventHandler

        Friend Overrides Sub AddTo(items As ToolStripItemCollection)
            items.Add(New ToolStripMenuItem(Text, Nothing, Sub(s, e) RaiseEvent Click(Me, e)))
        End Sub
    End Class

    Public Class KryptonContextMenuSeparator
        Inherits KryptonContextMenuItemBase

        Friend Overrides Sub AddTo(items As ToolStripItemCollection)
            items.Add(New ToolStripSeparator())
        End Sub
    End Class

    <ToolboxItem(False), DesignTimeVisible(False)>
    Public Class KryptonContextMenu
        Inherits Component
        Public ReadOnly Property Items As New ItemCollection(Of KryptonContextMenuItemBase)
        Public Property PaletteMode As PaletteMode
    End Class

    ' A Label drawn as a link: Values.Image, then Values.Text in the state colour, underlined per
    ' LinkBehavior. A click raises Click and then LinkClicked (an EventHandler).
    Public Class KryptonLinkLabel
        Inherits Label
        Private hover, pressed As Boolean

        Public Event LinkClicked As EventHandler

        Public Sub New()
            SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
            Values = New ButtonValues(Me)
            Cursor = Cursors.Hand
            AutoSize = True
        End Sub

        ' The font the text is drawn and measured in.
        Private ReadOnly Property TextFont As Font
            Get
                Return If(StateNormal.ShortText.Font, If(StateNormal.Font, Font))
            End Get
        End Property

        ' AutoSize, as the toolkit's labels: the padding, the image and the text in their font.
        ' At exit Mono's finalizers lay out forms whose fonts are already freed: the size stays.
        Public Overrides Function GetPreferredSize(proposedSize As Size) As Size
            If Environment.HasShutdownStarted Then Return Size
            Dim sz = TextRenderer.MeasureText(Text, TextFont, Size.Empty, TextFormatFlags.SingleLine Or TextFormatFlags.NoPrefix)
            Dim img = Values.Image
            If img IsNot Nothing Then sz = New Size(sz.Width + img.Width + 3, Math.Max(sz.Height, img.Height))
            Return New Size(sz.Width + Math.Max(0, StateNormal.Padding.Left), sz.Height)
        End Function

        Public ReadOnly Property Values As ButtonValues
        Public ReadOnly Property StateNormal As New PaletteLabelState
        Public ReadOnly Property OverridePressed As New PaletteLabelState
        Public ReadOnly Property OverrideNotVisited As New PaletteLabelState
        Public ReadOnly Property OverrideFocus As New PaletteLabelState
        Public Property LinkBehavior As KryptonLinkBehavior
        Public Property PaletteMode As PaletteMode

        Protected Overrides Sub OnClick(e As EventArgs)
            MyBase.OnClick(e)
            RaiseEvent LinkClicked(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub OnMouseEnter(e As EventArgs)
            hover = True
            Invalidate()
            MyBase.OnMouseEnter(e)
        End Sub

        Protected Overrides Sub OnMouseLeave(e As EventArgs)
            hover = False
            pressed = False
            Invalidate()
            MyBase.OnMouseLeave(e)
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            pressed = e.Button = MouseButtons.Left
            Invalidate()
            MyBase.OnMouseDown(e)
        End Sub

        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            pressed = False
            Invalidate()
            MyBase.OnMouseUp(e)
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim state = If(pressed, OverridePressed, OverrideNotVisited)
            Dim color = state.ShortText.Color1
            If color.IsEmpty Then color = StateNormal.ShortText.Color1
            If color.IsEmpty Then color = Color.Blue
            If Not Enabled Then color = SystemColors.GrayText
            Dim pad = If(state.Padding.All = -1, StateNormal.Padding, state.Padding)
            Dim x = Math.Max(0, pad.Left)
            Dim img = Values.Image
            If img IsNot Nothing Then
                e.Graphics.DrawImage(img, x, (Height - img.Height) \ 2, img.Width, img.Height)
                x += img.Width + 3
            End If
            Dim underline = LinkBehavior = KryptonLinkBehavior.AlwaysUnderline OrElse (LinkBehavior = KryptonLinkBehavior.HoverUnderline AndAlso hover)
            Dim f = TextFont
            Dim r As New Rectangle(x, 0, Math.Max(0, Width - x), Height)
            TextRenderer.DrawText(e.Graphics, Text, f, r, color, TextFormatFlags.Left Or TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine Or TextFormatFlags.EndEllipsis Or TextFormatFlags.NoPrefix)
            ' The underline is drawn as a line: Mono's text rendering drops a font's underline.
            If underline AndAlso Not String.IsNullOrEmpty(Text) Then
                Dim sz = TextRenderer.MeasureText(e.Graphics, Text, f, r.Size, TextFormatFlags.SingleLine Or TextFormatFlags.NoPrefix Or TextFormatFlags.NoPadding)
                Dim y = (Height + f.Height) \ 2 - 1
                Using p As New Pen(color)
                    e.Graphics.DrawLine(p, x + 1, y, x + Math.Min(sz.Width, r.Width) - 1, y)
                End Using
            End If
        End Sub
    End Class

    Public Class KryptonWrapLabel
        Inherits Label
        Public ReadOnly Property StateNormal As New PaletteLabelState
        Public Property PaletteMode As PaletteMode
    End Class

    ' A 1-pixel divider line (horizontal unless the control is taller than wide).
    Public Class KryptonBorderEdge
        Inherits Control

        Public Sub New()
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.ResizeRedraw, True)
            Size = New Size(50, 1)
        End Sub

        Public Property PaletteMode As PaletteMode

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Using b As New SolidBrush(Color.FromArgb(160, 166, 174))
                If Width >= Height Then
                    e.Graphics.FillRectangle(b, 0, Height \ 2, Width, 1)
                Else
                    e.Graphics.FillRectangle(b, Width \ 2, 0, 1, Height)
                End If
            End Using
        End Sub
    End Class

    ' Holds the global palette choice; nothing else reads it.
    <ToolboxItem(False), DesignTimeVisible(False)>
    Public Class KryptonManager
        Inherits Component

        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub

        Public Property GlobalPaletteMode As PaletteModeManager
    End Class

End Namespace
