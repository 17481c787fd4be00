' A plain stand-in for the Infragistics WinForms suite (not the real thing): UltraTabControl as
' a control that shows the selected visible tab's page under a row of tab captions.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace Infragistics.Win.UltraWinTabs

    ''' <summary>
    ''' Imitates the Infragistics tab control with a plain Control that shows only the selected
    ''' visible tab's page below a row of drawn captions. A page appears only if it is among the
    ''' control's child controls. The shared controls page, tab appearances other than the selected
    ''' back colour, and the layout style are only stored, unlike on the real control.
    ''' </summary>
    Public Enum TabLayoutStyle
        [Default]
        SingleRowSizeToFit
    End Enum

End Namespace

Namespace Infragistics.Win.UltraWinTabControl

    Public Enum UltraTabControlStyle
        [Default]
        Wizard
    End Enum

    Public Class UltraTabPageControl
        Inherits Panel
    End Class

    Public Class UltraTabSharedControlsPage
        Inherits Panel
    End Class

    Public Class UltraTab
        Private _visible As Boolean = True
        Friend Owner As UltraTabControl

        Public Property Key As String
        Public Property Text As String
        Public Property TabPage As UltraTabPageControl

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                If Owner IsNot Nothing Then Owner.ShowSelected()
            End Set
        End Property
    End Class

    Public Class UltraTabsCollection
        Inherits List(Of UltraTab)
        Private ReadOnly _owner As UltraTabControl

        Friend Sub New(owner As UltraTabControl)
            _owner = owner
        End Sub

        Default Public Overloads ReadOnly Property Item(key As String) As UltraTab
            Get
                Return Find(Function(t) t.Key = key)
            End Get
        End Property

        ''' <summary>
        ''' Only AddRange links tabs to the control in this stub. For tabs added one at a time with
        ''' Add, changing Visible does not refresh the control.
        ''' </summary>
        Public Shadows Sub AddRange(tabs() As UltraTab)
            MyBase.AddRange(tabs)
            For Each t As UltraTab In tabs
                t.Owner = _owner
            Next
            _owner.ShowSelected()
        End Sub
    End Class

    ''' <summary>Shows only the selected tab's page; hiding the selected tab selects the first visible one.
    ''' Captions of the visible tabs are drawn on top (none in the Wizard style) and select on click.</summary>
    Public Class UltraTabControl
        Inherits Control
        Implements ISupportInitialize

        Private _selectedTab As UltraTab

        Public Sub New()
            Tabs = New UltraTabsCollection(Me)
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer, True)
        End Sub

        Public ReadOnly Property Tabs As UltraTabsCollection
        Public Property SharedControlsPage As UltraTabSharedControlsPage
        Public Property SelectedTabAppearance As Appearance
        Public Property Style As UltraTabControlStyle
        Public Property TabLayoutStyle As UltraWinTabs.TabLayoutStyle

        Public Property SelectedTab As UltraTab
            Get
                Return _selectedTab
            End Get
            Set(value As UltraTab)
                _selectedTab = value
                ShowSelected()
            End Set
        End Property

        Private ReadOnly Property HeaderHeight As Integer
            Get
                Return If(Style = UltraTabControlStyle.Wizard, 0, Font.Height + 8)
            End Get
        End Property

        Friend Sub ShowSelected()
            If _selectedTab Is Nothing OrElse Not _selectedTab.Visible Then _selectedTab = Tabs.Find(Function(t) t.Visible)
            For Each c As Control In Controls
                c.Visible = _selectedTab IsNot Nothing AndAlso c Is _selectedTab.TabPage
            Next
            PerformLayout()
            Invalidate()
        End Sub

        Protected Overrides Sub OnLayout(levent As LayoutEventArgs)
            MyBase.OnLayout(levent)
            If _selectedTab IsNot Nothing AndAlso _selectedTab.TabPage IsNot Nothing Then
                _selectedTab.TabPage.Bounds = New Rectangle(0, HeaderHeight, ClientSize.Width, ClientSize.Height - HeaderHeight)
            End If
        End Sub

        Private Iterator Function Captions() As IEnumerable(Of KeyValuePair(Of UltraTab, Rectangle))
            Dim x As Integer = 0
            For Each t As UltraTab In Tabs
                If Not t.Visible Then Continue For
                Dim w As Integer = TextRenderer.MeasureText(t.Text, Font).Width + 16
                Yield New KeyValuePair(Of UltraTab, Rectangle)(t, New Rectangle(x, 0, w, HeaderHeight))
                x += w
            Next
        End Function

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If HeaderHeight = 0 Then Return
            For Each c As KeyValuePair(Of UltraTab, Rectangle) In Captions()
                Dim back As Color = SystemColors.Control
                If c.Key Is _selectedTab Then back = If(SelectedTabAppearance Is Nothing OrElse SelectedTabAppearance.BackColor.IsEmpty, SystemColors.Window, SelectedTabAppearance.BackColor)
                Using br As New SolidBrush(back)
                    e.Graphics.FillRectangle(br, c.Value)
                End Using
                e.Graphics.DrawRectangle(SystemPens.ControlDark, c.Value.X, c.Value.Y, c.Value.Width - 1, c.Value.Height - 1)
                TextRenderer.DrawText(e.Graphics, c.Key.Text, Font, c.Value, ForeColor)
            Next
        End Sub

        Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            For Each c As KeyValuePair(Of UltraTab, Rectangle) In Captions()
                If c.Value.Contains(e.Location) Then SelectedTab = c.Key
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
