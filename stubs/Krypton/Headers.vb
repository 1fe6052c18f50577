' Stand-in for the ComponentFactory Krypton Toolkit, which no package registry here serves: only the
' types and members that the programs use, written from their callers. This file: KryptonHeader,
' KryptonGroup, KryptonHeaderGroup and their content panel, plus the header strip they share, which
' paints the heading and the button specs and turns mouse clicks on a spec into its PerformClick.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging

Namespace ComponentFactory.Krypton.Toolkit

    ' One header strip on a host control. Layout, left to right: the Near-edge specs in the order
    ' added, then the image, heading and description, then the other specs (also in the order added)
    ' packed against the right end. Specs are laid out again on every paint and every hit test.
    Friend NotInheritable Class HeaderStrip
        Private ReadOnly host As Control
        Private ReadOnly getBounds As Func(Of Rectangle)
        Friend Specs As IEnumerable(Of ButtonSpec)
        Friend ReadOnly Values As HeaderValues
        Friend ReadOnly State As PaletteTriple
        Friend Mode As PaletteMode
        Private _style As HeaderStyle
        Friend AllowTips As Boolean
        Friend Swallow As Boolean          ' the last mouse press was on a spec: the host's Click is not raised
        Private hot, down As ButtonSpec
        Private tip As ToolTip
        Private boldFont As Font
        Private ReadOnly rects As New Dictionary(Of ButtonSpec, Rectangle)
        Private contentLeft, contentRight As Integer

        Friend Sub New(host As Control, state As PaletteTriple, getBounds As Func(Of Rectangle))
            Me.host = host
            Me.State = state
            Me.getBounds = getBounds
            Values = New HeaderValues(host)
            AddHandler host.Paint, Sub(s, e) Paint(e.Graphics)
            AddHandler host.MouseMove, Sub(s, e) SetHot(SpecAt(e.Location))
            AddHandler host.MouseLeave, Sub(s, e) SetHot(Nothing)
            AddHandler host.MouseDown, AddressOf OnMouseDown
            AddHandler host.MouseUp, AddressOf OnMouseUp
            AddHandler host.FontChanged, Sub(s, e) ResetFont()
            AddHandler host.Disposed, Sub(s, e)
                                          tip?.Dispose()
                                          ResetFont()
                                      End Sub
        End Sub

        Friend Sub Adopt(spec As ButtonSpec)
            spec.Owner = Me
            Refresh()
        End Sub

        Friend Sub Refresh()
            host.Invalidate()
        End Sub

        Friend ReadOnly Property HostEnabled As Boolean
            Get
                Return host.Enabled
            End Get
        End Property

        Friend Property Style As HeaderStyle
            Get
                Return _style
            End Get
            Set(value As HeaderStyle)
                _style = value
                ResetFont()
            End Set
        End Property

        Private Sub ResetFont()
            boldFont?.Dispose()
            boldFont = Nothing
            host.Invalidate()
        End Sub

        Friend ReadOnly Property HeadingFont As Font
            Get
                If State.Content.ShortText.Font IsNot Nothing Then Return State.Content.ShortText.Font
                If boldFont Is Nothing Then
                    boldFont = New Font(host.Font.FontFamily, host.Font.Size + If(Style = HeaderStyle.Primary, 2.5F, 0F), FontStyle.Bold)
                End If
                Return boldFont
            End Get
        End Property

        ' Height a header group gives its strip.
        Friend Function Height() As Integer
            Dim h = Math.Max(22, HeadingFont.Height + 8)
            If Values.Image IsNot Nothing Then h = Math.Max(h, Values.Image.Height + 6)
            Return h
        End Function

        ' {top, bottom, text, border} colours of the strip for the palette mode.
        Private Function Colors() As Color()
            Select Case Mode
                Case PaletteMode.Office2007Black, PaletteMode.Office2010Black
                    Return {Color.FromArgb(92, 92, 92), Color.FromArgb(48, 48, 48), Color.White, Color.FromArgb(32, 32, 32)}
                Case PaletteMode.Office2010Blue
                    Return {Color.FromArgb(233, 240, 250), Color.FromArgb(200, 216, 237), Color.FromArgb(30, 57, 91), Color.FromArgb(160, 180, 210)}
                Case Else
                    Return {Color.FromArgb(250, 250, 251), Color.FromArgb(220, 224, 230), Color.FromArgb(50, 50, 50), Color.FromArgb(165, 172, 181)}
            End Select
        End Function

        Private Sub Arrange()
            Dim r = getBounds()
            rects.Clear()
            Dim x = r.Left + 3
            Dim far As New List(Of KeyValuePair(Of ButtonSpec, Size))
            Dim farWidth = 0
            ' Specs wider together than the strip share it: each is narrowed alike, its text cut short.
            Dim wanted = Specs.Where(Function(s) s.Visible).Sum(Function(s) SpecWidth(s) + 2)
            Dim shrink = If(wanted > r.Width - 6, (r.Width - 6) / wanted, 1.0)
            For Each s In Specs
                If Not s.Visible Then Continue For
                Dim h = 16
                If s.Image IsNot Nothing Then h = Math.Max(h, s.Image.Height)
                If Not String.IsNullOrEmpty(s.Text) Then h = Math.Max(h, TextRenderer.MeasureText(s.Text, host.Font).Height)
                Dim sz As New Size(CInt(Math.Floor(SpecWidth(s) * shrink)), Math.Max(4, Math.Min(h + 6, r.Height - 2)))
                If s.Edge = PaletteRelativeEdgeAlign.Near Then
                    rects(s) = New Rectangle(x, r.Top + (r.Height - sz.Height) \ 2, sz.Width, sz.Height)
                    x += sz.Width + 2
                Else
                    far.Add(New KeyValuePair(Of ButtonSpec, Size)(s, sz))
                    farWidth += sz.Width + 2
                End If
            Next
            contentLeft = x
            Dim fx = r.Right - 1 - farWidth
            contentRight = fx
            For Each p In far
                rects(p.Key) = New Rectangle(fx, r.Top + (r.Height - p.Value.Height) \ 2, p.Value.Width, p.Value.Height)
                fx += p.Value.Width + 2
            Next
        End Sub

        Private Function SpecWidth(s As ButtonSpec) As Integer
            Dim w = If(s.Image IsNot Nothing, s.Image.Width, 0)
            If Not String.IsNullOrEmpty(s.Text) Then w += If(w > 0, 3, 0) + TextRenderer.MeasureText(s.Text, host.Font).Width
            Return Math.Max(w, 12) + 8
        End Function

        ' The spec under a point, if any (hidden specs are never under a point).
        Friend Function SpecAt(pt As Point) As ButtonSpec
            Arrange()
            For Each p In rects
                If p.Value.Contains(pt) Then Return p.Key
            Next
            Return Nothing
        End Function

        ' Where a spec is drawn now (Rectangle.Empty when hidden).
        Friend Function SpecBounds(spec As ButtonSpec) As Rectangle
            Arrange()
            Dim r As Rectangle
            Return If(rects.TryGetValue(spec, r), r, Rectangle.Empty)
        End Function

        Friend Sub ShowMenu(spec As ButtonSpec, menu As ContextMenuStrip)
            Dim r = SpecBounds(spec)
            If host.IsHandleCreated AndAlso host.Visible Then menu.Show(host, New Point(r.Left, r.Bottom))
        End Sub

        Private Sub SetHot(spec As ButtonSpec)
            If spec Is hot Then Return
            hot = spec
            If AllowTips Then
                If tip Is Nothing Then tip = New ToolTip()
                tip.SetToolTip(host, If(spec Is Nothing, Nothing, If(String.IsNullOrEmpty(spec.ToolTipBody), spec.Text, spec.ToolTipBody)))
            End If
            Refresh()
        End Sub

        Private Sub OnMouseDown(sender As Object, e As MouseEventArgs)
            If e.Button <> MouseButtons.Left Then Return
            Dim s = SpecAt(e.Location)
            Swallow = s IsNot Nothing
            down = If(s IsNot Nothing AndAlso s.CanClick, s, Nothing)
            Refresh()
        End Sub

        Private Sub OnMouseUp(sender As Object, e As MouseEventArgs)
            Dim s = down
            down = Nothing
            If s Is Nothing Then Return
            Refresh()
            If SpecAt(e.Location) Is s Then s.PerformClick()
        End Sub

        Private Sub Paint(g As Graphics)
            Dim r = getBounds()
            If r.Width <= 0 OrElse r.Height <= 0 Then Return
            Arrange()
            Dim c = Colors()
            Dim back = State.Back.Color1
            Using b As Brush = If(back.IsEmpty, New LinearGradientBrush(r, c(0), c(1), LinearGradientMode.Vertical), CType(New SolidBrush(back), Brush))
                g.FillRectangle(b, r)
            End Using
            Dim edges = State.Border.DrawBorders
            Using p As New Pen(If(State.Border.Color1.IsEmpty, c(3), State.Border.Color1))
                If edges.HasFlag(PaletteDrawBorders.Top) Then g.DrawLine(p, r.Left, r.Top, r.Right - 1, r.Top)
                If edges.HasFlag(PaletteDrawBorders.Bottom) Then g.DrawLine(p, r.Left, r.Bottom - 1, r.Right - 1, r.Bottom - 1)
                If edges.HasFlag(PaletteDrawBorders.Left) Then g.DrawLine(p, r.Left, r.Top, r.Left, r.Bottom - 1)
                If edges.HasFlag(PaletteDrawBorders.Right) Then g.DrawLine(p, r.Right - 1, r.Top, r.Right - 1, r.Bottom - 1)
            End Using
            Dim pad = State.Content.Padding
            Dim x = contentLeft + If(pad.Left < 0, 3, pad.Left)
            Dim text = If(State.Content.ShortText.Color1.IsEmpty, c(2), State.Content.ShortText.Color1)
            If Values.Image IsNot Nothing Then x += DrawImage(g, Values.Image, x, r, True) + 5
            Const flags = TextFormatFlags.Left Or TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine Or TextFormatFlags.EndEllipsis Or TextFormatFlags.NoPrefix
            For i = 0 To 1
                Dim part = If(i = 0, Values.Heading, Values.Description)
                If String.IsNullOrEmpty(part) OrElse x >= contentRight Then Continue For
                Dim f = If(i = 0, HeadingFont, host.Font)
                TextRenderer.DrawText(g, part, f, New Rectangle(x, r.Top, contentRight - x, r.Height), text, flags)
                x += TextRenderer.MeasureText(part, f).Width + 6
            Next
            For Each p In rects
                DrawSpec(g, p.Key, p.Value, c(2))
            Next
        End Sub

        ' Draws an image vertically centred in r (shrunk to fit), returns the width used.
        Private Shared Function DrawImage(g As Graphics, img As Image, x As Integer, r As Rectangle, enabled As Boolean) As Integer
            Dim h = Math.Min(img.Height, Math.Max(1, r.Height - 4))
            Dim w = CInt(img.Width * h / Math.Max(1, img.Height))
            Dim dest As New Rectangle(x, r.Top + (r.Height - h) \ 2, w, h)
            If enabled Then
                g.DrawImage(img, dest)
            Else
                Using a As New ImageAttributes()
                    a.SetColorMatrix(New ColorMatrix() With {.Matrix33 = 0.35F})
                    g.DrawImage(img, dest, 0, 0, img.Width, img.Height, GraphicsUnit.Pixel, a)
                End Using
            End If
            Return w
        End Function

        Private Sub DrawSpec(g As Graphics, s As ButtonSpec, r As Rectangle, text As Color)
            Dim enabled = s.CanClick
            If enabled AndAlso (s Is hot OrElse s Is down OrElse s.IsChecked) Then
                Using b As New SolidBrush(Color.FromArgb(If(s Is down OrElse s.IsChecked, 120, 70), Color.White)), p As New Pen(Color.FromArgb(150, text))
                    g.FillRectangle(b, r)
                    g.DrawRectangle(p, r.X, r.Y, r.Width - 1, r.Height - 1)
                End Using
            End If
            Dim fore = If(enabled, text, Color.FromArgb(110, text))
            Dim x = r.X + 4
            If s.Image IsNot Nothing Then x += DrawImage(g, s.Image, x, r, enabled) + 3
            If Not String.IsNullOrEmpty(s.Text) Then
                TextRenderer.DrawText(g, s.Text, host.Font, New Rectangle(x, r.Y, r.Right - x, r.Height), fore,
                                      TextFormatFlags.Left Or TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine Or TextFormatFlags.NoPrefix Or TextFormatFlags.EndEllipsis)
            ElseIf s.Image Is Nothing Then
                DrawGlyph(g, s.Type, r, fore)
            End If
        End Sub

        Private Shared Sub DrawGlyph(g As Graphics, type As PaletteButtonSpecStyle, r As Rectangle, color As Color)
            Dim cx = r.X + r.Width \ 2, cy = r.Y + r.Height \ 2
            Dim old = g.SmoothingMode
            g.SmoothingMode = SmoothingMode.AntiAlias
            Using p As New Pen(color, 2), b As New SolidBrush(color)
                Select Case type
                    Case PaletteButtonSpecStyle.RibbonMinimize
                        g.DrawLines(p, {New Point(cx - 4, cy + 2), New Point(cx, cy - 2), New Point(cx + 4, cy + 2)})
                    Case PaletteButtonSpecStyle.RibbonExpand
                        g.DrawLines(p, {New Point(cx - 4, cy - 2), New Point(cx, cy + 2), New Point(cx + 4, cy - 2)})
                    Case PaletteButtonSpecStyle.ArrowLeft
                        g.FillPolygon(b, {New Point(cx + 2, cy - 4), New Point(cx - 2, cy), New Point(cx + 2, cy + 4)})
                    Case PaletteButtonSpecStyle.ArrowRight
                        g.FillPolygon(b, {New Point(cx - 2, cy - 4), New Point(cx + 2, cy), New Point(cx - 2, cy + 4)})
                    Case Else
                        g.FillEllipse(b, cx - 3, cy - 3, 6, 6)
                End Select
            End Using
            g.SmoothingMode = old
        End Sub
    End Class

    ' A heading bar: image, heading, description and a row of button specs.
    Public Class KryptonHeader
        Inherits Control
        Private ReadOnly strip As HeaderStrip

        Public Sub New()
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
            strip = New HeaderStrip(Me, StateNormal, Function() ClientRectangle)
            ButtonSpecs = New ItemCollection(Of ButtonSpecAny) With {.Added = AddressOf strip.Adopt}
            strip.Specs = ButtonSpecs
            Size = New Size(200, 30)
        End Sub

        Public ReadOnly Property ButtonSpecs As ItemCollection(Of ButtonSpecAny)
        Public ReadOnly Property StateNormal As New PaletteTriple

        Public ReadOnly Property Values As HeaderValues
            Get
                Return strip.Values
            End Get
        End Property

        Public Property AllowButtonSpecToolTips As Boolean
            Get
                Return strip.AllowTips
            End Get
            Set(value As Boolean)
                strip.AllowTips = value
            End Set
        End Property

        ''' <summary>
        ''' Here the style only changes the default heading font (2.5 points larger for Primary);
        ''' the toolkit also draws the back and border from a different palette header style.
        ''' </summary>
        Public Property HeaderStyle As HeaderStyle
            Get
                Return strip.Style
            End Get
            Set(value As HeaderStyle)
                strip.Style = value
                Invalidate()
            End Set
        End Property

        Public Property PaletteMode As PaletteMode
            Get
                Return strip.Mode
            End Get
            Set(value As PaletteMode)
                strip.Mode = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnClick(e As EventArgs)
            If strip.Swallow Then strip.Swallow = False Else MyBase.OnClick(e)
        End Sub
    End Class

    ' The content panel of a KryptonGroup / KryptonHeaderGroup; paints the group's back colour/image.
    <ToolboxItem(False)>
    Public Class KryptonPanel
        Inherits Panel
        Implements ISupportInitialize
        Friend Back As PaletteBack

        Public Sub New()
            SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Protected Overrides Sub OnPaintBackground(e As PaintEventArgs)
            MyBase.OnPaintBackground(e)
            If Back Is Nothing Then Return
            If Not Back.Color1.IsEmpty Then
                Using b As New SolidBrush(Back.Color1)
                    e.Graphics.FillRectangle(b, ClientRectangle)
                End Using
            End If
            Dim img = Back.Image
            If img Is Nothing Then Return
            ' Only CenterMiddle is placed as such; every other image style is stretched over the
            ' whole panel here, while the toolkit tiles or anchors the image for its other styles.
            If Back.ImageStyle = PaletteImageStyle.CenterMiddle Then
                e.Graphics.DrawImage(img, (Width - img.Width) \ 2, (Height - img.Height) \ 2, img.Width, img.Height)
            Else
                e.Graphics.DrawImage(img, ClientRectangle)
            End If
        End Sub
    End Class

    ' A bordered box whose content is the Panel; the Panel fills it inside a 1-pixel border below
    ' the header strip (none here) and follows every change of the group's size.
    Public Class KryptonGroup
        Inherits Control
        Implements ISupportInitialize

        Public Sub New()
            Me.New(New PaletteDouble)
        End Sub

        Friend Sub New(state As PaletteDouble)
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
            StateNormal = state
            Panel.Back = state.Back
            Controls.Add(Panel)
            Size = New Size(150, 150)
        End Sub

        Public ReadOnly Property Panel As New KryptonPanel
        Public ReadOnly Property StateNormal As PaletteDouble
        ''' <summary>
        ''' KryptonGroup itself never reads this, so its border and back take no colours from the
        ''' palette mode here, unlike the toolkit, where the mode chooses the palette that draws
        ''' them.
        ''' </summary>
        Public Property PaletteMode As PaletteMode

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            PlacePanel()
        End Sub

        Friend Overridable Function HeaderHeight() As Integer
            Return 0
        End Function

        Friend Sub PlacePanel()
            Dim h = HeaderHeight()
            Panel.SetBounds(1, 1 + h, Math.Max(0, Width - 2), Math.Max(0, Height - h - 2))
        End Sub

        Protected Overrides Sub OnSizeChanged(e As EventArgs)
            PlacePanel()
            MyBase.OnSizeChanged(e)
        End Sub

        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            PlacePanel()
            MyBase.OnLayout(e)
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim b = StateNormal.Border
            Using p As New Pen(If(b.Color1.IsEmpty, Color.FromArgb(150, 160, 175), b.Color1))
                Dim r = New Rectangle(0, 0, Width - 1, Height - 1)
                If b.DrawBorders.HasFlag(PaletteDrawBorders.Top) Then e.Graphics.DrawLine(p, 0, 0, r.Right, 0)
                If b.DrawBorders.HasFlag(PaletteDrawBorders.Bottom) Then e.Graphics.DrawLine(p, 0, r.Bottom, r.Right, r.Bottom)
                If b.DrawBorders.HasFlag(PaletteDrawBorders.Left) Then e.Graphics.DrawLine(p, 0, 0, 0, r.Bottom)
                If b.DrawBorders.HasFlag(PaletteDrawBorders.Right) Then e.Graphics.DrawLine(p, r.Right, 0, r.Right, r.Bottom)
            End Using
        End Sub
    End Class

    ' A KryptonGroup with a header strip (heading, image, button specs) on top of the Panel.
    ' Collapsing = setting Size to the strip height; the Panel's Height follows at once.
    Public Class KryptonHeaderGroup
        Inherits KryptonGroup
        Private ReadOnly strip As HeaderStrip

        Public Sub New()
            MyBase.New(New PaletteHeaderGroupState)
            strip = New HeaderStrip(Me, StateNormal.HeaderPrimary, Function() New Rectangle(1, 1, Math.Max(0, Width - 2), HeaderHeight()))
            ButtonSpecs = New ItemCollection(Of ButtonSpecHeaderGroup) With {.Added = AddressOf strip.Adopt}
            strip.Specs = ButtonSpecs
            strip.Style = HeaderStyle.Primary
            PlacePanel()
        End Sub

        Public ReadOnly Property ButtonSpecs As ItemCollection(Of ButtonSpecHeaderGroup)

        Public Shadows ReadOnly Property StateNormal As PaletteHeaderGroupState
            Get
                Return DirectCast(MyBase.StateNormal, PaletteHeaderGroupState)
            End Get
        End Property

        Public ReadOnly Property ValuesPrimary As HeaderValues
            Get
                Return strip.Values
            End Get
        End Property

        Public Property AllowButtonSpecToolTips As Boolean
            Get
                Return strip.AllowTips
            End Get
            Set(value As Boolean)
                strip.AllowTips = value
            End Set
        End Property

        Public Property HeaderStylePrimary As HeaderStyle
            Get
                Return strip.Style
            End Get
            Set(value As HeaderStyle)
                strip.Style = value
                PlacePanel()
                Invalidate()
            End Set
        End Property

        Public Shadows Property PaletteMode As PaletteMode
            Get
                Return strip.Mode
            End Get
            Set(value As PaletteMode)
                strip.Mode = value
                MyBase.PaletteMode = value
                Invalidate()
            End Set
        End Property

        ''' <summary>
        ''' Stored only: a spec click never collapses or expands the group in this stub, unlike the
        ''' toolkit, which does so on an arrow spec's click when this is true.
        ''' </summary>
        Public Property AutoCollapseArrow As Boolean = True
        ''' <summary>
        ''' Stored only: no secondary header is ever drawn in this stub, unlike the toolkit's header
        ''' group, which shows a second header at its bottom while this is true.
        ''' </summary>
        Public Property HeaderVisibleSecondary As Boolean = True
        ''' <summary>
        ''' Both styles are stored and never read, so the group's back and border keep this stub's
        ''' own drawing; in the toolkit they choose the palette styles that paint them.
        ''' </summary>
        Public Property GroupBackStyle As PaletteBackStyle
        Public Property GroupBorderStyle As PaletteBorderStyle

        Friend Overrides Function HeaderHeight() As Integer
            Return If(strip Is Nothing, 0, strip.Height())
        End Function

        Protected Overrides Sub OnClick(e As EventArgs)
            If strip.Swallow Then strip.Swallow = False Else MyBase.OnClick(e)
        End Sub
    End Class

End Namespace
