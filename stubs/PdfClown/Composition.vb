' Stand-in for PDF Clown (org.pdfclown.*), because PDF Clown can't be had here: the composers
' modPDF.vb calls, drawing through PDFsharp. Coordinates are points, origin top-left, y down.
Imports PdfSharp.Drawing

Namespace Global.org.pdfclown.documents.contents.composition

    Public Enum XAlignmentEnum
        Left
        Center
    End Enum

    Public Enum YAlignmentEnum
        Top
        Middle
        Bottom
    End Enum

    Public Class PrimitiveComposer
        Friend Class GraphicsState
            Friend Font As XFont
            Friend LineWidth As Double = 1
            Friend StrokeColor As XColor = XColors.Black
            Friend FillColor As XColor = XColors.Black
            Friend Function Copy() As GraphicsState
                Return DirectCast(MemberwiseClone(), GraphicsState)
            End Function
        End Class

        Friend Gfx As XGraphics
        Friend State As New GraphicsState
        Private ReadOnly _saved As New Stack(Of GraphicsState)
        Private _path As New XGraphicsPath
        Private _pathEmpty As Boolean = True

        Public Sub New(page As Page)
            Gfx = XGraphics.FromPdfPage(page.PdfPage)
        End Sub

        Public Sub SetFont(font As fonts.StandardType1Font, size As Double)
            State.Font = font.ToXFont(size)
        End Sub

        ' Text with its top-left corner at location, in the fill colour.
        Public Sub ShowText(text As String, location As PointF)
            Gfx.DrawString(text, State.Font, New XSolidBrush(State.FillColor), location.X, location.Y, XStringFormats.TopLeft)
        End Sub

        Public Sub BeginLocalState()
            _saved.Push(State)
            State = State.Copy()
        End Sub

        Public Sub [End]()
            State = _saved.Pop()
        End Sub

        Public Sub SetLineWidth(width As Single)
            State.LineWidth = width
        End Sub

        Public Sub SetStrokeColor(color As colorSpaces.DeviceRGBColor)
            State.StrokeColor = color.XColor
        End Sub

        Public Sub SetFillColor(color As colorSpaces.DeviceRGBColor)
            State.FillColor = color.XColor
        End Sub

        ' Adds the rectangle to the current path; Stroke draws and clears the path.
        Public Sub DrawRectangle(rect As RectangleF)
            _path.AddRectangle(rect.X, rect.Y, rect.Width, rect.Height)
            _pathEmpty = False
        End Sub

        Public Sub Stroke()
            If Not _pathEmpty Then Gfx.DrawPath(New XPen(State.StrokeColor, State.LineWidth), _path)
            _path = New XGraphicsPath
            _pathEmpty = True
        End Sub

        ' Draws the image with its top-left corner at location, scaled to size.
        Public Sub ShowXObject(xObject As xObjects.ImageXObject, location As PointF, size As SizeF)
            Gfx.DrawImage(xObject.XImage, location.X, location.Y, size.Width, size.Height)
        End Sub

        ' Writes the drawing into the page; call before File.Save.
        Public Sub Flush()
            If Gfx IsNot Nothing Then Gfx.Dispose()
            Gfx = Nothing
        End Sub
    End Class

    ' Text in a frame with the composer's font and fill colour: words wrap at the frame width,
    ' line breaks are kept, lines that don't fit the frame height are dropped, and the lines
    ' shown are aligned in the frame.
    Public Class BlockComposer
        Private ReadOnly _composer As PrimitiveComposer
        Private _frame As RectangleF
        Private _xAlign As XAlignmentEnum
        Private _yAlign As YAlignmentEnum
        Private _text As String

        Public Sub New(composer As PrimitiveComposer)
            _composer = composer
        End Sub

        Public Sub Begin(frame As RectangleF, xAlignment As XAlignmentEnum, yAlignment As YAlignmentEnum)
            _frame = frame : _xAlign = xAlignment : _yAlign = yAlignment : _text = ""
        End Sub

        Public Sub ShowText(text As String)
            _text &= text
        End Sub

        Public Sub [End]()
            Dim gfx = _composer.Gfx, font = _composer.State.Font
            Dim lineHeight = font.GetHeight()
            Dim maxLines = CInt(Global.System.Math.Floor(_frame.Height / lineHeight + 0.001))
            Dim lines As New List(Of String)
            For Each paragraph In _text.Replace(vbCrLf, vbLf).Replace(vbCr, vbLf).Split(CChar(vbLf))
                Dim line = ""
                For Each word In paragraph.Split(" "c)
                    Dim candidate = If(line = "", word, line & " " & word)
                    If line <> "" AndAlso gfx.MeasureString(candidate, font).Width > _frame.Width Then
                        lines.Add(line)
                        candidate = word
                    End If
                    ' A word wider than the frame is broken between characters.
                    Do While candidate.Length > 1 AndAlso gfx.MeasureString(candidate, font).Width > _frame.Width
                        Dim n = candidate.Length - 1
                        Do While n > 1 AndAlso gfx.MeasureString(candidate.Substring(0, n), font).Width > _frame.Width
                            n -= 1
                        Loop
                        lines.Add(candidate.Substring(0, n))
                        candidate = candidate.Substring(n)
                    Loop
                    line = candidate
                Next
                lines.Add(line)
            Next
            If lines.Count > maxLines Then lines.RemoveRange(maxLines, lines.Count - maxLines)

            Dim y As Double = _frame.Y
            If _yAlign = YAlignmentEnum.Middle Then y += (_frame.Height - lines.Count * lineHeight) / 2
            If _yAlign = YAlignmentEnum.Bottom Then y += _frame.Height - lines.Count * lineHeight
            Dim brush As New XSolidBrush(_composer.State.FillColor)
            For Each line In lines
                Dim x As Double = _frame.X
                If _xAlign = XAlignmentEnum.Center Then x += (_frame.Width - gfx.MeasureString(line, font).Width) / 2
                If line <> "" Then gfx.DrawString(line, font, brush, x, y, XStringFormats.TopLeft)
                y += lineHeight
            Next
        End Sub
    End Class

End Namespace
