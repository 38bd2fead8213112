' Stand-in for PDF Clown (org.pdfclown.*), because PDF Clown can't be had here: fonts, colours,
' images and size scaling as modPDF.vb calls them, handed on to PDFsharp.
Imports PdfSharp.Drawing

Namespace Global.org.pdfclown.documents.contents.fonts

    ' The standard fonts are drawn with Debian's Liberation fonts (same metrics as Helvetica/Arial
    ' and Courier), embedded by PDFsharp.
    Public Class StandardType1Font
        Public Enum FamilyEnum
            Courier
            Helvetica
        End Enum

        Private ReadOnly _family As FamilyEnum
        Private ReadOnly _bold As Boolean
        Private ReadOnly _italic As Boolean

        Shared Sub New()
            If PdfSharp.Fonts.GlobalFontSettings.FontResolver Is Nothing Then PdfSharp.Fonts.GlobalFontSettings.FontResolver = New LiberationFontResolver()
        End Sub

        ''' <summary>
        ''' The document argument is ignored here. In PDF Clown the font is created as an object of
        ''' that document.
        ''' </summary>
        Public Sub New(document As Document, family As FamilyEnum, bold As Boolean, italic As Boolean)
            _family = family : _bold = bold : _italic = italic
        End Sub

        Friend Function ToXFont(size As Double) As XFont
            Dim style = If(_bold, XFontStyleEx.Bold, XFontStyleEx.Regular) Or If(_italic, XFontStyleEx.Italic, XFontStyleEx.Regular)
            Return New XFont(_family.ToString(), size, style)
        End Function
    End Class

    Friend Class LiberationFontResolver
        Implements PdfSharp.Fonts.IFontResolver

        Public Function ResolveTypeface(familyName As String, isBold As Boolean, isItalic As Boolean) As PdfSharp.Fonts.FontResolverInfo Implements PdfSharp.Fonts.IFontResolver.ResolveTypeface
            Dim face = If(familyName.StartsWith("Courier", StringComparison.OrdinalIgnoreCase), "LiberationMono-", "LiberationSans-")
            Dim style = If(isBold, "Bold", "") & If(isItalic, "Italic", "")
            Return New PdfSharp.Fonts.FontResolverInfo(face & If(style = "", "Regular", style))
        End Function

        Public Function GetFont(faceName As String) As Byte() Implements PdfSharp.Fonts.IFontResolver.GetFont
            Return System.IO.File.ReadAllBytes("/usr/share/fonts/truetype/liberation/" & faceName & ".ttf")
        End Function
    End Class

End Namespace

Namespace Global.org.pdfclown.documents.contents.colorSpaces

    Public Class DeviceRGBColor
        Friend ReadOnly XColor As XColor

        Private Sub New(color As System.Drawing.Color)
            XColor = XColor.FromArgb(color.R, color.G, color.B)
        End Sub

        Public Shared Function [Get](color As System.Drawing.Color) As DeviceRGBColor
            Return New DeviceRGBColor(color)
        End Function
    End Class

End Namespace

Namespace Global.org.pdfclown.documents.contents.entities

    ' Image data (JPEG or PNG; PDFsharp decodes no other format).
    Public Class Image
        Private ReadOnly _data As Byte()

        Private Sub New(data As Byte())
            _data = data
        End Sub

        Public Shared Function [Get](stream As System.IO.Stream) As Image
            Using ms As New System.IO.MemoryStream()
                stream.CopyTo(ms)
                Return New Image(ms.ToArray())
            End Using
        End Function

        ''' <summary>
        ''' The context argument is ignored, and the image is decoded from the stored bytes on every
        ''' call. In PDF Clown the image object is created in the given document.
        ''' </summary>
        Public Function ToXObject(context As Document) As xObjects.ImageXObject
            Return New xObjects.ImageXObject(XImage.FromStream(New System.IO.MemoryStream(_data)))
        End Function
    End Class

End Namespace

Namespace Global.org.pdfclown.documents.contents.xObjects

    Public Class ImageXObject
        Friend ReadOnly XImage As XImage

        Friend Sub New(image As XImage)
            XImage = image
        End Sub

        ' Size in pixels.
        Public ReadOnly Property Size As SizeF
            Get
                Return New SizeF(XImage.PixelWidth, XImage.PixelHeight)
            End Get
        End Property
    End Class

End Namespace

Namespace Global.org.pdfclown.util.math.geom

    Public NotInheritable Class GeomUtils
        ' Scales size to limit; a 0 side of limit follows from the other by the aspect ratio.
        Public Shared Function Scale(size As SizeF, limit As SizeF) As SizeF
            If limit.Width = 0 Then Return New SizeF(size.Width * limit.Height / size.Height, limit.Height)
            If limit.Height = 0 Then Return New SizeF(limit.Width, size.Height * limit.Width / size.Width)
            Return limit
        End Function
    End Class

End Namespace
