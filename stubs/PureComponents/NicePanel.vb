' A plain stand-in for the PureComponents NicePanel (not the real thing): a Windows Forms Panel
' that draws its header caption; the style objects only keep the values they are given.
Imports System.Drawing
Imports System.Windows.Forms

Namespace PureComponents.NicePanel

    Public Enum FillStyle
        Solid
        BackwardDiagonal
        DiagonalBackward
        DiagonalForward
        DiagonalUp
        Gradient
        Gradient135
        GradientForwardDiagonal
        GradientHorizontal
        GradientReverse
        GradientVertical
        Horizontal
        HorizontalCenter
        HorizontalFading
        Linear
        Radial
        Vertical
        VerticalBack
        VerticalCenter
        VerticalFading
        VerticalForward
    End Enum

    Public Enum ImageClipArt
        None
        Custom
        Dance
        Folder_Temporary
        Folder_Users_3
        Globe0
        Lock
        Login
        Login16
        NoClipArt
        padlock
        People
        Print
        Printer
        Security5
    End Enum

    Public Enum BorderStyle
        None
        Buffered
        [Double]
        FixedSingle
        Flat
        FlatBorder
        FlatWithShadow
        Line3D
        Raised
        RoundCornersBoth
        RoundFixed
        Rounded
        Solid
        Thin
    End Enum

    ''' <summary>The values are the header heights in pixels.</summary>
    Public Enum PanelHeaderSize
        Mini = 12
        Tiny = 14
        Small = 16
        Normal = 20
        Standard = 22
        Medium = 24
        Large = 28
        Big = 32
        VeryLarge = 36
        FullSize = 40
    End Enum

    Public Enum Shape
        Rectangle
        All
        Office
        Polygon
        Rectangular
        RoundCorner
        RoundedRectangle
        Squared
        Straight
    End Enum

    Public Enum ContainerImageSize
        Normal
        Actual
        Auto
        Original
        Small
    End Enum

    Public Enum CaptionAlign
        Left
        Center
        Near
    End Enum

    Public Class HeaderImage
        Public Property ClipArt As ImageClipArt
        Public Property Image As Image
    End Class

    Public Class ContainerImage
        Public Property Alignment As ContentAlignment
        Public Property ClipArt As ImageClipArt
        Public Property Image As Image
        Public Property Size As ContainerImageSize
        Public Property Transparency As Integer
    End Class

    Public Class ContainerStyle
        Public Property BackColor As Color
        Public Property BaseColor As Color
        Public Property BorderColor As Color
        Public Property BorderStyle As BorderStyle
        Public Property CaptionAlign As CaptionAlign
        Public Property FadeColor As Color
        Public Property FillStyle As FillStyle
        Public Property FlashItemBackColor As Color
        Public Property FocusItemBackColor As Color
        Public Property Font As Font
        Public Property ForeColor As Color
        Public Property Shape As Shape
    End Class

    Public Class PanelHeaderStyle
        Public Property BackColor As Color
        Public Property ButtonColor As Color
        Public Property FadeColor As Color
        Public Property FillStyle As FillStyle
        Public Property FlashBackColor As Color
        Public Property FlashFadeColor As Color
        Public Property FlashForeColor As Color
        Public Property Font As Font
        Public Property ForeColor As Color
        Public Property Size As PanelHeaderSize = PanelHeaderSize.Normal
    End Class

    Public Class PanelStyle
        Public Property ContainerStyle As New ContainerStyle
        Public Property FooterStyle As New PanelHeaderStyle
        Public Property HeaderStyle As New PanelHeaderStyle
    End Class

    ''' <summary>Draws HeaderText in a band at the top, in the header style's colours and font (the
    ''' designers place a transparent spacer panel over it).</summary>
    Public Class NicePanel
        Inherits Panel

        Private _style As New PanelStyle
        Private _headerText As String = ""

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw, True)
        End Sub

        Public Property CollapseButton As Boolean
        Public Property ContainerImage As ContainerImage
        Public Property ContextMenuButton As Boolean
        Public Property FooterImage As HeaderImage
        Public Property FooterText As String = ""
        Public Property HeaderImage As HeaderImage
        Public Property IsExpanded As Boolean = True
        Public Property OriginalFooterVisible As Boolean
        Public Property OriginalHeight As Integer
        Public Property Resizable As Boolean

        Public Property HeaderText As String
            Get
                Return _headerText
            End Get
            Set(value As String)
                _headerText = value
                Invalidate(True)
            End Set
        End Property

        Public Property Style As PanelStyle
            Get
                Return _style
            End Get
            Set(value As PanelStyle)
                _style = value
                Invalidate(True)
            End Set
        End Property

        Private ReadOnly Property HeaderFont As Font
            Get
                Return If(_style.HeaderStyle.Font, Font)
            End Get
        End Property

        Private ReadOnly Property HeaderHeight As Integer
            Get
                Return Math.Max(CInt(_style.HeaderStyle.Size), HeaderFont.Height + 4)
            End Get
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim band As New Rectangle(0, 0, ClientSize.Width, HeaderHeight)
            Dim hs As PanelHeaderStyle = _style.HeaderStyle
            ' The header band is always filled with the single BackColor, and FillStyle and
            ' FadeColor are ignored in this stub, unlike NicePanel, which paints its header in the
            ' chosen fill style, such as a gradient from BackColor to FadeColor.
            Using br As New SolidBrush(If(hs.BackColor.IsEmpty, SystemColors.ActiveCaption, hs.BackColor))
                e.Graphics.FillRectangle(br, band)
            End Using
            Dim flags As TextFormatFlags = TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis Or
                If(_style.ContainerStyle.CaptionAlign = CaptionAlign.Center, TextFormatFlags.HorizontalCenter, TextFormatFlags.Left)
            band.Inflate(-4, 0)
            TextRenderer.DrawText(e.Graphics, _headerText, HeaderFont, band, If(hs.ForeColor.IsEmpty, SystemColors.ActiveCaptionText, hs.ForeColor), flags)
        End Sub
    End Class

End Namespace
