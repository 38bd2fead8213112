Imports System.IO
Imports System.Xml
Imports System.Text
Imports System.Security
Imports System.Data.Odbc
Imports System.Data.SqlClient
Imports System.Security.Cryptography

Module modWorkflows

    Private sResourceAll As String = "Alle"
    ''' <summary>
    ''' Display labels for the type column of the change list built by GetListLastChangesAsHTML, one
    ''' per collected table; sResourceNoData replaces the whole table when that list collects no
    ''' rows at all.
    ''' </summary>
    Private sResourceDog As String = "Hund"
    Private sResourceKennel As String = "Zuchtstätte"
    Private sResourceAdress As String = "Adresse"
    Private sResourceThrow As String = "Wurf"
    Private sResourceControl As String = "Kontrolle"
    Private sResourceNoData As String = "keine Daten gefunden für diese Abfrage."


    ''' <summary>
    ''' Catalogue of the workflows a task can run, filled by GlobalLoadWorksflows. The first index
    ''' is the function id that RunTaskNow switches on, column 1 holds the title, and column 10 + n
    ''' holds the prompt for task parameter n. For function 5, for instance, column 11 asks for the
    ''' status that RunTaskNow passes on from para1, and column 15 asks for the text block name from
    ''' para5. Row 0 column 0 holds the highest filled index. The declared bounds allow indexes up
    ''' to 50 and columns up to 20.
    ''' </summary>
    Public GlobalWorkflowList(50, 20) As String


    ''' <summary>
    ''' Fills rows 1 to 10 of GlobalWorkflowList with German titles and parameter prompts; an empty
    ''' string leaves a parameter slot without a prompt. It must run before any code reads the list.
    ''' Running it again overwrites the same cells, and columns 2 to 10 are never written here.
    ''' </summary>
    Public Sub GlobalLoadWorksflows()
        Dim Index As Integer

        ' Each block sets the row index first and then writes the title into column 1 and the
        ' prompts into columns 11 to 20 of that row. A new workflow therefore needs a new block
        ' with the next index. Whatever index the last block sets ends up in row 0 column 0 as
        ' text.
        Index = 1
        GlobalWorkflowList(Index, 1) = "Liste der nächsten Würfe versenden"
        GlobalWorkflowList(Index, 11) = "Anzahl Tage für Ausblick  0=alle"
        GlobalWorkflowList(Index, 12) = "Absender Adresse"
        GlobalWorkflowList(Index, 13) = "Empfänger Adresse"
        GlobalWorkflowList(Index, 14) = "E-Mail Subject"
        GlobalWorkflowList(Index, 15) = ""
        GlobalWorkflowList(Index, 16) = ""
        GlobalWorkflowList(Index, 17) = ""
        GlobalWorkflowList(Index, 18) = ""
        GlobalWorkflowList(Index, 19) = ""
        GlobalWorkflowList(Index, 20) = ""

        Index = 2
        GlobalWorkflowList(Index, 1) = "Liste der nächsten Würfe (inkl. Kontrollen) versenden"
        GlobalWorkflowList(Index, 11) = "Anzahl Tage für Ausblick  0=alle"
        GlobalWorkflowList(Index, 12) = "Absender Adresse"
        GlobalWorkflowList(Index, 13) = "Empfänger Adresse"
        GlobalWorkflowList(Index, 14) = "E-Mail Subject"
        GlobalWorkflowList(Index, 15) = ""
        GlobalWorkflowList(Index, 16) = ""
        GlobalWorkflowList(Index, 17) = ""
        GlobalWorkflowList(Index, 18) = ""
        GlobalWorkflowList(Index, 19) = ""
        GlobalWorkflowList(Index, 20) = ""

        Index = 3
        GlobalWorkflowList(Index, 1) = "Alle Änderungen an Elementen versenden"
        GlobalWorkflowList(Index, 11) = "Anzahl Tage zurück"
        GlobalWorkflowList(Index, 12) = "Absender Adresse"
        GlobalWorkflowList(Index, 13) = "Empfänger Adresse"
        GlobalWorkflowList(Index, 14) = "E-Mail Subject"
        GlobalWorkflowList(Index, 15) = ""
        GlobalWorkflowList(Index, 16) = ""
        GlobalWorkflowList(Index, 17) = ""
        GlobalWorkflowList(Index, 18) = ""
        GlobalWorkflowList(Index, 19) = ""
        GlobalWorkflowList(Index, 20) = ""


        Index = 4
        GlobalWorkflowList(Index, 1) = "Würfe ohne freie Welpen nach Abgabetermin abschliessen"
        GlobalWorkflowList(Index, 11) = "Anzahl Tage nach Abgabetermin"
        GlobalWorkflowList(Index, 12) = ""
        GlobalWorkflowList(Index, 13) = ""
        GlobalWorkflowList(Index, 14) = ""
        GlobalWorkflowList(Index, 15) = ""
        GlobalWorkflowList(Index, 16) = ""
        GlobalWorkflowList(Index, 17) = ""
        GlobalWorkflowList(Index, 18) = ""
        GlobalWorkflowList(Index, 19) = ""
        GlobalWorkflowList(Index, 20) = ""

        Index = 5
        GlobalWorkflowList(Index, 1) = "Mail an Züchter anhand Wurf Status"
        GlobalWorkflowList(Index, 11) = "Status des Wurfes = 2, 3 oder 4"
        GlobalWorkflowList(Index, 12) = "Anzahl Tage nach Datum von Status"
        GlobalWorkflowList(Index, 13) = "E-Mail Subject"
        GlobalWorkflowList(Index, 14) = "Absender Adresse"
        GlobalWorkflowList(Index, 15) = "Name des Textblockes"
        GlobalWorkflowList(Index, 16) = ""
        GlobalWorkflowList(Index, 17) = ""
        GlobalWorkflowList(Index, 18) = ""
        GlobalWorkflowList(Index, 19) = ""
        GlobalWorkflowList(Index, 20) = ""

        Index = 6
        GlobalWorkflowList(Index, 1) = "Export CSV-Datei mit Züchterliste"
        GlobalWorkflowList(Index, 11) = "Name der Datei"
        GlobalWorkflowList(Index, 12) = "Order/Pfad"
        GlobalWorkflowList(Index, 13) = "Interne = 1"
        GlobalWorkflowList(Index, 14) = "Externe = 1"
        GlobalWorkflowList(Index, 15) = "Aktive = 1"
        GlobalWorkflowList(Index, 16) = "Inaktive = 1"
        GlobalWorkflowList(Index, 17) = ""
        GlobalWorkflowList(Index, 18) = ""
        GlobalWorkflowList(Index, 19) = ""
        GlobalWorkflowList(Index, 20) = ""

        Index = 7
        GlobalWorkflowList(Index, 1) = "Export CSV-Datei mit Wurfliste"
        GlobalWorkflowList(Index, 11) = "Name der Datei"
        GlobalWorkflowList(Index, 12) = "Order/Pfad"
        GlobalWorkflowList(Index, 13) = "Status Geplant = 1"
        GlobalWorkflowList(Index, 14) = "Status Gedeckt = 1"
        GlobalWorkflowList(Index, 15) = "Status Geworfen = 1"
        GlobalWorkflowList(Index, 16) = "Status Abgeschlossen = 1"
        GlobalWorkflowList(Index, 17) = ""
        GlobalWorkflowList(Index, 18) = ""
        GlobalWorkflowList(Index, 19) = ""
        GlobalWorkflowList(Index, 20) = ""

        Index = 8
        GlobalWorkflowList(Index, 1) = "Fastfield Formulare verarbeiten"
        GlobalWorkflowList(Index, 11) = "Pfad und Ordner der Inbox"
        GlobalWorkflowList(Index, 12) = "Pfad und Ordner der Ablage"
        GlobalWorkflowList(Index, 13) = ""
        GlobalWorkflowList(Index, 14) = ""
        GlobalWorkflowList(Index, 15) = ""
        GlobalWorkflowList(Index, 16) = ""
        GlobalWorkflowList(Index, 17) = ""
        GlobalWorkflowList(Index, 18) = ""
        GlobalWorkflowList(Index, 19) = ""
        GlobalWorkflowList(Index, 20) = ""


        Index = 9
        GlobalWorkflowList(Index, 1) = "SQL Statement ausführen"
        GlobalWorkflowList(Index, 11) = ""
        GlobalWorkflowList(Index, 12) = ""
        GlobalWorkflowList(Index, 13) = ""
        GlobalWorkflowList(Index, 14) = ""
        GlobalWorkflowList(Index, 15) = ""
        GlobalWorkflowList(Index, 16) = ""
        GlobalWorkflowList(Index, 17) = ""
        GlobalWorkflowList(Index, 18) = ""
        GlobalWorkflowList(Index, 19) = ""
        ' Function 9 has a prompt only in column 20. That is the slot RunTaskNow reads as para10
        ' and hands to RunSQLasTask as the statement text.
        GlobalWorkflowList(Index, 20) = "SQL Statement"

        ' Function 10 takes server, user, password, folder, condition and subject keyword from the
        ' first six slots. RunTaskNow turns para7 to para10 into the four Boolean flags it passes
        ' to the attachment routine.
        Index = 10
        GlobalWorkflowList(Index, 1) = "Anhänge von Emails speichern"
        GlobalWorkflowList(Index, 11) = "IMAP-Server"
        GlobalWorkflowList(Index, 12) = "Benutzername"
        GlobalWorkflowList(Index, 13) = "Passwort"
        GlobalWorkflowList(Index, 14) = "Pfad zur Ablage, zB. D:\abc\"
        GlobalWorkflowList(Index, 15) = "Bedingung 1|2|3"
        GlobalWorkflowList(Index, 16) = "Schlüsselwort im Betreff 1|2|3"
        GlobalWorkflowList(Index, 17) = "Unterordner erstellen aus Schlüsselwert 1 = 1"
        GlobalWorkflowList(Index, 18) = "Unterordner erstellen aus Schlüsselwert 2 = 1"
        GlobalWorkflowList(Index, 19) = "Unterordner erstellen aus Schlüsselwert 3 = 1"
        GlobalWorkflowList(Index, 20) = "Löschen nach Verarbeitung = 1"


        'letzte Zeile steht index
        GlobalWorkflowList(0, 0) = Index

    End Sub

    ''' <summary>
    ''' Loads every system_tasks row whose task_id equals TaskId and dispatches each one by its
    ''' function_id to the matching workflow routine. Each routine gets the row's client_id,
    ''' function_id, plan_type and para columns as text. Returns True when at least one row had a
    ''' function_id from "1" to "10"; rows with any other id are ignored, and no rows means False.
    ''' No Try block wraps the loop, so an exception from a handler or a CInt conversion stops
    ''' processing there and reaches the caller.
    ''' </summary>
    Function RunTaskNow(TaskId As String) As Boolean
        Dim bReturn As Boolean

        Dim objCommand As New SqlCommand
        Dim strSQL As String
        Dim dbConnect As System.Data.SqlClient.SqlConnection
        Dim objReader As SqlDataReader

        bReturn = False
        dbConnect = New SqlConnection
        dbConnect.ConnectionString = strCurrentConn
        objCommand.Connection = dbConnect
        ' The task id goes in as a parameter. Several rows may share it, and each one is run in
        ' the order the reader returns them.
        strSQL = "SELECT * FROM system_tasks WHERE [task_id] = @task_id "
        objCommand.CommandText = strSQL
        objCommand.Parameters.AddWithValue("@task_id", TaskId)
        dbConnect.Open()
        ' CloseConnection ties the connection to the reader's lifetime. The explicit Close after
        ' the loop still releases it once all rows are handled.
        objReader = objCommand.ExecuteReader(CommandBehavior.CloseConnection)
        Dim i As Integer = 0
        While objReader.Read()

            ' The function id is compared as text, so the column value must read exactly "1" to
            ' "10", with no leading zero or padding.
            Select Case objReader.Item("function_id").ToString
                Case "1"
                    ' Functions 1, 2 and 3 share one mail builder. CreateEmail2Queue picks the
                    ' HTML list to embed from the function id it receives as sTaskID.
                    CreateEmail2Queue(objReader.Item("client_id").ToString, objReader.Item("function_id").ToString, objReader.Item("plan_type").ToString, objReader.Item("para1").ToString, objReader.Item("para2").ToString, objReader.Item("para3").ToString, objReader.Item("para4").ToString, objReader.Item("para5").ToString, objReader.Item("para6").ToString, objReader.Item("para7").ToString, objReader.Item("para8").ToString, objReader.Item("para9").ToString, objReader.Item("para10").ToString)
                    bReturn = True

                Case "2"
                    CreateEmail2Queue(objReader.Item("client_id").ToString, objReader.Item("function_id").ToString, objReader.Item("plan_type").ToString, objReader.Item("para1").ToString, objReader.Item("para2").ToString, objReader.Item("para3").ToString, objReader.Item("para4").ToString, objReader.Item("para5").ToString, objReader.Item("para6").ToString, objReader.Item("para7").ToString, objReader.Item("para8").ToString, objReader.Item("para9").ToString, objReader.Item("para10").ToString)
                    bReturn = True

                Case "3"
                    CreateEmail2Queue(objReader.Item("client_id").ToString, objReader.Item("function_id").ToString, objReader.Item("plan_type").ToString, objReader.Item("para1").ToString, objReader.Item("para2").ToString, objReader.Item("para3").ToString, objReader.Item("para4").ToString, objReader.Item("para5").ToString, objReader.Item("para6").ToString, objReader.Item("para7").ToString, objReader.Item("para8").ToString, objReader.Item("para9").ToString, objReader.Item("para10").ToString)
                    bReturn = True

                Case "4"
                    ' Para1 is converted with CInt, so an empty or non-numeric value throws here.
                    ' It is the number of days added on top of the client's leave setting before a
                    ' litter is closed.
                    SetThrowStatusToClose(objReader.Item("client_id").ToString, CInt(objReader.Item("para1")))
                    bReturn = True

                Case "5"
                    ' The parameters are reordered for the callee: para1 is the litter status,
                    ' para3 the subject and para5 the text block name. Para2 is the day offset
                    ' converted with CInt, and para4 is the sender. This matches the prompts in
                    ' columns 11 to 15 of row 5.
                    CreateMail2KennelbyThrowStatus(objReader.Item("client_id").ToString, objReader.Item("function_id").ToString, objReader.Item("plan_type").ToString, objReader.Item("para1").ToString, objReader.Item("para3").ToString, objReader.Item("para5").ToString, CInt(objReader.Item("para2").ToString), objReader.Item("para4").ToString)
                    bReturn = True

                Case "6"
                    ' Both CSV exports take para1 as the file name and para2 as the folder. Para3
                    ' to para6 are "1" flags that select which rows are written.
                    ExportKennelsToCSV(objReader.Item("client_id").ToString, objReader.Item("function_id").ToString, objReader.Item("plan_type").ToString, objReader.Item("para1").ToString, objReader.Item("para2").ToString, objReader.Item("para3").ToString, objReader.Item("para4").ToString, objReader.Item("para5").ToString, objReader.Item("para6").ToString)
                    bReturn = True

                Case "7"
                    ExportLittersToCSV(objReader.Item("client_id").ToString, objReader.Item("function_id").ToString, objReader.Item("plan_type").ToString, objReader.Item("para1").ToString, objReader.Item("para2").ToString, objReader.Item("para3").ToString, objReader.Item("para4").ToString, objReader.Item("para5").ToString, objReader.Item("para6").ToString)
                    bReturn = True
                Case "8"
                    ' Para1 is the inbox folder of submitted forms, and para2 is the archive root
                    ' the forms are filed under.
                    ImportFastFieldForms(objReader.Item("client_id").ToString, objReader.Item("function_id").ToString, objReader.Item("plan_type").ToString, objReader.Item("para1").ToString, objReader.Item("para2").ToString, objReader.Item("para3").ToString, objReader.Item("para4").ToString, objReader.Item("para5").ToString, objReader.Item("para6").ToString)
                    bReturn = True

                Case "9"
                    ' Only para10 is used; it carries the SQL text configured for the task.
                    RunSQLasTask(objReader.Item("client_id").ToString, objReader.Item("para10").ToString)
                    bReturn = True
                Case "10"
                    Dim bDeleteMails As Boolean = False
                    Dim bFolder1 As Boolean = False
                    Dim bFolder2 As Boolean = False
                    Dim bFolder3 As Boolean = False

                    ' Each of para7 to para10 turns on its flag only when it is exactly "1". Any
                    ' other text, including an empty column, leaves the flag False.
                    If objReader.Item("para7").ToString = "1" Then

                        bDeleteMails = True
                    End If
                    If objReader.Item("para8").ToString = "1" Then

                        bFolder1 = True
                    End If
                    If objReader.Item("para9").ToString = "1" Then

                        bFolder2 = True
                    End If
                    If objReader.Item("para10").ToString = "1" Then

                        bFolder3 = True
                    End If
                    ' The first six parameters are passed through unchanged, followed by the four
                    ' flags in the order delete, folder 1, folder 2, folder 3.
                    modEmail.SaveAttachementsOfEmailToFolder(objReader.Item("client_id").ToString, objReader.Item("function_id").ToString, objReader.Item("para1").ToString, objReader.Item("para2").ToString, objReader.Item("para3").ToString, objReader.Item("para4").ToString, objReader.Item("para5").ToString, objReader.Item("para6").ToString, bDeleteMails, bFolder1, bFolder2, bFolder3)
                    bReturn = True

            End Select
        End While
        dbConnect.Close()
        dbConnect = Nothing

        Return bReturn
    End Function

    ''' <summary>
    ''' Executes the given text as a non-query command on the current connection string and writes
    ''' start, finished, error or "bad word" entries to the task log. The statement runs only when
    ''' it is non-empty and its lowercase form contains none of the substrings "drop", "delete" or
    ''' "grant". This is a plain substring search, so a statement such as UPDATE t SET deleted = 1
    ''' is rejected as well.
    ''' </summary>
    Function RunSQLasTask(sClientID As String, Optional sCommand As String = "") As String
        Dim objCommand As New SqlCommand

        Dim dbConnect As System.Data.SqlClient.SqlConnection
        Dim strSQL As String
        Dim objReader As SqlDataReader
        Dim iCounter As Integer = 0
        Dim strOtherCommands As String = ""

        CreateNewLogEntry("task", "RunSQL", "start", sGlobalAccountID, sGlobalCustomerID)

        dbConnect = New System.Data.SqlClient.SqlConnection

        Dim sReturn As String = ""

        ' The three keyword tests are combined with And, so all of them are evaluated. An empty
        ' command also skips execution and is logged as "bad word".
        If sCommand <> "" And sCommand.ToLower.IndexOf("drop") = -1 And sCommand.ToLower.IndexOf("delete") = -1 And sCommand.ToLower.IndexOf("grant") = -1 Then
            Try
                ' Doubled single quotes are collapsed to one before running. A statement stored as
                ' SET a = ''x'' therefore runs as SET a = 'x'.
                sCommand = sCommand.Replace("''", "'")
                dbConnect.ConnectionString = strCurrentConn
                dbConnect.Open()
                objCommand.Connection = dbConnect
                objCommand.CommandText = sCommand
                ' ExecuteNonQuery returns the number of affected rows, which is converted to text
                ' in sReturn.
                sReturn = objCommand.ExecuteNonQuery
                ' DoEvents lets the Windows Forms message loop process pending events after the
                ' command returns.
                System.Windows.Forms.Application.DoEvents()
            Catch ex As Exception
                CreateNewLogEntry("task", "RunSQL", "error", sGlobalAccountID, sGlobalCustomerID, ex.Message)
            Finally
                dbConnect.Close()
                dbConnect = Nothing
            End Try
            ' This entry is written after the Try block. A failed statement is therefore logged as
            ' error and then as finished.
            CreateNewLogEntry("task", "RunSQL", "finished", sGlobalAccountID, sGlobalCustomerID)

        Else
            CreateNewLogEntry("task", "RunSQL", "bad word", sGlobalAccountID, sGlobalCustomerID)
        End If
    End Function

    ''' <summary>
    ''' Files submitted form data from an inbox folder into a dated archive tree and registers each
    ''' filed form in the client's inbox. For each JSON file in the inbox it reads the submission
    ''' fields and skips the file when a required field is missing or a name is not a plain file
    ''' name. It then builds the archive folder from report date, kennel and litter names, moves the
    ''' PDF, the JSON and the submission's picture folder there, and adds an inbox entry. Only the
    ''' form codes "littercontrol", "puppycontrol" and "kennelcontrol" are filed; files with other
    ''' codes are read and left in place.
    ''' </summary>
    Sub ImportFastFieldForms(sClientID As String, sTaskID As String, sPlanType As String, Optional Para1 As String = "", Optional Para2 As String = "", Optional Para3 As String = "", Optional Para4 As String = "", Optional Para5 As String = "", Optional Para6 As String = "", Optional Para7 As String = "", Optional Para8 As String = "", Optional Para9 As String = "", Optional Para10 As String = "")


        ' Para1 and Para2 are read as folder paths. Nothing happens when Para1 is empty. An empty
        ' Para2 with a non-empty Para1 makes the Substring call below throw, because its start
        ' index becomes -1.
        Dim sInboxFolder As String = Para1
        Dim strPathArchiv As String = Para2
        ' These four values are declared once for the whole run, so they keep the previous file's
        ' values until a filing branch assigns them again.
        Dim strNewArchivPath As String = ""
        Dim strNewArchivName As String = ""
        Dim strNewArchivKeywords As String = ""
        Dim strNewPath As String = ""

        If sInboxFolder <> "" Then
            ' A trailing backslash is added when missing, because every path below is built by
            ' plain concatenation, such as inbox & name & ".pdf".
            If sInboxFolder.Substring(sInboxFolder.Length - 1, 1) <> "\" Then
                sInboxFolder = sInboxFolder & "\"
            End If
            If strPathArchiv.Substring(strPathArchiv.Length - 1, 1) <> "\" Then
                strPathArchiv = strPathArchiv & "\"
            End If

            Dim fileEntry As String
            Dim PDFfile As String
            For Each fileEntry In My.Computer.FileSystem.GetFiles(sInboxFolder)
                ' The match is on the ending "json" and is case-sensitive, so a file ending in
                ' ".JSON" is not processed. Each JSON file stands for one submission, and its PDF
                ' and a picture folder named after submissionId are expected in the same inbox.
                If fileEntry.EndsWith("json") Then
                    Dim WholeJSON As String = My.Computer.FileSystem.ReadAllText(fileEntry)
                    Dim FormCode As String = ""
                    Dim SubmissionId As String = ""
                    Dim ServerFileName As String = ""
                    Dim ThrowId As String = ""
                    Dim ReportDate As String = ""
                    Dim ReportYear As String = ""
                    Dim SignaturePicture As String = ""
                    Dim Puppyname As String = ""
                    Dim KennelID As String = ""
                    Dim sHTML As String = ""

                    ' JObject.Parse throws on text that is not a JSON object, and nothing here
                    ' catches that. One malformed file therefore stops the import of all files
                    ' after it.
                    Dim DynObj As Newtonsoft.Json.Linq.JObject = Newtonsoft.Json.Linq.JObject.Parse(WholeJSON)
                    Try
                        ' Item returns Nothing for a missing property, so ToString throws and the
                        ' message is collected in sHTML. These four properties count as required,
                        ' and any failure among them makes the file be skipped below.
                        SubmissionId = DynObj.Item("submissionId").ToString
                    Catch ex As Exception
                        sHTML &= GlobalTextCommonErrorMessage.ToString & ex.Message.ToString
                    End Try
                    Try
                        ServerFileName = DynObj.Item("displayReferenceValue").ToString
                    Catch ex As Exception
                        sHTML &= GlobalTextCommonErrorMessage.ToString & ex.Message.ToString
                    End Try
                    Try
                        ' Only the first ten characters are kept. The code later reads them as
                        ' day, month and year at positions 0, 3 and 6, so the value must start in
                        ' a DD.MM.YYYY layout. A value shorter than ten characters throws here,
                        ' and the file is skipped.
                        ReportDate = DynObj.Item("DateOfControl").ToString.Substring(0, 10)
                    Catch ex As Exception
                        sHTML &= GlobalTextCommonErrorMessage.ToString & ex.Message.ToString
                    End Try
                    Try
                        FormCode = DynObj.Item("FormCode").ToString
                    Catch ex As Exception
                        sHTML &= GlobalTextCommonErrorMessage.ToString & ex.Message.ToString
                    End Try
                    ' The remaining properties are optional. A missing one leaves its variable
                    ' empty without marking the file as failed.
                    Try
                        SignaturePicture = DynObj.Item("Signature_Picture").ToString
                    Catch ex As Exception
                    End Try
                    Try
                        ThrowId = DynObj.Item("LitterID").ToString
                    Catch ex As Exception
                    End Try
                    Try
                        Puppyname = DynObj.Item("Puppyname").ToString
                    Catch ex As Exception
                    End Try
                    Try
                        KennelID = DynObj.Item("KennelID").ToString
                    Catch ex As Exception
                    End Try

                    ' Values used as path parts must be single file names, which IsSingleFileName
                    ' checks. The puppy name matters only for puppycontrol, because only that form
                    ' names pictures after it. ThrowId and KennelID are used here only as lookup
                    ' arguments.
                    If sHTML <> "" OrElse Not IsSingleFileName(ServerFileName) OrElse Not IsSingleFileName(SubmissionId) OrElse (FormCode = "puppycontrol" AndAlso Not IsSingleFileName(Puppyname)) Then
                        Continue For
                    End If

                    ' Litter and puppy reports are filed under their litter. The kennel id is
                    ' taken from the litter record rather than from the form, and a report without
                    ' a LitterID is not filed.
                    If (FormCode = "littercontrol" Or FormCode = "puppycontrol") And ThrowId <> "" Then
                        KennelID = GetKennelIDbyThrowID(ThrowId)
                        Dim sKennelname As String = GetKennelNamebyID(KennelID)
                        Dim sKennelPersons As String = GetKennelActivePersons(KennelID)
                        Dim sThrowName As String = GetThrowNamebyID(ThrowId)
                        If ReportDate <> "" Then
                            ' Example: a ReportDate of DD.MM.YYYY gives ReportYear YYYY and is
                            ' rewritten as YYYY-MM-DD, so folders sort by date within each year
                            ' folder.
                            ReportYear = ReportDate.Substring(6, 4)
                        End If
                        If ReportDate <> "" Then
                            ReportDate = ReportDate.Substring(6, 4) & "-" & ReportDate.Substring(3, 2) & "-" & ReportDate.Substring(0, 2)
                        End If
                        ' The folder path has the form
                        ' archive\YYYY\YYYY-MM-DD--kennel--persons--litter. The kennel, person and
                        ' litter names come from database lookups and are joined in as they are,
                        ' so they must be valid path text themselves. An empty ReportDate leaves
                        ' both the year and the date parts empty.
                        strNewPath = strPathArchiv & ReportYear & "\" & ReportDate & "--" & sKennelname & "--" & sKennelPersons & "--" & sThrowName
                        ' CreateDirectory does nothing when the folder already exists. A second
                        ' report for the same day, kennel and litter therefore lands in the same
                        ' folder.
                        My.Computer.FileSystem.CreateDirectory(strNewPath)
                        My.Computer.FileSystem.CreateDirectory(strNewPath & "\data")
                        ' The PDF and JSON are found by displayReferenceValue, not by the name of
                        ' the file being looped over. They are moved with overwrite on, so a file
                        ' of the same name in the target is replaced. A missing PDF throws and
                        ' ends the import.
                        My.Computer.FileSystem.MoveFile(sInboxFolder & ServerFileName & ".pdf", strNewPath & "\" & ServerFileName & ".pdf", True)
                        My.Computer.FileSystem.MoveFile(sInboxFolder & ServerFileName & ".json", strNewPath & "\data\" & ServerFileName & ".json", True)

                        strNewArchivKeywords = ReportDate & "--" & sKennelname & "--" & sKennelPersons & "--" & sThrowName
                        ' The whole JSON text, not a file name, is what AddInboxEntry later
                        ' receives as the archive name.
                        strNewArchivName = WholeJSON
                        strNewArchivPath = strNewPath & "\"

                        ' The last four characters, such as an extension like ".jpg", are cut off
                        ' so the rest can be matched as a prefix of the signature file in the
                        ' submission folder.
                        If SignaturePicture <> "" Then SignaturePicture = SignaturePicture.Substring(0, SignaturePicture.Length - 4)

                        If FormCode = "littercontrol" Then

                            Dim iPictureCounter As Integer = 0
                            ' Every file in the submission folder is moved. The signature becomes
                            ' signature_littercontrol.jpg, and the others are numbered after the
                            ' litter name in the order GetFiles returns them; a litter named A
                            ' gives A-1.jpg, A-2.jpg. The folder must exist, since GetFiles throws
                            ' otherwise.
                            For Each strElementEntry In My.Computer.FileSystem.GetFiles(sInboxFolder & SubmissionId)
                                If SignaturePicture <> "" AndAlso Path.GetFileName(strElementEntry).StartsWith(SignaturePicture) Then
                                    My.Computer.FileSystem.MoveFile(strElementEntry, strNewPath & "\signature_" & FormCode & ".jpg", True)
                                Else
                                    iPictureCounter = iPictureCounter + 1
                                    My.Computer.FileSystem.MoveFile(strElementEntry, strNewPath & "\" & sThrowName & "-" & iPictureCounter.ToString & ".jpg", True)
                                End If
                            Next strElementEntry
                        End If
                        If FormCode = "puppycontrol" Then

                            Dim iPictureCounter As Integer = 0
                            ' Puppy reports follow the same scheme, but pictures are numbered
                            ' after the puppy name, and the inbox keywords are rebuilt with the
                            ' puppy name in place of the litter name once per file. When the
                            ' folder holds no files, the keywords keep the litter name.
                            For Each strElementEntry In My.Computer.FileSystem.GetFiles(sInboxFolder & SubmissionId)
                                If SignaturePicture <> "" AndAlso Path.GetFileName(strElementEntry).StartsWith(SignaturePicture) Then
                                    My.Computer.FileSystem.MoveFile(strElementEntry, strNewPath & "\signature_" & FormCode & ".jpg", True)
                                Else
                                    iPictureCounter = iPictureCounter + 1
                                    My.Computer.FileSystem.MoveFile(strElementEntry, strNewPath & "\" & Puppyname & "-" & iPictureCounter.ToString & ".jpg", True)
                                End If
                                strNewArchivKeywords = ReportDate & "--" & sKennelname & "--" & sKennelPersons & "--" & Puppyname
                            Next strElementEntry
                        End If

                        Try
                            ' The submission folder is removed together with anything left in it.
                            ' Failures are ignored, so one locked file does not stop the run.
                            My.Computer.FileSystem.DeleteDirectory(sInboxFolder & SubmissionId, FileIO.DeleteDirectoryOption.DeleteAllContents)
                        Catch ex As Exception
                        End Try
                    End If

                    ' Kennel reports use the KennelID from the form itself and are filed without a
                    ' litter part, as archive\YYYY\YYYY-MM-DD--kennel--persons. Their pictures are
                    ' numbered after the kennel name.
                    If FormCode = "kennelcontrol" Then

                        Dim sKennelname As String = GetKennelNamebyID(KennelID)
                        Dim sKennelPersons As String = GetKennelActivePersons(KennelID)
                        If ReportDate <> "" Then
                            ReportYear = ReportDate.Substring(6, 4)
                        End If
                        If ReportDate <> "" Then
                            ReportDate = ReportDate.Substring(6, 4) & "-" & ReportDate.Substring(3, 2) & "-" & ReportDate.Substring(0, 2)
                        End If
                        strNewPath = strPathArchiv & ReportYear & "\" & ReportDate & "--" & sKennelname & "--" & sKennelPersons
                        My.Computer.FileSystem.CreateDirectory(strNewPath)
                        My.Computer.FileSystem.CreateDirectory(strNewPath & "\data")
                        My.Computer.FileSystem.MoveFile(sInboxFolder & ServerFileName & ".pdf", strNewPath & "\" & ServerFileName & ".pdf", True)
                        My.Computer.FileSystem.MoveFile(sInboxFolder & ServerFileName & ".json", strNewPath & "\data\" & ServerFileName & ".json", True)
                        strNewArchivKeywords = ReportDate & "--" & sKennelname & "--" & sKennelPersons
                        strNewArchivName = WholeJSON
                        strNewArchivPath = strNewPath & "\"

                        If SignaturePicture <> "" Then SignaturePicture = SignaturePicture.Substring(0, SignaturePicture.Length - 4)

                        Dim iPictureCounter As Integer = 0
                        For Each strElementEntry In My.Computer.FileSystem.GetFiles(sInboxFolder & SubmissionId)
                            If SignaturePicture <> "" AndAlso Path.GetFileName(strElementEntry).StartsWith(SignaturePicture) Then
                                My.Computer.FileSystem.MoveFile(strElementEntry, strNewPath & "\signature_" & FormCode & ".jpg", True)
                            Else
                                iPictureCounter = iPictureCounter + 1
                                My.Computer.FileSystem.MoveFile(strElementEntry, strNewPath & "\" & sKennelname & "-" & iPictureCounter.ToString & ".jpg", True)

                            End If
                        Next strElementEntry

                        Try
                            My.Computer.FileSystem.DeleteDirectory(sInboxFolder & SubmissionId, FileIO.DeleteDirectoryOption.DeleteAllContents)

                        Catch ex As Exception

                        End Try

                    End If
                    ' Each filed form gets one inbox entry. Litter and puppy reports share the
                    ' litter control title and the "ControlApp" source, while kennel reports use
                    ' the kennel control title.
                    If FormCode = "littercontrol" Then
                        modDBEvents.AddInboxEntry(sClientID, FormCode, sGlobalResourceTextBreedLitterControl & ": " & strNewArchivKeywords, strNewArchivName, strNewArchivPath, "", "ControlApp", "Wurfkontrolle-App")
                    End If
                    If FormCode = "puppycontrol" Then
                        modDBEvents.AddInboxEntry(sClientID, FormCode, sGlobalResourceTextBreedLitterControl & ": " & strNewArchivKeywords, strNewArchivName, strNewArchivPath, "", "ControlApp", "Wurfkontrolle-App")
                    End If
                    If FormCode = "kennelcontrol" Then
                        modDBEvents.AddInboxEntry(sClientID, FormCode, sGlobalResourceTextBreedKennelControl & ": " & strNewArchivKeywords, strNewArchivName, strNewArchivPath, "", "ControlApp", "Wurfkontrolle-App")
                    End If
                End If
            Next fileEntry
            Try
                ' Clears the inbox of folders left empty by the moves; any failure is ignored.
                RemoveEmptyFolders(sInboxFolder)
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Returns True when the name contains none of the characters Path.GetInvalidFileNameChars
    ''' reports, which include the directory separators, and is neither "." nor ".."; Nothing yields
    ''' False. A value that passes can therefore only name an entry directly inside the folder it is
    ''' appended to.
    ''' </summary>
    Private Function IsSingleFileName(sName As String) As Boolean
        If sName Is Nothing Then
            Return False
        End If
        Return sName.IndexOfAny(Path.GetInvalidFileNameChars()) < 0 AndAlso sName <> "." AndAlso sName <> ".."
    End Function

    ''' <summary>
    ''' Writes the client's litters as a quoted CSV file: one header line, then one line per litter,
    ''' with dates as dd.MM.yyyy and estimated dates in brackets. Para2 is the folder, held in
    ''' strFilename, and Para1 the file name, held in strFilepath; Para3 to Para6 select litter
    ''' statuses 1 to 4. An existing file is deleted first, and the new one is written in UTF-8.
    ''' Nothing is done when either path part is empty.
    ''' </summary>
    Sub ExportLittersToCSV(sClientID As String, sTaskID As String, sPlanType As String, Optional Para1 As String = "", Optional Para2 As String = "", Optional Para3 As String = "", Optional Para4 As String = "", Optional Para5 As String = "", Optional Para6 As String = "", Optional Para7 As String = "", Optional Para8 As String = "", Optional Para9 As String = "", Optional Para10 As String = "")

        Dim sTextCSV As String = ""

        Dim objCommand As New SqlCommand
        Dim dbConnect As System.Data.SqlClient.SqlConnection
        Dim strSQL As String
        Dim objReader As SqlDataReader
        Dim iCounter As Integer = 0
        Dim strDistinct As String = ""
        Dim strOrder As String = ""
        Dim strWhere As String = ""
        Dim strFilename As String = Para2
        Dim strFilepath As String = Para1


        If Para1 <> "" And Para2 <> "" Then
            If strFilename.Substring(0, strFilename.Length - 1) <> "\" Then
                strFilename = strFilename & "\"
            End If
            ' The full path is the folder followed by the file name.
            If My.Computer.FileSystem.FileExists(strFilename & strFilepath) Then
                My.Computer.FileSystem.DeleteFile(strFilename & strFilepath)
                WaitFor(5)
            End If

            ' These client settings default to "0". They give the days from covering to the litter
            ' and from the litter to completion, which are used to estimate missing dates. A value
            ' of 0 turns the matching estimate off.
            Dim iDaysPreg As Integer = GetDBSettingbyClient("system_breed_throws_dayspreg", sClientID, "0")
            Dim iDaysLeave As Integer = GetDBSettingbyClient("system_breed_throws_daysleave", sClientID, "0")


            ' Each selected status adds ", n" to the list, and the leading ", " is cut off below.
            ' Example: Para3 and Para5 set give ", 1, 3" and the filter status IN (1, 3). The last
            ' selected flag decides the ordering, so Para6 switches it to completion date.
            If Para3 = "1" Then
                strWhere = strWhere & ", 1"
                strOrder = "ORDER BY [external] ASC, covered_Date1 DESC, thrown_date DESC"
            End If
            If Para4 = "1" Then
                strWhere = strWhere & ", 2"
                strOrder = "ORDER BY [external] ASC, covered_Date1 DESC, thrown_date DESC"
            End If
            If Para5 = "1" Then
                strWhere = strWhere & ", 3"
                strOrder = "ORDER BY [external] ASC, covered_Date1 DESC, thrown_date DESC"
            End If
            If Para6 = "1" Then
                strWhere = strWhere & ", 4"
                strOrder = "ORDER BY [external] ASC, thrown_date DESC, completion_date DESC"
            End If
            ' With no flag set there is no status filter and strOrder stays empty. All statuses of
            ' the client are then exported without an ORDER BY.
            If strWhere <> "" Then strWhere = "status IN (" & strWhere.Substring(2) & ") AND "
            strWhere = strWhere & "client_id = @client_id "

            dbConnect = New System.Data.SqlClient.SqlConnection
            sTextCSV &= """" & "id" & ""","
            sTextCSV &= """" & "kennel_id" & ""","
            sTextCSV &= """" & "Zuchtstätte - Wurf" & ""","
            sTextCSV &= """" & "Wurfname" & ""","
            sTextCSV &= """" & "Zuchtstätte" & ""","
            sTextCSV &= """" & "Plan" & ""","
            sTextCSV &= """" & "Decken" & ""","
            sTextCSV &= """" & "Werfen" & ""","
            sTextCSV &= """" & "Abschluss" & ""","
            sTextCSV &= """" & "Rüde" & ""","
            sTextCSV &= """" & "Rüde SHSB" & ""","
            sTextCSV &= """" & "Hündin" & ""","
            sTextCSV &= """" & "Hündin SHSB" & """"

            sTextCSV &= Environment.NewLine


            Try
                dbConnect.ConnectionString = strCurrentConn
                objCommand.Connection = dbConnect
                ' strDistinct stays empty, so the statement is SELECT * with the built filter.
                ' Only the client id is passed as a parameter; the status list is literal text
                ' made from the fixed numbers above.
                strSQL = "SELECT " & strDistinct & " * FROM [throws] WHERE " & strWhere & strOrder
                objCommand.CommandText = strSQL
                objCommand.Parameters.AddWithValue("@client_id", sClientID)
                dbConnect.Open()
                objReader = objCommand.ExecuteReader(CommandBehavior.CloseConnection)
                While objReader.Read()
                    Dim sCoveredDate1 As String = ""
                    If objReader.Item("covered_Date1").ToString <> "" Then
                        sCoveredDate1 = Format(objReader.Item("covered_Date1"), "dd.MM.yyyy")
                    End If
                    Dim sThrownDate As String = ""
                    Dim sThrownDateAll As String = ""
                    ' A real litter date wins. Otherwise, with a covering date and a positive
                    ' iDaysPreg, the estimate is the covering date plus iDaysPreg, shown in
                    ' brackets. The estimate goes through DateAdd and implicit string conversion,
                    ' so its text follows the current culture's date format.
                    If objReader.Item("thrown_date").ToString <> "" Then
                        sThrownDate = Format(objReader.Item("thrown_date"), "dd.MM.yyyy")
                        sThrownDateAll = sThrownDate
                    ElseIf sCoveredDate1 <> "" And iDaysPreg > 0 Then
                        sThrownDateAll = DateAdd(DateInterval.Day, iDaysPreg, DateTime.Parse(sCoveredDate1))
                        sThrownDate = "[" & sThrownDateAll & "]"
                    End If
                    Dim sCompletionDate As String = ""
                    Dim sCompletionDateAll As String = ""
                    ' Completion is estimated from the real or estimated litter date plus
                    ' iDaysLeave. Example: with 63 and 56 days, a row with only a covering date
                    ' gets a bracketed litter date 63 days after covering and a bracketed
                    ' completion date 119 days after covering.
                    If objReader.Item("completion_date").ToString <> "" Then
                        sCompletionDate = Format(objReader.Item("completion_date"), "dd.MM.yyyy")
                    ElseIf sThrownDate <> "" And iDaysLeave > 0 Then
                        sCompletionDateAll = DateAdd(DateInterval.Day, iDaysLeave, DateTime.Parse(sThrownDateAll))
                        sCompletionDate = "[" & sCompletionDateAll & "]"
                    End If

                    Dim sStatus As Integer = objReader.Item("status")
                    Dim sKennelName As String = GetKennelNamebyID(objReader.Item("kennel_id").ToString)
                    Dim sReportYear As String = ""
                    ' The plan column joins the planned year with the setting whose key is the
                    ' planned quarter id, looked up for sGlobalCustomerID rather than sClientID.
                    sReportYear = objReader.Item("planed_year").ToString & " " & GetDBSettingbyClient(objReader.Item("planed_quarter_id").ToString, sGlobalCustomerID)

                    ' Every value is wrapped in double quotes and followed by a comma except the
                    ' last. The kennel name, dog names and stud book numbers come from helper
                    ' lookups made for each row.
                    sTextCSV = sTextCSV & """" & objReader.Item("throw_id").ToString & ""","
                    sTextCSV = sTextCSV & """" & objReader.Item("kennel_id").ToString & ""","
                    sTextCSV = sTextCSV & """" & sKennelName & " - " & objReader.Item("throw_name").ToString & ""","
                    sTextCSV = sTextCSV & """" & objReader.Item("throw_name").ToString & ""","
                    sTextCSV = sTextCSV & """" & sKennelName & ""","
                    sTextCSV = sTextCSV & """" & sReportYear & ""","
                    sTextCSV = sTextCSV & """" & sCoveredDate1 & ""","
                    sTextCSV = sTextCSV & """" & sThrownDate & ""","
                    sTextCSV = sTextCSV & """" & sCompletionDate & ""","
                    sTextCSV = sTextCSV & """" & GetDogName(objReader.Item("maledog_id").ToString, "") & ""","
                    sTextCSV = sTextCSV & """" & GetDogNewestStudid(objReader.Item("maledog_id").ToString) & ""","
                    sTextCSV = sTextCSV & """" & GetDogName(objReader.Item("femaledog_id").ToString, "") & ""","
                    sTextCSV = sTextCSV & """" & GetDogNewestStudid(objReader.Item("femaledog_id").ToString) & """"

                    sTextCSV &= Environment.NewLine

                    iCounter = iCounter + 1
                End While
            Catch ex As Exception
                ' A database error does not stop the export. The message is appended to the CSV
                ' text, which is still written, so the file ends with an error line after any rows
                ' read so far.
                sTextCSV &= GlobalTextCommonErrorMessage.ToString & ex.Message.ToString
            Finally
                dbConnect.Close()
                dbConnect = Nothing
            End Try

            ' The StreamWriter overwrites the target (append False) and writes UTF-8. A failure to
            ' create the file, such as a missing folder, throws here before the Try and so does
            ' not reach GeneralErrorHandling.
            Dim sw As IO.TextWriter = New IO.StreamWriter(strFilename & strFilepath, False, System.Text.Encoding.UTF8)
            Try
                sw.Write(sTextCSV)
            Catch ex As Exception
                GeneralErrorHandling(ex, "export csv litters")
            Finally
                sw.Close()
                sw.Dispose()
            End Try

        End If
    End Sub

    ''' <summary>
    ''' Writes the client's kennels as a quoted CSV file with id, kennel name, breeder, address,
    ''' phone, email and web columns. It uses the same path parameters as the litter export: Para2
    ''' is the folder and Para1 the file name. Para3 and Para4 pick internal and external kennels,
    ''' and Para5 and Para6 pick active and inactive ones.
    ''' </summary>
    Sub ExportKennelsToCSV(sClientID As String, sTaskID As String, sPlanType As String, Optional Para1 As String = "", Optional Para2 As String = "", Optional Para3 As String = "", Optional Para4 As String = "", Optional Para5 As String = "", Optional Para6 As String = "", Optional Para7 As String = "", Optional Para8 As String = "", Optional Para9 As String = "", Optional Para10 As String = "")

        Dim sTextCSV As String = ""

        Dim objCommand As New SqlCommand
        Dim dbConnect As System.Data.SqlClient.SqlConnection
        Dim strSQL As String
        Dim objReader As SqlDataReader
        Dim iCounter As Integer = 0
        Dim strDistinct As String = ""
        Dim strOrder As String = ""
        Dim strWhere As String = ""
        Dim strFilename As String = Para2
        Dim strFilepath As String = Para1


        If Para1 <> "" And Para2 <> "" Then
            If strFilename.Substring(0, strFilename.Length - 1) <> "\" Then
                strFilename = strFilename & "\"
            End If
            If My.Computer.FileSystem.FileExists(strFilename & strFilepath) Then
                My.Computer.FileSystem.DeleteFile(strFilename & strFilepath)
                WaitFor(5)
            End If

            strOrder = "  ORDER BY [external] ASC, isactive DESC, kennel_name, breeder_name"
            ' A filter is added only when exactly one flag of a pair is set. Example: Para3 = "1"
            ' alone gives [external] = 0, while Para3 and Para4 both "1", or both unset, give no
            ' filter on that column. The active pair works the same way on isactive.
            If Para3 = "1" And Para4 <> "1" Then
                strWhere = strWhere & "[external] = 0 AND "
            End If
            If Para4 = "1" And Para3 <> "1" Then
                strWhere = strWhere & "[external] = 1 AND "
            End If
            If Para5 = "1" And Para6 <> "1" Then
                strWhere = strWhere & "[isactive] = 1 AND "
            End If
            If Para6 = "1" And Para5 <> "1" Then
                strWhere = strWhere & "[isactive] = 0 AND "
            End If

            ' Each added condition ends in "AND", so the client clause must come last to complete
            ' the WHERE.
            strWhere = strWhere & "client_id = @client_id "

            dbConnect = New System.Data.SqlClient.SqlConnection
            sTextCSV &= """" & "id" & ""","
            sTextCSV &= """" & "Zuchtstätte" & ""","
            sTextCSV &= """" & "Züchter" & ""","
            sTextCSV &= """" & "Adresse" & ""","
            sTextCSV &= """" & "Telefon" & ""","
            sTextCSV &= """" & "Email" & ""","
            sTextCSV &= """" & "Web" & """"

            sTextCSV &= Environment.NewLine


            Try
                dbConnect.ConnectionString = strCurrentConn
                objCommand.Connection = dbConnect
                strSQL = "SELECT " & strDistinct & " * FROM [kennels] WHERE " & strWhere & strOrder
                objCommand.CommandText = strSQL
                objCommand.Parameters.AddWithValue("@client_id", sClientID)
                dbConnect.Open()
                objReader = objCommand.ExecuteReader(CommandBehavior.CloseConnection)
                While objReader.Read()
                    sTextCSV = sTextCSV & """" & objReader.Item("kennel_id").ToString & ""","
                    sTextCSV = sTextCSV & """" & objReader.Item("kennel_name").ToString & ""","
                    ' Commas in the breeder name, address, phone and email are replaced by "-".
                    ' Kennel name and web are written as they are.
                    sTextCSV = sTextCSV & """" & Replace(objReader.Item("breeder_name").ToString, ",", "-") & ""","
                    Dim sAdress As String = GetKennelAdressbyAdressID(objReader.Item("adress_id").ToString)
                    sTextCSV = sTextCSV & """" & Replace(sAdress, ",", "-") & ""","
                    sTextCSV = sTextCSV & """" & Replace(objReader.Item("phone1").ToString, ",", "-") & ""","
                    sTextCSV = sTextCSV & """" & Replace(objReader.Item("email1").ToString, ",", "-") & ""","
                    sTextCSV = sTextCSV & """" & objReader.Item("web").ToString & """"
                    sTextCSV &= Environment.NewLine
                    iCounter = iCounter + 1
                End While
            Catch ex As Exception
                ' As in the litter export, a query error is written into the file content instead
                ' of stopping the export.
                sTextCSV &= GlobalTextCommonErrorMessage.ToString & ex.Message.ToString
            Finally
                dbConnect.Close()
                dbConnect = Nothing
            End Try

            Dim sw As IO.TextWriter = New IO.StreamWriter(strFilename & strFilepath, False, System.Text.Encoding.UTF8)
            Try
                sw.Write(sTextCSV)
            Catch ex As Exception
                GeneralErrorHandling(ex, "export csv kennels")
            Finally
                sw.Close()
                sw.Dispose()
            End Try

        End If
    End Sub

    ''' <summary>
    ''' Builds one HTML mail for functions 1 to 3 and puts it in the message queue. The function id
    ''' in sTaskID chooses the list to embed, and Para1 is converted with CInt as the day count for
    ''' that list. Para2 is the sender, Para3 the recipient and Para4 the subject. A function id
    ''' outside 1 to 3 leaves content and subject empty but still queues the template.
    ''' </summary>
    Sub CreateEmail2Queue(sClientID As String, sTaskID As String, sPlanType As String, Optional Para1 As String = "", Optional Para2 As String = "", Optional Para3 As String = "", Optional Para4 As String = "", Optional Para5 As String = "", Optional Para6 As String = "", Optional Para7 As String = "", Optional Para8 As String = "", Optional Para9 As String = "", Optional Para10 As String = "")

        Dim sThrowList As String = ""
        Dim sTextFull As String = ""
        Dim sTextBody As String = ""
        Dim sTextSubject As String = ""

        Select Case sTaskID
            Case "1"
                ' CInt throws on an empty or non-numeric Para1, so these tasks need a number
                ' configured in that slot.
                sThrowList = GetListNextThrowsAsHTML(sClientID, CInt(Para1))
                sTextSubject = Para4
            Case "2"
                sThrowList = GetListNextThrowsorControlAsHTML(sClientID, CInt(Para1))
                sTextSubject = Para4
            Case "3"
                sThrowList = GetListLastChangesAsHTML(sClientID, CInt(Para1))
                sTextSubject = Para4
        End Select

        ' The order matters. The list replaces @CONTENT@ first, so tokens inside it are also
        ' handled by ReplaceTokensInText. @SUBJECT@ is filled last, so the subject text itself
        ' never goes through token replacement.
        sTextFull = GetTextblock(sClientID, "Email_template")
        sTextFull = Replace(sTextFull, "@CONTENT@", sThrowList)
        sTextFull = ReplaceTokensInText(sClientID, sTextFull)
        sTextFull = Replace(sTextFull, "@SUBJECT@", sTextSubject)

        ' SendMessage2Queue receives recipient, subject, body and sender in that order, matching
        ' the call in CreateMail2KennelbyThrowStatus. "TaskID n" labels the queued message with
        ' the function id.
        modMessaging.SendMessage2Queue(sClientID, "TaskID " & sTaskID, "html", "mail", sPlanType, Para3, Para4, sTextFull, Para2)
        CreateNewLogEntry("task", "CreateMail2Queue", "start", sGlobalAccountID, sGlobalCustomerID)
    End Sub

    ''' <summary>
    ''' Renders an HTML table of the client's visible litters with status 1, 2 or 3. Each row shows
    ''' kennel and litter name, a dates column, the control status and date, and the controllers.
    ''' Rows are numbered from 1 and alternate between a grey and a plain background. On a database
    ''' error the table built so far is replaced by an error text, and the closing table tag is
    ''' still appended.
    ''' </summary>
    Public Function GetListNextThrowsorControlAsHTML(sClientID As String, Optional iDays As Integer = 14) As String
        Dim strReturn As String

        Dim objCommand As New SqlCommand
        Dim dbConnect As System.Data.SqlClient.SqlConnection
        Dim strSQL As String
        Dim objReader As SqlDataReader
        Dim strHTML As String

        Dim iCounter As Integer = 0
        Dim iColors As Integer = 0
        Dim sTextThrowViewUrl As String = GetDBSettingbyClient("system_breed_webthrowviewurl", sClientID)

        ' Both day settings default to "0". Without them, an estimated litter date equals the
        ' covering date and an estimated completion equals the litter date.
        Dim sSysDaysPreg As Integer = GetDBSettingbyClient("system_breed_throws_dayspreg", sClientID, "0")
        Dim sSysDaysLeave As Integer = GetDBSettingbyClient("system_breed_throws_daysleave", sClientID, "0")

        CreateNewLogEntry("task", "ListNextThrowsControls", "start", sGlobalAccountID, sGlobalCustomerID)

        strHTML = strHTML & "<table class=""table table-hover"">"
        strHTML = strHTML & "<thead>"
        strHTML = strHTML & "<tr style=""font-size:80%"">"
        strHTML = strHTML & "<th>#</th>"
        strHTML = strHTML & "<th>Zuchtstätte/Wurfname</th>"
        strHTML = strHTML & "<th>Wurf</th>"
        strHTML = strHTML & "<th>Kontrolle</th>"
        strHTML = strHTML & "<th>Kontrolleure</th>"
        strHTML = strHTML & "</tr>"
        strHTML = strHTML & "</thead>"

        Dim iColor As Integer = 0
        iCounter = 0

        dbConnect = New System.Data.SqlClient.SqlConnection
        Dim sThrowDate As String
        Dim sStartDate As String
        Dim CustomerLocation As String

        Try
            dbConnect.ConnectionString = strCurrentConn
            dbConnect.Open()
            objCommand = New SqlCommand
            objCommand.Connection = dbConnect
            ' Status 3 rows come first, then 2, then 1, and each group is sorted by covering date
            ' and then litter date.
            objCommand.CommandText = "SELECT * FROM throws INNER JOIN kennels ON throws.kennel_id = kennels.kennel_id WHERE throws.client_id = @client_id AND ( status = 1 OR status =2 OR status=3 )AND throws.visible=1 ORDER BY [Status] DESC, [covered_date1], [thrown_date]"
            objCommand.Parameters.AddWithValue("@client_id", sClientID)
            objReader = objCommand.ExecuteReader()
            While objReader.Read()
                iCounter = iCounter + 1
                Dim sKennelName As String = objReader.Item("kennel_name")
                Dim sCoveredDate1 As String = ""
                Dim sThrownDate As String = ""
                Dim sThrownDateAll As String = ""
                Dim sCompletionDate As String = ""
                Dim sCompletionDateAll As String = ""
                Dim sControlStatus As String = ""
                Dim sControlDate As String = ""
                Dim sThrowStatus As String = ""
                Dim sThrowNameShow As String = ""

                ' Dates are shown only for status 2 and 3 rows that have a covering date. Status 1
                ' rows, and rows without a covering date, get an empty dates cell and the kennel
                ' name without a litter name.
                If objReader.Item("status").ToString = "2" Or objReader.Item("status").ToString = "3" Then
                    If objReader.Item("covered_date1").ToString <> "" Then
                        ' The dates are kept as strings in the current culture's format and parsed
                        ' back with DateTime.Parse for the day arithmetic.
                        sCoveredDate1 = DateTime.Parse(objReader.Item("covered_date1").ToString)
                        If objReader.Item("thrown_date").ToString <> "" Then
                            sThrownDate = DateTime.Parse(objReader.Item("thrown_date").ToString)
                        Else
                            ' A missing litter date is estimated as the covering date plus the
                            ' pregnancy setting and marked with the &sim; entity, which renders as
                            ' a tilde. A missing completion date is estimated from the litter date
                            ' and gets the mark only when that litter date was itself estimated.
                            sThrownDate = DateAdd(DateInterval.Day, sSysDaysPreg, DateTime.Parse(sCoveredDate1))
                            sThrownDateAll = "&sim;"
                        End If
                        If objReader.Item("completion_date").ToString <> "" Then
                            sCompletionDate = DateTime.Parse(objReader.Item("completion_date").ToString)
                        Else
                            sCompletionDate = DateAdd(DateInterval.Day, sSysDaysLeave, DateTime.Parse(sThrownDate))
                            If sThrownDateAll <> "" Then
                                sCompletionDateAll = "&sim;"
                            End If
                        End If
                        ' Example cell: D:covering date, W:~litter date, A:~completion date, with
                        ' the completion line in bold. With real dates the tildes are absent.
                        sThrowStatus = "D:" & sCoveredDate1 & "<br/>W:" & sThrownDateAll & sThrownDate & "<br/><b>A:" & sCompletionDateAll & sCompletionDate & "</b>"

                        sThrowNameShow = objReader.Item("throw_name").ToString
                        If sTextThrowViewUrl <> "" Then
                            ' The setting is a URL template, and @ID@ in it is replaced by the
                            ' litter id after the link is built. The href is written without
                            ' quotes, so the template must not contain spaces.
                            sThrowNameShow = "<a href=" & sTextThrowViewUrl & ">" & objReader.Item("throw_name").ToString & "</a>"
                            sThrowNameShow = Replace(sThrowNameShow, "@ID@", objReader.Item("throw_id").ToString)
                        End If
                    End If
                End If
                If objReader.Item("status").ToString = "1" Then
                    sThrowStatus = ""
                End If

                ' Control date and status are looked up for sGlobalCustomerID, while the
                ' controllers in the last cell use sClientID.
                sControlDate = GetControllDateThrowID(objReader.Item("throw_id"), sGlobalCustomerID).ToString
                sControlStatus = GetControlStatusThrowID(objReader.Item("throw_id"), sGlobalCustomerID).ToString

                ' iColor flips on every row, so the first row and every second one after it get
                ' the grey background.
                If iColor = 0 Then
                    strHTML = strHTML & "<tr style=""font-size:80%"" bgcolor=""#EFEFEF"">"
                    iColor = 1
                Else
                    strHTML = strHTML & "<tr style=""font-size:80%"">"
                    iColor = 0
                End If
                strHTML = strHTML & "<td style=""vertical-align:top;padding: 2px"">" & iCounter.ToString & ") </td>"
                strHTML = strHTML & "<td style=""vertical-align:top;padding: 2px"">" & sKennelName & "<br/>" & sThrowNameShow & "</td>"
                strHTML = strHTML & "<td style=""vertical-align:top;padding: 2px"">" & sThrowStatus & "</td>"
                strHTML = strHTML & "<td style=""vertical-align:top;padding: 2px"">" & sControlStatus & "<br/>" & sControlDate & "</td>"
                strHTML = strHTML & "<td style=""vertical-align:top;padding: 2px"">" & GetControllersbyThrowID(objReader.Item("throw_id"), sClientID) & "</td>"

                strHTML = strHTML & "<tr>"

            End While

        Catch ex As Exception
            ' Replacing strHTML discards the header and any rows built so far. The caller still
            ' gets a closing table tag after the error text.
            strHTML = "Error:" & Err.Description
        Finally
            objReader = Nothing
            objCommand = Nothing
            dbConnect.Close()
            dbConnect = Nothing
        End Try
        strHTML = strHTML & "</table>"

        strReturn = strHTML
        CreateNewLogEntry("task", "ListNextThrowsControls", "finished", sGlobalAccountID, sGlobalCustomerID)

        Return strReturn

    End Function


    ''' <summary>
    ''' Produces the same listing as GetListNextThrowsorControlAsHTML without the control columns.
    ''' It gives numbered, alternating rows of visible status 1 to 3 litters, each with kennel name,
    ''' linked litter name and real or estimated dates.
    ''' </summary>
    Public Function GetListNextThrowsAsHTML(sClientID As String, Optional iDays As Integer = 14) As String
        Dim strReturn As String

        Dim objCommand As New SqlCommand
        Dim dbConnect As System.Data.SqlClient.SqlConnection
        Dim strSQL As String
        Dim objReader As SqlDataReader
        Dim strHTML As String

        Dim iCounter As Integer = 0
        Dim iColors As Integer = 0
        Dim sSysDaysPreg As Integer = GetDBSettingbyClient("system_breed_throws_dayspreg", sClientID, "0")
        Dim sSysDaysLeave As Integer = GetDBSettingbyClient("system_breed_throws_daysleave", sClientID, "0")
        Dim sTextThrowViewUrl As String = GetDBSettingbyClient("system_breed_webthrowviewurl", sClientID)

        CreateNewLogEntry("task", "ListNextThrows", "start", sGlobalAccountID, sGlobalCustomerID)

        strHTML = strHTML & "<table class=""table table-hover"">"
        strHTML = strHTML & "<thead>"
        strHTML = strHTML & "<tr style=""font-size:80%"">"
        strHTML = strHTML & "<th>#</th>"
        strHTML = strHTML & "<th>Zuchtstätte/Wurfname</th>"
        strHTML = strHTML & "<th>Wurf</th>"
        strHTML = strHTML & "</tr>"
        strHTML = strHTML & "</thead>"

        Dim iColor As Integer = 0
        iCounter = 0

        dbConnect = New System.Data.SqlClient.SqlConnection
        Dim sThrowDate As String
        Dim sStartDate As String
        Dim CustomerLocation As String

        Try
            dbConnect.ConnectionString = strCurrentConn
            dbConnect.Open()
            objCommand = New SqlCommand
            objCommand.Connection = dbConnect
            objCommand.CommandText = "SELECT * FROM throws INNER JOIN kennels ON throws.kennel_id = kennels.kennel_id WHERE throws.client_id = @client_id AND ( status = 1 OR status =2 OR status=3 )AND throws.visible=1 ORDER BY [Status] DESC, [covered_date1], [thrown_date]"
            objCommand.Parameters.AddWithValue("@client_id", sClientID)
            objReader = objCommand.ExecuteReader()
            While objReader.Read()
                iCounter = iCounter + 1
                Dim sKennelName As String = objReader.Item("kennel_name")
                Dim sThrowNameShow As String = ""
                Dim sCoveredDate1 As String = ""
                Dim sThrownDate As String = ""
                Dim sThrownDateAll As String = ""
                Dim sCompletionDate As String = ""
                Dim sCompletionDateAll As String = ""
                Dim sThrowStatus As String = ""

                If objReader.Item("status").ToString = "2" Or objReader.Item("status").ToString = "3" Then
                    If objReader.Item("covered_date1").ToString <> "" Then
                        sCoveredDate1 = DateTime.Parse(objReader.Item("covered_date1").ToString)
                        If objReader.Item("thrown_date").ToString <> "" Then
                            sThrownDate = DateTime.Parse(objReader.Item("thrown_date").ToString)
                        Else
                            sThrownDate = DateAdd(DateInterval.Day, sSysDaysPreg, DateTime.Parse(sCoveredDate1))
                            sThrownDateAll = "&sim;"
                        End If
                        If objReader.Item("completion_date").ToString <> "" Then
                            sCompletionDate = DateTime.Parse(objReader.Item("completion_date").ToString)
                        Else
                            sCompletionDate = DateAdd(DateInterval.Day, sSysDaysLeave, DateTime.Parse(sThrownDate))
                            If sThrownDateAll <> "" Then
                                sCompletionDateAll = "&sim;"
                            End If
                        End If
                        sThrowStatus = "D:" & sCoveredDate1 & "<br/>W:" & sThrownDateAll & sThrownDate & "<br/><b>A:" & sCompletionDateAll & sCompletionDate & "</b>"
                        sThrowNameShow = objReader.Item("throw_name").ToString
                    End If
                End If
                If objReader.Item("status").ToString = "1" Then
                    sThrowStatus = ""
                End If

                ' The link is built only when a litter name was set above, which happens only for
                ' status 2 and 3 rows with a covering date.
                If sTextThrowViewUrl <> "" And sThrowNameShow <> "" Then
                    sThrowNameShow = "<a href=" & sTextThrowViewUrl & ">" & objReader.Item("throw_name").ToString & "</a>"
                    sThrowNameShow = Replace(sThrowNameShow, "@ID@", objReader.Item("throw_id").ToString)
                End If

                If iColor = 0 Then
                    strHTML = strHTML & "<tr style=""font-size:80%"" bgcolor=""#EFEFEF"">"
                    iColor = 1
                Else
                    strHTML = strHTML & "<tr style=""font-size:80%"">"
                    iColor = 0
                End If
                strHTML = strHTML & "<td style=""vertical-align:top;padding: 2px"">" & iCounter.ToString & ") </td>"
                strHTML = strHTML & "<td style=""vertical-align:top;padding: 2px"">" & sKennelName & "<br/>" & sThrowNameShow & "</td>"
                strHTML = strHTML & "<td style=""vertical-align:top;padding: 2px"">" & sThrowStatus & "</td>"

                strHTML = strHTML & "<tr>"

            End While

        Catch ex As Exception
            strHTML = "Error:" & Err.Description
        Finally
            objReader = Nothing
            objCommand = Nothing
            dbConnect.Close()
            dbConnect = Nothing
        End Try
        strHTML = strHTML & "</table>"

        strReturn = strHTML
        CreateNewLogEntry("task", "ListNextThrows", "finished", sGlobalAccountID, sGlobalCustomerID)

        Return strReturn

    End Function


    ''' <summary>
    ''' Lists elements changed within the last iDays days as an HTML table. It reads up to 100 of
    ''' the newest changed rows from each of dogs, litters, breeding controls, kennels and persons,
    ''' in that table order and newest first within each table. Each entry shows a type label, a
    ''' name found by helper lookups (linked through the client's view URL template where one is
    ''' set) and the change time. When nothing changed, a single "no data" paragraph is returned
    ''' instead.
    ''' </summary>
    Public Function GetListLastChangesAsHTML(sClientID As String, Optional iDays As Integer = 7) As String
        Dim strReturn As String

        Dim objCommand As New SqlCommand
        Dim dbConnect As System.Data.SqlClient.SqlConnection
        Dim strSQL As String
        Dim objTableReader As SqlDataReader


        Dim dReadDate As DateTime
        Dim sReadDate As String


        Dim iCounter As Integer = 0
        Dim strTableName As String = ""
        Dim strTableElement As String = ""
        Dim strTableElementData As String = ""
        Dim iColorCounter As Integer = 0
        Dim strHTML = ""
        Dim iTextCounter As Integer = 0
        ' These parallel arrays are indexed from 1 by iTextCounter and hold one entry per changed
        ' row. Five queries of at most 100 rows give at most 500 entries, which stays within the
        ' 600 bound.
        Dim arrUser(600) As String
        Dim arrText(250) As String
        Dim arrElementDate(600) As String
        Dim arrElementID(600) As String
        Dim arrElementTable(600) As String
        Dim iLoopCounter As Integer
        Dim sTextThrowViewUrl As String = GetDBSettingbyClient("system_breed_webthrowviewurl", sClientID)
        Dim sTextKennelViewUrl As String = GetDBSettingbyClient("system_breed_webkennelviewurl", sClientID)
        Dim sTextDogViewUrl As String = GetDBSettingbyClient("system_breed_webdogviewurl", sClientID)
        Dim sTextControlViewUrl As String = GetDBSettingbyClient("system_breed_webcontrolviewurl", sClientID)

        CreateNewLogEntry("task", "ListLastChanges", "start", sGlobalAccountID, sGlobalCustomerID)

        ' The cutoff is a plain date, so with iDays 7 the comparison is against midnight at the
        ' start of the day seven days back, and all changes on that day count.
        dReadDate = Now()
        dReadDate = dReadDate.AddDays(iDays * -1)
        sReadDate = dReadDate.ToString("yyyy-MM-dd")

        dbConnect = New System.Data.SqlClient.SqlConnection()
        strTableName = ""
        Try
            dbConnect.ConnectionString = strCurrentConn
            objCommand.Connection = dbConnect
            ' The client id parameter is added once and reused by all five queries, which only
            ' change CommandText. Each reader closes the connection, so it is reopened before
            ' every query.
            objCommand.Parameters.AddWithValue("@client_id", sClientID)

            strSQL = "SELECT TOP 100 * FROM [dogs] WHERE client_id = @client_id AND ([changed] > '" & sReadDate & "') ORDER BY [changed] DESC"
            objCommand.CommandText = strSQL
            dbConnect.Open()
            objTableReader = objCommand.ExecuteReader(CommandBehavior.CloseConnection)
            While objTableReader.Read()
                iTextCounter = iTextCounter + 1
                ' The table tag stored with each entry decides below which name lookup, type label
                ' and view URL apply.
                arrElementDate(iTextCounter) = Format(objTableReader.Item("changed"), "dd.MM.yyyy hh:mm")
                arrUser(iTextCounter) = objTableReader.Item("changed_user").ToString
                arrElementID(iTextCounter) = objTableReader.Item("dog_id").ToString
                arrElementTable(iTextCounter) = "dog"
            End While
            dbConnect.Close()

            ' Each table follows the same pattern: set the text, open, append rows with that
            ' table's id column and tag, then close.
            strSQL = "SELECT TOP 100 * FROM [throws] WHERE client_id = @client_id AND ([changed] > '" & sReadDate & "') ORDER BY [changed] DESC"
            objCommand.CommandText = strSQL
            dbConnect.Open()
            objTableReader = objCommand.ExecuteReader(CommandBehavior.CloseConnection)
            While objTableReader.Read()
                iTextCounter = iTextCounter + 1
                arrElementDate(iTextCounter) = Format(objTableReader.Item("changed"), "dd.MM.yyyy hh:mm")
                arrUser(iTextCounter) = objTableReader.Item("changed_user").ToString
                arrElementID(iTextCounter) = objTableReader.Item("throw_id").ToString
                arrElementTable(iTextCounter) = "throw"
            End While
            dbConnect.Close()

            strSQL = "SELECT TOP 100 * FROM [breedcontrols] WHERE client_id = @client_id AND ([changed] > '" & sReadDate & "') ORDER BY [changed] DESC"
            objCommand.CommandText = strSQL
            dbConnect.Open()
            objTableReader = objCommand.ExecuteReader(CommandBehavior.CloseConnection)
            While objTableReader.Read()
                iTextCounter = iTextCounter + 1
                arrElementDate(iTextCounter) = Format(objTableReader.Item("changed"), "dd.MM.yyyy hh:mm")
                arrUser(iTextCounter) = objTableReader.Item("changed_user").ToString
                arrElementID(iTextCounter) = objTableReader.Item("control_id").ToString
                arrElementTable(iTextCounter) = "breedcontrol"
            End While
            dbConnect.Close()

            strSQL = "SELECT TOP 100 * FROM [kennels] WHERE client_id = @client_id AND ([changed] > '" & sReadDate & "') ORDER BY [changed] DESC"
            objCommand.CommandText = strSQL
            dbConnect.Open()
            objTableReader = objCommand.ExecuteReader(CommandBehavior.CloseConnection)
            While objTableReader.Read()
                iTextCounter = iTextCounter + 1
                arrElementDate(iTextCounter) = Format(objTableReader.Item("changed"), "dd.MM.yyyy hh:mm")
                arrUser(iTextCounter) = objTableReader.Item("changed_user").ToString
                arrElementID(iTextCounter) = objTableReader.Item("kennel_id").ToString
                arrElementTable(iTextCounter) = "breeder"
            End While
            dbConnect.Close()


            strSQL = "SELECT TOP 100 * FROM [persons] WHERE client_id = @client_id AND ([changed] > '" & sReadDate & "') ORDER BY [changed] DESC"
            objCommand.CommandText = strSQL
            dbConnect.Open()
            objTableReader = objCommand.ExecuteReader(CommandBehavior.CloseConnection)
            While objTableReader.Read()
                iTextCounter = iTextCounter + 1
                arrElementDate(iTextCounter) = Format(objTableReader.Item("changed"), "dd.MM.yyyy hh:mm")
                arrUser(iTextCounter) = objTableReader.Item("changed_user").ToString
                arrElementID(iTextCounter) = objTableReader.Item("person_id").ToString
                arrElementTable(iTextCounter) = "adress"
            End While
            dbConnect.Close()

        Catch ex As Exception
            ' An error keeps the entries read so far. When any exist, the table is appended after
            ' the error text; otherwise the no-data paragraph replaces it.
            strHTML = "Error:" & Err.Description
        Finally
            dbConnect.Close()
            dbConnect = Nothing
        End Try

        If iTextCounter > 0 Then
            strHTML = strHTML & "<table class=""table table-hover"">"
            strHTML = strHTML & "<thead>"
            strHTML = strHTML & "<tr style=""font-size:80%"">"
            strHTML = strHTML & "<th>#</th>"
            strHTML = strHTML & "<th>Typ</th>"
            strHTML = strHTML & "<th>Element</th>"
            strHTML = strHTML & "<th>Zeitpunkt</th>"
            strHTML = strHTML & "</tr>"
            strHTML = strHTML & "</thead>"

            ' Entries stay in collection order, grouped by table; they are not merged by time
            ' across tables.
            For iLoopCounter = 1 To iTextCounter
                Dim sText As String = ""
                Dim sElementName As String = ""
                Dim sElementChange As String = ""
                Dim sElementChangeUser As String = ""
                Dim sElementType As String = ""

                sElementChangeUser = arrUser(iLoopCounter)
                Select Case arrElementTable(iLoopCounter)
                    Case "dog"
                        sElementName = GetDogName(arrElementID(iLoopCounter), "")
                        sElementType = sResourceDog
                        If sTextDogViewUrl <> "" And sElementName <> "" Then
                            sElementName = "<a href=" & sTextDogViewUrl & ">" & sElementName & "</a>"
                            sElementName = Replace(sElementName, "@ID@", arrElementID(iLoopCounter).ToString)
                        End If
                    ' "breeder" entries come from kennels and "adress" entries from persons.
                    ' Addresses get no link because no URL setting is read for them.
                    Case "breeder"
                        sElementName = GetKennelNamebyID(arrElementID(iLoopCounter))
                        sElementType = sResourceKennel
                        If sTextKennelViewUrl <> "" And sElementName <> "" Then
                            sElementName = "<a href=" & sTextKennelViewUrl & ">" & sElementName & "</a>"
                            sElementName = Replace(sElementName, "@ID@", arrElementID(iLoopCounter).ToString)
                        End If
                    Case "adress"
                        sElementName = GetAdressNamePrenameCity(arrElementID(iLoopCounter))
                        sElementType = sResourceAdress
                    Case "throw"
                        ' Litter and control entries show the litter name followed by the kennel
                        ' name in brackets. Controls reach both through their control id.
                        sElementName = GetThrowNamebyID(arrElementID(iLoopCounter)) & " (" & GetKennelNamebyID(GetKennelIDbyThrowID(arrElementID(iLoopCounter))) & ")"
                        sElementType = sResourceThrow
                        If sTextThrowViewUrl <> "" And sElementName <> "" Then
                            sElementName = "<a href=" & sTextThrowViewUrl & ">" & sElementName & "</a>"
                            sElementName = Replace(sElementName, "@ID@", arrElementID(iLoopCounter).ToString)
                        End If
                    Case "breedcontrol"
                        sElementName = GetThrowNamebyID(GetThrowIDbyControlID(arrElementID(iLoopCounter))) & " (" & GetKennelNamebyID(GetKennelIDbyControlID(arrElementID(iLoopCounter))) & ")"
                        sElementType = sResourceControl
                        If sTextControlViewUrl <> "" And sElementName <> "" Then
                            sElementName = "<a href=" & sTextControlViewUrl & ">" & sElementName & "</a>"
                            sElementName = Replace(sElementName, "@ID@", arrElementID(iLoopCounter).ToString)
                        End If
                    Case Else
                End Select

                ' Every entry gets the same German suffix saying the element was edited; the type
                ' column carries the kind of element.
                sElementChange = "wurde bearbeitet"
                sText = sElementName & " " & sElementChange

                ' Entries whose name lookup returned nothing are dropped, but each row number is
                ' the entry's index, so the shown numbers can skip values. Example: if entry 2 has
                ' no name, the rows read 1), 3).
                If sElementName <> "" Then
                    If iColorCounter = 0 Then
                        strHTML = strHTML & "<tr style="" font-size:80%"" bgcolor=""#EFEFEF"">"
                        iColorCounter = 1
                    Else
                        strHTML = strHTML & "<tr style="" font-size:80%"">"
                        iColorCounter = 0
                    End If

                    strHTML = strHTML & "<td style="" vertical-align:top;padding: 2px"">" & iLoopCounter.ToString & ") </td>"
                    strHTML = strHTML & "<td style="" vertical-align:top;padding: 2px"">" & sElementType & "</td>"
                    strHTML = strHTML & "<td style="" vertical-align:top;padding: 2px"">" & sText & "</td>"
                    strHTML = strHTML & "<td style="" vertical-align:top;padding: 2px"">" & arrElementDate(iLoopCounter) & "</td>"

                    strHTML = strHTML & "<tr>"
                End If
            Next
            strHTML = strHTML & "</table>"
        Else
            ' The no-data text is used only when no rows at all were collected. If rows exist but
            ' every name is empty, the result is a table with only its header.
            strHTML = "<p>" & sResourceNoData & "</p>"
        End If

        strReturn = strHTML
        CreateNewLogEntry("task", "ListLastChanges", "finished", sGlobalAccountID, sGlobalCustomerID)
        Return strReturn
    End Function

    ''' <summary>
    ''' Closes litters with status 3 that have no free male and no free female pups, once their
    ''' litter date lies more than the client's leave days plus iDays in the past. Each such litter
    ''' is closed by a call to UpdateThrowStatusToClose. Rows without a litter date are skipped. The
    ''' function returns an empty string, and an error is logged and ends the loop.
    ''' </summary>
    Function SetThrowStatusToClose(sClientID As String, Optional iDays As Integer = 7) As String

        Dim strReturn As String
        Dim objCommand As New SqlCommand
        Dim dbConnect As System.Data.SqlClient.SqlConnection
        Dim strSQL As String
        Dim objReader As SqlDataReader
        Dim iLoopCounter As Integer = 0
        Dim sElementName As String = ""
        Dim iElementCounter As Integer = 0
        ' The leave setting defaults to "0", so without it only iDays counts.
        Dim iCurrentDaysLeave As Integer = GetDBSettingbyClient("system_breed_throws_daysleave", sClientID, "0")

        strReturn = ""
        CreateNewLogEntry("task", "ThrowStatusToClose", "start", sGlobalAccountID, sGlobalCustomerID)

        Dim dReadDate As DateTime
        Dim sReadDate As String
        Dim iSetDate As Integer

        dReadDate = Now()
        dReadDate = dReadDate.AddDays(iDays * -1)
        sReadDate = dReadDate.ToString("yyyy-MM-dd")
        ' Example: with a leave setting of 56 and iDays 7, a litter is closed by the first run
        ' that happens more than 63 days after its litter date.
        iSetDate = iCurrentDaysLeave + iDays


        dbConnect = New System.Data.SqlClient.SqlConnection()
        Dim strTableName As String = ""
        Try
            dbConnect.ConnectionString = strCurrentConn
            objCommand.Connection = dbConnect

            ' Only status 3 litters with both free-pup counters at zero are candidates, and they
            ' are handled one row at a time.
            strSQL = "SELECT * FROM [throws] WHERE client_id = @client_id AND status = 3 AND thrown_male_free = 0 AND thrown_female_free = 0 ;"
            objCommand.CommandText = strSQL
            objCommand.Parameters.AddWithValue("@client_id", sClientID)
            dbConnect.Open()
            objReader = objCommand.ExecuteReader(CommandBehavior.CloseConnection)
            While objReader.Read()
                iElementCounter = iElementCounter + 1
                Dim sThrowID As String = objReader.Item("throw_id")
                ' IsDBNull must come before the Date assignment. That assignment would throw on a
                ' null value and end the whole loop through the Catch.
                If IsDBNull(objReader.Item("thrown_date")) Then Continue While
                Dim dThrownDate As Date = objReader.Item("thrown_date")
                Dim sThrowName As String = objReader.Item("throw_name")
                Dim dReminderDate As Date

                dReminderDate = dThrownDate.AddDays(iSetDate)
                If dReminderDate < Now() Then

                    UpdateThrowStatusToClose(sClientID, sThrowID)

                End If
            End While
            dbConnect.Close()
        Catch ex As Exception
            CreateNewLogEntry("task", "ThrowStatusToClose", "error", sGlobalAccountID, sGlobalCustomerID)
        Finally
            dbConnect.Close()
            dbConnect = Nothing
        End Try
        CreateNewLogEntry("task", "ThrowStatusToClose", "finished", sGlobalAccountID, sGlobalCustomerID)
        Return strReturn
    End Function

    ''' <summary>
    ''' Queues a personal mail to the kennel of each litter that matches a status and a date offset.
    ''' Each matching row gets the Email_template text block with the named text block as content,
    ''' line breaks turned into &lt;br/&gt;, litter and kennel placeholders filled, tokens replaced
    ''' and the subject inserted. A mail is queued only when the kennel has an email address.
    ''' </summary>
    Function CreateMail2KennelbyThrowStatus(sClientID As String, sTaskID As String, sPlanType As String, sThrowStatus As String, sSubject As String, sTextblockName As String, Optional iDays As Integer = 0, Optional sAbsender As String = "admin@kennelmail.example") As String
        Dim strReturn As String

        Dim objCommand As New SqlCommand
        Dim dbConnect As System.Data.SqlClient.SqlConnection
        Dim strSQL As String
        Dim objReader As SqlDataReader
        Dim strHTML As String

        Dim iCounter As Integer = 0
        Dim iColors As Integer = 0
        Dim sSysDaysPreg As Integer = GetDBSettingbyClient("system_breed_throws_dayspreg", sClientID, "0")
        Dim sSysDaysLeave As Integer = GetDBSettingbyClient("system_breed_throws_daysleave", sClientID, "0")

        CreateNewLogEntry("task", "CreateMail2KennelbyThrowStatus", "start", sGlobalAccountID, sGlobalCustomerID)

        Dim strSort As String = ""
        Dim strFilter As String = ""

        ' The status is passed as a parameter. For statuses 2, 3 and 4, a day filter also selects
        ' rows whose covering, litter or completion date plus iDays equals today. Example: with
        ' status 3 and iDays 10, a litter dated ten days ago matches only today, so a daily run
        ' mails each kennel once per litter. Status 1 and any other value filter on status alone.
        strFilter = "[status] = @status "
        If sThrowStatus = "1" Then
            strFilter = strFilter & ""
        End If
        If sThrowStatus = "2" Then
            strFilter = strFilter & " AND DATEADD(day," & iDays.ToString & ", [covered_date1]) = '" & Now.ToString("yyyy-MM-dd") & "' "
        End If
        If sThrowStatus = "3" Then
            strFilter = strFilter & " AND DATEADD(day," & iDays.ToString & ", [thrown_date]) = '" & Now().ToString("yyyy-MM-dd") & "' "
        End If
        If sThrowStatus = "4" Then
            strFilter = strFilter & " AND DATEADD(day," & iDays.ToString & ", [completion_date]) = '" & Now().ToString("yyyy-MM-dd") & "' "
        End If


        iCounter = 0


        dbConnect = New System.Data.SqlClient.SqlConnection
        Dim sThrowDate As String
        Dim sStartDate As String
        Dim CustomerLocation As String

        Try
            dbConnect.ConnectionString = strCurrentConn
            dbConnect.Open()
            objCommand = New SqlCommand
            objCommand.Connection = dbConnect
            ' strSort is empty, and the fixed ORDER BY follows the filter. The join to kennels
            ' supplies the email, kennel name and breeder name columns used below.
            objCommand.CommandText = "SELECT * FROM throws INNER JOIN kennels ON throws.kennel_id = kennels.kennel_id WHERE throws.client_id = @client_id AND " & strFilter & " " & strSort & " ORDER BY [Status] DESC, [covered_date1], [thrown_date]"
            objCommand.Parameters.AddWithValue("@client_id", sClientID)
            objCommand.Parameters.AddWithValue("@status", sThrowStatus)
            objReader = objCommand.ExecuteReader()
            While objReader.Read()
                iCounter = iCounter + 1

                Dim sTextMail As String = ""
                Dim sTextThrows As String = ""

                sTextMail = GetTextblock(sClientID, "Email_template")

                ' Line breaks in the text block become <br/> so it reads as HTML inside the
                ' template.
                sTextThrows = GetTextblock(sClientID, sTextblockName)
                sTextThrows = Replace(sTextThrows, vbCrLf, "<br/>")
                sTextMail = Replace(sTextMail, "@CONTENT@", sTextThrows)

                Dim sTargetEmail As String = ""
                ' email2 overrides email1 when both are set. A kennel with neither gets no mail.
                If objReader.Item("email1").ToString <> "" Then
                    sTargetEmail = objReader.Item("email1").ToString
                End If
                If objReader.Item("email2").ToString <> "" Then
                    sTargetEmail = objReader.Item("email2").ToString
                End If

                ' Date placeholders are replaced only when the date exists, so a missing date
                ' leaves its placeholder text in the mail.
                If objReader.Item("covered_date1").ToString <> "" Then
                    sTextMail = Replace(sTextMail, "@COVERED_DATE1@", Format(objReader.Item("covered_date1"), "dd.MM.yyyy"))
                End If
                If objReader.Item("thrown_date").ToString <> "" Then
                    sTextMail = Replace(sTextMail, "@THROWN_DATE@", Format(objReader.Item("thrown_date"), "dd.MM.yyyy"))
                End If
                If objReader.Item("completion_date").ToString <> "" Then
                    sTextMail = Replace(sTextMail, "@COMPELTION_DATE@", Format(objReader.Item("completion_date"), "dd.MM.yyyy"))
                End If

                sTextMail = Replace(sTextMail, "@THROW_NAME@", objReader.Item("throw_name").ToString)
                sTextMail = Replace(sTextMail, "@KENNEL_NAME@", objReader.Item("kennel_name").ToString)
                sTextMail = Replace(sTextMail, "@BREEDER_NAME@", objReader.Item("breeder_name").ToString)

                ' As in CreateEmail2Queue, token replacement runs on the assembled text before
                ' @SUBJECT@ is filled.
                sTextMail = ReplaceTokensInText(sClientID, sTextMail)
                sTextMail = Replace(sTextMail, "@SUBJECT@", sSubject)

                If sTargetEmail <> "" Then
                    ' Each mail is queued with the function id as label, the kennel's address as
                    ' recipient, and the configured subject and sender.
                    modMessaging.SendMessage2Queue(sClientID, "TaskID " & sTaskID, "html", "mail", sPlanType, sTargetEmail, sSubject, sTextMail, sAbsender)
                End If

            End While

        Catch ex As Exception
            ' A database error ends the loop; mails already queued for earlier rows stay queued.
            strHTML = "Error:" & Err.Description
        Finally
            objReader = Nothing
            objCommand = Nothing
            dbConnect.Close()
            dbConnect = Nothing
        End Try
        CreateNewLogEntry("task", "CreateMail2KennelbyThrowStatus", "finished", sGlobalAccountID, sGlobalCustomerID)

    End Function

End Module
