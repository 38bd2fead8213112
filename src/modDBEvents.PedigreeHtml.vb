' Builds the HTML and plain-text fragments for a dog's detail view, such as breeding statistics, a
' picture gallery, a five-generation pedigree table, property lists and honor lists. Each
' database-backed function opens its own SqlConnection on strCurrentConn and passes the dog id as
' the @DogID parameter, with Nothing turned into an empty string. It then reads the rows with a
' forward-only reader and concatenates the result into a string. Exceptions go to
' GeneralErrorHandling. The HTML builders then return sGlobalResourceTextErrorMessage, and the
' text builders return whatever text they had built before the failure. The pedigree builder runs
' no query of its own: it takes its arrays from GetDogPedigreeAsList and its ratios from the two
' Calc functions.
Partial Module modDBEvents

    ''' <summary>
    ''' Counts the dog's qualifying litters and sums their surviving female and male puppies, then
    ''' renders four glyph-prefixed lines. The same filter applies whether the dog is the sire or
    ''' the dam: status 3, or status 4 with the normal completion reason, and only visible rows. For
    ''' example, two qualifying litters with 3 female and 2 male, then 1 female and 4 male, give
    ''' throws 2, total 10, males 6 and females 4.
    ''' </summary>
    Public Function GetDogStatsHTML(sDogID As String) As String

        '#########################################################################
        'Description:   Get the HTML for the Statistics Tab
        'Parameters:    sDogID
        'Return:        HTML
        'Date           Action
        'Oct-24-16      Added
        '#########################################################################
        Dim dbConnTemp As SqlClient.SqlConnection
        ' One command object serves both queries, so the @DogID parameter added once below stays
        ' bound when only CommandText is swapped.
        Dim dbCommTemp As New SqlClient.SqlCommand
        Dim sSql As String
        Dim sHTML As String
        Dim iCounter As Integer = 0
        Dim sCase As String = ""
        Dim iCntThrows As Integer = 0
        Dim iCntLittersMale As Integer = 0
        Dim iCntLittersFemale As Integer = 0
        Dim iCntLittersTotal As Integer = 0

        dbConnTemp = New SqlClient.SqlConnection
        sHTML = ""


        Try
            dbConnTemp.ConnectionString = strCurrentConn
            dbCommTemp.Connection = dbConnTemp
            ' The parameter must be added before either query runs, because both SQL strings
            ' reference @DogID and the second query does not add it again.
            dbCommTemp.Parameters.AddWithValue("@DogID", If(sDogID, ""))


            '####################################################

            '--------------------------------------------------------
            sSql = "SELECT [thrown_female_alive], [thrown_male_alive] " _
            & " FROM [throws] WHERE ([maledog_id] = @DogID" _
            & " OR [femaledog_id] = @DogID) " _
             & " AND (status = 3 OR (status = 4 AND completion_reason_id = 'system_breed_throwcompletion_normal' ))" _
            & " AND [visible] = 1;"

            ' Write SQL Statement to Command Text
            dbCommTemp.CommandText = sSql
            ' Open Database Connection
            dbConnTemp.Open()
            ' Execute SQL Statement
            Dim dbRead As SqlClient.SqlDataReader
            ' The first reader is read to the end. The connection is then closed explicitly after
            ' the loop so that the second query can reopen it on the same command.
            dbRead = dbCommTemp.ExecuteReader(CommandBehavior.CloseConnection)
            Do While dbRead.Read = True
                ' A NULL column reads as DBNull, whose ToString is an empty string, so missing
                ' counts are skipped instead of being handed to Integer.Parse.
                If dbRead.Item("thrown_female_alive").ToString <> "" Then iCntLittersFemale = iCntLittersFemale + Integer.Parse(CStr(dbRead.Item("thrown_female_alive")))
                If dbRead.Item("thrown_male_alive").ToString <> "" Then iCntLittersMale = iCntLittersMale + Integer.Parse(CStr(dbRead.Item("thrown_male_alive")))
            Loop
            ' Close Connection
            dbConnTemp.Close()

            '--------------------------------------------------------
            sSql = "SELECT COUNT([throw_id]) AS anzahl " _
            & " FROM [throws] WHERE ([maledog_id] = @DogID" _
            & " OR [femaledog_id] = @DogID) " _
             & " AND (status = 3 OR (status = 4 AND completion_reason_id = 'system_breed_throwcompletion_normal' ))" _
            & " AND [visible] = 1;"

            ' Write SQL Statement to Command Text
            dbCommTemp.CommandText = sSql
            ' Open Database Connection
            dbConnTemp.Open()
            ' Execute SQL Statement
            Dim dbRead2 As SqlClient.SqlDataReader
            ' The second query repeats the first one's WHERE clause exactly, so the litter count
            ' and the puppy sums always describe the same set of rows; change both strings
            ' together.
            dbRead2 = dbCommTemp.ExecuteReader(CommandBehavior.CloseConnection)
            Do While dbRead2.Read = True
                ' COUNT returns exactly one row, so the loop runs once; a dog with no qualifying
                ' litters yields 0.
                iCntThrows = Integer.Parse(CStr(dbRead2.Item("anzahl")))
            Loop

            ' The total is computed inside the Try, so if either query fails it stays 0 even when
            ' the male and female sums were partly filled.
            iCntLittersTotal = iCntLittersMale + iCntLittersFemale


        Catch ex As Exception

            ' Error Message
            Call GeneralErrorHandling(ex, "n/a", "n/a", True)
            ' The error text is only a prefix: the four statistic lines below are still appended,
            ' carrying whatever counts were reached before the failure.
            sHTML = sGlobalResourceTextErrorMessage

        Finally

            ' Clean DB-connection
            dbConnTemp.Close()
            ' Close runs on success too, after the second reader's CloseConnection;
            ' SqlConnection.Close may be called on an already closed connection without raising.
            dbConnTemp = Nothing

        End Try

        '#########################################################
        'HTML ################################################
        sHTML = sHTML & "<span class=""glyphicon glyphicon-minus""></span> " & sGlobalResourceTextThrows & ": " & iCntThrows.ToString & "<br/>"
        ' The lines appear in a fixed order: throws, litter total, males, females. Each label
        ' comes from a global resource string, and each count is rendered with ToString.
        sHTML = sHTML & "<span class=""glyphicon glyphicon-minus""></span> " & sGlobalResourceTextLittersTotal & ": " & iCntLittersTotal.ToString & "<br/>"
        sHTML = sHTML & "<span class=""glyphicon glyphicon-minus""></span> " & sGlobalResourceTextDogMales & ": " & iCntLittersMale.ToString & "<br/>"
        sHTML = sHTML & "<span class=""glyphicon glyphicon-minus""></span> " & sGlobalResourceTextDogFemales & ": " & iCntLittersFemale.ToString & "<br/>"


        '###############################################################
        'Return ######################################################
        Return sHTML  'return the string

    End Function

    Public Function GetDogPicsHTML(sDogID As String) As String

        '#########################################################################
        'Description:   Get the pics HTML string
        'Parameters:    sDogID
        'Return:        HTML
        'Date           Action
        'Jan-04-17      Function added
        '#########################################################################
        Dim dbConnTemp As SqlClient.SqlConnection
        Dim dbCommTemp As New SqlClient.SqlCommand
        Dim sSql As String
        Dim sHTML As String
        Dim iCounter As Integer = 0
        Dim sDogName As String

        Dim sCaseWhere, sCaseOrder As String
        Dim sPicLines As String = ""
        Dim sPicModals As String = ""


        sHTML = ""
        ' The name is fetched and HTML-encoded before the Try, so anything
        ' GetDogNameNicknameStudid throws is not caught here; the encoded name feeds both the alt
        ' text and each modal title.
        sDogName = System.Net.WebUtility.HtmlEncode(GetDogNameNicknameStudid(sDogID))

        ' The data-target value #ModalPicture@picture_id@ must stay in step with the id
        ' ModalPicture@picture_id@ in the modal template, because that pairing is how a click on a
        ' thumbnail opens its own modal. The small-image URL is used here and the normal-size URL
        ' in the modal.
        Dim sImage As String = "<img style=""cursor:zoom-in;"" data-toggle=""modal"" data-target=""#ModalPicture@picture_id@"" src=""" & sGlobalUrlGetImageSmall & "?object=pic&id=@picture_id@"" class=""rounded-circle"" alt=""" & sDogName & """>"

        Dim sImageModal As String = ""
        ' The modal template is assembled once outside the loop and then copied per row via
        ' Replace, which substitutes every occurrence of the placeholder, both the div id and the
        ' image URL.
        sImageModal = sImageModal & "<div id=""ModalPicture@picture_id@"" class=""modal fade"" role=""dialog"">"
        sImageModal = sImageModal & "<div class=""modal-dialog modal-lg"">"
        sImageModal = sImageModal & "<div class=""modal-content"">"
        sImageModal = sImageModal & "<div class=""modal-header"">"
        sImageModal = sImageModal & "<button type=""button"" class=""close"" data-dismiss=""modal"">&times;</button> "
        sImageModal = sImageModal & "<h4 class=""modal-title"">" & sDogName & "</h4> "
        sImageModal = sImageModal & "</div>"
        sImageModal = sImageModal & "<div class=""modal-body"">"
        sImageModal = sImageModal & "<div><p align=""center""><img style=""max-width: 100%;height: auto;"" src=""" & sGlobalUrlGetImageNormal & "?object=pic&id=@picture_id@""></p></div>"
        sImageModal = sImageModal & "</div>"
        sImageModal = sImageModal & "<div class=""modal-footer""><button type=""button"" class=""btn btn-Default"" data-dismiss=""modal"">OK</button></div>"
        sImageModal = sImageModal & "</div></div></div>"

        dbConnTemp = New SqlClient.SqlConnection
        Try
            sCaseOrder = " ORDER BY changed DESC "
            ' Pictures are tied to the dog through system_objectsreferences rows whose
            ' reference_id is the picture id and whose reference_type is 'picture'; ordering by
            ' changed DESC puts the most recently changed picture first.
            sCaseWhere = " INNER JOIN system_objectsreferences On system_objectsreferences.reference_id = system_pictures.picture_id WHERE object_id = @DogID AND reference_type = 'picture' "

            sSql = "SELECT system_pictures.* FROM system_pictures " & sCaseWhere & sCaseOrder

            ' Set Connection
            dbConnTemp.ConnectionString = strCurrentConn
            dbCommTemp.Connection = dbConnTemp
            ' The dog id travels as a parameter rather than being spliced into the SQL text; a
            ' Nothing id becomes an empty string, which simply matches no rows.
            dbCommTemp.Parameters.AddWithValue("@DogID", If(sDogID, ""))
            ' Write SQL Statement to Command Text
            dbCommTemp.CommandText = sSql
            ' Open Database Connection
            dbConnTemp.Open()
            ' Execute SQL Statement
            Dim dbRead As SqlClient.SqlDataReader
            dbRead = dbCommTemp.ExecuteReader(CommandBehavior.CloseConnection)


            ' Each row contributes one thumbnail and one modal, so the two strings always hold the
            ' same number of entries and in the same order.
            Do While dbRead.Read = True

                Dim sPicID As String = dbRead.Item("picture_id").ToString
                ' Replace returns a new string and leaves the template itself unchanged, so the
                ' same template can serve every row.
                sPicLines = sPicLines & sImage.Replace("@picture_id@", sPicID) & " "
                sPicModals = sPicModals & sImageModal.Replace("@picture_id@", sPicID)

                iCounter += 1

            Loop

            ' The final string is only assembled after the loop completes, so a failure mid-read
            ' discards the partial thumbnails and the catch substitutes the error message.
            sHTML = sPicLines & "  " & sPicModals & " "

        Catch ex As Exception
            ' Error Message
            Call GeneralErrorHandling(ex, "n/a", "n/a", True)
            ' The error text replaces the whole fragment; none of the pictures read before the
            ' failure are returned.
            sHTML = sGlobalResourceTextErrorMessage

        Finally
            ' Clean DB-connection
            dbConnTemp.Close()
            dbConnTemp = Nothing
        End Try

        Return sHTML  'return the string

    End Function

    ''' <summary>
    ''' Renders a five-generation pedigree as a sideways tree in a five-column table, preceded by
    ''' two ratio figures. Ancestors sit in a flat array in which entries 1 and 2 are the parents,
    ''' and entry n has its sire at 2n+1 and its dam at 2n+2. So entries 3 to 6 are the
    ''' grandparents, 7 to 14 generation three, 15 to 30 generation four and 31 to 62 generation
    ''' five. The value is returned as a String even though the declared type is Object.
    ''' </summary>
    Public Function GetDogPedigreeHTML(sDogID As String, Optional sType As String = "") As Object

        '#########################################################################
        'Description:   Get the HTML for the Pedigree Tab
        'Parameters:    sDogID
        'Return:        HTML
        'Date           Action
        'Oct-24-16      Added
        '#########################################################################
        Dim sHTML As String = ""
        Dim sCase As String = ""
        Dim iCntZuecht As Integer = 0
        Dim iCntVerw As Integer = 0

        'Pedigree
        Dim iNodeLevelMax As Integer = 62       '5 Generationen = 2^6-2 = 62


        ' These allocations are immediately replaced by the arrays returned from
        ' GetDogPedigreeAsList. The code below therefore relies on those arrays reaching at least
        ' index 62: entry 0 of the name list holds display text and entry 1 holds the IDs.
        Dim aDogArr(iNodeLevelMax) As String
        Dim aDogIDArr(iNodeLevelMax) As String

        '########################################################
        'Read Dog The Data ##################################################
        Dim aPedi = GetDogPedigreeAsList(sDogID, iNodeLevelMax)

        ' Element 0 of the returned list is the display text per slot, and element 1 is the
        ' matching dog ID per slot. The ID array is what the ratio functions below consume.
        aDogArr = aPedi(0)
        aDogIDArr = aPedi(1)


        ' Slot 0 is skipped, so only the 62 ancestor slots are checked. An empty slot or one
        ' holding "0" is replaced with a warning label, which means the table never shows a blank
        ' cell for a missing ancestor.
        For i = 1 To iNodeLevelMax
            If aDogArr(i).ToString = "" Or aDogArr(i).ToString = "0" Then
                aDogArr(i) = "<span class=""label label-warning"">" & GlobalTextCommonNoData & "</span>"
            End If
        Next

        ' The ID array, not the label array, is passed on, so the no-data labels set above do not
        ' reach the calculation. The full slot count 62 covers all five generations.
        Dim sPerc As String = CalcAVKbyDogListAsPercent(aDogIDArr, iNodeLevelMax)
        ' 30 equals 2 + 4 + 8 + 16, which is exactly the slots of generations one to four in this
        ' numbering; generation five is left out of this figure.
        Dim sInz As String = CalcIZKbyDogListAsPercent(aDogIDArr, 30)

        ' Odd slots, which are always sires, get the male color and even slots, which are always
        ' dams, get the female color; the marker color is used only for the separator row.
        Dim sColorFemales As String = "#ff99ff"
        Dim sColorMales As String = "#99ccff"
        Dim sColorMarker As String = "#efefef"

        sHTML = sHTML & "<p>Ahnenverlust: " & sPerc & ". "
        sHTML = sHTML & "Inzucht: " & sInz & "</p>"

        ' The header defines five columns, one per generation; every body row below also spans
        ' exactly five columns so the grid stays aligned.
        sHTML = sHTML & "<table class=""table table"">"
        sHTML = sHTML & "<thead>"
        sHTML = sHTML & "<tr>"
        sHTML = sHTML & "   <th width= ""75"">1. Gen.</th>"
        sHTML = sHTML & "   <th width= ""75"">2. Gen.</th>"
        sHTML = sHTML & "   <th width= ""75"">3. Gen.</th>"
        sHTML = sHTML & "   <th width= ""75"">4. Gen.</th>"
        sHTML = sHTML & "   <th>5. Gen.</th>"
        sHTML = sHTML & "</tr>   "
        sHTML = sHTML & "</thead>"
        sHTML = sHTML & "<tbody>"

        ' Rows follow an in-order walk of the tree: a slot's sire subtree comes first, then the
        ' slot itself, then its dam subtree. A generation-g cell is preceded by g-1 empty cells
        ' and spans 6-g columns, so generation 1 spans 5, generation 3 has two empty cells and
        ' spans 3, and generation 5 takes the last column alone.
        sHTML = sHTML & "<tr>"
        sHTML = sHTML & "   <td width= ""75""></td>"
        sHTML = sHTML & "   <td width= ""75""></td>"
        sHTML = sHTML & "   <td width= ""75""></td>"
        sHTML = sHTML & "   <td width= ""75""></td>"
        ' This first row is slot 31, the sire of slot 15, which is the sire of 7, the sire of 3,
        ' the sire of 1. It is the top line of the sire's half.
        sHTML = sHTML & "   <td style=""background-color: " & sColorMales & ";"">" & aDogArr(31) & "</td>"
        sHTML = sHTML & "</tr>   "

        sHTML = sHTML & "<tr>"
        sHTML = sHTML & "   <td width= ""75""></td>"
        sHTML = sHTML & "   <td width= ""75""></td>"
        sHTML = sHTML & "   <td width= ""75""></td>"
        sHTML = sHTML & "   <td colspan = ""2"" style=""background-color: " & sColorMales & ";"">" & aDogArr(15) & "</td>"
        sHTML = sHTML & "</tr>   "

        sHTML = sHTML & "<tr>"
        sHTML = sHTML & "   <td width= ""75""></td>"
        sHTML = sHTML & "   <td width= ""75""></td>"
        sHTML = sHTML & "   <td width= ""75""></td>"
        sHTML = sHTML & "   <td width= ""75""></td>"
        sHTML = sHTML & "   <td style=""background-color: " & sColorFemales & ";"">" & aDogArr(32) & "</td>"
        sHTML = sHTML & "</tr>   "

        sHTML = sHTML & "<tr>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td colspan = ""3"" style=""background-color: " & sColorMales & ";"">" & aDogArr(7) & "</td>"
        sHTML = sHTML & " </tr>  "

        sHTML = sHTML & " <tr>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td style=""background-color: " & sColorMales & ";"">" & aDogArr(33) & "</td>"
        sHTML = sHTML & " </tr> "

        sHTML = sHTML & " <tr>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td colspan = ""2"" style=""background-color: " & sColorFemales & ";"">" & aDogArr(16) & "</td>"
        sHTML = sHTML & " </tr> "

        sHTML = sHTML & " <tr>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td style=""background-color: " & sColorFemales & ";"">" & aDogArr(34) & "</td>"
        sHTML = sHTML & " </tr> "

        sHTML = sHTML & " <tr>"
        sHTML = sHTML & " <td></td>"
        sHTML = sHTML & "    <td colspan = ""4"" style=""background-color: " & sColorMales & ";"">" & aDogArr(3) & "</td>"
        sHTML = sHTML & " </tr> "

        sHTML = sHTML & " <tr>"
        sHTML = sHTML & "   <td></td>"
        sHTML = sHTML & "   <td></td>"
        sHTML = sHTML & "   <td></td>"
        sHTML = sHTML & "   <td></td>"
        sHTML = sHTML & "   <td style=""background-color: " & sColorMales & ";"">" & aDogArr(35) & "</td>"
        sHTML = sHTML & " </tr> "

        sHTML = sHTML & " <tr>"
        sHTML = sHTML & "   <td></td>"
        sHTML = sHTML & "   <td></td>"
        sHTML = sHTML & "   <td></td>"
        sHTML = sHTML & "   <td colspan = ""2"" style=""background-color: " & sColorMales & ";"">" & aDogArr(17) & "</td>"
        sHTML = sHTML & " </tr> "

        sHTML = sHTML & " <tr>"
        sHTML = sHTML & "   <td></td>"
        sHTML = sHTML & "   <td></td>"
        sHTML = sHTML & "   <td></td>"
        sHTML = sHTML & "   <td></td>"
        sHTML = sHTML & "   <td style=""background-color: " & sColorFemales & ";"">" & aDogArr(36) & "</td>"
        sHTML = sHTML & " </tr> "

        sHTML = sHTML & " <tr>"
        sHTML = sHTML & "   <td></td>"
        sHTML = sHTML & "   <td></td>"
        sHTML = sHTML & "   <td colspan = ""3"" style=""background-color: " & sColorFemales & ";"">" & aDogArr(8) & "</td>"
        sHTML = sHTML & " </tr>"

        sHTML = sHTML & " <tr>"
        sHTML = sHTML & "   <td></td>"
        sHTML = sHTML & "   <td></td>"
        sHTML = sHTML & "   <td></td>"
        sHTML = sHTML & "   <td></td>"
        sHTML = sHTML & "   <td style=""background-color: " & sColorMales & ";"">" & aDogArr(37) & "</td>"
        sHTML = sHTML & " </tr> "

        sHTML = sHTML & " <tr>"
        sHTML = sHTML & "   <td></td>"
        sHTML = sHTML & "   <td></td>"
        sHTML = sHTML & "   <td></td>"
        sHTML = sHTML & "   <td colspan = ""2"" style=""background-color: " & sColorFemales & ";"">" & aDogArr(18) & "</td>"
        sHTML = sHTML & " </tr> "

        sHTML = sHTML & " <tr>"
        sHTML = sHTML & "   <td></td>"
        sHTML = sHTML & "   <td></td>"
        sHTML = sHTML & "   <td></td>"
        sHTML = sHTML & "   <td></td>"
        sHTML = sHTML & "   <td style=""background-color: " & sColorFemales & ";"">" & aDogArr(38) & "</td>"
        sHTML = sHTML & " </tr> "

        sHTML = sHTML & " <tr>"
        ' Slot 1, the sire, spans all five columns and sits in the middle of its half: the 15 rows
        ' above hold the subtree of slot 3 and the 15 rows below hold the subtree of slot 4.
        sHTML = sHTML & "   <td colspan= ""5"" style=""background-color: " & sColorMales & ";"">" & aDogArr(1) & "</td>"
        sHTML = sHTML & " </tr>  "

        sHTML = sHTML & "<tr>"
        sHTML = sHTML & "   <td></td>"
        sHTML = sHTML & "   <td></td>"
        sHTML = sHTML & "   <td></td>"
        sHTML = sHTML & "   <td></td>"
        sHTML = sHTML & "   <td style=""background-color: " & sColorMales & ";"">" & aDogArr(39) & "</td>"
        sHTML = sHTML & "</tr>   "

        sHTML = sHTML & "<tr>"
        sHTML = sHTML & "   <td></td>"
        sHTML = sHTML & "   <td></td>"
        sHTML = sHTML & "   <td></td>"
        sHTML = sHTML & "   <td colspan = ""2"" style=""background-color: " & sColorMales & ";"">" & aDogArr(19) & "</td>"
        sHTML = sHTML & "</tr>   "

        sHTML = sHTML & "<tr>"
        sHTML = sHTML & "   <td></td>"
        sHTML = sHTML & "   <td></td>"
        sHTML = sHTML & "   <td></td>"
        sHTML = sHTML & "   <td></td>"
        sHTML = sHTML & "   <td style=""background-color: " & sColorFemales & ";"">" & aDogArr(40) & "</td>"
        sHTML = sHTML & "</tr>   "

        sHTML = sHTML & "<tr>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td colspan = ""3"" style=""background-color: " & sColorMales & ";"">" & aDogArr(9) & "</td>"
        sHTML = sHTML & " </tr>  "

        sHTML = sHTML & " <tr>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td style=""background-color: " & sColorMales & ";"">" & aDogArr(41) & "</td>"
        sHTML = sHTML & " </tr> "

        sHTML = sHTML & " <tr>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td colspan = ""2"" style=""background-color: " & sColorFemales & ";"">" & aDogArr(20) & "</td>"
        sHTML = sHTML & " </tr> "

        sHTML = sHTML & " <tr>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td style=""background-color: " & sColorFemales & ";"">" & aDogArr(42) & "</td>"
        sHTML = sHTML & " </tr> "

        sHTML = sHTML & " <tr>"
        sHTML = sHTML & "   <td></td>"
        sHTML = sHTML & "   <td colspan = ""4"" style=""background-color: " & sColorFemales & ";"">" & aDogArr(4) & "</td>"
        sHTML = sHTML & " </tr> "

        sHTML = sHTML & " <tr>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td style=""background-color: " & sColorMales & ";"">" & aDogArr(43) & "</td>"
        sHTML = sHTML & " </tr> "

        sHTML = sHTML & " <tr>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td colspan = ""2"" style=""background-color: " & sColorMales & ";"">" & aDogArr(21) & "</td>"
        sHTML = sHTML & " </tr> "

        sHTML = sHTML & " <tr>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td style=""background-color: " & sColorFemales & ";"">" & aDogArr(44) & "</td>"
        sHTML = sHTML & " </tr> "

        sHTML = sHTML & " <tr>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td colspan = ""3"" style=""background-color: " & sColorFemales & ";"">" & aDogArr(10) & "</td>"
        sHTML = sHTML & " </tr>"

        sHTML = sHTML & " <tr>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td style=""background-color: " & sColorMales & ";"">" & aDogArr(45) & "</td>"
        sHTML = sHTML & " </tr> "

        sHTML = sHTML & " <tr>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td colspan = ""2"" style=""background-color: " & sColorFemales & ";"">" & aDogArr(22) & "</td>"
        sHTML = sHTML & " </tr> "

        sHTML = sHTML & " <tr>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td style=""background-color: " & sColorFemales & ";"">" & aDogArr(46) & "</td>"
        sHTML = sHTML & " </tr> "

        sHTML = sHTML & "  <tr>"
        ' A single full-width marker row separates the sire's 31 rows from the dam's 31 rows; it
        ' is the only row not tied to a slot.
        sHTML = sHTML & " <td colspan=""5"" style=""background-color: " & sColorMarker & ";"">..</td>"
        sHTML = sHTML & " </tr> "

        sHTML = sHTML & " <tr>"
        sHTML = sHTML & "   <td></td>"
        sHTML = sHTML & "   <td></td>"
        sHTML = sHTML & "   <td></td>"
        sHTML = sHTML & "   <td></td>"
        sHTML = sHTML & "   <td style=""background-color: " & sColorMales & ";"">" & aDogArr(47) & "</td>"
        sHTML = sHTML & " </tr>   "

        sHTML = sHTML & " <tr>"
        sHTML = sHTML & "   <td></td>"
        sHTML = sHTML & "   <td></td>"
        sHTML = sHTML & "   <td></td>"
        sHTML = sHTML & "   <td colspan = ""2"" style=""background-color: " & sColorMales & ";"">" & aDogArr(23) & "</td>"
        sHTML = sHTML & " </tr>   "

        sHTML = sHTML & " <tr>"
        sHTML = sHTML & "   <td></td>"
        sHTML = sHTML & "   <td></td>"
        sHTML = sHTML & "   <td></td>"
        sHTML = sHTML & "   <td></td>"
        sHTML = sHTML & "   <td style=""background-color: " & sColorFemales & ";"">" & aDogArr(48) & "</td>"
        sHTML = sHTML & " </tr>   "

        sHTML = sHTML & "<tr>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td colspan = ""3"" style=""background-color: " & sColorMales & ";"">" & aDogArr(11) & "</td>"
        sHTML = sHTML & " </tr>  "

        sHTML = sHTML & " <tr>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td style=""background-color: " & sColorMales & ";"">" & aDogArr(49) & "</td>"
        sHTML = sHTML & " </tr> "

        sHTML = sHTML & " <tr>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td colspan = ""2"" style=""background-color: " & sColorFemales & ";"">" & aDogArr(24) & "</td>"
        sHTML = sHTML & " </tr> "

        sHTML = sHTML & " <tr>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td style=""background-color: " & sColorFemales & ";"">" & aDogArr(50) & "</td>"
        sHTML = sHTML & " </tr> "

        sHTML = sHTML & " <tr>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td colspan = ""4"" style=""background-color: " & sColorMales & ";"">" & aDogArr(5) & "</td>"
        sHTML = sHTML & " </tr> "

        sHTML = sHTML & " <tr>"
        sHTML = sHTML & "   <td></td>"
        sHTML = sHTML & "   <td></td>"
        sHTML = sHTML & "   <td></td>"
        sHTML = sHTML & "   <td></td>"
        sHTML = sHTML & "   <td style=""background-color: " & sColorMales & ";"">" & aDogArr(51) & "</td>"
        sHTML = sHTML & " </tr> "

        sHTML = sHTML & " <tr>"
        sHTML = sHTML & "   <td></td>"
        sHTML = sHTML & "   <td></td>"
        sHTML = sHTML & "   <td></td>"
        sHTML = sHTML & "   <td colspan = ""2"" style=""background-color: " & sColorMales & ";"">" & aDogArr(25) & "</td>"
        sHTML = sHTML & " </tr> "

        sHTML = sHTML & " <tr>"
        sHTML = sHTML & "   <td></td>"
        sHTML = sHTML & "   <td></td>"
        sHTML = sHTML & "   <td></td>"
        sHTML = sHTML & "   <td></td>"
        sHTML = sHTML & "   <td style=""background-color: " & sColorFemales & ";"">" & aDogArr(52) & "</td>"
        sHTML = sHTML & " </tr> "

        sHTML = sHTML & " <tr>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td colspan = ""3"" style=""background-color: " & sColorFemales & ";"">" & aDogArr(12) & "</td>"
        sHTML = sHTML & " </tr>"

        sHTML = sHTML & " <tr>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td style=""background-color: " & sColorMales & ";"">" & aDogArr(53) & "</td>"
        sHTML = sHTML & " </tr> "

        sHTML = sHTML & " <tr>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td colspan = ""2"" style=""background-color: " & sColorFemales & ";"">" & aDogArr(26) & "</td>"
        sHTML = sHTML & " </tr> "

        sHTML = sHTML & " <tr>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td style=""background-color: " & sColorFemales & ";"">" & aDogArr(54) & "</td>"
        sHTML = sHTML & " </tr> "

        sHTML = sHTML & " <tr>"
        ' Slot 2, the dam, spans all five columns, with the subtree of slot 5 above it and the
        ' subtree of slot 6 below it, mirroring the sire's half.
        sHTML = sHTML & "   <td colspan = ""5"" style=""background-color: " & sColorFemales & ";"">" & aDogArr(2) & "</td>"
        sHTML = sHTML & " </tr>  "

        sHTML = sHTML & " <tr>"
        sHTML = sHTML & "   <td></td>"
        sHTML = sHTML & "   <td></td>"
        sHTML = sHTML & "   <td></td>"
        sHTML = sHTML & "   <td></td>"
        sHTML = sHTML & "   <td style=""background-color: " & sColorMales & ";"">" & aDogArr(55) & "</td>"
        sHTML = sHTML & "</tr>"
        sHTML = sHTML & " <tr>"
        sHTML = sHTML & "   <td></td>"
        sHTML = sHTML & "   <td></td>"
        sHTML = sHTML & "   <td></td>"
        sHTML = sHTML & "   <td colspan = ""2"" style=""background-color: " & sColorMales & ";"">" & aDogArr(27) & "</td>"
        sHTML = sHTML & "</tr>"
        sHTML = sHTML & " <tr>"
        sHTML = sHTML & "   <td></td>"
        sHTML = sHTML & "   <td></td>"
        sHTML = sHTML & "   <td></td>"
        sHTML = sHTML & "   <td></td>"
        sHTML = sHTML & "   <td style=""background-color: " & sColorFemales & ";"">" & aDogArr(56) & "</td>"
        sHTML = sHTML & "</tr>"
        sHTML = sHTML & " <tr>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td colspan = ""3"" style=""background-color: " & sColorMales & ";"">" & aDogArr(13) & "</td>"
        sHTML = sHTML & " </tr>  "

        sHTML = sHTML & " <tr>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td style=""background-color: " & sColorMales & ";"">" & aDogArr(57) & "</td>"
        sHTML = sHTML & " </tr> "

        sHTML = sHTML & " <tr>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td colspan = ""2"" style=""background-color: " & sColorFemales & ";"">" & aDogArr(28) & "</td>"
        sHTML = sHTML & " </tr> "

        sHTML = sHTML & " <tr>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td style=""background-color: " & sColorFemales & ";"">" & aDogArr(58) & "</td>"
        sHTML = sHTML & " </tr> "

        sHTML = sHTML & " <tr>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td colspan = ""4"" style=""background-color: " & sColorFemales & ";"">" & aDogArr(6) & "</td>"
        sHTML = sHTML & " </tr> "

        sHTML = sHTML & " <tr>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td style=""background-color: " & sColorMales & ";"">" & aDogArr(59) & "</td>"
        sHTML = sHTML & " </tr> "

        sHTML = sHTML & " <tr>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td colspan = ""2"" style=""background-color: " & sColorMales & ";"">" & aDogArr(29) & "</td>"
        sHTML = sHTML & " </tr> "

        sHTML = sHTML & " <tr>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td style=""background-color: " & sColorFemales & ";"">" & aDogArr(60) & "</td>"
        sHTML = sHTML & " </tr> "

        sHTML = sHTML & " <tr>"
        sHTML = sHTML & "   <td></td>"
        sHTML = sHTML & "   <td></td>"
        sHTML = sHTML & "   <td colspan = ""3"" style=""background-color: " & sColorFemales & ";"">" & aDogArr(14) & "</td>"
        sHTML = sHTML & " </tr>"

        sHTML = sHTML & " <tr>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td style=""background-color: " & sColorMales & ";"">" & aDogArr(61) & "</td>"
        sHTML = sHTML & " </tr> "

        sHTML = sHTML & " <tr>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td colspan = ""2"" style=""background-color: " & sColorFemales & ";"">" & aDogArr(30) & "</td>"
        sHTML = sHTML & " </tr> "

        sHTML = sHTML & " <tr>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td></td>"
        sHTML = sHTML & "    <td style=""background-color: " & sColorFemales & ";"">" & aDogArr(62) & "</td>"
        sHTML = sHTML & " </tr> "


        ' In total the body has 63 rows: one per slot 1 to 62 plus the marker row. Each slot
        ' appears exactly once, so adding a generation means renumbering and reordering these
        ' rows.
        sHTML = sHTML & "</tbody>"
        sHTML = sHTML & "</table>"

        '############################################
        'REturn the table #######################################
        Return sHTML

    End Function

    ''' <summary>
    ''' Joins a dog's property values to their property definitions and returns one comma-separated
    ''' line. The object_type is matched as a substring of the given type, so the default "dog" also
    ''' matches any type text that contains it. The declared return type is Object, but the value is
    ''' always the accumulated string; on failure, the text read so far is returned.
    ''' </summary>
    Public Function GetDogPropertiesAsTextbyDogID(sDogID As String, Optional sPropertyType As String = "dog")


        '########################################################################################################################
        'Get Properties as Text
        'Date           Action
        'Mar-08-18      Added 
        '#########################################################################################################################
        Dim dbConnection As SqlClient.SqlConnection
        Dim dbCommand As New SqlClient.SqlCommand
        Dim dbReader As SqlClient.SqlDataReader
        Dim sSql As String

        Dim sText As String = ""
        Dim iCounter As Integer = 0
        Dim sCaseWhere As String = ""
        Dim sCaseOrder As String = ""

        '-----------------------------------------
        sCaseOrder = "properties.itemorder, measure_date DESC"

        dbConnection = New SqlClient.SqlConnection

        sText = ""
        Try

            ' The order clause is wrapped only when non-empty; here it always is, giving itemorder
            ' first and then the newest measure_date within each property.
            If sCaseOrder <> "" Then sCaseOrder = " ORDER BY " & sCaseOrder & " "

            dbConnection.ConnectionString = strCurrentConn
            dbCommand.Connection = dbConnection

            '#########################################
            sSql = "SELECT [propertiesvalues].*, [properties].* , properties.property_name AS propertyname FROM propertiesvalues  INNER JOIN properties ON properties.property_id = propertiesvalues.property_id WHERE  propertiesvalues.object_id = @DogID AND propertiesvalues.object_type LIKE '%' + @PropertyType + '%' " & sCaseWhere & " " & sCaseOrder
            dbCommand.CommandText = sSql
            dbCommand.Parameters.AddWithValue("@DogID", If(sDogID, ""))
            dbCommand.Parameters.AddWithValue("@PropertyType", If(sPropertyType, ""))

            ' Open Database Connection
            dbConnection.Open()
            ' Execute SQL Statement
            dbReader = dbCommand.ExecuteReader(CommandBehavior.CloseConnection)

            ' Every row appends a separator before its item once the text is non-empty, even when
            ' the item itself is empty. Two rows that match no rule below therefore still leave ",
            ' " between them.
            Do While dbReader.Read
                Dim sPropertyItem As String = ""
                Dim sLine As String = ""
                ' The item defaults to the property_id when a measure date exists; the value_show
                ' flags below can then overwrite it.
                If dbReader.Item("measure_date").ToString <> "" Then sPropertyItem = dbReader.Item("property_id").ToString

                ' The value_show checks run in order and the last matching one wins. Only
                ' value_show2 differs: it also appends value_listtext. For example, ids p1
                ' (value_show1 = 1) and p2 (value_show2 = 1, list text "x") give "p1, p2, x".
                If dbReader.Item("value_show1") = 1 Then sPropertyItem = dbReader.Item("property_id").ToString
                If dbReader.Item("value_show2") = 1 Then sPropertyItem = dbReader.Item("property_id").ToString & ", " & dbReader.Item("value_listtext").ToString
                If dbReader.Item("value_show3") = 1 Then sPropertyItem = dbReader.Item("property_id").ToString
                If dbReader.Item("value_show4") = 1 Then sPropertyItem = dbReader.Item("property_id").ToString
                If dbReader.Item("value_show5") = 1 Then sPropertyItem = dbReader.Item("property_id").ToString
                If dbReader.Item("value_show6") = 1 Then sPropertyItem = dbReader.Item("property_id").ToString

                ' The separator is keyed on the accumulated text, not on the counter, so an empty
                ' first item causes the second item to be written without a leading comma.
                If sText <> "" Then
                    sText = sText & ", "
                End If

                sText = sText & sPropertyItem

                iCounter += 1

            Loop


        Catch ex As Exception

            'Error Message
            Call GeneralErrorHandling(ex, "n/a", "n/a", True)

        Finally

            'Clean
            dbConnection.Close()
            dbConnection = Nothing

        End Try


        'Give value back
        GetDogPropertiesAsTextbyDogID = sText

    End Function

    ''' <summary>
    ''' Lists a dog's visible honors, ordered by category, then type, then newest date. Each row is
    ''' kept only if both its category and its type are reported visible. With sOption "S" only the
    ''' short names are joined with " / "; any other option gives the long form joined with " , ".
    ''' The declared return type is Object, but the value is always the accumulated string.
    ''' </summary>
    Public Function GetDogHonorsAsTextbyDogID(sDogID As String, Optional sOption As String = "L")

        '########################################################################################################################
        'Get Honors - als text
        'Date           Action
        'Jan-03-18      Added Try..Catch
        '#########################################################################################################################
        Dim dbConnection As SqlClient.SqlConnection
        Dim dbCommand As New SqlClient.SqlCommand
        Dim dbReader As SqlClient.SqlDataReader
        Dim sSql As String

        Dim sText As String = ""
        Dim iCounter As Integer = 0

        Dim sHonorName As String        'Honorname
        Dim sHonorShortName As String   'Honor short name

        Dim sDate As Date               'Honor date
        Dim sEvent As String            'Event
        Dim sLocation As String         'Event location
        Dim sJudge As String            'Judge


        dbConnection = New SqlClient.SqlConnection

        sText = ""
        Try

            dbConnection.ConnectionString = strCurrentConn
            dbCommand.Connection = dbConnection

            '##############################################################
            sSql = "SELECT * FROm [dogs_honors] WHERE  dog_id = @DogID AND visible= 1 ORDER BY categoryorder, typeorder, honor_date DESC"

            ' The row visibility filter in SQL is separate from the category and type checks
            ' applied per row below; an honor must pass both to appear.
            dbCommand.CommandText = sSql
            dbCommand.Parameters.AddWithValue("@DogID", If(sDogID, ""))

            ' Open Database Connection
            dbConnection.Open()
            ' Execute SQL Statement
            dbReader = dbCommand.ExecuteReader(CommandBehavior.CloseConnection)

            Do While dbReader.Read = True
                Dim sDogNameSub As String = ""

                sHonorName = dbReader.Item("honorname1").ToString
                sHonorShortName = dbReader.Item("honorshortname1").ToString
                ' CDate is applied to the raw column value. If the value cannot be converted, for
                ' instance a NULL date, CDate throws; the catch then logs the error and the honors
                ' collected so far are returned.
                sDate = CDate(dbReader.Item("honor_date"))
                sEvent = dbReader.Item("event").ToString
                sLocation = dbReader.Item("event_location").ToString
                sJudge = dbReader.Item("judge_name").ToString

                Dim bOK As Boolean = False
                ' And, not AndAlso, is used here, so both visibility functions are called for
                ' every row even when the first one returns False.
                If IsHonorCategoryVisiblebyID(CStr(dbReader.Item("honorcategory_id"))) And IsHonorTypeVisiblebyID(CStr(dbReader.Item("honortype_id"))) Then bOK = True

                If bOK Then
                    ' Only an exact upper-case "S" selects the short form; every other value,
                    ' including the default "L", falls to the long form.
                    If sOption = "S" Then
                        If sText <> "" Then sText = sText & " / "
                        sText = sText & sHonorShortName
                    Else
                        ' Each optional part is prefixed with its separator only when present, so
                        ' absent parts leave no stray " - " or "/".
                        If sEvent <> "" Then
                            sEvent = " - " & sEvent
                        End If

                        If sLocation <> "" Then
                            sLocation = "/" & sLocation
                        End If

                        If sJudge <> "" Then
                            sJudge = "/" & sJudge
                        End If

                        ' The date precision depends on the event. With an event named "Show" on 3
                        ' May 2017 the suffix is "(03.05.2017)"; without an event it is just
                        ' "(2017)". The check works after the prefixing above because an empty
                        ' event stays empty.
                        If sEvent = "" Then
                            sDogNameSub = Format(sDate, "yyyy").ToString
                        Else
                            sDogNameSub = Format(sDate, "dd.MM.yyyy").ToString
                        End If

                        If sText <> "" Then
                            sText = sText & " , "
                        End If

                        ' A full entry reads, for example, "CAC - Show/Town/J (03.05.2017)", which
                        ' is honor name, event, location and judge, followed by the date.
                        sText = sText & sHonorName & sEvent & sLocation & sJudge & " (" & sDogNameSub & ")"
                    End If


                End If
                iCounter += 1

            Loop


        Catch ex As Exception

            'Error Message
            Call GeneralErrorHandling(ex, "n/a", "n/a", True)

        Finally

            'Clean
            dbConnection.Close()
            dbConnection = Nothing

        End Try


        'Give value back
        GetDogHonorsAsTextbyDogID = sText

    End Function

End Module
