' A plain stand-in for the Infragistics WinForms suite (not the real thing): the shared
' appearance object and enums, and UltraButton as a Windows Forms Button.
Imports System.Drawing
Imports System.Windows.Forms

Namespace Infragistics.Win

    Public Enum DefaultableBoolean
        [Default]
        [True]
        [False]
    End Enum

    Public Enum Alpha
        [Default]
        Opaque
        Transparent
    End Enum

    Public Enum GradientStyle
        [Default]
        None
        Vertical
    End Enum

    Public Enum HAlign
        [Default]
        Left
        Center
        Right
    End Enum

    Public Enum ButtonDisplayStyle
        OnMouseEnter
        Never
    End Enum

    Public Enum EmbeddableElementDisplayStyle
        [Default]
        OfficeXP
        Office2003
        VisualStudio2005
    End Enum

    Public Enum UIElementBorderStyle
        [Default]
        Solid
        Rounded4
    End Enum

    Public Enum UIElementButtonStyle
        [Default]
        AutoSlide
        Office2003Button
        Office2007CommandButton
        Office2010RibbonFileMenuButton
        VS2005BorderlessButton
        VistaToolBarButton
        VisualStudio2005Button
        VisualStudio2005Toolbar
        WindowsVistaButton
        WindowsVistaPanel
        WindowsXPCommandButton
    End Enum

    Public Class FontData
        Public Property BoldAsString As String
        Public Property Name As String
        Public Property SizeInPoints As Single
    End Class

    ''' <summary>Colours, font and image of an element; the owner is told when a used value changes.</summary>
    Public Class Appearance
        Private _backColor As Color
        Private _foreColor As Color
        Private _textHAlign As HAlign
        Friend Changed As Action

        Public Property BackColor As Color
            Get
                Return _backColor
            End Get
            Set(value As Color)
                _backColor = value
                If Changed IsNot Nothing Then Changed()
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                Return _foreColor
            End Get
            Set(value As Color)
                _foreColor = value
                If Changed IsNot Nothing Then Changed()
            End Set
        End Property

        Public Property TextHAlign As HAlign
            Get
                Return _textHAlign
            End Get
            Set(value As HAlign)
                _textHAlign = value
                If Changed IsNot Nothing Then Changed()
            End Set
        End Property

        Public Property TextHAlignAsString As String
            Get
                Return _textHAlign.ToString()
            End Get
            Set(value As String)
                TextHAlign = CType([Enum].Parse(GetType(HAlign), value), HAlign)
            End Set
        End Property

        Public Property BackColor2 As Color
        Public Property BackColorAlpha As Alpha
        Public Property BackGradientStyle As GradientStyle
        Public Property ThemedElementAlpha As Alpha
        Public Property Image As Object
        Public ReadOnly Property FontData As New FontData
    End Class

End Namespace

Namespace Infragistics.Win.Misc

    ''' <summary>A Button showing its appearance's image (scaled to ImageSize) before the text.</summary>
    Public Class UltraButton
        Inherits Button

        Private _appearance As Appearance
        Private _imageSize As Size

        Public Sub New()
            TextImageRelation = TextImageRelation.ImageBeforeText
        End Sub

        Public Property Appearance As Appearance
            Get
                Return _appearance
            End Get
            Set(value As Appearance)
                _appearance = value
                ' Only a non-empty ForeColor is copied, and only when an Appearance is assigned;
                ' later changes to that appearance's ForeColor or Image do not reach the button in
                ' this stub, whereas an Infragistics control follows changes made to its
                ' appearance.
                If value IsNot Nothing AndAlso Not value.ForeColor.IsEmpty Then ForeColor = value.ForeColor
                ShowImage()
            End Set
        End Property

        Public Property ImageSize As Size
            Get
                Return _imageSize
            End Get
            Set(value As Size)
                _imageSize = value
                ShowImage()
            End Set
        End Property

        Public Property BackColorInternal As Color
        Public Property ButtonStyle As UIElementButtonStyle

        Private Sub ShowImage()
            Dim img As Image = If(_appearance Is Nothing, Nothing, TryCast(_appearance.Image, Image))
            If img IsNot Nothing AndAlso Not _imageSize.IsEmpty Then img = New Bitmap(img, _imageSize)
            Image = img
        End Sub
    End Class

End Namespace
