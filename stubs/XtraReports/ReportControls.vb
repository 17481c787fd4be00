' A plain stand-in for the report designer types of a commercial reporting suite (bands, labels,
' lines, bindings, calculated fields, group fields and the few layout types they take), not the
' real thing. It holds only what the program's report designers set; styling is accepted and kept.
Imports System.Drawing

Namespace DevExpress.Utils

    Public Structure PointFloat
        Public ReadOnly X, Y As Single

        Public Sub New(ByVal x As Single, ByVal y As Single)
            Me.X = x
            Me.Y = y
        End Sub
    End Structure

End Namespace

Namespace DevExpress.XtraPrinting

    Public Enum TextAlignment
        TopLeft = 1
        TopCenter = 2
        TopRight = 4
    End Enum

    <Flags()> Public Enum BorderSide
        None = 0
        Top = 2
    End Enum

    Public Structure PaddingInfo
        Public ReadOnly Left, Right, Top, Bottom As Integer
        Public ReadOnly Dpi As Single

        Public Sub New(ByVal left As Integer, ByVal right As Integer, ByVal top As Integer, ByVal bottom As Integer, ByVal dpi As Single)
            Me.Left = left
            Me.Right = right
            Me.Top = top
            Me.Bottom = bottom
            Me.Dpi = dpi
        End Sub
    End Structure

End Namespace

Namespace DevExpress.XtraReports.UI

    Public Enum XRColumnSortOrder
        None = 0
        Ascending = 1
    End Enum

    Public Class StylePriority
        Public Property UseFont As Boolean = True
    End Class

    ''' <summary>A printed element; its text is Text unless a "Text" binding names a data column.</summary>
    Public Class XRControl
        Public Property Name As String = ""
        Public Property Text As String = ""
        Public Property Font As Font
        Public Property BackColor As Color
        Public Property BorderColor As Color
        Public Property ForeColor As Color
        Public Property Borders As DevExpress.XtraPrinting.BorderSide
        Public Property CanGrow As Boolean = True
        Public Property LocationFloat As DevExpress.Utils.PointFloat
        Public Property SizeF As SizeF
        Public Property Padding As DevExpress.XtraPrinting.PaddingInfo
        Public Property TextAlignment As DevExpress.XtraPrinting.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Public ReadOnly Property StylePriority As New StylePriority
        Public ReadOnly Property DataBindings As New List(Of XRBinding)

        ''' <summary>
        ''' The text printed for the record: a binding's column is found by its name after the last
        ''' dot ("Days.DateIn" reads DateIn) and its value formatted with the binding's format
        ''' string; a column the data lacks, or no record, prints nothing.
        ''' </summary>
        Friend Overridable Function PrintedText(ByVal row As DataRow, ByVal width As Integer) As String
            Dim binding As XRBinding = DataBindings.FirstOrDefault(Function(b) b.PropertyName = "Text")
            If binding Is Nothing Then Return Text
            Dim column As String = binding.DataMember.Substring(binding.DataMember.LastIndexOf("."c) + 1)
            If row Is Nothing OrElse Not row.Table.Columns.Contains(column) OrElse row.IsNull(column) Then Return ""
            If String.IsNullOrEmpty(binding.FormatString) Then Return row(column).ToString()
            Return String.Format(binding.FormatString, row(column))
        End Function
    End Class

    Public Class XRLabel
        Inherits XRControl
    End Class

    Public Class XRLine
        Inherits XRControl

        Friend Overrides Function PrintedText(ByVal row As DataRow, ByVal width As Integer) As String
            Return New String("-"c, width)
        End Function
    End Class

    Public Class XRBinding
        Public ReadOnly Property PropertyName As String
        Public ReadOnly Property DataSource As Object
        Public ReadOnly Property DataMember As String
        Public ReadOnly Property FormatString As String

        Public Sub New(ByVal propertyName As String, ByVal dataSource As Object, ByVal dataMember As String)
            Me.New(propertyName, dataSource, dataMember, "")
        End Sub

        Public Sub New(ByVal propertyName As String, ByVal dataSource As Object, ByVal dataMember As String, ByVal formatString As String)
            Me.PropertyName = propertyName
            Me.DataSource = dataSource
            Me.DataMember = dataMember
            Me.FormatString = formatString
        End Sub
    End Class

    Public Class Band
        Inherits XRControl
        Public Property HeightF As Single
        Public ReadOnly Property Controls As New List(Of XRControl)
    End Class

    Public Class TopMarginBand
        Inherits Band
    End Class

    Public Class ReportHeaderBand
        Inherits Band
    End Class

    Public Class PageHeaderBand
        Inherits Band
    End Class

    Public Class GroupHeaderBand
        Inherits Band
        Public ReadOnly Property GroupFields As New List(Of GroupField)
    End Class

    Public Class DetailBand
        Inherits Band
    End Class

    Public Class GroupFooterBand
        Inherits Band
    End Class

    Public Class ReportFooterBand
        Inherits Band
    End Class

    Public Class PageFooterBand
        Inherits Band
    End Class

    Public Class BottomMarginBand
        Inherits Band
    End Class

    Public Class GroupField
        Public ReadOnly Property FieldName As String
        Public ReadOnly Property SortOrder As XRColumnSortOrder

        Public Sub New(ByVal fieldName As String, ByVal sortOrder As XRColumnSortOrder)
            Me.FieldName = fieldName
            Me.SortOrder = sortOrder
        End Sub
    End Class

    ''' <summary>A field computed per record from Expression (the data table's expression syntax).</summary>
    Public Class CalculatedField
        Public Property Name As String = ""
        Public Property DataMember As String = ""
        Public Property Expression As String = ""
    End Class

End Namespace
