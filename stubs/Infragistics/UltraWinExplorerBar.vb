' A plain stand-in for the Infragistics WinForms suite (not the real thing): UltraExplorerBar as
' a scrolling panel of group captions and item buttons.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace Infragistics.Win.UltraWinExplorerBar

    Public Enum GroupStyle
        [Default]
        LargeImagesWithText
        SmallImagesWithText
    End Enum

    Public Enum UltraExplorerBarStyle
        ExplorerBar
        Listbar
        Toolbox
    End Enum

    Public Enum UltraExplorerBarViewStyle
        [Default]
        Office2003
        Office2007
    End Enum

    Public Class ItemEventArgs
        Inherits EventArgs
        Public Sub New(item As UltraExplorerBarItem)
            Me.Item = item
        End Sub
        Public ReadOnly Property Item As UltraExplorerBarItem
    End Class

    Public Class AppearancesSmall
        Public Property Appearance As Appearance
    End Class

    Public Class ItemSettings
        Public ReadOnly Property AppearancesSmall As New AppearancesSmall
    End Class

    Public Class GroupSettings
        Public Property Style As GroupStyle
    End Class

    Public Class UltraExplorerBarItem
        Private _visible As Boolean = True
        Friend Group As UltraExplorerBarGroup

        Public Property Key As String
        Public Property Text As String
        Public ReadOnly Property Settings As New ItemSettings

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                If Group IsNot Nothing AndAlso Group.Bar IsNot Nothing Then Group.Bar.Rebuild()
            End Set
        End Property
    End Class

    Public Class ItemsCollection
        Inherits List(Of UltraExplorerBarItem)
        Private ReadOnly _group As UltraExplorerBarGroup

        Friend Sub New(group As UltraExplorerBarGroup)
            _group = group
        End Sub

        ''' <summary>
        ''' Only this AddRange links items to their group and redraws the bar: items put in with the
        ''' inherited Add are not drawn until some other change calls Rebuild, and their Visible
        ''' setting then redraws nothing. Changing a group's or item's Text does not redraw either,
        ''' while the Infragistics bar shows such changes.
        ''' </summary>
        Public Shadows Sub AddRange(items() As UltraExplorerBarItem)
            MyBase.AddRange(items)
            For Each it As UltraExplorerBarItem In items
                it.Group = _group
            Next
            If _group.Bar IsNot Nothing Then _group.Bar.Rebuild()
        End Sub
    End Class

    Public Class UltraExplorerBarGroup
        Private _enabled As Boolean = True
        Friend Bar As UltraExplorerBar

        Public Sub New()
            Items = New ItemsCollection(Me)
        End Sub

        Public ReadOnly Property Items As ItemsCollection
        Public Property Key As String
        Public Property Text As String

        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(value As Boolean)
                _enabled = value
                If Bar IsNot Nothing Then Bar.Rebuild()
            End Set
        End Property
    End Class

    Public Class GroupsCollection
        Inherits List(Of UltraExplorerBarGroup)
        Private ReadOnly _bar As UltraExplorerBar

        Friend Sub New(bar As UltraExplorerBar)
            _bar = bar
        End Sub

        Public Shadows Sub AddRange(groups() As UltraExplorerBarGroup)
            MyBase.AddRange(groups)
            For Each g As UltraExplorerBarGroup In groups
                g.Bar = _bar
            Next
            _bar.Rebuild()
        End Sub
    End Class

    ''' <summary>Each group shows as a caption followed by a button per visible item; clicking one raises ItemClick.</summary>
    Public Class UltraExplorerBar
        Inherits Panel
        Implements ISupportInitialize

        Public Event ItemClick As EventHandler(Of ItemEventArgs)

        Public Sub New()
            Groups = New GroupsCollection(Me)
            AutoScroll = True
        End Sub

        Public ReadOnly Property Groups As GroupsCollection
        Public ReadOnly Property GroupSettings As New GroupSettings
        ''' <summary>
        ''' Stored only in this stub: every group is drawn expanded, one after another, whatever
        ''' Style, ViewStyle or GroupSettings.Style hold, whereas the Infragistics bar draws
        ''' differently per style, a Listbar showing one group's items at a time.
        ''' </summary>
        Public Property AcceptsFocus As DefaultableBoolean
        Public Property Style As UltraExplorerBarStyle
        Public Property ViewStyle As UltraExplorerBarViewStyle

        Friend Sub Rebuild()
            SuspendLayout()
            While Controls.Count > 0
                Controls(0).Dispose()
            End While
            Dim y As Integer = 0
            For Each g As UltraExplorerBarGroup In Groups
                Dim caption As New Label() With {.Text = g.Text, .Font = New Font(Font, FontStyle.Bold), .BackColor = SystemColors.ActiveCaption, .ForeColor = SystemColors.ActiveCaptionText, .TextAlign = ContentAlignment.MiddleLeft, .Bounds = New Rectangle(0, y, ClientSize.Width, 24), .Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right}
                Controls.Add(caption)
                y += caption.Height
                For Each it As UltraExplorerBarItem In g.Items
                    If Not it.Visible Then Continue For
                    Dim app As Appearance = it.Settings.AppearancesSmall.Appearance
                    Dim img As Image = If(app Is Nothing, Nothing, TryCast(app.Image, Image))
                    Dim b As New Button() With {.Text = it.Text, .Image = img, .Enabled = g.Enabled, .FlatStyle = FlatStyle.Flat, .TextAlign = ContentAlignment.MiddleLeft, .ImageAlign = ContentAlignment.MiddleLeft, .TextImageRelation = TextImageRelation.ImageBeforeText, .Bounds = New Rectangle(0, y, ClientSize.Width, Math.Max(26, If(img Is Nothing, 0, img.Height + 6))), .Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right}
                    b.FlatAppearance.BorderSize = 0
                    Dim item As UltraExplorerBarItem = it
                    AddHandler b.Click, Sub() RaiseEvent ItemClick(Me, New ItemEventArgs(item))
                    Controls.Add(b)
                    y += b.Height
                Next
            Next
            ResumeLayout()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
