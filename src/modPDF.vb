' Builds a one-page A4 landscape pedigree PDF for a dog with the pdfclown library, then stores it
' in the database, writes it to a path chosen by the caller, or both. The single function first
' gathers its data: the dog's texts, a 62-slot ancestor list of names and IDs, and two percentage
' strings. It marks ancestors that occur more than once. It then draws a fixed grid with an info
' column on the left, five generation columns whose cell heights halve from 220 to 13.75 points,
' and a bottom strip for properties, health and honors. Most text sections run in their own Try,
' so a failure there is logged and flagged in the footer and the rest of the page is still built.
' All drawing is flushed to the page before the file is saved.
Imports org.pdfclown.documents
Imports org.pdfclown.documents.contents.composition
Imports org.pdfclown.documents.contents.xObjects
Imports org.pdfclown.files
Imports org.pdfclown.objects
Imports org.pdfclown.util.math
Imports org.pdfclown.bytes
Imports org.pdfclown.tools

''' <summary>
''' Holds only the pedigree builder and keeps no state of its own; it reads application-wide values
''' such as resource labels and the current account and customer from shared globals and
''' modApplication.
''' </summary>
Module modPDF

#Region "Fuctions Create Documents"
    ''' <summary>
    ''' Builds the pedigree for sDogID. When bSaveInDB is True, which is the default, the PDF is
    ''' passed through a temporary file into the database. When sTarget is not empty, the PDF is
    ''' also saved at that path. The function returns the path actually written, which may carry an
    ''' added timestamp, or an empty string when no target was given. Errors in the guarded text
    ''' sections are logged and drawing continues; errors outside those sections and during saving
    ''' reach the caller.
    ''' </summary>
    Public Function CreateDogPedigreeAsPDF(ByVal sDogID As String, Optional ByVal sTarget As String = "", Optional bSaveInDB As Boolean = True)
        ' Labels for the page are copied once from the application's resource strings, so every
        ' block below reads the same text.
        Dim sGlobalTextGeneration As String = sGlobalResourceTextGeneration
        Dim sGlobalTextInzucht As String = sGlobalResourceTextInzucht
        Dim sGlobalTextAhnenverlust As String = sGlobalResourceTextAhnenverlust
        Dim sGlobalTextBorn As String = sGlobalResourceTextYear
        Dim sGlobalTextMale As String = sGlobalResourceTextDogMale
        Dim sGlobalTextFemale As String = sGlobalResourceTextDogFemale
        Dim sGlobalTextKennel As String = sGlobalResourceTextKennel
        Dim sGlobalTextError As String = sGlobalResourceTextGenError
        ' Stays empty unless a guarded section fails, in which case it is set to the error label.
        ' It is appended to the creation line in the footer, so a clean run shows only the date
        ' there.
        Dim sGlobalTextOriginInfo As String = ""
        Dim sGlobalTextOrigin As String = sGlobalRessourceTextOrigin

        ' The dog's own texts: the name for the left column, and the property, health and honors
        ' texts for the bottom strip.
        Dim sDogName As String = GetDogName(sDogID, "")
        Dim sDogPropertys As String = GetDogPropertyTexts(sDogID, "dogproperty")
        Dim sDogHealth As String = GetDogPropertyTexts(sDogID, "doghealth")
        Dim sDogHonors As String = GetDogHonorsAsTextbyDogID(sDogID, "L")
        ' Marker printed just left of any ancestor whose ID appears at more than one position in
        ' the pedigree.
        Dim sIndicatorEigenleistung As String = "!"
        Dim sKundenname As String = GetClientName(GetDogClientID(sDogID, "").ToString).ToString

        ' 62 slots cover five generations, 2 + 4 + 8 + 16 + 32. The arrays have an upper bound of
        ' 62 and are read from index 1 upward, so index 0 takes no part in the layout.
        Dim iMaxNameIDNumbers As Integer = 62
        Dim PedigreeNames(iMaxNameIDNumbers) As String
        Dim MDBNames(iMaxNameIDNumbers) As String
        ' One entry per slot: the marker when that slot's ancestor occurs elsewhere in the tree,
        ' otherwise an empty string.
        Dim PedigreeNamesOwns(iMaxNameIDNumbers) As String

        Dim PedigreeNamesMD As Object
        ' The returned pair holds display names in item 0 and ancestor IDs in item 1, matched by
        ' index. Slot 1 is the father and slot 2 the mother. The drawing below places slots 2n + 1
        ' and 2n + 2 in the next column beside slot n, so slots 3 and 4 sit next to slot 1 and
        ' slots 7 and 8 next to slot 3.
        PedigreeNamesMD = GetDogPedigreeAsList(sDogID, iMaxNameIDNumbers)
        PedigreeNames = PedigreeNamesMD(0)
        MDBNames = PedigreeNamesMD(1)

        ' Both figures are computed from the ID list rather than from names. They come back as
        ' printable strings for the left column.
        Dim sAVKPercent As String = CalcAVKbyDogListAsPercent(MDBNames, iMaxNameIDNumbers)
        Dim sIZKPercent As String = CalcIZKbyDogListAsPercent(MDBNames, iMaxNameIDNumbers)

        ' Marks every ancestor ID found at two or more slots. Each matching pair is seen from both
        ' sides, so every occurrence gets the marker, not only the later ones. IDs that are empty
        ' or "0" stand for no known ancestor and are never marked. Example: if slots 7 and 19 hold
        ' the same ID, both get "!". The full 62 by 62 scan is 3,844 comparisons.
        For i = 1 To iMaxNameIDNumbers
            ' Reset first, so the marker appears only when the inner loop finds a match.
            PedigreeNamesOwns(i) = ""
            For j = 1 To iMaxNameIDNumbers
                If ((i <> j) And (MDBNames(i).ToString <> "") And (MDBNames(i).ToString <> "0") And (MDBNames(i).ToString = MDBNames(j).ToString)) Then
                    PedigreeNamesOwns(i) = sIndicatorEigenleistung
                End If
            Next
        Next

        ' Runs after the duplicate scan and changes only the display names, so the placeholder
        ' text cannot create false matches. MDBNames keeps its empty or "0" values for the lookups
        ' that follow.
        For i = 1 To iMaxNameIDNumbers
            If ((PedigreeNames(i).ToString = "") Or (PedigreeNames(i).ToString = "0")) Then
                PedigreeNames(i) = GlobalTextCommonNoData
            End If
        Next

        ' The parents are slots 1 and 2. Their property and health texts are looked up by ID and
        ' printed in small type under their names.
        Dim sFather As String = GetDogPropertyTexts(MDBNames(1).ToString, "dogproperty")
        Dim sMother As String = GetDogPropertyTexts(MDBNames(2).ToString, "dogproperty")
        Dim sFatherH As String = GetDogPropertyTexts(MDBNames(1).ToString, "doghealth")
        Dim sMotherH As String = GetDogPropertyTexts(MDBNames(2).ToString, "doghealth")

        ' Gender code "1" gives the female label and "2" the male label. Any other value leaves
        ' the gender line blank.
        Dim sGender As String = ""
        If GetDogGender(sDogID).ToString = "1" Then
            sGender = sGlobalTextFemale
        End If
        If GetDogGender(sDogID).ToString = "2" Then
            sGender = sGlobalTextMale
        End If

        ' Device RGB colors are built from System.Drawing colors; Gray is the stroke color of the
        ' generation divider lines.
        Dim DarkGrayBrushPdf As org.pdfclown.documents.contents.colorSpaces.DeviceRGBColor = org.pdfclown.documents.contents.colorSpaces.DeviceRGBColor.Get(System.Drawing.Color.LightGray)
        Dim GrayBrushPdf As org.pdfclown.documents.contents.colorSpaces.DeviceRGBColor = org.pdfclown.documents.contents.colorSpaces.DeviceRGBColor.Get(System.Drawing.Color.Gray)
        Dim RedBrushPdf As org.pdfclown.documents.contents.colorSpaces.DeviceRGBColor = org.pdfclown.documents.contents.colorSpaces.DeviceRGBColor.Get(System.Drawing.Color.Red)
        Dim RedPen As New Pen(Color.Red)
        Dim BlackPen As New Pen(Color.Black)

        ' A new pdfclown file with one document. Nothing is written out until Save is called near
        ' the end.
        Dim file As New File()

        Dim document As Document = file.Document
        Dim sizes As PageFormat.SizeEnum() = [Enum].GetValues(GetType(PageFormat.SizeEnum))
        Dim orientations As PageFormat.OrientationEnum() = [Enum].GetValues(GetType(PageFormat.OrientationEnum))

        ' Add a page only with defined size
        Dim page As New Page(document, PageFormat.GetSize(PageFormat.SizeEnum.A4, PageFormat.OrientationEnum.Landscape))
        ' Add page to document
        document.Pages.Add(page)
        Dim docSize As SizeF = document.PageSize.Value
        ' Every drawing and text call for the single page goes through this composer. Its
        ' operations reach the page content only when Flush runs near the end.
        Dim cs As New contents.composition.PrimitiveComposer(page)
        ' Set the font.
        cs.SetFont(New contents.fonts.StandardType1Font(document, contents.fonts.StandardType1Font.FamilyEnum.Courier, True, False), 32)
        ' Helvetica bold at 10 points is in force for the header line. Later SetFont calls switch
        ' the font for the sections after them, so the order of SetFont and drawing calls decides
        ' each section's type.
        cs.SetFont(New contents.fonts.StandardType1Font(document, contents.fonts.StandardType1Font.FamilyEnum.Helvetica, True, False), 10)
        ' Show some text.
        cs.ShowText(modApplication.sGlobalCustomerName, New PointF(20, 10))

        ' grid layout (values are in points @72dpi).
        Dim x1 = 20 'margin
        ' Column edges in points are x1 20, x2 125, x3 235, x4 365, x5 495, x6 625 and x7 825. The
        ' left info column spans 20 to 120. Generation 1 starts at x2. Generation 5 is the widest
        ' column at 200 points, matching the 200-point text blocks used there. An A4 landscape
        ' page is about 842 points wide, so x7 leaves a right margin.
        Dim x2 = x1 + 105
        Dim x3 = x2 + 110
        Dim x4 = x3 + 130
        Dim x5 = x4 + 130
        Dim x6 = x5 + 130
        Dim x7 = 825
        ' Offset for the duplicate marker. Its block starts 5 points left of a column's edge, so
        ' the "!" appears just before the name in that column.
        Dim xFohlen As Integer = 5

        ' Draw recxtangle
        Dim r1 = New RectangleF(x1, 20, 100, 550)
        ' Outline of the left info column, 100 by 550 points from (20, 20), reaching y 570.
        ' BeginLocalState and End bracket each drawing, so the line width and colors set inside do
        ' not carry over to later drawing.
        cs.BeginLocalState()
        cs.SetLineWidth(0.2F)
        cs.DrawRectangle(r1)
        cs.Stroke()
        cs.End()

        ' Draw recxtangle
        Dim rDogName = New RectangleF(x2, 20, x7 - x2, 10)
        ' Header strip 10 points high across all five generation columns, from x2 to x7, behind
        ' the generation labels.
        cs.BeginLocalState()
        cs.SetLineWidth(0.2F)
        cs.DrawRectangle(rDogName)
        cs.Stroke()
        cs.End()

        ' Bottom strip from y 480 to 570 across the generation columns, holding the dog's own
        ' property, health and honors texts.
        Dim rHono = New RectangleF(x2, 480, x7 - x2, 90)
        cs.BeginLocalState()
        cs.SetLineWidth(0.2F)
        cs.DrawRectangle(rHono)
        cs.Stroke()
        cs.End()

        ' A rectangle 0.1 points high draws as a horizontal line. This one at y 250 splits the
        ' father's half (30 to 250) from the mother's half (250 to 470) across all generation
        ' columns.
        Dim rDogHealth = New RectangleF(x2, 250, x7 - x2, 0.1)

        ' Divider lines for the father's half. Cell heights halve per generation: 220, 110, 55,
        ' 27.5 and 13.75. Each line sits on a cell boundary, starts at the column where that
        ' boundary first appears, and runs to x7. Example: r1x2y1 at 30 + 110 = 140 starts at x3
        ' and separates slots 3 and 4. r1x4y1 at 30 + 13.75 = 43.75 starts at x6 and separates
        ' slots 31 and 32.
        Dim yFrame1 As Integer = 30
        Dim r1x2y1 = New RectangleF(x3, yFrame1 + 110, x7 - x3, 0.1)
        Dim r1x2y2 = New RectangleF(x4, yFrame1 + 55, x7 - x4, 0.1)
        Dim r1x2y3 = New RectangleF(x4, yFrame1 + 165, x7 - x4, 0.1)
        Dim r1x3y1 = New RectangleF(x5, yFrame1 + 27.5, x7 - x5, 0.1)
        Dim r1x3y2 = New RectangleF(x5, yFrame1 + 82.5, x7 - x5, 0.1)
        Dim r1x3y3 = New RectangleF(x5, yFrame1 + 137.5, x7 - x5, 0.1)
        Dim r1x3y4 = New RectangleF(x5, yFrame1 + 192.5, x7 - x5, 0.1)
        Dim r1x4y1 = New RectangleF(x6, yFrame1 + 13.75, x7 - x6, 0.1)
        Dim r1x4y2 = New RectangleF(x6, yFrame1 + 41.25, x7 - x6, 0.1)
        Dim r1x4y3 = New RectangleF(x6, yFrame1 + 68.75, x7 - x6, 0.1)
        Dim r1x4y4 = New RectangleF(x6, yFrame1 + 96.25, x7 - x6, 0.1)
        Dim r1x4y5 = New RectangleF(x6, yFrame1 + 123.75, x7 - x6, 0.1)
        Dim r1x4y6 = New RectangleF(x6, yFrame1 + 151.25, x7 - x6, 0.1)
        Dim r1x4y7 = New RectangleF(x6, yFrame1 + 178.75, x7 - x6, 0.1)
        Dim r1x4y8 = New RectangleF(x6, yFrame1 + 206.25, x7 - x6, 0.1)

        ' The same divider layout for the mother's half, shifted down to begin at 250. For
        ' example, r1x2ay1 at 250 + 110 = 360 separates slots 5 and 6.
        Dim yFrame2a = 250
        Dim r1x2ay1 = New RectangleF(x3, yFrame2a + 110, x7 - x3, 0.1)
        Dim r1x2ay2 = New RectangleF(x4, yFrame2a + 55, x7 - x4, 0.1)
        Dim r1x2ay3 = New RectangleF(x4, yFrame2a + 165, x7 - x4, 0.1)
        Dim r1x3ay1 = New RectangleF(x5, yFrame2a + 27.5, x7 - x5, 0.1)
        Dim r1x3ay2 = New RectangleF(x5, yFrame2a + 82.5, x7 - x5, 0.1)
        Dim r1x3ay3 = New RectangleF(x5, yFrame2a + 137.5, x7 - x5, 0.1)
        Dim r1x3ay4 = New RectangleF(x5, yFrame2a + 192.5, x7 - x5, 0.1)
        Dim r1x4ay1 = New RectangleF(x6, yFrame2a + 13.75, x7 - x6, 0.1)
        Dim r1x4ay2 = New RectangleF(x6, yFrame2a + 41.25, x7 - x6, 0.1)
        Dim r1x4ay3 = New RectangleF(x6, yFrame2a + 68.75, x7 - x6, 0.1)
        Dim r1x4ay4 = New RectangleF(x6, yFrame2a + 96.25, x7 - x6, 0.1)
        Dim r1x4ay5 = New RectangleF(x6, yFrame2a + 123.75, x7 - x6, 0.1)
        Dim r1x4ay6 = New RectangleF(x6, yFrame2a + 151.25, x7 - x6, 0.1)
        Dim r1x4ay7 = New RectangleF(x6, yFrame2a + 178.75, x7 - x6, 0.1)
        Dim r1x4ay8 = New RectangleF(x6, yFrame2a + 206.25, x7 - x6, 0.1)

        ' All dividers are added to one path within a single local state in 0.3-point gray. The
        ' state is closed after the single Stroke, so this gray never reaches the black outlines
        ' or the text.
        cs.BeginLocalState()
        cs.SetLineWidth(0.3F)
        cs.SetFillColor(GrayBrushPdf)
        cs.SetStrokeColor(GrayBrushPdf)
        cs.DrawRectangle(rDogHealth)
        'Vater
        cs.DrawRectangle(r1x2y1)
        cs.DrawRectangle(r1x2y2)
        cs.DrawRectangle(r1x2y3)
        cs.DrawRectangle(r1x3y1)
        cs.DrawRectangle(r1x3y2)
        cs.DrawRectangle(r1x3y3)
        cs.DrawRectangle(r1x3y4)
        cs.DrawRectangle(r1x4y1)
        cs.DrawRectangle(r1x4y2)
        cs.DrawRectangle(r1x4y3)
        cs.DrawRectangle(r1x4y4)
        cs.DrawRectangle(r1x4y5)
        cs.DrawRectangle(r1x4y6)
        cs.DrawRectangle(r1x4y7)
        cs.DrawRectangle(r1x4y8)

        'Mutter
        cs.DrawRectangle(r1x2ay1)
        cs.DrawRectangle(r1x2ay2)
        cs.DrawRectangle(r1x2ay3)
        cs.DrawRectangle(r1x3ay1)
        cs.DrawRectangle(r1x3ay2)
        cs.DrawRectangle(r1x3ay3)
        cs.DrawRectangle(r1x3ay4)
        cs.DrawRectangle(r1x4ay1)
        cs.DrawRectangle(r1x4ay2)
        cs.DrawRectangle(r1x4ay3)
        cs.DrawRectangle(r1x4ay4)
        cs.DrawRectangle(r1x4ay5)
        cs.DrawRectangle(r1x4ay6)
        cs.DrawRectangle(r1x4ay7)
        cs.DrawRectangle(r1x4ay8)
        ' Stroke draws every rectangle added since BeginLocalState. End then restores the previous
        ' width and colors.
        cs.Stroke()
        cs.End()

        ' Generation labels in 8-point bold, one per column. Each sits in a 100 by 12 block in the
        ' header strip, 2 points in from the column edge.
        cs.SetFont(New contents.fonts.StandardType1Font(document, contents.fonts.StandardType1Font.FamilyEnum.Helvetica, True, False), 8)
        ' Each BlockComposer lays out its text inside the rectangle given to Begin, with that
        ' rectangle's horizontal and vertical alignment, until End closes the block.
        Dim bc1 As New BlockComposer(cs)
        bc1.Begin(New RectangleF(x2 + 2, 20, 100, 12), XAlignmentEnum.Left, YAlignmentEnum.Middle)
        bc1.ShowText("1. " + sGlobalTextGeneration)
        bc1.End()
        Dim bc2 As New BlockComposer(cs)
        bc2.Begin(New RectangleF(x3 + 2, 20, 100, 12), XAlignmentEnum.Left, YAlignmentEnum.Middle)
        bc2.ShowText("2. " + sGlobalTextGeneration)
        bc2.End()
        Dim bc3 As New BlockComposer(cs)
        bc3.Begin(New RectangleF(x4 + 2, 20, 100, 12), XAlignmentEnum.Left, YAlignmentEnum.Middle)
        bc3.ShowText("3. " + sGlobalTextGeneration)
        bc3.End()
        Dim bc4 As New BlockComposer(cs)
        bc4.Begin(New RectangleF(x5 + 2, 20, 100, 12), XAlignmentEnum.Left, YAlignmentEnum.Middle)
        bc4.ShowText("4. " + sGlobalTextGeneration)
        bc4.End()
        Dim bc5 As New BlockComposer(cs)
        bc5.Begin(New RectangleF(x6 + 2, 20, 100, 12), XAlignmentEnum.Left, YAlignmentEnum.Middle)
        bc5.ShowText("5. " + sGlobalTextGeneration)
        bc5.End()

        ' The dog's name in 11-point bold, centred in a 96-point-wide block at y 125, below the
        ' photo area that starts at y 22.
        cs.SetFont(New contents.fonts.StandardType1Font(document, contents.fonts.StandardType1Font.FamilyEnum.Helvetica, True, False), 11)
        Dim bc0 As New BlockComposer(cs)
        ' Each left-column block has its own Try. A failure is logged against the dog and sets the
        ' footer error text, and drawing continues with the next block.
        Try
            bc0.Begin(New RectangleF(x1 + 2, 125, 96, 50), XAlignmentEnum.Center, YAlignmentEnum.Top)
            bc0.ShowText(sDogName)
            bc0.End()
        Catch
            ' Each log entry records the dog ID, the current account and customer, and a message
            ' naming the failed section.
            Dim s As String = modApplication.CreateNewLogEntry("Dog", sDogID, "Create", modApplication.sGlobalAccountID, modApplication.sGlobalCustomerID, "Create PDF Pedigree, Dogname Error", "", True)
            sGlobalTextOriginInfo = sGlobalTextError
        End Try

        ' Regular 8-point text for the remaining left-column details. bc0 is reused, because each
        ' Begin and End pair lays out an independent block.
        cs.SetFont(New contents.fonts.StandardType1Font(document, contents.fonts.StandardType1Font.FamilyEnum.Helvetica, False, False), 8)
        Try
            bc0.Begin(New RectangleF(x1 + 2, 180, 98, 50), XAlignmentEnum.Left, YAlignmentEnum.Top)
            ' Three lines joined with vbCrLf: the nickname, the gender label (blank for codes
            ' other than 1 and 2), and the text from GetDogDobAgeDod.
            bc0.ShowText(GetDogNickname(sDogID).ToString + vbCrLf + sGender + vbCrLf & GetDogDobAgeDod(sDogID))
            bc0.End()
        Catch
            Dim s As String = modApplication.CreateNewLogEntry("Dog", sDogID, "Create", modApplication.sGlobalAccountID, modApplication.sGlobalCustomerID, "Create PDF Pedigree, Sex, Dob, Age Error", "", True)
            sGlobalTextOriginInfo = sGlobalTextError
        End Try
        Try
            bc0.Begin(New RectangleF(x1 + 2, 210, 98, 50), XAlignmentEnum.Left, YAlignmentEnum.Top)
            ' Chip text, an empty line, then the text from GetDogNewestStudid.
            bc0.ShowText(GetDogChip(sDogID, "").ToString + vbCrLf + vbCrLf + GetDogNewestStudid(sDogID).ToString)
            bc0.End()
        Catch
            Dim s As String = modApplication.CreateNewLogEntry("Dog", sDogID, "Create", modApplication.sGlobalAccountID, modApplication.sGlobalCustomerID, "Create PDF Pedigree, studNumber, Chip Error", "", True)
            sGlobalTextOriginInfo = sGlobalTextError
        End Try
        Try
            bc0.Begin(New RectangleF(x1 + 2, 240, 98, 50), XAlignmentEnum.Left, YAlignmentEnum.Top)
            ' The kennel label, then the breeder kennel text, looked up through the kennel ID
            ' stored for this dog.
            bc0.ShowText(sGlobalTextKennel + ":" + vbCrLf + GetBreederKennelNameCity(GetDogKennelIDbyDogID(sDogID)).ToString)
            bc0.End()
        Catch
            Dim s As String = modApplication.CreateNewLogEntry("Dog", sDogID, "Create", modApplication.sGlobalAccountID, modApplication.sGlobalCustomerID, "Create PDF Pedigree, Kennel Error", "", False)
            sGlobalTextOriginInfo = sGlobalTextError
        End Try
        Try
            bc0.Begin(New RectangleF(x1 + 2, 290, 98, 30), XAlignmentEnum.Left, YAlignmentEnum.Top)
            ' The two percentage strings computed earlier from the ID list, each under its label
            ' in a 30-point block at y 290 and y 320.
            bc0.ShowText(sGlobalTextInzucht + ":" + vbCrLf + sIZKPercent)
            bc0.End()
        Catch
            Dim s As String = modApplication.CreateNewLogEntry("Dog", sDogID, "Create", modApplication.sGlobalAccountID, modApplication.sGlobalCustomerID, "Create PDF Pedigree, Inzuchttext Error", "", False)
            sGlobalTextOriginInfo = sGlobalTextError
        End Try
        Try
            bc0.Begin(New RectangleF(x1 + 2, 320, 98, 30), XAlignmentEnum.Left, YAlignmentEnum.Top)
            bc0.ShowText(sGlobalTextAhnenverlust + ":" + vbCrLf + sAVKPercent)
            bc0.End()
        Catch
            Dim s As String = modApplication.CreateNewLogEntry("Dog", sDogID, "Create", modApplication.sGlobalAccountID, modApplication.sGlobalCustomerID, "Create PDF Pedigree, AV Error", "", False)
            sGlobalTextOriginInfo = sGlobalTextError
        End Try

        ' The origin label and the text from GetDogSource sit near the foot of the left column,
        ' above the footer lines at 540 and 550.
        Try
            bc0.Begin(New RectangleF(x1 + 2, 490, 98, 30), XAlignmentEnum.Left, YAlignmentEnum.Top)
            bc0.ShowText(sGlobalTextOrigin + ":" + vbCrLf + GetDogSource(sDogID, "").ToString)
            bc0.End()
        Catch
            Dim s As String = modApplication.CreateNewLogEntry("Dog", sDogID, "Create", modApplication.sGlobalAccountID, modApplication.sGlobalCustomerID, "Create PDF Pedigree, Quelle Error", "", False)
            sGlobalTextOriginInfo = sGlobalTextError
        End Try

        ' Bottom-strip texts in 8-point regular: properties from x2 + 3, health from x4 and honors
        ' from x6. Each is a 200 by 85 block starting 3 points below the strip's top edge at 480.
        ' These blocks are outside any Try, so an exception here ends the function.
        cs.SetFont(New contents.fonts.StandardType1Font(document, contents.fonts.StandardType1Font.FamilyEnum.Helvetica, False, False), 8)
        Dim bc00 As New BlockComposer(cs)
        bc00.Begin(New RectangleF(x2 + 3, 483, 200, 85), XAlignmentEnum.Left, YAlignmentEnum.Top)
        bc00.ShowText(sDogPropertys)
        bc00.End()
        Dim bc000 As New BlockComposer(cs)
        ' The health block starts at the generation 3 column edge, x4, 240 points right of the
        ' property block.
        bc000.Begin(New RectangleF(x4, 483, 200, 85), XAlignmentEnum.Left, YAlignmentEnum.Top)
        bc000.ShowText(sDogHealth)
        bc000.End()
        Dim bc0000 As New BlockComposer(cs)
        ' The honors block starts at x6 and fills the 200-point width up to x7.
        bc0000.Begin(New RectangleF(x6, 483, 200, 85), XAlignmentEnum.Left, YAlignmentEnum.Top)
        bc0000.ShowText(sDogHonors)
        bc0000.End()

        ' The stream is fetched once to test for Nothing and again to build the image. A dog
        ' without a picture leaves the photo area at the top of the left column empty.
        If GetDogImageAsStream(sDogID) Is Nothing Then
        Else
            Try
                Dim img As contents.entities.Image = contents.entities.Image.Get(GetDogImageAsStream(sDogID))
                Dim imgX As ImageXObject = CType(img.ToXObject(document), ImageXObject)
                Dim maxResX As Object
                Dim maxResY As Object
                ' Only the longer side gets a 96-point target, and the other side is passed to
                ' Scale as 0. Example: a 400 by 300 image takes the width branch. A 300 by 400
                ' image, or a square image, takes the height branch.
                If imgX.Size.Width > imgX.Size.Height Then maxResX = 96 : maxResY = 0 Else maxResX = 0 : maxResY = 96

                cs.BeginLocalState()
                ' Drawn at (22, 22), just inside the top left corner of the left column outline.
                cs.ShowXObject(imgX, New PointF(x1 + 2, 22), geom.GeomUtils.Scale(imgX.Size, New SizeF(maxResX, maxResY)))
                cs.Stroke()
                cs.End()
            Catch
                ' An image that cannot be read or drawn is logged and flagged in the footer, and
                ' the rest of the page is still drawn.
                Dim s As String = modApplication.CreateNewLogEntry("Dog", sDogID, "Create", modApplication.sGlobalAccountID, modApplication.sGlobalCustomerID, "Create PDF Pedigree, Main Picture Error", "", False)
                sGlobalTextOriginInfo = sGlobalTextError
            End Try

        End If

        ' Generation 1: the father in a 220-point cell from y 30 and the mother in one from y 250,
        ' each name vertically centred. These names use the 8-point regular font set for the
        ' bottom strip, because the next SetFont comes after them.
        Dim bc = New BlockComposer(cs)
        bc.Begin(New RectangleF(x2 + 2, 30, 100, 220), XAlignmentEnum.Left, YAlignmentEnum.Middle)
        bc.ShowText(PedigreeNames(1).ToString)
        bc.End()
        ' The marker block for slot 1 starts at x2 - 5 = 120, the right edge of the left column
        ' outline, so a "!" appears just before the father's name.
        bc.Begin(New RectangleF(x2 - xFohlen, 30, 100, 220), XAlignmentEnum.Left, YAlignmentEnum.Middle)
        bc.ShowText(PedigreeNamesOwns(1).ToString)
        bc.End()

        bc.Begin(New RectangleF(x2 + 2, 250, 100, 220), XAlignmentEnum.Left, YAlignmentEnum.Middle)
        bc.ShowText(PedigreeNames(2).ToString)
        bc.End()
        bc.Begin(New RectangleF(x2 - xFohlen, 250, 100, 220), XAlignmentEnum.Left, YAlignmentEnum.Middle)
        bc.ShowText(PedigreeNamesOwns(2).ToString)
        bc.End()

        ' 6-point regular type for the parents' property and health texts. Each is bottom-aligned
        ' in a 60-point block that ends at the foot of its parent's cell: 190 + 60 = 250 for the
        ' father and 410 + 60 = 470 for the mother.
        cs.SetFont(New contents.fonts.StandardType1Font(document, contents.fonts.StandardType1Font.FamilyEnum.Helvetica, False, False), 6)
        bc.Begin(New RectangleF(x2 + 2, 190, 100, 60), XAlignmentEnum.Left, YAlignmentEnum.Bottom)
        bc.ShowText(sFather + vbCrLf + sFatherH)
        bc.End()
        bc.Begin(New RectangleF(x2 + 2, 410, 100, 60), XAlignmentEnum.Left, YAlignmentEnum.Bottom)
        bc.ShowText(sMother + vbCrLf + sMotherH)
        bc.End()

        'Vater Bild holen
        If GetDogImageAsStream(MDBNames(1).ToString) Is Nothing Then
        Else
            ' Father's picture, found by the ID in slot 1. Wider images are scaled to 80 points
            ' wide, all others to 70 points tall. It is placed at y 40, near the top of the
            ' father's cell and above his centred name. Unlike the main picture, a failure here is
            ' only logged and does not change the footer text.
            Try
                Dim img As contents.entities.Image = contents.entities.Image.Get(GetDogImageAsStream(MDBNames(1).ToString))
                Dim imgX As ImageXObject = CType(img.ToXObject(document), ImageXObject)
                Dim maxResX As Object
                Dim maxResY As Object
                If imgX.Size.Width > imgX.Size.Height Then maxResX = 80 : maxResY = 0 Else maxResX = 0 : maxResY = 70

                cs.BeginLocalState()
                cs.ShowXObject(imgX, New PointF(x2 + 2, 40), geom.GeomUtils.Scale(imgX.Size, New SizeF(maxResX, maxResY)))
                cs.Stroke()
                cs.End()
            Catch
                Dim s As String = modApplication.CreateNewLogEntry("Dog", sDogID, "Create", modApplication.sGlobalAccountID, modApplication.sGlobalCustomerID, "Create PDF Pedigree, Father Picture Error", "", False)
            End Try
        End If

        'Mutter Bild holen
        If GetDogImageAsStream(MDBNames(2).ToString) Is Nothing Then
        Else
            ' The same for the mother, using the ID in slot 2, placed at y 260 near the top of her
            ' cell. A failure is likewise only logged.
            Try
                Dim img As contents.entities.Image = contents.entities.Image.Get(GetDogImageAsStream(MDBNames(2).ToString))
                Dim imgX As ImageXObject = CType(img.ToXObject(document), ImageXObject)
                Dim maxResX As Object
                Dim maxResY As Object
                If imgX.Size.Width > imgX.Size.Height Then maxResX = 80 : maxResY = 0 Else maxResX = 0 : maxResY = 70

                cs.BeginLocalState()
                cs.ShowXObject(imgX, New PointF(x2 + 2, 260), geom.GeomUtils.Scale(imgX.Size, New SizeF(maxResX, maxResY)))
                cs.Stroke()
                cs.End()
            Catch
                Dim s As String = modApplication.CreateNewLogEntry("Dog", sDogID, "Create", modApplication.sGlobalAccountID, modApplication.sGlobalCustomerID, "Create PDF Pedigree, Main Mother Error", "", False)
            End Try
        End If

        ' Back to 8-point regular for all remaining ancestor names.
        cs.SetFont(New contents.fonts.StandardType1Font(document, contents.fonts.StandardType1Font.FamilyEnum.Helvetica, False, False), 8)

        ' Generation 2, slots 3 to 6, in 110-point cells at y 30, 140, 250 and 360. The first two
        ' belong to the father's half and the last two to the mother's. An exception skips the
        ' rest of this Try group, so a failure at slot 4 also leaves slots 5 and 6 blank, while
        ' later groups still run.
        Try
            bc.Begin(New RectangleF(x3 + 2, 30, 100, 110), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNames(3).ToString)
            bc.End()
            bc.Begin(New RectangleF(x3 - xFohlen, 30, 100, 110), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNamesOwns(3).ToString)
            bc.End()

            bc.Begin(New RectangleF(x3 + 2, 140, 100, 110), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNames(4).ToString)
            bc.End()
            bc.Begin(New RectangleF(x3 - xFohlen, 140, 100, 110), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNamesOwns(4).ToString)
            bc.End()

            bc.Begin(New RectangleF(x3 + 2, 250, 100, 110), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNames(5).ToString)
            bc.End()
            bc.Begin(New RectangleF(x3 - xFohlen, 250, 100, 110), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNamesOwns(5).ToString)
            bc.End()

            bc.Begin(New RectangleF(x3 + 2, 360, 100, 110), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNames(6).ToString)
            bc.End()
            bc.Begin(New RectangleF(x3 - xFohlen, 360, 100, 110), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNamesOwns(6).ToString)
            bc.End()
        Catch
            Dim s As String = modApplication.CreateNewLogEntry("Dog", sDogID, "Create", modApplication.sGlobalAccountID, modApplication.sGlobalCustomerID, "Create PDF Pedigree, Main Picture Error", "", False)
            sGlobalTextOriginInfo = sGlobalTextError
        End Try

        ' Generation 3, slots 7 to 14, in 55-point cells, in two Try groups of four, one per half.
        ' Example: slot 8 sits at 30 + 55 = 85, and slot 10 at 30 + 3 × 55 = 195.
        Try
            bc.Begin(New RectangleF(x4 + 2, 30, 100, 55), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNames(7).ToString)
            bc.End()
            bc.Begin(New RectangleF(x4 - xFohlen, 30, 100, 55), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNamesOwns(7).ToString)
            bc.End()

            bc.Begin(New RectangleF(x4 + 2, 85, 100, 55), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNames(8).ToString)
            bc.End()
            bc.Begin(New RectangleF(x4 - xFohlen, 85, 100, 55), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNamesOwns(8).ToString)
            bc.End()

            bc.Begin(New RectangleF(x4 + 2, 140, 100, 55), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNames(9).ToString)
            bc.End()
            bc.Begin(New RectangleF(x4 - xFohlen, 140, 100, 55), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNamesOwns(9).ToString)
            bc.End()

            bc.Begin(New RectangleF(x4 + 2, 195, 100, 55), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNames(10).ToString)
            bc.End()
            bc.Begin(New RectangleF(x4 - xFohlen, 195, 100, 55), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNamesOwns(10).ToString)
            bc.End()
        Catch
            Dim s As String = modApplication.CreateNewLogEntry("Dog", sDogID, "Create", modApplication.sGlobalAccountID, modApplication.sGlobalCustomerID, "Create PDF Pedigree, Main Picture Error", "", False)
            sGlobalTextOriginInfo = sGlobalTextError
        End Try
        ' Slots 11 to 14 fill the mother's half at 250, 305, 360 and 415. The last cell ends at
        ' 470.
        Try
            bc.Begin(New RectangleF(x4 + 2, 250, 100, 55), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNames(11).ToString)
            bc.End()
            bc.Begin(New RectangleF(x4 - xFohlen, 250, 100, 55), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNamesOwns(11).ToString)
            bc.End()

            bc.Begin(New RectangleF(x4 + 2, 305, 100, 55), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNames(12).ToString)
            bc.End()
            bc.Begin(New RectangleF(x4 - xFohlen, 305, 100, 55), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNamesOwns(12).ToString)
            bc.End()

            bc.Begin(New RectangleF(x4 + 2, 360, 100, 55), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNames(13).ToString)
            bc.End()
            bc.Begin(New RectangleF(x4 - xFohlen, 360, 100, 55), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNamesOwns(13).ToString)
            bc.End()

            bc.Begin(New RectangleF(x4 + 2, 415, 100, 55), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNames(14).ToString)
            bc.End()
            bc.Begin(New RectangleF(x4 - xFohlen, 415, 100, 55), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNamesOwns(14).ToString)
            bc.End()
        Catch
            Dim s As String = modApplication.CreateNewLogEntry("Dog", sDogID, "Create", modApplication.sGlobalAccountID, modApplication.sGlobalCustomerID, "Create PDF Pedigree, Main Picture Error", "", False)
            sGlobalTextOriginInfo = sGlobalTextError
        End Try

        ' Generation 4, slots 15 to 30, in 27.5-point cells, in four Try groups of four. Slot k
        ' sits at 30 + (k - 15) × 27.5. Example: slot 18 sits at 30 + 3 × 27.5 = 112.5.
        Try
            bc.Begin(New RectangleF(x5 + 2, 30, 100, 27.5), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNames(15).ToString)
            bc.End()
            bc.Begin(New RectangleF(x5 - xFohlen, 30, 100, 27.5), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNamesOwns(15).ToString)
            bc.End()

            bc.Begin(New RectangleF(x5 + 2, 57.5, 100, 27.5), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNames(16).ToString)
            bc.End()
            bc.Begin(New RectangleF(x5 - xFohlen, 57.5, 100, 27.5), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNamesOwns(16).ToString)
            bc.End()

            bc.Begin(New RectangleF(x5 + 2, 85, 100, 27.5), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNames(17).ToString)
            bc.End()
            bc.Begin(New RectangleF(x5 - xFohlen, 85, 100, 27.5), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNamesOwns(17).ToString)
            bc.End()


            bc.Begin(New RectangleF(x5 + 2, 112.5, 100, 27.5), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNames(18).ToString)
            bc.End()
            bc.Begin(New RectangleF(x5 - xFohlen, 112.5, 100, 27.5), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNamesOwns(18).ToString)
            bc.End()

        Catch
            Dim s As String = modApplication.CreateNewLogEntry("Dog", sDogID, "Create", modApplication.sGlobalAccountID, modApplication.sGlobalCustomerID, "Create PDF Pedigree, Main Picture Error", "", False)
            sGlobalTextOriginInfo = sGlobalTextError
        End Try

        ' Slots 19 to 22 complete the father's half. The last cell runs from 222.5 to 222.5 + 27.5
        ' = 250.
        Try
            bc.Begin(New RectangleF(x5 + 2, 140, 100, 27.5), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNames(19).ToString)
            bc.End()
            bc.Begin(New RectangleF(x5 - xFohlen, 140, 100, 27.5), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNamesOwns(19).ToString)
            bc.End()

            bc.Begin(New RectangleF(x5 + 2, 167.5, 100, 27.5), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNames(20).ToString)
            bc.End()
            bc.Begin(New RectangleF(x5 - xFohlen, 167.5, 100, 27.5), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNamesOwns(20).ToString)
            bc.End()

            bc.Begin(New RectangleF(x5 + 2, 195, 100, 27.5), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNames(21).ToString)
            bc.End()
            bc.Begin(New RectangleF(x5 - xFohlen, 195, 100, 27.5), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNamesOwns(21).ToString)
            bc.End()

            bc.Begin(New RectangleF(x5 + 2, 222.5, 100, 27.5), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNames(22).ToString)
            bc.End()
            bc.Begin(New RectangleF(x5 - xFohlen, 222.5, 100, 27.5), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNamesOwns(22).ToString)
            bc.End()
        Catch
            Dim s As String = modApplication.CreateNewLogEntry("Dog", sDogID, "Create", modApplication.sGlobalAccountID, modApplication.sGlobalCustomerID, "Create PDF Pedigree, Main Picture Error", "", False)
            sGlobalTextOriginInfo = sGlobalTextError
        End Try

        ' Slots 23 to 26 begin the mother's half at 250, following the same 27.5-point step.
        Try
            bc.Begin(New RectangleF(x5 + 2, 250, 100, 27.5), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNames(23).ToString)
            bc.End()
            bc.Begin(New RectangleF(x5 - xFohlen, 250, 100, 27.5), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNamesOwns(23).ToString)
            bc.End()

            bc.Begin(New RectangleF(x5 + 2, 277.5, 100, 27.5), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNames(24).ToString)
            bc.End()
            bc.Begin(New RectangleF(x5 - xFohlen, 277.5, 100, 27.5), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNamesOwns(24).ToString)
            bc.End()

            bc.Begin(New RectangleF(x5 + 2, 305, 100, 27.5), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNames(25).ToString)
            bc.End()
            bc.Begin(New RectangleF(x5 - xFohlen, 305, 100, 27.5), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNamesOwns(25).ToString)
            bc.End()

            bc.Begin(New RectangleF(x5 + 2, 332.5, 100, 27.5), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNames(26).ToString)
            bc.End()
            bc.Begin(New RectangleF(x5 - xFohlen, 332.5, 100, 27.5), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNamesOwns(26).ToString)
            bc.End()
        Catch
            Dim s As String = modApplication.CreateNewLogEntry("Dog", sDogID, "Create", modApplication.sGlobalAccountID, modApplication.sGlobalCustomerID, "Create PDF Pedigree, Main Picture Error", "", False)
            sGlobalTextOriginInfo = sGlobalTextError
        End Try

        ' Slots 27 to 30. The last cell, 442.5 to 470, closes the mother's half.
        Try
            bc.Begin(New RectangleF(x5 + 2, 360, 100, 27.5), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNames(27).ToString)
            bc.End()
            bc.Begin(New RectangleF(x5 - xFohlen, 360, 100, 27.5), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNamesOwns(27).ToString)
            bc.End()

            bc.Begin(New RectangleF(x5 + 2, 387.5, 100, 27.5), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNames(28).ToString)
            bc.End()
            bc.Begin(New RectangleF(x5 - xFohlen, 387.5, 100, 27.5), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNamesOwns(28).ToString)
            bc.End()

            bc.Begin(New RectangleF(x5 + 2, 415, 100, 27.5), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNames(29).ToString)
            bc.End()
            bc.Begin(New RectangleF(x5 - xFohlen, 415, 100, 27.5), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNamesOwns(29).ToString)
            bc.End()

            bc.Begin(New RectangleF(x5 + 2, 442.5, 100, 27.5), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNames(30).ToString)
            bc.End()
            bc.Begin(New RectangleF(x5 - xFohlen, 442.5, 100, 27.5), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNamesOwns(30).ToString)
            bc.End()
        Catch
            Dim s As String = modApplication.CreateNewLogEntry("Dog", sDogID, "Create", modApplication.sGlobalAccountID, modApplication.sGlobalCustomerID, "Create PDF Pedigree, Main Picture Error", "", False)
            sGlobalTextOriginInfo = sGlobalTextError
        End Try

        ' Generation 5, slots 31 to 62, in 13.75-point cells, with 200-point-wide blocks that use
        ' the full width of the last column. They are drawn in eight Try groups of four. Slot k
        ' sits at 30 + (k - 31) × 13.75. Example: slot 34 sits at 30 + 3 × 13.75 = 71.25.
        Try
            bc.Begin(New RectangleF(x6 + 2, 30, 200, 13.75), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNames(31).ToString)
            bc.End()
            bc.Begin(New RectangleF(x6 - xFohlen, 30, 200, 13.75), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNamesOwns(31).ToString)
            bc.End()

            bc.Begin(New RectangleF(x6 + 2, 43.75, 200, 13.75), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNames(32).ToString)
            bc.End()
            bc.Begin(New RectangleF(x6 - xFohlen, 43.75, 200, 13.75), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNamesOwns(32).ToString)
            bc.End()

            bc.Begin(New RectangleF(x6 + 2, 57.5, 200, 13.75), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNames(33).ToString)
            bc.End()
            bc.Begin(New RectangleF(x6 - xFohlen, 57.5, 200, 13.75), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNamesOwns(33).ToString)
            bc.End()

            bc.Begin(New RectangleF(x6 + 2, 71.25, 200, 13.75), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNames(34).ToString)
            bc.End()
            bc.Begin(New RectangleF(x6 - xFohlen, 71.25, 200, 13.75), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNamesOwns(34).ToString)
            bc.End()
        Catch
            Dim s As String = modApplication.CreateNewLogEntry("Dog", sDogID, "Create", modApplication.sGlobalAccountID, modApplication.sGlobalCustomerID, "Create PDF Pedigree, Main Picture Error", "", False)
            sGlobalTextOriginInfo = sGlobalTextError
        End Try

        ' Slots 35 to 38, continuing 13.75 points apart from 85, which matches the generation 3
        ' divider between slots 7 and 8.
        Try
            bc.Begin(New RectangleF(x6 + 2, 85, 200, 13.75), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNames(35).ToString)
            bc.End()
            bc.Begin(New RectangleF(x6 - xFohlen, 85, 200, 13.75), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNamesOwns(35).ToString)
            bc.End()

            bc.Begin(New RectangleF(x6 + 2, 98.75, 200, 13.75), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNames(36).ToString)
            bc.End()
            bc.Begin(New RectangleF(x6 - xFohlen, 98.75, 200, 13.75), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNamesOwns(36).ToString)
            bc.End()

            bc.Begin(New RectangleF(x6 + 2, 112.5, 200, 13.75), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNames(37).ToString)
            bc.End()
            bc.Begin(New RectangleF(x6 - xFohlen, 112.5, 200, 13.75), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNamesOwns(37).ToString)
            bc.End()

            bc.Begin(New RectangleF(x6 + 2, 126.25, 200, 13.75), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNames(38).ToString)
            bc.End()
            bc.Begin(New RectangleF(x6 - xFohlen, 126.25, 200, 13.75), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNamesOwns(38).ToString)
            bc.End()
        Catch
            Dim s As String = modApplication.CreateNewLogEntry("Dog", sDogID, "Create", modApplication.sGlobalAccountID, modApplication.sGlobalCustomerID, "Create PDF Pedigree, Main Picture Error", "", False)
            sGlobalTextOriginInfo = sGlobalTextError
        End Try

        ' Slots 39 to 42 start at 140, the same boundary that separates slots 3 and 4 in
        ' generation 2.
        Try
            bc.Begin(New RectangleF(x6 + 2, 140, 200, 13.75), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNames(39).ToString)
            bc.End()
            bc.Begin(New RectangleF(x6 - xFohlen, 140, 200, 13.75), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNamesOwns(39).ToString)
            bc.End()

            bc.Begin(New RectangleF(x6 + 2, 153.75, 200, 13.75), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNames(40).ToString)
            bc.End()
            bc.Begin(New RectangleF(x6 - xFohlen, 153.75, 200, 13.75), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNamesOwns(40).ToString)
            bc.End()

            bc.Begin(New RectangleF(x6 + 2, 167.5, 200, 13.75), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNames(41).ToString)
            bc.End()
            bc.Begin(New RectangleF(x6 - xFohlen, 167.5, 200, 13.75), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNamesOwns(41).ToString)
            bc.End()

            bc.Begin(New RectangleF(x6 + 2, 181.25, 200, 13.75), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNames(42).ToString)
            bc.End()
            bc.Begin(New RectangleF(x6 - xFohlen, 181.25, 200, 13.75), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNamesOwns(42).ToString)
            bc.End()
        Catch
            Dim s As String = modApplication.CreateNewLogEntry("Dog", sDogID, "Create", modApplication.sGlobalAccountID, modApplication.sGlobalCustomerID, "Create PDF Pedigree, Main Picture Error", "", False)
            sGlobalTextOriginInfo = sGlobalTextError
        End Try

        ' Slots 43 to 46 end the father's half. Slot 46 runs from 236.25 to 250.
        Try
            bc.Begin(New RectangleF(x6 + 2, 195, 200, 13.75), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNames(43).ToString)
            bc.End()
            bc.Begin(New RectangleF(x6 - xFohlen, 195, 200, 13.75), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNamesOwns(43).ToString)
            bc.End()

            bc.Begin(New RectangleF(x6 + 2, 208.75, 200, 13.75), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNames(44).ToString)
            bc.End()
            bc.Begin(New RectangleF(x6 - xFohlen, 208.75, 200, 13.75), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNamesOwns(44).ToString)
            bc.End()

            bc.Begin(New RectangleF(x6 + 2, 222.5, 200, 13.75), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNames(45).ToString)
            bc.End()
            bc.Begin(New RectangleF(x6 - xFohlen, 222.5, 200, 13.75), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNamesOwns(45).ToString)
            bc.End()

            bc.Begin(New RectangleF(x6 + 2, 236.25, 200, 13.75), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNames(46).ToString)
            bc.End()
            bc.Begin(New RectangleF(x6 - xFohlen, 236.25, 200, 13.75), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNamesOwns(46).ToString)
            bc.End()
        Catch
            Dim s As String = modApplication.CreateNewLogEntry("Dog", sDogID, "Create", modApplication.sGlobalAccountID, modApplication.sGlobalCustomerID, "Create PDF Pedigree, Main Picture Error", "", False)
            sGlobalTextOriginInfo = sGlobalTextError
        End Try

        ' Slots 47 to 50 start the mother's half. Slot 47 sits at 30 + 16 × 13.75 = 250.
        Try
            bc.Begin(New RectangleF(x6 + 2, 250, 200, 13.75), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNames(47).ToString)
            bc.End()
            bc.Begin(New RectangleF(x6 - xFohlen, 250, 200, 13.75), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNamesOwns(47).ToString)
            bc.End()

            bc.Begin(New RectangleF(x6 + 2, 263.75, 200, 13.75), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNames(48).ToString)
            bc.End()
            bc.Begin(New RectangleF(x6 - xFohlen, 263.75, 200, 13.75), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNamesOwns(48).ToString)
            bc.End()

            bc.Begin(New RectangleF(x6 + 2, 277.5, 200, 13.75), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNames(49).ToString)
            bc.End()
            bc.Begin(New RectangleF(x6 - xFohlen, 277.5, 200, 13.75), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNamesOwns(49).ToString)
            bc.End()

            bc.Begin(New RectangleF(x6 + 2, 291.25, 200, 13.75), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNames(50).ToString)
            bc.End()
            bc.Begin(New RectangleF(x6 - xFohlen, 291.25, 200, 13.75), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNamesOwns(50).ToString)
            bc.End()
        Catch
            Dim s As String = modApplication.CreateNewLogEntry("Dog", sDogID, "Create", modApplication.sGlobalAccountID, modApplication.sGlobalCustomerID, "Create PDF Pedigree, Main Picture Error", "", False)
            sGlobalTextOriginInfo = sGlobalTextError
        End Try

        ' Slots 51 to 54 from 305, aligned with the generation 3 cell of slot 12.
        Try
            bc.Begin(New RectangleF(x6 + 2, 305, 200, 13.75), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNames(51).ToString)
            bc.End()
            bc.Begin(New RectangleF(x6 - xFohlen, 305, 200, 13.75), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNamesOwns(51).ToString)
            bc.End()

            bc.Begin(New RectangleF(x6 + 2, 318.75, 200, 13.75), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNames(52).ToString)
            bc.End()
            bc.Begin(New RectangleF(x6 - xFohlen, 318.75, 200, 13.75), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNamesOwns(52).ToString)
            bc.End()

            bc.Begin(New RectangleF(x6 + 2, 332.5, 200, 13.75), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNames(53).ToString)
            bc.End()
            bc.Begin(New RectangleF(x6 - xFohlen, 332.5, 200, 13.75), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNamesOwns(53).ToString)
            bc.End()

            bc.Begin(New RectangleF(x6 + 2, 346.25, 200, 13.75), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNames(54).ToString)
            bc.End()
            bc.Begin(New RectangleF(x6 - xFohlen, 346.25, 200, 13.75), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNamesOwns(54).ToString)
            bc.End()
        Catch
            Dim s As String = modApplication.CreateNewLogEntry("Dog", sDogID, "Create", modApplication.sGlobalAccountID, modApplication.sGlobalCustomerID, "Create PDF Pedigree, Main Picture Error", "", False)
            sGlobalTextOriginInfo = sGlobalTextError
        End Try

        ' Slots 55 to 58 from 360, the boundary between slots 5 and 6.
        Try
            bc.Begin(New RectangleF(x6 + 2, 360, 200, 13.75), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNames(55).ToString)
            bc.End()
            bc.Begin(New RectangleF(x6 - xFohlen, 360, 200, 13.75), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNamesOwns(55).ToString)
            bc.End()

            bc.Begin(New RectangleF(x6 + 2, 373.75, 200, 13.75), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNames(56).ToString)
            bc.End()
            bc.Begin(New RectangleF(x6 - xFohlen, 373.75, 200, 13.75), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNamesOwns(56).ToString)
            bc.End()

            bc.Begin(New RectangleF(x6 + 2, 387.5, 200, 13.75), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNames(57).ToString)
            bc.End()
            bc.Begin(New RectangleF(x6 - xFohlen, 387.5, 200, 13.75), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNamesOwns(57).ToString)
            bc.End()

            bc.Begin(New RectangleF(x6 + 2, 401.25, 200, 13.75), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNames(58).ToString)
            bc.End()
            bc.Begin(New RectangleF(x6 - xFohlen, 401.25, 200, 13.75), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNamesOwns(58).ToString)
            bc.End()
        Catch
            Dim s As String = modApplication.CreateNewLogEntry("Dog", sDogID, "Create", modApplication.sGlobalAccountID, modApplication.sGlobalCustomerID, "Create PDF Pedigree, Main Picture Error", "", False)
            sGlobalTextOriginInfo = sGlobalTextError
        End Try

        ' Slots 59 to 62. The last cell ends at 456.25 + 13.75 = 470, the foot of the grid, which
        ' leaves 470 to 480 clear above the bottom strip.
        Try
            bc.Begin(New RectangleF(x6 + 2, 415, 200, 13.75), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNames(59).ToString)
            bc.End()
            bc.Begin(New RectangleF(x6 - xFohlen, 415, 200, 13.75), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNamesOwns(59).ToString)
            bc.End()

            bc.Begin(New RectangleF(x6 + 2, 428.75, 200, 13.75), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNames(60).ToString)
            bc.End()
            bc.Begin(New RectangleF(x6 - xFohlen, 428.75, 200, 13.75), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNamesOwns(60).ToString)
            bc.End()

            bc.Begin(New RectangleF(x6 + 2, 442.5, 200, 13.75), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNames(61).ToString)
            bc.End()
            bc.Begin(New RectangleF(x6 - xFohlen, 442.5, 200, 13.75), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNamesOwns(61).ToString)
            bc.End()

            bc.Begin(New RectangleF(x6 + 2, 456.25, 200, 13.75), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNames(62).ToString)
            bc.End()
            bc.Begin(New RectangleF(x6 - xFohlen, 456.25, 200, 13.75), XAlignmentEnum.Left, YAlignmentEnum.Middle)
            bc.ShowText(PedigreeNamesOwns(62).ToString)
            bc.End()
        Catch
            Dim s As String = modApplication.CreateNewLogEntry("Dog", sDogID, "Create", modApplication.sGlobalAccountID, modApplication.sGlobalCustomerID, "Create PDF Pedigree, Main Picture Error", "", False)
            sGlobalTextOriginInfo = sGlobalTextError
        End Try

        ' Footer in the left column. It shows the creation label, today's date as dd.MM.yyyy and
        ' the error text, with a second resource line below. It is drawn after every other
        ' section, so the error text already reflects any failure above.
        cs.SetFont(New contents.fonts.StandardType1Font(document, contents.fonts.StandardType1Font.FamilyEnum.Helvetica, False, False), 8)
        Dim bc2a As New BlockComposer(cs)
        Try
            bc2a.Begin(New RectangleF(x1 + 2, 540, 98, 10), XAlignmentEnum.Left, YAlignmentEnum.Top)
            bc2a.ShowText(sGlobalResourceTextPDFCreated + " " + Date.Now.ToString("dd.MM.yyyy") + " " + sGlobalTextOriginInfo)
            bc2a.End()
            bc2a.Begin(New RectangleF(x1 + 2, 550, 98, 20), XAlignmentEnum.Left, YAlignmentEnum.Top)
            bc2a.ShowText(sGlobalResourceTextPDFCreatedBy)
            bc2a.End()
        Catch
            Dim s As String = modApplication.CreateNewLogEntry("Dog", sDogID, "Create", modApplication.sGlobalAccountID, modApplication.sGlobalCustomerID, "Create PDF Pedigree, Datum/CM/Hinweis Error", "", False)
            sGlobalTextOriginInfo = sGlobalTextError
        End Try

        ' Writes the composer's collected operations into the page content. It must run before
        ' either Save, or the saved page would lack the drawing.
        cs.Flush()

        Dim sReturn As String = ""

        Dim outputStream As New System.IO.MemoryStream 'The stream where the output will be serialized
        Dim tmpOutputStream As New org.pdfclown.bytes.Stream(outputStream)
        ' A fixed file name in the user's temp folder, used to hand the finished PDF to the
        ' database routine.
        Dim sAppPath As String = System.IO.Path.GetTempPath() + "canismaster-temp-pedigree.pdf"

        ' The temp file is deleted before saving, so Save writes to a fresh path. It is deleted
        ' again once PublicSavePedigreePDFToDatabase has been given the path.
        If bSaveInDB = True Then
            If System.IO.File.Exists(sAppPath) Then My.Computer.FileSystem.DeleteFile(sAppPath)
            file.Save(sAppPath, SerializationModeEnum.Standard)

            'Save Stream in DB
            Dim bRet As Boolean = PublicSavePedigreePDFToDatabase(sDogID, sAppPath)

            If System.IO.File.Exists(sAppPath) Then My.Computer.FileSystem.DeleteFile(sAppPath)
        End If

        ' An empty sTarget skips writing a separate copy and makes the function return an empty
        ' string.
        If sTarget <> "" Then
            Try
                file.Save(sTarget, SerializationModeEnum.Standard)
            Catch
                ' If the first save throws, every ".pdf" in the path gets a yyyy-MM-dd HH-mm-ss
                ' stamp inserted before it, and the save is tried once more. Replace matches
                ' case-sensitively, so a path without that exact text is retried unchanged. An
                ' exception on this second save is not caught and reaches the caller.
                sTarget = sTarget.Replace(".pdf", Now().ToString("yyyy-MM-dd HH-mm-ss") + ".pdf").ToString
                file.Save(sTarget, SerializationModeEnum.Standard)
            End Try
            ' Returns the path actually written, which differs from the argument when the
            ' timestamped retry was used.
            sReturn = sTarget
        End If

        Return sReturn
    End Function

#End Region

End Module
