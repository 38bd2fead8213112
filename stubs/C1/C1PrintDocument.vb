' Stand-in for the ComponentOne print document (C1.C1Preview), because the commercial library can't be had here.
' Only the members modPrinting.vb uses. Generate lays the body out in millimetres onto A4 pages (text blocks and
' tables whose row groups flow across pages), then RenderPage draws page i with header and footer, where
' [PageNo] and [PageCount] are replaced. Helper types carry a prefix so that they hide no System name.
Imports System.Drawing
Imports System.Collections.Generic

Namespace Global.C1.C1Preview

    ''' <summary>
    ''' Lays the body out once in Generate and then replays the stored pages. Each RenderText
    ''' becomes one block, and each RenderTable becomes one block for each group of rows tied
    ''' together by row spans. Blocks stack below the header until the printable height is used up.
    ''' RenderPage, RenderPages, GetPageTexts and PageCount read only those stored page lists, so
    ''' Generate must run before them and again after any change to the body, header, footer or page
    ''' settings. Clear drops the pages and leaves PageCount at 0.
    ''' </summary>
    Public Enum UnitTypeEnum
        Mm
    End Enum

    Public Enum AlignHorzEnum
        Left
        Center
        Right
    End Enum

    Public Enum AlignVertEnum
        Top
        Center
        Bottom
    End Enum

    ''' <summary>A length; numbers convert to it in the document's default unit (always mm here).</summary>
    Public Class Unit
        Public ReadOnly Property Value As Double
        Public ReadOnly Property Type As UnitTypeEnum

        Public Sub New(value As Double, type As UnitTypeEnum)
            Me.Value = value
            Me.Type = type
        End Sub

        Public Shared Widening Operator CType(value As Double) As Unit
            Return New Unit(value, UnitTypeEnum.Mm)
        End Operator
    End Class

    ''' <summary>A rule: width given as "1mm" or "1pt", kept in mm.</summary>
    Public Class LineDef
        Public Shared ReadOnly [Default] As New LineDef("0.5pt", System.Drawing.Color.Black)
        Friend ReadOnly WidthMm As Single
        Friend ReadOnly LineColor As System.Drawing.Color

        Public Sub New(width As String, color As System.Drawing.Color)
            WidthMm = CSng(If(width.EndsWith("pt"), Val(width) * 25.4 / 72, Val(width)))
            LineColor = color
        End Sub
    End Class

    Public Class RenderSides
        Public Property Top As Unit
        Public Property Bottom As Unit
        Public Property Left As Unit
        Public Property Right As Unit
    End Class

    Public Class RenderBorders
        Public Property Top As LineDef
        Public Property Bottom As LineDef
    End Class

    Public Class RenderStyle
        Public Property Font As System.Drawing.Font
        Public Property BackColor As System.Drawing.Color = System.Drawing.Color.Empty
        Public Property TextAlignHorz As AlignHorzEnum?
        Public Property TextAlignVert As AlignVertEnum?
        Public ReadOnly Property Borders As New RenderBorders
        Public ReadOnly Property Padding As New RenderSides
        Public ReadOnly Property Spacing As New RenderSides
    End Class

    ''' <summary>Cell, row or column: Style for the block itself, CellStyle for every cell in it.</summary>
    Public Class TablePart
        Public ReadOnly Property Style As New RenderStyle
        Public ReadOnly Property CellStyle As New RenderStyle
    End Class

    Public Class TableCell
        Inherits TablePart
        Public Property Text As String = ""
        Public Property SpanRows As Integer = 1
        Public Property SpanCols As Integer = 1
    End Class

    Public Class TableRow
        Inherits TablePart
        Public Property Height As Unit
    End Class

    Public Class TableCol
        Inherits TablePart
        Public Property Width As Unit
    End Class

    Public MustInherit Class RenderObject
    End Class

    Public Class RenderText
        Inherits RenderObject
        Friend ReadOnly Text As String
        Friend ReadOnly Font As System.Drawing.Font

        Public Sub New(text As String, font As System.Drawing.Font)
            Me.Text = text
            Me.Font = font
        End Sub
    End Class

    ''' <summary>A grid whose cells, rows and columns come into being when first touched.</summary>
    Public Class RenderTable
        Inherits RenderObject
        Friend ReadOnly CellMap As New Dictionary(Of Point, TableCell)
        Friend ReadOnly RowMap As New Dictionary(Of Integer, TableRow)
        Friend ReadOnly ColMap As New Dictionary(Of Integer, TableCol)

        Public Sub New(doc As C1PrintDocument)
        End Sub

        Public ReadOnly Property Cells(row As Integer, col As Integer) As TableCell
            Get
                Dim key As New Point(col, row)
                If Not CellMap.ContainsKey(key) Then CellMap(key) = New TableCell
                Return CellMap(key)
            End Get
        End Property

        Public ReadOnly Property Rows(index As Integer) As TableRow
            Get
                If Not RowMap.ContainsKey(index) Then RowMap(index) = New TableRow
                Return RowMap(index)
            End Get
        End Property

        Public ReadOnly Property Cols(index As Integer) As TableCol
            Get
                If Not ColMap.ContainsKey(index) Then ColMap(index) = New TableCol
                Return ColMap(index)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Unlike ComponentOne's RenderLine, which is a RenderObject that gets drawn, this class
    ''' derives from no render type, ignores doc and only stores X, so it can't be added to Body and
    ''' never appears on a page.
    ''' </summary>
    Public Class RenderLine
        Public Property X As Unit

        Public Sub New(doc As C1PrintDocument)
        End Sub
    End Class

    Public Class RenderBody
        Public ReadOnly Property Children As New List(Of RenderObject)
    End Class

    Public Class C1PageSettings
        Public Property Landscape As Boolean
        Public Property TopMargin As Unit = 25.4
        Public Property BottomMargin As Unit = 25.4
        Public Property LeftMargin As Unit = 25.4
        Public Property RightMargin As Unit = 25.4

        ''' <summary>Paper width of A4 in mm, turned when landscape.</summary>
        Public ReadOnly Property Width As Unit
            Get
                Return If(Landscape, 297, 210)
            End Get
        End Property

        Friend ReadOnly Property Height As Double
            Get
                Return If(Landscape, 210, 297)
            End Get
        End Property
    End Class

    Public Class PageLayout
        Public ReadOnly Property PageSettings As New C1PageSettings
        Public Property PageHeader As RenderObject
        Public Property PageFooter As RenderObject
    End Class

    Public Class C1PrintDocument

        ''' <summary>One cell (or text block) placed in mm, relative to the top of its block.</summary>
        Private Class PlacedBox
            Public Outer, Inner, TextBox As RectangleF
            Public Back As Color
            Public Text As String
            Public Font As Font
            Public Horz As AlignHorzEnum
            Public Vert As AlignVertEnum
            Public TopLine, BottomLine As LineDef
        End Class

        ''' <summary>A piece that is never split over pages: a text block or a group of rows joined by spans.</summary>
        Private Class LayoutBlock
            Public Height As Single
            Public ReadOnly Boxes As New List(Of PlacedBox)
        End Class

        Private Shared ReadOnly DefaultFont As New Font("Arial", 10)
        Private _header, _footer As LayoutBlock
        Private ReadOnly _pages As New List(Of List(Of KeyValuePair(Of LayoutBlock, Single)))

        ''' <summary>
        ''' Stored but never read. Every number is taken as millimetres whatever this holds, while
        ''' ComponentOne converts plain numbers in the document's DefaultUnit.
        ''' </summary>
        Public Property DefaultUnit As UnitTypeEnum
        Public ReadOnly Property PageLayout As New PageLayout
        Public ReadOnly Property Body As New RenderBody

        ''' <summary>Empties the body and the header and footer; page settings stay.</summary>
        Public Sub Clear()
            Body.Children.Clear()
            PageLayout.PageHeader = Nothing
            PageLayout.PageFooter = Nothing
            _pages.Clear()
        End Sub

        ' The body is built directly on the object model; the layout happens in Generate.
        Public Sub StartDoc()
        End Sub

        ''' <summary>
        ''' Empty here. ComponentOne's EndDoc finishes generating a document built between StartDoc
        ''' and EndDoc, but in this stub nothing is laid out or paged until Generate is called.
        ''' </summary>
        Public Sub EndDoc()
        End Sub

        Public Sub RenderBlockText(text As String, font As Font)
            Body.Children.Add(New RenderText(text, font))
        End Sub

        Public ReadOnly Property PageCount As Integer
            Get
                Return _pages.Count
            End Get
        End Property

        ''' <summary>First pass: measures everything and puts the blocks on pages.</summary>
        Public Sub Generate()
            _pages.Clear()
            Dim ps = PageLayout.PageSettings
            Dim width = CSng(ps.Width.Value - ps.LeftMargin.Value - ps.RightMargin.Value)
            Using bmp As New Bitmap(1, 1)
                bmp.SetResolution(96, 96)
                Dim g = Graphics.FromImage(bmp)
                _header = If(PageLayout.PageHeader Is Nothing, New LayoutBlock, LayoutAll(g, PageLayout.PageHeader, width))
                _footer = If(PageLayout.PageFooter Is Nothing, New LayoutBlock, LayoutAll(g, PageLayout.PageFooter, width))
                Dim room = CSng(ps.Height - ps.TopMargin.Value - ps.BottomMargin.Value) - _header.Height - _footer.Height
                Dim y As Single = 0
                _pages.Add(New List(Of KeyValuePair(Of LayoutBlock, Single)))
                For Each child In Body.Children
                    For Each block In LayoutObject(g, child, width)
                        ' A block that doesn't fit starts a new page, unless the page is still empty.
                        If y + block.Height > room AndAlso y > 0 Then
                            _pages.Add(New List(Of KeyValuePair(Of LayoutBlock, Single)))
                            y = 0
                        End If
                        _pages(_pages.Count - 1).Add(New KeyValuePair(Of LayoutBlock, Single)(block, y))
                        y += block.Height
                    Next
                Next
                g.Dispose()
            End Using
        End Sub

        ''' <summary>Second pass: draws page index (0-based) onto g, in mm from the paper's top left corner.</summary>
        Public Sub RenderPage(index As Integer, g As Graphics)
            g.PageUnit = GraphicsUnit.Pixel
            g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias
            For Each placed In PlacePage(index)
                DrawBlock(g, placed.Key, placed.Value.X, placed.Value.Y, index)
            Next
        End Sub

        ''' <summary>All pages as white bitmaps at the given resolution; this is what the preview shows.</summary>
        Public Function RenderPages(dpi As Single) As List(Of Bitmap)
            Dim result As New List(Of Bitmap)
            Dim ps = PageLayout.PageSettings
            For i = 0 To PageCount - 1
                Dim bmp As New Bitmap(CInt(ps.Width.Value / 25.4 * dpi), CInt(ps.Height / 25.4 * dpi))
                bmp.SetResolution(dpi, dpi)
                Using g = Graphics.FromImage(bmp)
                    g.Clear(Color.White)
                    RenderPage(i, g)
                End Using
                result.Add(bmp)
            Next
            Return result
        End Function

        ''' <summary>The texts drawn on page index (0-based), header and footer included, in drawing order.</summary>
        Public Function GetPageTexts(index As Integer) As List(Of String)
            Dim result As New List(Of String)
            For Each placed In PlacePage(index)
                For Each box In placed.Key.Boxes
                    If box.Text <> "" Then result.Add(PageText(box.Text, index))
                Next
            Next
            Return result
        End Function

        Private Function PlacePage(index As Integer) As List(Of KeyValuePair(Of LayoutBlock, PointF))
            Dim ps = PageLayout.PageSettings
            Dim left = CSng(ps.LeftMargin.Value), top = CSng(ps.TopMargin.Value)
            Dim result As New List(Of KeyValuePair(Of LayoutBlock, PointF))
            result.Add(New KeyValuePair(Of LayoutBlock, PointF)(_header, New PointF(left, top)))
            For Each placed In _pages(index)
                result.Add(New KeyValuePair(Of LayoutBlock, PointF)(placed.Key, New PointF(left, top + _header.Height + placed.Value)))
            Next
            result.Add(New KeyValuePair(Of LayoutBlock, PointF)(_footer, New PointF(left, CSng(ps.Height - ps.BottomMargin.Value) - _footer.Height)))
            Return result
        End Function

        Private Function PageText(text As String, index As Integer) As String
            Return text.Replace("[PageNo]", (index + 1).ToString).Replace("[PageCount]", PageCount.ToString)
        End Function

        ''' <summary>Draws a block whose top left corner sits at (x, y) mm; g works in pixels (mm times k).</summary>
        Private Sub DrawBlock(g As Graphics, block As LayoutBlock, x As Single, y As Single, index As Integer)
            Dim k = g.DpiX / 25.4F
            For Each box In block.Boxes
                If Not box.Back.IsEmpty Then
                    Using br As New SolidBrush(box.Back)
                        g.FillRectangle(br, (box.Outer.X + x) * k, (box.Outer.Y + y) * k, box.Outer.Width * k, box.Outer.Height * k)
                    End Using
                End If
                If box.Text <> "" Then
                    Using fmt As New StringFormat, f = PixelFont(box.Font, k)
                        fmt.Alignment = CType(box.Horz, StringAlignment)
                        fmt.LineAlignment = CType(box.Vert, StringAlignment)
                        Dim r = box.TextBox
                        g.DrawString(PageText(box.Text, index), f, Brushes.Black, New RectangleF((r.X + x) * k, (r.Y + y) * k, r.Width * k, r.Height * k), fmt)
                    End Using
                End If
                For Each rule In {New KeyValuePair(Of LineDef, Single)(box.TopLine, box.Inner.Top), New KeyValuePair(Of LineDef, Single)(box.BottomLine, box.Inner.Bottom)}
                    If rule.Key IsNot Nothing Then
                        Using pen As New Pen(rule.Key.LineColor, rule.Key.WidthMm * k)
                            g.DrawLine(pen, (box.Inner.Left + x) * k, (rule.Value + y) * k, (box.Inner.Right + x) * k, (rule.Value + y) * k)
                        End Using
                    End If
                Next
            Next
        End Sub

        ''' <summary>The font at its point size, expressed in pixels of k pixels per mm.</summary>
        Private Shared Function PixelFont(f As Font, k As Single) As Font
            Return New Font(f.FontFamily, f.SizeInPoints * 25.4F / 72 * k, f.Style, GraphicsUnit.Pixel)
        End Function

        ''' <summary>Height in mm of text wrapped to widthMm.</summary>
        Private Shared Function MeasureMm(g As Graphics, text As String, f As Font, widthMm As Single) As Single
            Dim k = g.DpiX / 25.4F
            Using pf = PixelFont(f, k)
                Return g.MeasureString(text, pf, New SizeF(widthMm * k, 1000000)).Height / k
            End Using
        End Function

        ''' <summary>Lays out a header or footer as one block.</summary>
        Private Function LayoutAll(g As Graphics, obj As RenderObject, width As Single) As LayoutBlock
            Dim all As New LayoutBlock
            For Each block In LayoutObject(g, obj, width)
                For Each box In block.Boxes
                    box.Outer.Offset(0, all.Height) : box.Inner.Offset(0, all.Height) : box.TextBox.Offset(0, all.Height)
                    all.Boxes.Add(box)
                Next
                all.Height += block.Height
            Next
            Return all
        End Function

        Private Function LayoutObject(g As Graphics, obj As RenderObject, width As Single) As List(Of LayoutBlock)
            Dim blocks As New List(Of LayoutBlock)
            Dim rt = TryCast(obj, RenderText)
            If rt IsNot Nothing Then
                Dim block As New LayoutBlock
                ' A text is one block that is never split, so a text taller than the room between
                ' header and footer runs past the bottom of its page. ComponentOne splits long
                ' text over pages.
                block.Height = MeasureMm(g, rt.Text, rt.Font, width)
                Dim r As New RectangleF(0, 0, width, block.Height)
                block.Boxes.Add(New PlacedBox With {.Outer = r, .Inner = r, .TextBox = r, .Text = rt.Text, .Font = rt.Font, .Back = Color.Empty})
                blocks.Add(block)
            ElseIf TypeOf obj Is RenderTable Then
                blocks.AddRange(LayoutTable(g, DirectCast(obj, RenderTable), width))
            End If
            Return blocks
        End Function

        Private Function LayoutTable(g As Graphics, t As RenderTable, width As Single) As List(Of LayoutBlock)
            Dim nRows = 0, nCols = 0
            For Each key In t.CellMap.Keys
                nRows = Math.Max(nRows, key.Y + 1) : nCols = Math.Max(nCols, key.X + 1)
            Next
            For Each r In t.RowMap.Keys : nRows = Math.Max(nRows, r + 1) : Next
            For Each c In t.ColMap.Keys : nCols = Math.Max(nCols, c + 1) : Next

            ' Column widths: given ones as set, the rest share what is left.
            Dim colX(nCols) As Single
            Dim fixedSum As Single = 0, autoCount = 0
            For c = 0 To nCols - 1
                If t.ColMap.ContainsKey(c) AndAlso t.ColMap(c).Width IsNot Nothing Then fixedSum += CSng(t.ColMap(c).Width.Value) Else autoCount += 1
            Next
            For c = 0 To nCols - 1
                Dim w = If(t.ColMap.ContainsKey(c) AndAlso t.ColMap(c).Width IsNot Nothing, CSng(t.ColMap(c).Width.Value), Math.Max(0, width - fixedSum) / Math.Max(1, autoCount))
                colX(c + 1) = colX(c) + w
            Next

            ' The cells that start at each grid position; positions covered by a span are skipped.
            Dim covered(nRows - 1, nCols - 1) As Boolean
            Dim starts As New List(Of Point)
            For r = 0 To nRows - 1
                For c = 0 To nCols - 1
                    If covered(r, c) Then Continue For
                    starts.Add(New Point(c, r))
                    Dim cell = CellAt(t, r, c)
                    For rr = r To Math.Min(nRows, r + SpanR(cell)) - 1
                        For cc = c To Math.Min(nCols, c + SpanC(cell)) - 1
                            covered(rr, cc) = True
                        Next
                    Next
                Next
            Next

            ' Row heights: given ones as set, the others fit the tallest single-row cell; a row without cells has none.
            Dim rowH(nRows - 1) As Single
            For r = 0 To nRows - 1
                If t.RowMap.ContainsKey(r) AndAlso t.RowMap(r).Height IsNot Nothing Then rowH(r) = CSng(t.RowMap(r).Height.Value)
            Next
            For Each p In starts
                Dim cell = CellAt(t, p.Y, p.X)
                If cell Is Nothing OrElse SpanR(cell) > 1 OrElse (t.RowMap.ContainsKey(p.Y) AndAlso t.RowMap(p.Y).Height IsNot Nothing) Then Continue For
                Dim chain = StyleChain(t, cell, p.Y, p.X)
                Dim w = colX(Math.Min(nCols, p.X + SpanC(cell))) - colX(p.X) - Side(chain, Function(s) s.Spacing.Left) - Side(chain, Function(s) s.Spacing.Right) - Side(chain, Function(s) s.Padding.Left) - Side(chain, Function(s) s.Padding.Right)
                Dim text = If(cell.Text = "", " ", cell.Text)
                Dim h = MeasureMm(g, text, FontOf(chain), Math.Max(1, w)) + Side(chain, Function(s) s.Spacing.Top) + Side(chain, Function(s) s.Spacing.Bottom) + Side(chain, Function(s) s.Padding.Top) + Side(chain, Function(s) s.Padding.Bottom)
                rowH(p.Y) = Math.Max(rowH(p.Y), h)
            Next

            ' Row groups: rows joined by a row span stay on one page.
            Dim blocks As New List(Of LayoutBlock)
            Dim rowStart = 0
            While rowStart < nRows
                Dim rowEnd = rowStart, i = rowStart
                While i <= rowEnd
                    For Each p In starts
                        If p.Y = i Then rowEnd = Math.Min(nRows - 1, Math.Max(rowEnd, i + SpanR(CellAt(t, p.Y, p.X)) - 1))
                    Next
                    i += 1
                End While
                Dim block As New LayoutBlock
                Dim rowY(rowEnd - rowStart + 1) As Single
                For r = rowStart To rowEnd
                    rowY(r - rowStart + 1) = rowY(r - rowStart) + rowH(r)
                Next
                block.Height = rowY(rowEnd - rowStart + 1)
                For Each p In starts
                    If p.Y < rowStart OrElse p.Y > rowEnd Then Continue For
                    Dim cell = CellAt(t, p.Y, p.X)
                    Dim chain = StyleChain(t, cell, p.Y, p.X)
                    Dim box As New PlacedBox
                    box.Outer = RectangleF.FromLTRB(colX(p.X), rowY(p.Y - rowStart), colX(Math.Min(nCols, p.X + SpanC(cell))), rowY(Math.Min(rowEnd, p.Y + SpanR(cell) - 1) - rowStart + 1))
                    box.Inner = Inset(box.Outer, chain, Function(s) s.Spacing)
                    box.TextBox = Inset(box.Inner, chain, Function(s) s.Padding)
                    box.Back = Color.Empty
                    Dim horz As AlignHorzEnum? = Nothing, vert As AlignVertEnum? = Nothing
                    For Each s In chain
                        If box.Back.IsEmpty Then box.Back = s.BackColor
                        If box.TopLine Is Nothing Then box.TopLine = s.Borders.Top
                        If box.BottomLine Is Nothing Then box.BottomLine = s.Borders.Bottom
                        If Not horz.HasValue Then horz = s.TextAlignHorz
                        If Not vert.HasValue Then vert = s.TextAlignVert
                    Next
                    box.Horz = horz.GetValueOrDefault : box.Vert = vert.GetValueOrDefault
                    box.Font = FontOf(chain)
                    box.Text = If(cell Is Nothing, "", cell.Text)
                    block.Boxes.Add(box)
                Next
                blocks.Add(block)
                rowStart = rowEnd + 1
            End While
            Return blocks
        End Function

        Private Shared Function CellAt(t As RenderTable, r As Integer, c As Integer) As TableCell
            Dim cell As TableCell = Nothing
            t.CellMap.TryGetValue(New Point(c, r), cell)
            Return cell
        End Function

        Private Shared Function SpanR(cell As TableCell) As Integer
            Return If(cell Is Nothing, 1, Math.Max(1, cell.SpanRows))
        End Function

        Private Shared Function SpanC(cell As TableCell) As Integer
            Return If(cell Is Nothing, 1, Math.Max(1, cell.SpanCols))
        End Function

        ''' <summary>Styles that apply to a cell, strongest first: the cell's own, then its row's, then its column's.</summary>
        Private Shared Function StyleChain(t As RenderTable, cell As TableCell, r As Integer, c As Integer) As List(Of RenderStyle)
            Dim result As New List(Of RenderStyle)
            For Each part In New TablePart() {cell, If(t.RowMap.ContainsKey(r), t.RowMap(r), Nothing), If(t.ColMap.ContainsKey(c), t.ColMap(c), Nothing)}
                If part IsNot Nothing Then result.Add(part.Style) : result.Add(part.CellStyle)
            Next
            Return result
        End Function

        Private Shared Function FontOf(chain As List(Of RenderStyle)) As Font
            For Each s In chain
                If s.Font IsNot Nothing Then Return s.Font
            Next
            Return DefaultFont
        End Function

        Private Shared Function Side(chain As List(Of RenderStyle), pick As Func(Of RenderStyle, Unit)) As Single
            For Each s In chain
                If pick(s) IsNot Nothing Then Return CSng(pick(s).Value)
            Next
            Return 0
        End Function

        Private Shared Function Inset(r As RectangleF, chain As List(Of RenderStyle), sides As Func(Of RenderStyle, RenderSides)) As RectangleF
            Return RectangleF.FromLTRB(r.Left + Side(chain, Function(s) sides(s).Left), r.Top + Side(chain, Function(s) sides(s).Top),
                                       r.Right - Side(chain, Function(s) sides(s).Right), r.Bottom - Side(chain, Function(s) sides(s).Bottom))
        End Function
    End Class

End Namespace
