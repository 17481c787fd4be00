' A plain stand-in for the report class of a commercial reporting suite, not the real thing. It
' computes a report from its DataSource table and writes it as text: calculated fields become
' expression columns of a copy of the table, records are sorted and grouped by the group header's
' fields, and each band's controls are printed in lines and columns taken from their position.
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports System.IO
Imports System.Text

Namespace DevExpress.XtraReports.UI

    Public Class XtraReport
        Inherits Component
        Implements ISupportInitialize

        ' Report units (hundredths of an inch) per printed character.
        Private Const CharWidth As Single = 7

        Public ReadOnly Property Bands As New List(Of Band)
        Public ReadOnly Property CalculatedFields As New List(Of CalculatedField)
        Public Property DataSource As Object
        Public Property Margins As Margins
        Public Property PageHeight As Integer
        Public Property PaperKind As PaperKind
        Public Property Version As String
        Public Property XmlDataPath As String

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ''' <summary>
        ''' Writes the report as text (UTF-8): report and page header with the first record, per
        ''' group its header (first record), a detail per record and its footer (last record), then
        ''' report and page footer with the last record. The stream is left open.
        ''' </summary>
        Public Sub ExportToText(ByVal stream As Stream)
            Dim table As DataTable = If(TryCast(DataSource, DataTable), New DataTable()).Copy()
            For Each field As CalculatedField In CalculatedFields
                Dim column As New DataColumn(field.Name, GetType(Object), field.Expression)
                Try
                    table.Columns.Add(column)
                Catch ex As Exception
                    ' A field whose expression names a column the data lacks stays empty.
                    If column.Table Is table Then table.Columns.Remove(column)
                End Try
            Next

            Dim groupFields As New List(Of String)
            Dim groupHeader As GroupHeaderBand = Bands.OfType(Of GroupHeaderBand)().FirstOrDefault()
            If groupHeader IsNot Nothing Then
                groupFields = groupHeader.GroupFields.Select(Function(g) g.FieldName).Where(Function(f) table.Columns.Contains(f)).ToList()
                table.DefaultView.Sort = String.Join(", ", groupHeader.GroupFields.Where(Function(g) g.SortOrder = XRColumnSortOrder.Ascending AndAlso table.Columns.Contains(g.FieldName)).Select(Function(g) "[" & g.FieldName & "]"))
            End If
            Dim rows As List(Of DataRow) = table.DefaultView.Cast(Of DataRowView)().Select(Function(v) v.Row).ToList()
            Dim groupKey As Func(Of DataRow, String) = Function(r) String.Join(ChrW(31), groupFields.Select(Function(f) r(f).ToString()))

            Dim page As New StringBuilder
            PrintBands(Of ReportHeaderBand)(page, rows.FirstOrDefault())
            PrintBands(Of PageHeaderBand)(page, rows.FirstOrDefault())
            For i As Integer = 0 To rows.Count - 1
                If i = 0 OrElse groupKey(rows(i)) <> groupKey(rows(i - 1)) Then PrintBands(Of GroupHeaderBand)(page, rows(i))
                PrintBands(Of DetailBand)(page, rows(i))
                If i = rows.Count - 1 OrElse groupKey(rows(i)) <> groupKey(rows(i + 1)) Then PrintBands(Of GroupFooterBand)(page, rows(i))
            Next
            PrintBands(Of ReportFooterBand)(page, rows.LastOrDefault())
            PrintBands(Of PageFooterBand)(page, rows.LastOrDefault())

            Dim writer As New StreamWriter(stream, New UTF8Encoding(False), 1024, True)
            writer.Write(page.ToString())
            writer.Flush()
        End Sub

        ''' <summary>
        ''' Prints the bands of one kind for a record: controls whose tops lie within 10 units share
        ''' a line, a wider gap leaves an empty line, and each control's box keeps one column free on
        ''' its right. Text too long for its box shows its first wrapped line, as a label that may
        ''' not grow does, and is aligned in the box.
        ''' </summary>
        Private Sub PrintBands(Of T As Band)(ByVal page As StringBuilder, ByVal row As DataRow)
            For Each band As T In Bands.OfType(Of T)()
                Dim lines As New List(Of StringBuilder)
                Dim lineTop As Single = 0
                For Each control As XRControl In band.Controls.OrderBy(Function(c) c.LocationFloat.Y)
                    Dim top As Single = control.LocationFloat.Y
                    If lines.Count = 0 OrElse top - lineTop >= 10 Then
                        If lines.Count > 0 AndAlso top - lineTop > 40 Then lines.Add(New StringBuilder)
                        lines.Add(New StringBuilder)
                        lineTop = top
                    End If
                    Dim line As StringBuilder = lines(lines.Count - 1)
                    Dim column As Integer = CInt(control.LocationFloat.X / CharWidth)
                    Dim width As Integer = Math.Max(1, CInt(control.SizeF.Width / CharWidth) - 1)
                    Dim text As String = control.PrintedText(row, width)
                    If text.Length > width Then
                        Dim lastSpace As Integer = text.LastIndexOf(" "c, width)
                        text = text.Substring(0, If(lastSpace > 0, lastSpace, width))
                    End If
                    Select Case control.TextAlignment
                        Case DevExpress.XtraPrinting.TextAlignment.TopRight
                            text = text.PadLeft(width)
                        Case DevExpress.XtraPrinting.TextAlignment.TopCenter
                            text = text.PadLeft((width + text.Length) \ 2)
                    End Select
                    If line.Length < column + text.Length Then line.Append(" "c, column + text.Length - line.Length)
                    For i As Integer = 0 To text.Length - 1
                        line(column + i) = text(i)
                    Next
                Next
                For Each line As StringBuilder In lines
                    page.AppendLine(line.ToString().TrimEnd())
                Next
            Next
        End Sub

    End Class

End Namespace
