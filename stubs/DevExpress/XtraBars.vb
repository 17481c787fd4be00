' A plain stand-in for the DevExpress XtraBars suite (bar items, ribbon and ribbon status bar), built on Windows Forms; not the real thing.
' The ribbon shows each page as a tab, each page group as a box of buttons, as high as its groups need; the status bar shows its items as labels.
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace DevExpress.XtraBars

    Public Enum BarItemVisibility
        Always
        Never
        OnlyInCustomizing
        OnlyInRuntime
    End Enum

    ''' <summary>
    ''' Carries only the clicked item; DevExpress item-click arguments also carry the link that was
    ''' clicked, for which this stub has no object.
    ''' </summary>
    Public Class ItemClickEventArgs
        Inherits EventArgs

        Public Sub New(item As BarItem)
            Me.Item = item
        End Sub

        Public ReadOnly Property Item As BarItem
    End Class

    Public Delegate Sub ItemClickEventHandler(sender As Object, e As ItemClickEventArgs)

    Friend Module LinkLayout
        Friend Const Height As Integer = 66

        ' As a ribbon does: a tall button takes a column of its own, small ones stack three to a column. Returns the right edge.
        Friend Function Arrange(container As Control, left As Integer, top As Integer) As Integer
            Dim x As Integer = left, y As Integer = 0, column As Integer = 0
            For Each link As Control In container.Controls
                Dim item As BarItem = DirectCast(link.Tag, BarItem)
                If Not item.Shown Then Continue For
                Dim size As Size = item.LinkSize(link)
                If y + size.Height > Height Then
                    x += column
                    y = 0
                    column = 0
                End If
                link.Bounds = New Rectangle(x, top + y, size.Width, size.Height)
                column = Math.Max(column, size.Width)
                y += size.Height
            Next
            Return x + column
        End Function
    End Module

    Public MustInherit Class BarItem
        Inherits Component

        Private ReadOnly views As New List(Of Control)
        Private mCaption As String = ""
        Private mGlyph As Image
        Private mLargeGlyph As Image
        Private mVisibility As BarItemVisibility = BarItemVisibility.Always

        Public Event ItemClick As ItemClickEventHandler

        Public Property Id As Integer
        Public Property Name As String = ""

        Public Property Caption As String
            Get
                Return mCaption
            End Get
            Set(value As String)
                mCaption = value
                UpdateViews()
            End Set
        End Property

        Public Property Glyph As Image
            Get
                Return mGlyph
            End Get
            Set(value As Image)
                mGlyph = value
                UpdateViews()
            End Set
        End Property

        Public Property LargeGlyph As Image
            Get
                Return mLargeGlyph
            End Get
            Set(value As Image)
                mLargeGlyph = value
                UpdateViews()
            End Set
        End Property

        Public Property Visibility As BarItemVisibility
            Get
                Return mVisibility
            End Get
            Set(value As BarItemVisibility)
                mVisibility = value
                UpdateViews()
            End Set
        End Property

        ' Makes the control that shows one link of this item.
        Friend Function CreateView() As Control
            Dim view As Control = NewView()
            view.Tag = Me
            views.Add(view)
            UpdateView(view)
            Return view
        End Function

        Protected MustOverride Function NewView() As Control

        Friend Overridable Function LinkSize(view As Control) As Size
            Return view.GetPreferredSize(Size.Empty)
        End Function

        Protected Overridable Sub UpdateView(view As Control)
            view.Text = mCaption
            view.Visible = Shown
        End Sub

        Friend ReadOnly Property Shown As Boolean
            Get
                Return mVisibility = BarItemVisibility.Always OrElse mVisibility = BarItemVisibility.OnlyInRuntime
            End Get
        End Property

        Private Sub UpdateViews()
            For Each view As Control In views
                UpdateView(view)
                If view.Parent IsNot Nothing Then view.Parent.PerformLayout()
            Next
        End Sub

        Protected Sub OnItemClick()
            RaiseEvent ItemClick(Me, New ItemClickEventArgs(Me))
        End Sub
    End Class

    Public Class BarButtonItem
        Inherits BarItem

        Protected Overrides Function NewView() As Control
            Dim button As New Button With {.FlatStyle = FlatStyle.Flat, .BackColor = SystemColors.ControlLightLight}
            button.FlatAppearance.BorderColor = SystemColors.ControlDark
            AddHandler button.Click, Sub(sender, e) OnItemClick()
            Return button
        End Function

        Protected Overrides Sub UpdateView(view As Control)
            MyBase.UpdateView(view)
            Dim button As Button = DirectCast(view, Button)
            button.Image = If(LargeGlyph, Glyph)
            button.TextImageRelation = If(LargeGlyph Is Nothing, TextImageRelation.ImageBeforeText, TextImageRelation.ImageAboveText)
            button.TextAlign = If(LargeGlyph Is Nothing, ContentAlignment.MiddleLeft, ContentAlignment.MiddleCenter)
        End Sub

        ' An item with a large glyph shows as a tall button with the caption (in up to two lines) under the image, others as a small one.
        Friend Overrides Function LinkSize(view As Control) As Size
            Dim width As Integer = TextRenderer.MeasureText(Caption, view.Font).Width
            If LargeGlyph IsNot Nothing Then Return New Size(Math.Max(64, If(width < 90, width + 12, width \ 2 + 40)), LinkLayout.Height)
            Return New Size(width + If(Glyph Is Nothing, 14, 32), LinkLayout.Height \ 3)
        End Function
    End Class

    Public Class BarStaticItem
        Inherits BarItem

        ''' <summary>
        ''' Stored only in this stub: the label's text is never aligned by it, while DevExpress
        ''' aligns a static item's text by this value.
        ''' </summary>
        Public Property TextAlignment As StringAlignment

        Protected Overrides Function NewView() As Control
            Return New Label With {.AutoSize = True, .Margin = New Padding(6, 8, 6, 0)}
        End Function
    End Class

End Namespace

Namespace DevExpress.XtraBars.Ribbon

    ' Pages, groups and item links: each part added is handed to its owner, which shows it.
    Public Class RibbonPartCollection(Of T)
        Inherits Collection(Of T)

        Private ReadOnly onAdd As Action(Of T)

        Friend Sub New(onAdd As Action(Of T))
            Me.onAdd = onAdd
        End Sub

        Public Sub AddRange(parts As T())
            For Each part As T In parts
                Add(part)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As T)
            MyBase.InsertItem(index, item)
            onAdd(item)
        End Sub
    End Class

    Public Class RibbonForm
        Inherits XtraEditors.XtraForm

        Private mRibbon As RibbonControl
        Private mStatusBar As RibbonStatusBar

        ''' <summary>
        ''' Setting Ribbon or StatusBar here only moves that bar in docking order; the DevExpress
        ''' ribbon form also draws the ribbon into its title bar.
        ''' </summary>
        Public Property Ribbon As RibbonControl
            Get
                Return mRibbon
            End Get
            Set(value As RibbonControl)
                mRibbon = value
                KeepBarsAtEdges()
            End Set
        End Property

        Public Property StatusBar As RibbonStatusBar
            Get
                Return mStatusBar
            End Get
            Set(value As RibbonStatusBar)
                mStatusBar = value
                KeepBarsAtEdges()
            End Set
        End Property

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            KeepBarsAtEdges()
        End Sub

        ' Docking lays out the last child first: keeping the ribbon and the status bar there lets the other controls fill what is left.
        Private Sub KeepBarsAtEdges()
            For Each bar As Control In New Control() {mStatusBar, mRibbon}
                If bar IsNot Nothing AndAlso Controls.Contains(bar) Then Controls.SetChildIndex(bar, Controls.Count - 1)
            Next
        End Sub
    End Class

    Public Class RibbonControl
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly tabs As New TabControl With {.Dock = DockStyle.Fill}
        Private ReadOnly headerLinks As New Panel With {.Dock = DockStyle.Right}

        Public Sub New()
            Dock = DockStyle.Top
            Controls.Add(tabs)
            Controls.Add(headerLinks)
            AddHandler headerLinks.Layout, Sub(sender, e) headerLinks.Width = LinkLayout.Arrange(headerLinks, 4, 4) + 4
            Pages = New RibbonPartCollection(Of RibbonPage)(Sub(page) page.Attach(Me, tabs))
            PageHeaderItemLinks = New RibbonPartCollection(Of BarItem)(Sub(item) headerLinks.Controls.Add(item.CreateView()))
        End Sub

        ''' <summary>
        ''' Stored only in this stub: no application button or icon is drawn, the expand/collapse
        ''' item is never shown, and an item listed in Items appears only through a link added to a
        ''' page header, group or status bar.
        ''' </summary>
        Public Property ApplicationButtonText As String
        Public Property ApplicationIcon As Bitmap
        Public ReadOnly Property ExpandCollapseItem As New BarButtonItem
        Public ReadOnly Property Items As New List(Of BarItem)
        Public Property MaxItemId As Integer
        Public ReadOnly Property PageHeaderItemLinks As RibbonPartCollection(Of BarItem)
        Public ReadOnly Property Pages As RibbonPartCollection(Of RibbonPage)
        Public Property StatusBar As RibbonStatusBar

        ''' <summary>
        ''' Empty in this stub, so nothing waits for EndInit: each page, group and link is shown as
        ''' soon as it is added, whereas DevExpress holds back layout until EndInit.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RibbonPage
        Inherits Component

        Private ReadOnly tab As New TabPage
        Private ReadOnly strip As GroupStrip
        Private mRibbon As RibbonControl

        Public Sub New()
            strip = New GroupStrip(Me)
            tab.Controls.Add(strip)
            Groups = New RibbonPartCollection(Of RibbonPageGroup)(Sub(group) strip.Controls.Add(group.View))
        End Sub

        Public Property Name As String = ""
        Public ReadOnly Property Groups As RibbonPartCollection(Of RibbonPageGroup)

        Public Property Text As String
            Get
                Return tab.Text
            End Get
            Set(value As String)
                tab.Text = value
            End Set
        End Property

        Public ReadOnly Property Ribbon As RibbonControl
            Get
                Return mRibbon
            End Get
        End Property

        Friend Sub Attach(ribbon As RibbonControl, tabs As TabControl)
            mRibbon = ribbon
            tabs.TabPages.Add(tab)
        End Sub

        ' The page's groups in as many rows as the ribbon's width needs; the ribbon grows or shrinks to show them all.
        Private Class GroupStrip
            Inherits FlowLayoutPanel

            Private ReadOnly page As RibbonPage

            Public Sub New(page As RibbonPage)
                Me.page = page
                Dock = DockStyle.Fill
            End Sub

            Protected Overrides Sub OnLayout(e As LayoutEventArgs)
                MyBase.OnLayout(e)
                If page.Ribbon Is Nothing Then Return
                Dim bottom As Integer = 0
                For Each group As RibbonPageGroup In page.Groups
                    If group.Visible Then bottom = Math.Max(bottom, group.View.Bottom + group.View.Margin.Bottom)
                Next
                If bottom > 0 AndAlso bottom <> ClientSize.Height Then page.Ribbon.Height += bottom - ClientSize.Height
            End Sub
        End Class
    End Class

    Public Class RibbonPageGroup
        Inherits Component

        Friend ReadOnly View As New GroupBox
        Private mVisible As Boolean = True

        Public Sub New()
            AddHandler View.Layout, AddressOf ArrangeLinks
            ItemLinks = New RibbonPartCollection(Of BarItem)(Sub(item) View.Controls.Add(item.CreateView()))
        End Sub

        Public Property Name As String = ""
        Public ReadOnly Property ItemLinks As RibbonPartCollection(Of BarItem)

        Public Property Text As String
            Get
                Return View.Text
            End Get
            Set(value As String)
                View.Text = value
                View.PerformLayout()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return mVisible
            End Get
            Set(value As Boolean)
                mVisible = value
                View.Visible = value
            End Set
        End Property

        Private Sub ArrangeLinks(sender As Object, e As LayoutEventArgs)
            Dim width As Integer = LinkLayout.Arrange(View, 6, 18) + 6
            View.Size = New Size(Math.Max(width, TextRenderer.MeasureText(View.Text, View.Font).Width + 16), LinkLayout.Height + 24)
        End Sub
    End Class

    Public Class RibbonStatusBar
        Inherits FlowLayoutPanel

        Public Sub New()
            Dock = DockStyle.Bottom
            WrapContents = False
            ItemLinks = New RibbonPartCollection(Of BarItem)(Sub(item) Controls.Add(item.CreateView()))
        End Sub

        ''' <summary>
        ''' Stored only in this stub; nothing ties the status bar to the ribbon.
        ''' </summary>
        Public Property Ribbon As RibbonControl
        Public ReadOnly Property ItemLinks As RibbonPartCollection(Of BarItem)
    End Class

End Namespace
