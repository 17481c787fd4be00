' A plain stand-in for the Infragistics WinForms suite (not the real thing): UltraGrid on a
' DataGridView and UltraCombo on a ComboBox, each showing a copy of its DataSource's rows.
Imports System.ComponentModel
Imports System.Data
Imports System.Drawing
Imports System.Linq
Imports System.Windows.Forms

Namespace Infragistics.Win.UltraWinGrid

    ''' <summary>
    ''' Imitates the grid and combo of the Infragistics WinForms suite with standard WinForms
    ''' controls. UltraGrid here is a read-only DataGridView that selects one row at a time, and
    ''' UltraCombo is a plain ComboBox. Setting DataSource builds a single band of columns and
    ''' copies each row's values once. Later changes to the table therefore do not show, unlike the
    ''' real controls, which stay bound to their data. Most layout and appearance settings are only
    ''' stored.
    ''' </summary>
    Public Enum AllowAddNew
        [Default]
        No
    End Enum

    Public Enum AutoFitStyle
        None
        ResizeAllColumns
    End Enum

    Public Enum CellClickAction
        [Default]
        RowSelect
    End Enum

    Public Enum ColumnAutoSizeMode
        [Default]
        AllRowsInBand
    End Enum

    Public Enum HeaderClickAction
        [Default]
        SortMulti
    End Enum

    Public Enum ScrollBounds
        ScrollToLastItem
        ScrollToFill
    End Enum

    Public Enum ScrollStyle
        [Default]
        Immediate
    End Enum

    Public Enum SelectType
        [Default]
        None
        [Single]
    End Enum

    Public Enum TabNavigation
        NextCell
        NextControl
    End Enum

    Public Enum ViewStyle
        MultiBand
        SingleBand
    End Enum

    Public Enum UltraComboStyle
        DropDown
        DropDownList
    End Enum

    ''' <summary>
    ''' Every setting here is only stored and changes nothing on screen, whereas the real override
    ''' drives the grid's appearance and editing rules.
    ''' </summary>
    Public Class UltraGridOverride
        Public Property ActiveRowAppearance As Appearance
        Public Property AllowAddNew As AllowAddNew
        Public Property AllowDelete As DefaultableBoolean
        Public Property AllowUpdate As DefaultableBoolean
        Public Property CardAreaAppearance As Appearance
        Public Property CellClickAction As CellClickAction
        Public Property ColumnAutoSizeMode As ColumnAutoSizeMode
        Public Property HeaderAppearance As Appearance
        Public Property HeaderClickAction As HeaderClickAction
        Public Property RowAppearance As Appearance
        Public Property RowSelectorAppearance As Appearance
        Public Property SelectedRowAppearance As Appearance
        Public Property SelectTypeCell As SelectType
        Public Property SelectTypeCol As SelectType
        Public Property SelectTypeRow As SelectType
    End Class

    Public Class ColScrollRegion
        ''' <summary>
        ''' The extent is ignored and the region does nothing in this stub, while real column scroll
        ''' regions split the grid's horizontal scrolling.
        ''' </summary>
        Public Sub New(extent As Integer)
        End Sub
    End Class

    Public Class ColumnHeader
        Private ReadOnly _column As UltraGridColumn
        Private _caption As String

        Friend Sub New(column As UltraGridColumn, caption As String)
            _column = column
            _caption = caption
        End Sub

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = value
                If _column.GridColumn IsNot Nothing Then _column.GridColumn.HeaderText = value
            End Set
        End Property
    End Class

    ''' <summary>A column of the data; on a grid it drives the DataGridView column.</summary>
    Public Class UltraGridColumn
        Friend ReadOnly Key As String
        Friend ReadOnly GridColumn As DataGridViewColumn
        Private _hidden As Boolean
        Private _width As Integer
        Private _format As String = ""

        Friend Sub New(key As String, gridColumn As DataGridViewColumn)
            Me.Key = key
            Me.GridColumn = gridColumn
            Header = New ColumnHeader(Me, key)
            CellAppearance = New Appearance()
            CellAppearance.Changed = AddressOf ApplyAlignment
        End Sub

        Public ReadOnly Property Header As ColumnHeader
        Public ReadOnly Property CellAppearance As Appearance

        Public Property Hidden As Boolean
            Get
                Return _hidden
            End Get
            Set(value As Boolean)
                _hidden = value
                If GridColumn IsNot Nothing Then
                    GridColumn.Visible = Not value
                    Fit()
                End If
            End Set
        End Property

        Public Property Width As Integer
            Get
                Return If(GridColumn Is Nothing, _width, GridColumn.Width)
            End Get
            Set(value As Integer)
                _width = value
                If GridColumn IsNot Nothing Then
                    GridColumn.Width = value
                    GridColumn.FillWeight = value
                    Fit()
                End If
            End Set
        End Property

        Public Property Format As String
            Get
                Return _format
            End Get
            Set(value As String)
                _format = value
                If GridColumn IsNot Nothing Then GridColumn.DefaultCellStyle.Format = value
            End Set
        End Property

        Private Sub Fit()
            Dim grid As UltraGrid = TryCast(GridColumn.DataGridView, UltraGrid)
            If grid IsNot Nothing Then grid.FitColumns()
        End Sub

        Private Sub ApplyAlignment()
            If GridColumn Is Nothing Then Return
            Select Case CellAppearance.TextHAlign
                Case HAlign.Right : GridColumn.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                Case HAlign.Center : GridColumn.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                Case Else : GridColumn.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            End Select
        End Sub
    End Class

    Public Class UltraGridBand
        ''' <summary>
        ''' The key and parent index are dropped here, whereas the real band keeps them as its key
        ''' and parent band.
        ''' </summary>
        Public Sub New(key As String, parentIndex As Integer)
        End Sub

        Public Property AddButtonCaption As String
        Public ReadOnly Property Override As New UltraGridOverride
        Public ReadOnly Property Columns As New List(Of UltraGridColumn)
    End Class

    Public Class UltraGridLayout
        Private ReadOnly _owner As Control
        Private _autoFitStyle As AutoFitStyle

        Friend Sub New(owner As Control)
            _owner = owner
            Bands.Add(New UltraGridBand("", -1))
        End Sub

        ''' <summary>Bands(0) holds the columns of the current DataSource.</summary>
        Public ReadOnly Property Bands As New List(Of UltraGridBand)
        Public ReadOnly Property BandsSerializer As New List(Of UltraGridBand)
        Public ReadOnly Property ColScrollRegions As New List(Of ColScrollRegion)
        Public ReadOnly Property Override As New UltraGridOverride
        ''' <summary>
        ''' Apart from AutoFitStyle, these layout settings are stored without any effect, unlike the
        ''' real layout, which applies them to the grid.
        ''' </summary>
        Public Property Appearance As Appearance
        Public Property ScrollBounds As ScrollBounds
        Public Property ScrollStyle As ScrollStyle
        Public Property TabNavigation As TabNavigation
        Public Property UseFixedHeaders As Boolean
        Public Property ViewStyle As ViewStyle

        Public Property AutoFitStyle As AutoFitStyle
            Get
                Return _autoFitStyle
            End Get
            Set(value As AutoFitStyle)
                _autoFitStyle = value
                Dim grid As UltraGrid = TryCast(_owner, UltraGrid)
                If grid IsNot Nothing Then grid.FitColumns()
            End Set
        End Property

        ''' <summary>Makes Bands(0) describe the data's columns; for a grid, also the grid's columns.</summary>
        Friend Function Bind(dataSource As Object) As DataView
            Dim view As DataView = TryCast(dataSource, DataView)
            If TypeOf dataSource Is DataTable Then view = DirectCast(dataSource, DataTable).DefaultView
            Dim grid As UltraGrid = TryCast(_owner, UltraGrid)
            Dim band As New UltraGridBand("", -1)
            Bands(0) = band
            ' Only a DataTable or DataView is understood. Any other source, such as a DataSet or a
            ' list, leaves an empty band and no rows, where the real controls bind those as well.
            If view Is Nothing Then Return Nothing
            For Each dc As DataColumn In view.Table.Columns
                Dim gc As DataGridViewColumn = Nothing
                If grid IsNot Nothing Then
                    gc = New DataGridViewTextBoxColumn() With {.Name = dc.ColumnName, .HeaderText = dc.Caption, .ValueType = dc.DataType}
                    grid.Columns.Add(gc)
                End If
                band.Columns.Add(New UltraGridColumn(dc.ColumnName, gc))
            Next
            Return view
        End Function
    End Class

    Public Class InitializeLayoutEventArgs
        Inherits EventArgs
        Friend Sub New(layout As UltraGridLayout)
            Me.Layout = layout
        End Sub
        Public ReadOnly Property Layout As UltraGridLayout
    End Class

    Public Class RowEventArgs
        Inherits EventArgs
        Public Sub New(row As UltraGridRow)
            Me.Row = row
        End Sub
        Public ReadOnly Property Row As UltraGridRow
    End Class

    Public Class UltraGridCell
        Private ReadOnly _row As UltraGridRow
        Private ReadOnly _index As Integer

        Friend Sub New(row As UltraGridRow, index As Integer)
            _row = row
            _index = index
            Appearance = New Appearance()
            Appearance.Changed = AddressOf ApplyColours
        End Sub

        Public ReadOnly Property Appearance As Appearance

        Public ReadOnly Property Value As Object
            Get
                Return _row.GetValue(_index)
            End Get
        End Property

        ''' <summary>The value as displayed: empty for null, else formatted with the column's Format.</summary>
        Public ReadOnly Property Text As String
            Get
                Dim v As Object = Value
                If v Is Nothing OrElse IsDBNull(v) Then Return ""
                Dim fmt As String = _row.Band.Columns(_index).Format
                If fmt <> "" AndAlso TypeOf v Is IFormattable Then Return DirectCast(v, IFormattable).ToString(fmt, Nothing)
                Return v.ToString()
            End Get
        End Property

        ' The colours show even when the row is selected.
        Private Sub ApplyColours()
            If _row.GridRow Is Nothing Then Return
            Dim style As DataGridViewCellStyle = _row.GridRow.Cells(_index).Style
            style.BackColor = Appearance.BackColor
            style.SelectionBackColor = Appearance.BackColor
            style.ForeColor = Appearance.ForeColor
            style.SelectionForeColor = Appearance.ForeColor
        End Sub
    End Class

    ''' <summary>A row of a grid (over a DataGridViewRow) or of a combo (over its own values).</summary>
    Public Class UltraGridRow
        Friend ReadOnly Band As UltraGridBand
        Friend ReadOnly GridRow As DataGridViewRow
        Private ReadOnly _combo As UltraCombo
        Private ReadOnly _values() As Object

        Friend Sub New(band As UltraGridBand, gridRow As DataGridViewRow, combo As UltraCombo, values() As Object)
            Me.Band = band
            Me.GridRow = gridRow
            _combo = combo
            _values = values
            For i As Integer = 0 To band.Columns.Count - 1
                Cells.Add(New UltraGridCell(Me, i))
            Next
        End Sub

        Public ReadOnly Property Cells As New List(Of UltraGridCell)

        Friend Function GetValue(index As Integer) As Object
            If GridRow IsNot Nothing Then Return GridRow.Cells(index).Value
            Return _values(index)
        End Function

        Public Property Selected As Boolean
            Get
                If GridRow IsNot Nothing Then Return GridRow.Selected
                Return _combo.SelectedItem Is Me
            End Get
            Set(value As Boolean)
                If GridRow IsNot Nothing Then
                    If value Then GridRow.DataGridView.ClearSelection()
                    GridRow.Selected = value
                ElseIf value Then
                    _combo.SelectedItem = Me
                ElseIf Selected Then
                    _combo.SelectedIndex = -1
                End If
            End Set
        End Property

        ' A combo lists its rows by the display column's text.
        Public Overrides Function ToString() As String
            If _combo Is Nothing Then Return MyBase.ToString()
            Return Cells(_combo.DisplayIndex).Text
        End Function
    End Class

    Public Class RowsCollection
        Private ReadOnly _count As Func(Of Integer)
        Private ReadOnly _item As Func(Of Integer, UltraGridRow)

        Friend Sub New(count As Func(Of Integer), item As Func(Of Integer, UltraGridRow))
            _count = count
            _item = item
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return _count()
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As UltraGridRow
            Get
                If index < 0 OrElse index >= Count Then Throw New ArgumentOutOfRangeException(NameOf(index))
                Return _item(index)
            End Get
        End Property
    End Class

    Public Class Selected
        Friend Sub New(rows As List(Of UltraGridRow))
            Me.Rows = rows
        End Sub
        Public ReadOnly Property Rows As List(Of UltraGridRow)
    End Class

    ''' <summary>A read-only DataGridView that selects whole rows; Rows/Selected give the rows in display order.</summary>
    Public Class UltraGrid
        Inherits DataGridView

        Private _dataSource As Object

        Public Event InitializeLayout As EventHandler(Of InitializeLayoutEventArgs)
        ''' <summary>
        ''' AfterRowInsert is never raised in this stub, since rows cannot be added. The real grid
        ''' raises it after a new row is added.
        ''' </summary>
        Public Event AfterRowInsert As EventHandler(Of RowEventArgs)

        Public Sub New()
            DisplayLayout = New UltraGridLayout(Me)
            ' Adding, deleting, editing and multi-select are forced off here and ignore the
            ' Override settings. The real grid lets the user edit cells by default.
            AllowUserToAddRows = False
            AllowUserToDeleteRows = False
            Me.ReadOnly = True
            RowHeadersVisible = False
            MultiSelect = False
            SelectionMode = DataGridViewSelectionMode.FullRowSelect
            BackgroundColor = SystemColors.Window
        End Sub

        Public ReadOnly Property DisplayLayout As UltraGridLayout

        Public Shadows Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value
                MyBase.Rows.Clear()
                Columns.Clear()
                Dim view As DataView = DisplayLayout.Bind(value)
                If view IsNot Nothing Then
                    For Each rv As DataRowView In view
                        ' Rows hold copies of the values taken at binding time, so the real grid's
                        ' tracking of later changes to the bound table is absent.
                        MyBase.Rows.Add(rv.Row.ItemArray)
                    Next
                End If
                ClearSelection()
                RaiseEvent InitializeLayout(Me, New InitializeLayoutEventArgs(DisplayLayout))
                FitColumns()
            End Set
        End Property

        Public Shadows ReadOnly Property Rows As RowsCollection
            Get
                Dim all As DataGridViewRowCollection = MyBase.Rows
                Return New RowsCollection(Function() all.Count, Function(i) Wrap(all(i)))
            End Get
        End Property

        Public ReadOnly Property Selected As Selected
            Get
                Dim list As New List(Of UltraGridRow)
                For Each r As DataGridViewRow In SelectedRows
                    list.Add(Wrap(r))
                Next
                list.Sort(Function(a, b) a.GridRow.Index.CompareTo(b.GridRow.Index))
                Return New Selected(list)
            End Get
        End Property

        ''' <summary>With AutoFitStyle.ResizeAllColumns, shares the width among the visible columns by their weights.</summary>
        Friend Sub FitColumns()
            If DisplayLayout Is Nothing OrElse DisplayLayout.AutoFitStyle <> AutoFitStyle.ResizeAllColumns Then Return
            Dim shown As List(Of DataGridViewColumn) = Columns.Cast(Of DataGridViewColumn)().Where(Function(c) c.Visible).ToList()
            Dim total As Single = shown.Sum(Function(c) c.FillWeight)
            Dim room As Integer = ClientSize.Width - 2 - If(VerticalScrollBar.Visible, VerticalScrollBar.Width, 0)
            For Each c As DataGridViewColumn In shown
                c.Width = Math.Max(c.MinimumWidth, CInt(room * c.FillWeight / total))
            Next
        End Sub

        Protected Overrides Sub OnSizeChanged(e As EventArgs)
            MyBase.OnSizeChanged(e)
            FitColumns()
        End Sub

        Private Function Wrap(row As DataGridViewRow) As UltraGridRow
            If row.Tag Is Nothing Then row.Tag = New UltraGridRow(DisplayLayout.Bands(0), row, Nothing, Nothing)
            Return DirectCast(row.Tag, UltraGridRow)
        End Function
    End Class

    Public Class CheckedListSettings
        Public Property CheckStateMember As String
    End Class

    ''' <summary>A drop-down list of the DataSource's rows, shown by the display column.</summary>
    Public Class UltraCombo
        Inherits ComboBox
        Implements ISupportInitialize

        Private _dataSource As Object
        Private ReadOnly _rows As New List(Of UltraGridRow)

        Public Event InitializeLayout As EventHandler(Of InitializeLayoutEventArgs)

        Public Sub New()
            DisplayLayout = New UltraGridLayout(Me)
            ' The list always shows a single column's text and cannot be typed into. The real
            ' UltraCombo drops down a multi-column grid.
            MyBase.DropDownStyle = ComboBoxStyle.DropDownList
        End Sub

        Public ReadOnly Property DisplayLayout As UltraGridLayout
        ''' <summary>
        ''' These settings, and DropDownStyle below, are only stored. Choosing
        ''' UltraComboStyle.DropDown does not make the box editable here, as it does on the real
        ''' combo.
        ''' </summary>
        Public ReadOnly Property CheckedListSettings As New CheckedListSettings
        Public Property BorderStyle As UIElementBorderStyle
        Public Property CharacterCasing As CharacterCasing
        Public Property DisplayStyle As EmbeddableElementDisplayStyle
        Public Property PreferredDropDownSize As Size
        Public Shadows Property DropDownStyle As UltraComboStyle
        Public Shadows Property DisplayMember As String = ""
        Public Shadows Property ValueMember As String = ""

        Public Shadows Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value
                Items.Clear()
                _rows.Clear()
                Dim view As DataView = DisplayLayout.Bind(value)
                If view IsNot Nothing Then
                    For Each rv As DataRowView In view
                        _rows.Add(New UltraGridRow(DisplayLayout.Bands(0), Nothing, Me, rv.Row.ItemArray))
                    Next
                End If
                Items.AddRange(_rows.ToArray())
                RaiseEvent InitializeLayout(Me, New InitializeLayoutEventArgs(DisplayLayout))
            End Set
        End Property

        Public ReadOnly Property Rows As RowsCollection
            Get
                Return New RowsCollection(Function() _rows.Count, Function(i) _rows(i))
            End Get
        End Property

        Public Property SelectedRow As UltraGridRow
            Get
                Return TryCast(SelectedItem, UltraGridRow)
            End Get
            Set(value As UltraGridRow)
                SelectedItem = value
            End Set
        End Property

        ''' <summary>The ValueMember column's value of the selected row (the display column when none is set).</summary>
        Public ReadOnly Property Value As Object
            Get
                If SelectedRow Is Nothing Then Return Nothing
                Return SelectedRow.Cells(ColumnIndex(ValueMember, DisplayIndex)).Value
            End Get
        End Property

        Public Overrides Property Text As String
            Get
                If SelectedRow IsNot Nothing Then Return SelectedRow.ToString()
                Return MyBase.Text
            End Get
            Set(value As String)
                MyBase.Text = value
            End Set
        End Property

        Friend ReadOnly Property DisplayIndex As Integer
            Get
                Return ColumnIndex(DisplayMember, 0)
            End Get
        End Property

        Private Function ColumnIndex(key As String, fallback As Integer) As Integer
            Dim i As Integer = DisplayLayout.Bands(0).Columns.FindIndex(Function(c) String.Equals(c.Key, key, StringComparison.OrdinalIgnoreCase))
            Return If(i < 0, fallback, i)
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
