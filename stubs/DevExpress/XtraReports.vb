' Stand-in for DevExpress.XtraReports: a report renders its bands, labels and tables as plain text,
' filling bound controls from its DataSource (DataSet, DataTable, DataView or list) and parameters;
' previews show that text in a window and printing hands it to the printer stand-in (XtraPrinting).
Imports System.Drawing.Printing
Imports System.Text
Imports DevExpress.Utils
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.Parameters

Namespace DevExpress.XtraReports.Parameters

    Public Class Parameter
        Inherits Component
        Public Property Name As String
        Public Property Description As String
        Public Property Type As Type = GetType(String)
        Public Property Value As Object
        Public Property Visible As Boolean = True
    End Class

    Public Class ParameterCollection
        Inherits System.Collections.ObjectModel.Collection(Of Parameter)

        Default Public Overloads ReadOnly Property Item(name As String) As Parameter
            Get
                Return Me.FirstOrDefault(Function(p) String.Equals(p.Name, name, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property

        Public Sub AddRange(items As IEnumerable(Of Parameter))
            For Each p In items
                Add(p)
            Next
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraReports.UI

    ''' <summary>Which of a control's own style settings win over its container's.</summary>
    Public Class StylePriority
        Public Property UseFont As Boolean = True
        Public Property UseForeColor As Boolean = True
        Public Property UseTextAlignment As Boolean = True
        Public Property UseBorders As Boolean = True
        Public Property UseBorderWidth As Boolean = True
        Public Property UsePadding As Boolean = True
    End Class

    ''' <summary>Binds a control property (Text) to a data field ("Table.Column") of the report's data.</summary>
    Public Class XRBinding
        Public Sub New(propertyName As String, dataSource As Object, dataMember As String)
            Me.New(propertyName, dataSource, dataMember, "")
        End Sub
        Public Sub New(propertyName As String, dataSource As Object, dataMember As String, formatString As String)
            Me.PropertyName = propertyName
            Me.DataSource = dataSource
            Me.DataMember = If(dataMember, "")
            Me.FormatString = If(formatString, "")
        End Sub
        Public Property PropertyName As String
        Public Property DataSource As Object
        Public Property DataMember As String
        Public Property FormatString As String
    End Class

    Public Class XRBindingCollection
        Inherits List(Of XRBinding)

        Default Public Overloads ReadOnly Property Item(propertyName As String) As XRBinding
            Get
                Return Me.FirstOrDefault(Function(b) String.Equals(b.PropertyName, propertyName, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property
    End Class

    Public Class XRControlCollection
        Inherits List(Of XRControl)
    End Class

    ''' <summary>Anything placed on a report: it has a position, a text and optional data bindings.</summary>
    Public Class XRControl
        Inherits Component

        Private _textAlignment As TextAlignment?

        Public Property Name As String
        Public Overridable Property Text As String = ""
        Public Property Font As Font
        Public Property ForeColor As Color = Color.Empty
        Public Property BackColor As Color = Color.Empty
        Public Property Borders As BorderSide
        Public Property BorderWidth As Single = 1
        Public Property LocationFloat As PointFloat
        Public Property SizeF As SizeF
        Public Property Padding As PaddingInfo
        Public Property Visible As Boolean = True
        Public ReadOnly Property StylePriority As New StylePriority
        Public ReadOnly Property DataBindings As New XRBindingCollection
        Public ReadOnly Property Controls As New XRControlCollection

        ''' <summary>Alignment set on the control itself, else the one it inherits from its container.</summary>
        Public Property TextAlignment As TextAlignment
            Get
                Return If(_textAlignment, TextAlignment.TopLeft)
            End Get
            Set(value As TextAlignment)
                _textAlignment = value
            End Set
        End Property

        Friend Function EffectiveAlignment(inherited As TextAlignment) As TextAlignment
            Return If(_textAlignment, inherited)
        End Function

        ''' <summary>The text as printed: the bound value when Text is bound, else Text.</summary>
        Friend Function RenderedText(ctx As ReportRenderer.Context) As String
            Dim b = DataBindings("Text")
            If b Is Nothing Then Return If(Text, "")
            Return ctx.Format(ctx.Resolve(b), b.FormatString)
        End Function

        ''' <summary>Draws the control at (left, top) in pixels onto the band's text canvas.</summary>
        Friend Overridable Sub Render(canvas As ReportRenderer.Canvas, ctx As ReportRenderer.Context, left As Single, top As Single, align As TextAlignment)
            If Not Visible Then Return
            For Each c In ReportRenderer.InLayoutOrder(Controls)
                c.Render(canvas, ctx, left + c.LocationFloat.X, top + c.LocationFloat.Y, c.EffectiveAlignment(align))
            Next
        End Sub
    End Class

    Public Class XRLabel
        Inherits XRControl
        Public Property Multiline As Boolean

        Friend Overrides Sub Render(canvas As ReportRenderer.Canvas, ctx As ReportRenderer.Context, left As Single, top As Single, align As TextAlignment)
            If Not Visible Then Return
            canvas.Put(top, left, SizeF.Width, RenderedText(ctx), align)
        End Sub
    End Class

    Public Class XRTableCell
        Inherits XRLabel
        Public Property Weight As Double = 1
    End Class

    Public Class XRTableCellCollection
        Inherits List(Of XRTableCell)
    End Class

    Public Class XRTableRow
        Inherits XRControl
        Public Property Weight As Double = 1
        Public ReadOnly Property Cells As New XRTableCellCollection
    End Class

    Public Class XRTableRowCollection
        Inherits List(Of XRTableRow)
    End Class

    ''' <summary>Rows stacked by weight; each row's cells side by side, sharing its width by weight.</summary>
    Public Class XRTable
        Inherits XRControl
        Implements ISupportInitialize

        Public ReadOnly Property Rows As New XRTableRowCollection

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Friend Overrides Sub Render(canvas As ReportRenderer.Canvas, ctx As ReportRenderer.Context, left As Single, top As Single, align As TextAlignment)
            If Not Visible Then Return
            Dim rowWeights = Rows.Sum(Function(r) If(r.Weight > 0, r.Weight, 1))
            Dim y = top
            For Each row In Rows
                Dim rowAlign = row.EffectiveAlignment(align)
                Dim cellWeights = row.Cells.Sum(Function(c) If(c.Weight > 0, c.Weight, 1))
                Dim x = left
                For Each cell In row.Cells
                    Dim w = CSng(SizeF.Width * If(cell.Weight > 0, cell.Weight, 1) / If(cellWeights > 0, cellWeights, 1))
                    If cell.Visible Then canvas.Put(y, x, w, cell.RenderedText(ctx), cell.EffectiveAlignment(rowAlign))
                    x += w
                Next
                y += CSng(SizeF.Height * If(row.Weight > 0, row.Weight, 1) / If(rowWeights > 0, rowWeights, 1))
            Next
        End Sub
    End Class

    Public Class XRLine
        Inherits XRControl
        Public Property LineWidth As Integer = 1

        Friend Overrides Sub Render(canvas As ReportRenderer.Canvas, ctx As ReportRenderer.Context, left As Single, top As Single, align As TextAlignment)
            If Not Visible Then Return
            canvas.Put(top, left, SizeF.Width, New String(If(LineWidth > 1, "="c, "-"c), canvas.Columns(SizeF.Width)), TextAlignment.TopLeft)
        End Sub
    End Class

    Public Class XRPanel
        Inherits XRControl
    End Class

    Public Class CalculatedField
        Inherits Component
        Public Property Name As String
        Public Property DataMember As String
        Public Property Expression As String
    End Class

    Public Class CalculatedFieldCollection
        Inherits List(Of CalculatedField)
    End Class

    ''' <summary>A horizontal strip of the report; its controls are printed in it.</summary>
    Public MustInherit Class Band
        Inherits XRControl
        Public Property HeightF As Single
    End Class

    Public Class BandCollection
        Inherits List(Of Band)
    End Class

    Public Class DetailBand
        Inherits Band
    End Class

    Public Class TopMarginBand
        Inherits Band
    End Class

    Public Class BottomMarginBand
        Inherits Band
    End Class

    Public Class PageHeaderBand
        Inherits Band
    End Class

    Public Class PageFooterBand
        Inherits Band
    End Class

    ''' <summary>A report or sub-report: bands printed over the rows of DataSource/DataMember.</summary>
    Public MustInherit Class XtraReportBase
        Inherits Band
        Public ReadOnly Property Bands As New BandCollection
        Public Property DataSource As Object
        Public Property DataMember As String = ""
    End Class

    ''' <summary>A sub-report printed after the detail, over its own DataMember (Level orders them).</summary>
    Public Class DetailReportBand
        Inherits XtraReportBase
        Public Property Level As Integer
    End Class

    ''' <summary>
    ''' A report. It renders as plain text (GetRenderedText): margins, page header, one detail band
    ''' per row of DataSource/DataMember (a detail band without controls lists the row's fields),
    ''' sub-reports, page footer. Previews show that text; printing hands it to TextPrinter.
    ''' </summary>
    Public Class XtraReport
        Inherits XtraReportBase
        Implements ISupportInitialize

        Public ReadOnly Property CalculatedFields As New CalculatedFieldCollection
        Public ReadOnly Property Parameters As New ParameterCollection
        Public Property DataSourceSchema As String
        Public Property XmlDataPath As String
        Public Property Version As String
        Public Property Margins As New Margins(100, 100, 100, 100)
        Public Property PageHeight As Integer = 1100
        Public Property PageWidth As Integer = 850
        Public Property PaperKind As PaperKind = PaperKind.Letter
        Public Property ShowPrintMarginsWarning As Boolean = True
        Public Property ShowPrintStatusDialog As Boolean = True
        ''' <summary>The layout file last loaded (see LoadLayout).</summary>
        Public Property LayoutFile As String

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ''' <summary>
        ''' Loads a saved layout. The file must exist (as for the real report); its format is not
        ''' read here, so the report keeps the layout its designer code built.
        ''' </summary>
        Public Sub LoadLayout(fileName As String)
            If Not IO.File.Exists(fileName) Then Throw New IO.FileNotFoundException("Report layout not found.", fileName)
            LayoutFile = fileName
        End Sub

        ''' <summary>Builds the document; rendering happens when the text is asked for.</summary>
        Public Sub CreateDocument()
        End Sub

        ''' <summary>The report as printed: plain text, one line per printed line.</summary>
        Public Function GetRenderedText() As String
            Return New ReportRenderer(Me).Render()
        End Function

        Friend ReadOnly Property DocumentName As String
            Get
                Return If(String.IsNullOrEmpty(Name), [GetType]().Name, Name)
            End Get
        End Property

        Public Sub ShowPreview()
            TextPreviewForm.ShowPreview(DocumentName, GetRenderedText())
        End Sub

        Public Sub ShowPreviewDialog()
            TextPreviewForm.ShowPreviewDialog(DocumentName, GetRenderedText())
        End Sub

        Public Sub ShowRibbonPreview()
            ShowPreview()
        End Sub

        Public Sub ShowRibbonPreviewDialog()
            ShowPreviewDialog()
        End Sub

        ''' <summary>Prints on printerName ("" = the default printer).</summary>
        Public Sub Print(Optional printerName As String = "")
            TextPrinter.Print(DocumentName, GetRenderedText(), printerName)
        End Sub

        ''' <summary>Asks for a printer, then prints; False when the user cancels.</summary>
        Public Function PrintDialog() As Boolean
            Return TextPrinter.PrintDialog(DocumentName, GetRenderedText())
        End Function
    End Class

    ''' <summary>Previews and prints one report.</summary>
    Public Class ReportPrintTool
        Implements IDisposable

        Public Sub New(report As XtraReport)
            Me.Report = report
        End Sub

        Public ReadOnly Property Report As XtraReport

        Public Sub ShowPreview()
            Report.ShowPreview()
        End Sub
        Public Sub ShowPreviewDialog()
            Report.ShowPreviewDialog()
        End Sub
        Public Sub ShowRibbonPreview()
            Report.ShowRibbonPreview()
        End Sub
        Public Sub ShowRibbonPreviewDialog()
            Report.ShowRibbonPreviewDialog()
        End Sub
        Public Sub Print(Optional printerName As String = "")
            Report.Print(printerName)
        End Sub
        Public Function PrintDialog() As Boolean
            Return Report.PrintDialog()
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    ''' <summary>Turns a report into text: each band is laid out on a character grid.</summary>
    Friend Class ReportRenderer
        ''' <summary>Report units (hundredths of an inch) per character column and per text line.</summary>
        Friend Const PxPerColumn As Single = 8
        Friend Const PxPerLine As Single = 20

        Private ReadOnly _report As XtraReport
        Private ReadOnly _out As New StringBuilder

        Public Sub New(report As XtraReport)
            _report = report
        End Sub

        Public Function Render() As String
            Dim rows = Context.ListOf(_report.DataSource, _report.DataMember)
            Dim firstRow = If(rows IsNot Nothing AndAlso rows.Count > 0, rows(0), Nothing)
            Dim top As New Context(_report, _report.DataSource, _report.DataMember, firstRow)
            For Each band In BandsOf(_report, GetType(TopMarginBand)) : RenderBand(band, top) : Next
            For Each band In BandsOf(_report, GetType(PageHeaderBand)) : RenderBand(band, top) : Next
            RenderDetail(_report, _report.DataSource, _report.DataMember, rows)
            For Each sub_ In _report.Bands.OfType(Of DetailReportBand).OrderBy(Function(b) b.Level)
                Dim ds = If(sub_.DataSource, _report.DataSource)
                Dim member = If(sub_.DataMember, "")
                If member = "" AndAlso sub_.DataSource Is Nothing Then
                    ' No data of its own: printed once, over the report's current row.
                    RenderDetail(sub_, _report.DataSource, _report.DataMember, If(firstRow Is Nothing, Nothing, New Object() {firstRow}))
                Else
                    RenderDetail(sub_, ds, member, Context.ListOf(ds, member))
                End If
            Next
            For Each band In BandsOf(_report, GetType(PageFooterBand)) : RenderBand(band, top) : Next
            For Each band In BandsOf(_report, GetType(BottomMarginBand)) : RenderBand(band, top) : Next
            Return _out.ToString().TrimEnd() & vbCrLf
        End Function

        Private Shared Function BandsOf(owner As XtraReportBase, kind As Type) As IEnumerable(Of Band)
            Return owner.Bands.Where(Function(b) b.GetType() Is kind AndAlso b.Visible)
        End Function

        ''' <summary>The detail band once per row; without controls it lists the rows' fields as a table.</summary>
        Private Sub RenderDetail(owner As XtraReportBase, dataSource As Object, dataMember As String, rows As IList)
            Dim detail = owner.Bands.OfType(Of DetailBand).FirstOrDefault(Function(b) b.Visible)
            If detail Is Nothing Then Return
            If detail.Controls.Count = 0 Then
                ' The designer left the detail empty: list the rows of the report's own data member.
                If String.IsNullOrEmpty(dataMember) AndAlso Not (TypeOf dataSource Is DataTable OrElse TypeOf dataSource Is DataView OrElse TypeOf dataSource Is IList) Then Return
                If rows IsNot Nothing AndAlso rows.Count > 0 Then ListRows(rows)
                Return
            End If
            If rows Is Nothing OrElse rows.Count = 0 Then
                RenderBand(detail, New Context(_report, dataSource, dataMember, Nothing))
                Return
            End If
            For Each row In rows
                RenderBand(detail, New Context(_report, dataSource, dataMember, row))
            Next
        End Sub

        Private Sub RenderBand(band As Band, ctx As Context)
            Dim canvas As New Canvas
            band.Render(canvas, ctx, 0, 0, TextAlignment.TopLeft)
            For Each line In canvas.Lines
                _out.AppendLine(line.ToString().TrimEnd())
            Next
        End Sub

        Private Sub ListRows(rows As IList)
            Dim props = ListBindingHelper.GetListItemProperties(rows).Cast(Of PropertyDescriptor).ToList()
            If props.Count = 0 Then Return
            Dim cells = rows.Cast(Of Object).Select(Function(r) props.Select(Function(p) Context.FormatValue(p.GetValue(r), "")).ToArray()).ToList()
            Dim widths = props.Select(Function(p, i) Math.Max(p.Name.Length, cells.Select(Function(c) c(i).Length).DefaultIfEmpty(0).Max())).ToArray()
            _out.AppendLine(String.Join("  ", props.Select(Function(p, i) p.Name.PadRight(widths(i)))).TrimEnd())
            For Each c In cells
                _out.AppendLine(String.Join("  ", c.Select(Function(v, i) v.PadRight(widths(i)))).TrimEnd())
            Next
        End Sub

        ''' <summary>Controls top to bottom, then left to right.</summary>
        Friend Shared Function InLayoutOrder(controls As IEnumerable(Of XRControl)) As IEnumerable(Of XRControl)
            Return controls.OrderBy(Function(c) c.LocationFloat.Y).ThenBy(Function(c) c.LocationFloat.X)
        End Function

        ''' <summary>Where bound values come from while one row is printed.</summary>
        Friend Class Context
            Private ReadOnly _report As XtraReport
            Private ReadOnly _dataSource As Object
            Private ReadOnly _dataMember As String
            Private ReadOnly _row As Object

            Public Sub New(report As XtraReport, dataSource As Object, dataMember As String, row As Object)
                _report = report
                _dataSource = dataSource
                _dataMember = If(dataMember, "")
                ' A table handed in directly is named by its TableName in bindings ("Items.Code").
                If _dataMember = "" AndAlso TypeOf dataSource Is DataTable Then _dataMember = DirectCast(dataSource, DataTable).TableName
                If _dataMember = "" AndAlso TypeOf dataSource Is DataView Then _dataMember = DirectCast(dataSource, DataView).Table.TableName
                _row = row
            End Sub

            ''' <summary>The rows a data source offers for a data member (a table of a DataSet, say).</summary>
            Public Shared Function ListOf(dataSource As Object, dataMember As String) As IList
                If dataSource Is Nothing Then Return Nothing
                Try
                    Dim ds = TryCast(dataSource, DataSet)
                    If ds IsNot Nothing Then
                        If String.IsNullOrEmpty(dataMember) Then
                            Return If(ds.Tables.Count > 0, ds.Tables(0).DefaultView, Nothing)
                        End If
                        If Not dataMember.Contains("."c) AndAlso Not ds.Tables.Contains(dataMember) Then Return Nothing
                    End If
                    Return ListBindingHelper.GetList(dataSource, If(dataMember, ""))
                Catch ex As Exception
                    Return Nothing
                End Try
            End Function

            ''' <summary>The value a binding shows for the current row.</summary>
            Public Function Resolve(b As XRBinding) As Object
                If TypeOf b.DataSource Is Parameter Then Return DirectCast(b.DataSource, Parameter).Value
                Dim member = b.DataMember
                If member.StartsWith("Parameters.", StringComparison.OrdinalIgnoreCase) Then
                    Dim p = _report.Parameters(member.Substring("Parameters.".Length))
                    Return If(p Is Nothing, Nothing, p.Value)
                End If
                If b.DataSource IsNot Nothing AndAlso b.DataSource IsNot _dataSource Then
                    Return FieldOf(ListOf(b.DataSource, ListPart(member)), FieldPart(member))
                End If
                ' Relative to the rows being printed: "Member.Field" or just "Field".
                If _row IsNot Nothing Then
                    If _dataMember <> "" AndAlso member.StartsWith(_dataMember & ".", StringComparison.OrdinalIgnoreCase) Then
                        Return ValueOf(_row, member.Substring(_dataMember.Length + 1))
                    End If
                    If Not member.Contains("."c) AndAlso HasField(_row, member) Then Return ValueOf(_row, member)
                    ' A parent row of the current row (DataSet relation to that table).
                    Dim drv = TryCast(_row, DataRowView)
                    If drv IsNot Nothing AndAlso member.Contains("."c) Then
                        For Each rel As DataRelation In drv.Row.Table.ParentRelations
                            If String.Equals(rel.ParentTable.TableName, ListPart(member), StringComparison.OrdinalIgnoreCase) Then
                                Dim parent = drv.Row.GetParentRow(rel)
                                If parent IsNot Nothing AndAlso parent.Table.Columns.Contains(FieldPart(member)) Then Return parent(FieldPart(member))
                            End If
                        Next
                    End If
                End If
                ' Another list of the data source (another table of the DataSet): its first row.
                Return FieldOf(ListOf(_dataSource, ListPart(member)), FieldPart(member))
            End Function

            Private Shared Function ListPart(member As String) As String
                Dim i = member.LastIndexOf("."c)
                Return If(i < 0, "", member.Substring(0, i))
            End Function

            Private Shared Function FieldPart(member As String) As String
                Return member.Substring(member.LastIndexOf("."c) + 1)
            End Function

            Private Shared Function FieldOf(rows As IList, field As String) As Object
                If rows Is Nothing OrElse rows.Count = 0 Then Return Nothing
                Return ValueOf(rows(0), field)
            End Function

            Private Shared Function HasField(row As Object, field As String) As Boolean
                Return TypeDescriptor.GetProperties(row).Find(field, True) IsNot Nothing
            End Function

            Private Shared Function ValueOf(row As Object, field As String) As Object
                If row Is Nothing Then Return Nothing
                If field = "" Then Return row
                Dim prop = TypeDescriptor.GetProperties(row).Find(field, True)
                Return If(prop Is Nothing, Nothing, prop.GetValue(row))
            End Function

            Public Function Format(value As Object, formatString As String) As String
                Return FormatValue(value, formatString)
            End Function

            ''' <summary>A value as text: "" for no value, formatString as in String.Format ("{0:n2}").</summary>
            Public Shared Function FormatValue(value As Object, formatString As String) As String
                If value Is Nothing OrElse IsDBNull(value) Then Return ""
                If Not String.IsNullOrEmpty(formatString) Then Return FormatInfo.FormatValue(value, formatString)
                Return Convert.ToString(value)
            End Function
        End Class

        ''' <summary>Lines of characters; text is placed where its control stands and never overwrites other text.</summary>
        Friend Class Canvas
            Public ReadOnly Lines As New List(Of StringBuilder)

            Public Function Columns(widthPx As Single) As Integer
                Return Math.Max(1, CInt(Math.Round(widthPx / PxPerColumn)))
            End Function

            Public Sub Put(topPx As Single, leftPx As Single, widthPx As Single, text As String, align As TextAlignment)
                If String.IsNullOrEmpty(text) Then Return
                Dim col = Math.Max(0, CInt(Math.Round(leftPx / PxPerColumn)))
                Dim width = Columns(widthPx)
                Dim row = Math.Max(0, CInt(Math.Floor(topPx / PxPerLine)))
                Dim textLines = text.Replace(vbCrLf, vbLf).Split(ChrW(10)).Select(Function(t) t.TrimEnd()).ToArray()
                Dim offsets = textLines.Select(Function(t) col + Offset(t, width, align)).ToArray()
                ' Move down until every line of the text finds free room.
                While Not Enumerable.Range(0, textLines.Length).All(Function(i) IsFree(row + i, offsets(i), textLines(i).Length))
                    row += 1
                End While
                For i = 0 To textLines.Length - 1
                    Write(row + i, offsets(i), textLines(i))
                Next
            End Sub

            ''' <summary>Where text starts inside a box of width columns; one column is kept free at the right.</summary>
            Private Shared Function Offset(text As String, width As Integer, align As TextAlignment) As Integer
                Dim room = width - 1 - text.Length
                If room <= 0 Then Return 0
                Select Case align
                    Case TextAlignment.TopCenter, TextAlignment.MiddleCenter
                        Return room \ 2
                    Case TextAlignment.MiddleRight
                        Return room
                    Case Else
                        Return 0
                End Select
            End Function

            Private Function IsFree(row As Integer, col As Integer, length As Integer) As Boolean
                If row >= Lines.Count OrElse length = 0 Then Return True
                Dim line = Lines(row)
                ' One blank column is kept between neighbouring texts.
                For i = Math.Max(0, col - 1) To Math.Min(line.Length, col + length + 1) - 1
                    If line(i) <> " "c Then Return False
                Next
                Return True
            End Function

            Private Sub Write(row As Integer, col As Integer, text As String)
                While Lines.Count <= row
                    Lines.Add(New StringBuilder)
                End While
                Dim line = Lines(row)
                If line.Length < col + text.Length Then line.Append(" "c, col + text.Length - line.Length)
                For i = 0 To text.Length - 1
                    line(col + i) = text(i)
                Next
            End Sub
        End Class
    End Class

End Namespace
