' Stand-in for PDF Clown (org.pdfclown.*), because PDF Clown can't be had here: the members
' modPDF.vb calls, drawing through PDFsharp. File, Document, Page and PageFormat.
Namespace Global.org.pdfclown.files

    Public Enum SerializationModeEnum
        Standard
    End Enum

    Public Class File
        Friend ReadOnly Pdf As New PdfSharp.Pdf.PdfDocument()
        Private _bytes As Byte()

        Public ReadOnly Property Document As org.pdfclown.documents.Document

        Public Sub New()
            Document = New org.pdfclown.documents.Document(Pdf)
        End Sub

        ' PDFsharp writes a document only once; the bytes of that one run are written on every Save.
        Public Sub Save(path As String, mode As SerializationModeEnum)
            If _bytes Is Nothing Then
                Using ms As New System.IO.MemoryStream()
                    Pdf.Save(ms, False)
                    _bytes = ms.ToArray()
                End Using
            End If
            System.IO.File.WriteAllBytes(path, _bytes)
        End Sub
    End Class

End Namespace

Namespace Global.org.pdfclown.bytes

    Public Class Stream
        Friend ReadOnly BaseStream As System.IO.Stream

        Public Sub New(baseStream As System.IO.Stream)
            Me.BaseStream = baseStream
        End Sub
    End Class

End Namespace

Namespace Global.org.pdfclown.documents

    Public Class Document
        Friend ReadOnly Pdf As PdfSharp.Pdf.PdfDocument
        Public ReadOnly Property Pages As Pages

        Friend Sub New(pdf As PdfSharp.Pdf.PdfDocument)
            Me.Pdf = pdf
            Pages = New Pages(pdf)
        End Sub

        ' The size of the first page.
        Public ReadOnly Property PageSize As SizeF?
            Get
                If Pdf.PageCount = 0 Then Return Nothing
                Return New SizeF(CSng(Pdf.Pages(0).Width.Point), CSng(Pdf.Pages(0).Height.Point))
            End Get
        End Property
    End Class

    Public Class Pages
        Private ReadOnly _pdf As PdfSharp.Pdf.PdfDocument

        Friend Sub New(pdf As PdfSharp.Pdf.PdfDocument)
            _pdf = pdf
        End Sub

        Public Sub Add(page As Page)
            _pdf.AddPage(page.PdfPage)
        End Sub
    End Class

    Public Class Page
        Friend ReadOnly PdfPage As PdfSharp.Pdf.PdfPage

        ' size in points (1/72 inch).
        Public Sub New(document As Document, size As SizeF)
            PdfPage = New PdfSharp.Pdf.PdfPage(document.Pdf)
            PdfPage.Width = PdfSharp.Drawing.XUnit.FromPoint(size.Width)
            PdfPage.Height = PdfSharp.Drawing.XUnit.FromPoint(size.Height)
        End Sub
    End Class

    Public Class PageFormat
        Public Enum SizeEnum
            A4
        End Enum

        Public Enum OrientationEnum
            Portrait
            Landscape
        End Enum

        ' Size in points: A4 is 210 x 297 mm.
        Public Shared Function GetSize(size As SizeEnum, orientation As OrientationEnum) As SizeF
            Dim w As Single = 595, h As Single = 842
            If orientation = OrientationEnum.Landscape Then Return New SizeF(h, w)
            Return New SizeF(w, h)
        End Function
    End Class

End Namespace
