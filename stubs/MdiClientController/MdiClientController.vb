' Stand-in for the MdiClientController component, which no package registry here serves: only the
' members that the programs use, written from their callers. It styles the MdiClient of ParentForm:
' BackColor, BorderStyle and AutoScroll are applied when ParentForm is set, when the form gets its
' MdiClient (IsMdiContainer is set after ParentForm in the designers) and when its handle is created.
Imports System.Reflection

Namespace SelneTo.Components

    Public Class MdiClientController
        Inherits Component
        Private _form As Form
        Private _autoScroll As Boolean = True
        Private _backColor As Color = SystemColors.AppWorkspace
        Private _borderStyle As BorderStyle = BorderStyle.Fixed3D
        Private ReadOnly hooked As New HashSet(Of MdiClient)
        Private Const Hidden As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic

        Public Sub New()
        End Sub

        Public Property AutoScroll As Boolean
            Get
                Return _autoScroll
            End Get
            Set(value As Boolean)
                _autoScroll = value
                Apply()
            End Set
        End Property

        Public Property BackColor As Color
            Get
                Return _backColor
            End Get
            Set(value As Color)
                _backColor = value
                Apply()
            End Set
        End Property

        Public Property BorderStyle As BorderStyle
            Get
                Return _borderStyle
            End Get
            Set(value As BorderStyle)
                _borderStyle = value
                Apply()
            End Set
        End Property

        Public Property ParentForm As Form
            Get
                Return _form
            End Get
            Set(value As Form)
                If _form IsNot Nothing Then
                    RemoveHandler _form.HandleCreated, AddressOf OnFormHandleCreated
                    RemoveHandler _form.ControlAdded, AddressOf OnFormControlAdded
                End If
                _form = value
                If _form IsNot Nothing Then
                    AddHandler _form.HandleCreated, AddressOf OnFormHandleCreated
                    AddHandler _form.ControlAdded, AddressOf OnFormControlAdded
                End If
                Apply()
            End Set
        End Property

        Private Sub OnFormHandleCreated(sender As Object, e As EventArgs)
            Apply()
        End Sub

        Private Sub OnFormControlAdded(sender As Object, e As ControlEventArgs)
            Apply()
        End Sub

        Private Sub Apply()
            If _form Is Nothing Then Return
            For Each c As Control In _form.Controls
                Dim client = TryCast(c, MdiClient)
                If client Is Nothing Then Continue For
                client.BackColor = _backColor
                ' The MdiClient's border is not public: Mono draws it from Control.InternalBorderStyle.
                GetType(Control).GetProperty("InternalBorderStyle", Hidden)?.SetValue(client, _borderStyle)
                If hooked.Add(client) Then AddHandler client.Paint, AddressOf OnClientPaint
                client.Invalidate()
            Next
        End Sub

        ' Mono's MdiClient creates and shows its own scroll bars (fields hbar/vbar) when children
        ' overflow; with AutoScroll off they are hidden again.
        Private Sub OnClientPaint(sender As Object, e As PaintEventArgs)
            If _autoScroll Then Return
            For Each name In {"hbar", "vbar"}
                Dim bar = TryCast(GetType(MdiClient).GetField(name, Hidden)?.GetValue(sender), Control)
                If bar IsNot Nothing AndAlso bar.Visible Then bar.Visible = False
            Next
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then ParentForm = Nothing
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
