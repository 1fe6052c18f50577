' Stand-in for the ComponentFactory Krypton Toolkit, which no package registry here serves: only the
' types and members that the programs use, written from their callers. This file: the palette and
' value objects. They keep what the designers set; nested objects are never Nothing. A few values
' (back colour and image, borders, fonts, padding, text colours) are honoured by the controls.
Imports System.Windows.Forms

Namespace ComponentFactory.Krypton.Toolkit

    Public Class PaletteBack
        Public Property ColorStyle As PaletteColorStyle
        Public Property Color1 As Color
        Public Property Draw As InheritBool
        Public Property Image As Image
        Public Property ImageStyle As PaletteImageStyle
    End Class

    Public Class PaletteBorder
        Public Property Color1 As Color
        Public Property Color2 As Color
        Public Property ColorStyle As PaletteColorStyle
        Public Property Draw As InheritBool
        ' All four edges until a designer says otherwise.
        Public Property DrawBorders As PaletteDrawBorders = CType(15, PaletteDrawBorders)
        Public Property Rounding As Integer
    End Class

    Public Class PaletteContentText
        Public Property Font As Font
        Public Property Color1 As Color
        Public Property TextH As PaletteRelativeAlign
    End Class

    Public Class PaletteContentImage
        Public Property ImageH As PaletteRelativeAlign
        Public Property Effect As PaletteImageEffect
    End Class

    Public Class PaletteContent
        Public Property Padding As Padding = New Padding(-1)
        Public ReadOnly Property ShortText As New PaletteContentText
        Public ReadOnly Property Image As New PaletteContentImage
        Public Property DrawFocus As InheritBool
    End Class

    Public Class PaletteTriple
        Public ReadOnly Property Back As New PaletteBack
        Public ReadOnly Property Border As New PaletteBorder
        Public ReadOnly Property Content As New PaletteContent
    End Class

    Public Class PaletteDouble
        Public ReadOnly Property Back As New PaletteBack
        Public ReadOnly Property Border As New PaletteBorder
    End Class

    Public Class PaletteHeaderGroupState
        Inherits PaletteDouble
        Public ReadOnly Property HeaderPrimary As New PaletteTriple
    End Class

    Public Class PaletteLabelState
        Public ReadOnly Property ShortText As New PaletteContentText
        Public Property Padding As Padding = New Padding(-1)
        Public Property DrawFocus As InheritBool
        Public Property Font As Font
    End Class

    ' Values of a button or link label: Text is the control's own Text, Image is shown by it.
    Public Class ButtonValues
        Private ReadOnly owner As Control
        Private _image As Image

        Friend Sub New(owner As Control)
            Me.owner = owner
        End Sub

        Public Property Text As String
            Get
                Return owner.Text
            End Get
            Set(value As String)
                owner.Text = value
            End Set
        End Property

        Public Property Image As Image
            Get
                Return _image
            End Get
            Set(value As Image)
                _image = value
                If TypeOf owner Is ButtonBase Then DirectCast(owner, ButtonBase).Image = value
                owner.Invalidate()
            End Set
        End Property
    End Class

    ' Heading, description and image of a header strip; a change repaints the owner.
    Public Class HeaderValues
        Private ReadOnly owner As Control
        Private _heading, _description As String
        Private _image As Image

        Friend Sub New(owner As Control)
            Me.owner = owner
        End Sub

        Public Property Heading As String
            Get
                Return _heading
            End Get
            Set(value As String)
                _heading = value
                owner.Invalidate()
            End Set
        End Property

        Public Property Description As String
            Get
                Return _description
            End Get
            Set(value As String)
                _description = value
                owner.Invalidate()
            End Set
        End Property

        Public Property Image As Image
            Get
                Return _image
            End Get
            Set(value As Image)
                _image = value
                owner.PerformLayout()
                owner.Invalidate()
            End Set
        End Property
    End Class

End Namespace
