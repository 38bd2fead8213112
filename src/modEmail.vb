Imports MailKit
Imports MimeKit
Imports System.IO
Imports System.Net.Mime.MediaTypeNames

Module modEmail


#Region "save Attached files from mails"

    Public Sub SaveAttachementsOfEmailToFolder(ByVal sClientID As String, ByVal sTaskID As String, ByVal sImapserver As String, ByVal sUsername As String, ByVal sPassword As String, ByVal sPath As String, Optional ByVal sConditions As String = "", Optional ByVal sKeys As String = "", Optional ByVal bKeyValue1CreateSubFolder As Boolean = False, Optional ByVal bKeyValue2CreateSubFolder As Boolean = False, Optional ByVal bKeyValue3CreateSubFolder As Boolean = False, Optional ByVal bDeleteAfterWork As Boolean = False)
        Dim sConditionString1 As String = ""
        Dim sConditionString2 As String = ""
        Dim sConditionString3 As String = ""
        Dim sKeyString1 As String = ""
        Dim sKeyString2 As String = ""
        Dim sKeyString3 As String = ""

        'log to entrie for track mails
        CreateNewLogEntry("task", "EmailSaveDocs", "start", sGlobalAccountID, sClientID, "", "", False)

        'set the conditions and splitt this
        If sConditions.Length > 0 Then

            Dim aFiltParts() As String = sConditions.Split("|"c)
            Dim iFe = 1
            For Each sFP As String In aFiltParts
                If iFe = 1 Then sConditionString1 = sFP
                If iFe = 2 Then sConditionString2 = sFP
                If iFe = 3 Then sConditionString3 = sFP
                iFe += 1
            Next

        End If

        'set the keys and splitt this
        If sKeys.Length > 0 Then

            Dim aFiltParts() As String = sKeys.Split("|"c)
            Dim iFe = 1
            For Each sFP As String In aFiltParts
                If iFe = 1 Then sKeyString1 = sFP
                If iFe = 2 Then sKeyString2 = sFP
                If iFe = 3 Then sKeyString3 = sFP
                iFe += 1
            Next

        End If

        'use the documents folder if no path is set
        If sPath = "" Then
            sPath = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\"
        End If

        'The client disconnects from the server when being disposed
        Using client = New MailKit.Net.Imap.ImapClient()
            Try
                client.Connect(sImapserver, 143, MailKit.Security.SecureSocketOptions.None)
                client.Authenticate(sUsername, sPassword)
                client.Inbox.Open(FolderAccess.ReadWrite)

                'Add UniqueId to the fetch request.
                Dim results = client.Inbox.Fetch(0, -1, MailKit.MessageSummaryItems.Full Or MailKit.MessageSummaryItems.BodyStructure Or MailKit.MessageSummaryItems.UniqueId)
                Dim index = 0

                For Each summary In results
                    Dim eSubject As String = summary.NormalizedSubject.ToString
                    Dim eUID As UniqueId = summary.UniqueId
                    Dim uFilter As Boolean = False

                    If Not (summary.Flags = 1) And eSubject.Contains(sConditionString1) And eSubject.Contains(sConditionString2) And eSubject.Contains(sConditionString3) Then
                        uFilter = True
                    End If

                    'only when email new
                    If uFilter = True Then

                        'get values
                        Dim sKeyValue1 As String = ToSinglePathSegment(GlobalGetValueFromString(eSubject, sKeyString1, "{", "}", "="))
                        Dim sKeyValue2 As String = ToSinglePathSegment(GlobalGetValueFromString(eSubject, sKeyString2, "{", "}", "="))
                        Dim sKeyValue3 As String = ToSinglePathSegment(GlobalGetValueFromString(eSubject, sKeyString3, "{", "}", "="))

                        'build path
                        Dim sPathToSave As String = sPath
                        If bKeyValue1CreateSubFolder = True And Not sKeyValue1 = "" Then
                            sPathToSave = sPathToSave & sKeyValue1 & "\"
                        End If
                        If bKeyValue2CreateSubFolder = True And Not sKeyValue2 = "" Then
                            sPathToSave = sPathToSave & sKeyValue2 & "\"
                        End If
                        If bKeyValue3CreateSubFolder = True And Not sKeyValue3 = "" Then
                            sPathToSave = sPathToSave & sKeyValue3 & "\"
                        End If

                        'create folder
                        If Not My.Computer.FileSystem.DirectoryExists(sPathToSave) Then
                            My.Computer.FileSystem.CreateDirectory(sPathToSave)
                        End If

                        'save Attachments
                        For Each attachmentPart As MailKit.BodyPartBasic In summary.Attachments
                            Dim attachment As MimeKit.MimePart = CType(client.Inbox.GetBodyPart(summary.UniqueId, attachmentPart), MimeKit.MimePart)
                            Dim fileName = ToSinglePathSegment(attachment.FileName)

                            'test if filename set if not gget the filename
                            If String.IsNullOrEmpty(fileName) Then fileName = String.Format("unnamed-{0}", index)

                            'create containter path
                            fileName = sPathToSave & fileName

                            If (System.IO.File.Exists(fileName)) Then
                                My.Computer.FileSystem.DeleteFile(fileName)
                            End If

                            Dim stream = System.IO.File.Create(fileName)
                            attachment.Content.DecodeTo(stream)
                            stream.Close()
                            stream.Dispose()

                            index += 1
                        Next

                        'mark the mail as seen
                        client.Inbox.SetFlags(eUID, MessageFlags.Seen, True)

                        'set delete if need when done
                        If bDeleteAfterWork = True Then
                            client.Inbox.SetFlags(eUID, MessageFlags.Deleted, True)
                        End If

                    End If

                Next

                'log to entrie for track mails
                CreateNewLogEntry("task", "EmailSaveDocs", "finished", sGlobalAccountID, sClientID, "EmailSaveDocs Finished", "", False)

            Catch ex As Exception
                'log to entrie for track mails
                CreateNewLogEntry("task", "EmailSaveDocs", "error", sGlobalAccountID, sClientID, "EmailSaveDocs Error", ex.Message, False)

            Finally
                'disconnect
                client.Disconnect(True)

            End Try
        End Using

    End Sub

    'reduce a name to a single file or folder name inside the target folder
    Private Function ToSinglePathSegment(ByVal sName As String) As String
        If String.IsNullOrEmpty(sName) Then Return ""
        Dim sResult As String = sName
        For Each c As Char In System.IO.Path.GetInvalidFileNameChars()
            sResult = sResult.Replace(c, "_"c)
        Next
        sResult = sResult.Trim()
        If sResult.Trim("."c).Trim() = "" Then sResult = ""
        Return sResult
    End Function

#End Region


End Module
