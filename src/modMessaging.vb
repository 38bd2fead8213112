' Sends HTML email over SMTP and stores outgoing messages in SQL Server tables for queuing and
' logging. SendEmail reads its server settings from the master settings table on every call.
' ReplaceTokensInText fills @XXX@ placeholders using GetTextblock and other lookups.
' SendMessage2Queue and CreateNewMessageLogEntry insert rows keyed by a new GUID and return that
' GUID, or an empty string on failure. DeleteMessageFromQueue uses that GUID to remove a queued
' row.
Imports System.Data.SqlClient
Imports System.Net.Mail

Module modMessaging

    ' Mail Parameter
    Private sMailSeverName As String = "smtp.mailservice.example"
    ''' <summary>
    ''' These mail fields hold starting values only; SendEmail overwrites all five from the database
    ''' before it builds a client, so the values here are never used to send.
    ''' </summary>
    Private sMailServerPort As Integer = 587
    Private sMailCredentialName As String = "admin@mailservice.example"
    Private sMailCredentialPW As String = "YOUR_SMTP_PASSWORD"
    Private sMailCredentialSSL As String = "0"

#Region "Text Module Functions"
    Public Function ReplaceTokensInText(ByVal sClientID As String, ByVal sContent As String) As String
        ' used for replace @XXX@ Tokens with variables on runtime

        sContent = Replace(sContent, "@EMAIL_HEADER@", modMessaging.GetTextblock(sClientID, "Email_header"))
        sContent = Replace(sContent, "@EMAIL_FOOTER@", modMessaging.GetTextblock(sClientID, "Email_footer"))

        sContent = Replace(sContent, "@CLIENTNAME@", GetClientName(sClientID))
        ' The account name comes from shared global state rather than from a parameter, so it
        ' reflects whichever account is current when this runs.
        sContent = Replace(sContent, "@ACCOUNTNAME@", sGlobalAccountName)

        Return sContent
    End Function

    Public Function SendEmail(sReceiver1 As String, sSubject As String, sContentHTML As String, Optional sReceiver2 As String = "", Optional sReceiver3 As String = "", Optional sReceiver4 As String = "", Optional sReceiver5 As String = "", Optional sSender As String = "admin@mailservice.example") As String

        Dim boolSSL As Boolean = False

        ' import parameter for message config
        sMailSeverName = GetDBSetting("system_smtp_server", , "settings_clients", , "master")
        ' These settings are loaded before the Try, so a failure while reading them reaches the
        ' caller rather than becoming an "Error:" result.
        sMailServerPort = GetDBSetting("system_smtp_port", , "settings_clients", , "master")
        sMailCredentialName = GetDBSetting("system_smtp_user", , "settings_clients", , "master")
        sMailCredentialPW = GetDBSetting("system_smtp_password", , "settings_clients", , "master")
        sMailCredentialSSL = GetDBSetting("system_smtp_ssl", , "settings_clients", , "master")

        ' SSL is enabled only when the stored setting is exactly "1"; any other value, including
        ' "true", leaves it off.
        If sMailCredentialSSL = "1" Then boolSSL = True

        Dim smtp As SmtpClient = Nothing
        Dim msg As MailMessage = Nothing

        Try

            smtp = New SmtpClient()

            smtp.UseDefaultCredentials = False
            smtp.Credentials = New System.Net.NetworkCredential(sMailCredentialName, sMailCredentialPW)

            smtp.Port = sMailServerPort
            smtp.EnableSsl = boolSSL
            smtp.Host = sMailSeverName ' STMP Server

            msg = New MailMessage
            msg.From = New MailAddress(sSender)
            ' The first receiver is always added; if it is empty or malformed, MailAddress parsing
            ' throws and the call ends in the Catch branch.
            msg.To.Add(sReceiver1)

            ' Optional receivers are added only when non-empty, so callers can pass any subset of
            ' the four extra slots.
            If sReceiver2 <> "" Then msg.To.Add(sReceiver2)
            If sReceiver3 <> "" Then msg.To.Add(sReceiver3)
            If sReceiver4 <> "" Then msg.To.Add(sReceiver4)
            If sReceiver5 <> "" Then msg.To.Add(sReceiver5)


            msg.Subject = sSubject
            msg.IsBodyHtml = True
            msg.Body = sContentHTML

            smtp.Send(msg)

            ' The result is a status string: "ok" on success, otherwise "Error: " followed by the
            ' exception text, which is also written to the task log.
            SendEmail = "ok"

        Catch ex As Exception
            SendEmail = "Error: " & ex.ToString

            CreateNewLogEntry("task", "SendMail", "error", sGlobalAccountID, sGlobalCustomerID, "Error: " & ex.ToString)

        Finally
            ' The message is disposed before the client, and each only if it was created, so an
            ' exception thrown partway through construction still releases whatever exists.
            If msg IsNot Nothing Then msg.Dispose()
            If smtp IsNot Nothing Then smtp.Dispose()

        End Try

    End Function

    ' add message to queue
    Public Function SendMessage2Queue(sClientID As String, sMsgType As String, sMsgFormat As String, sReceiverType As String, sSendPlan As String, sReceiver1 As String, sSubject As String, sContent As String, Optional sSender As String = "admin@mailservice.example") As String

        Dim strSQLCon As New SqlConnection
        Dim strSQLCmd As New SqlCommand

        Dim sMessageID As String = ""

        'Aktion ausführen
        Try
            strSQLCon.ConnectionString = strCurrentConn

            strSQLCon.Open()
            strSQLCmd.Connection = strSQLCon

            ' The GUID is generated locally and returned, so the caller can later pass the same
            ' value to DeleteMessageFromQueue.
            sMessageID = System.Guid.NewGuid.ToString  'create unique ID

            ' The send plan is stored as text in send_time, and the created timestamp comes from
            ' the database server's clock through GETDATE().
            strSQLCmd.CommandText = "INSERT INTO [system_messages_queue] ([message_id], [client_id], [type], [format], [send_time], [header], [content], [receiver_type], [receiver_adress], [sender_adress], [created] ) VALUES (@message_id , @client_id , @msg_type , @msg_format , @sendplan , @subject , @content , @receiver_type , @receiver1 , @sender1 , GETDATE()  )"

            strSQLCmd.Parameters.Add("@message_id", SqlDbType.NVarChar).Value = sMessageID

            strSQLCmd.Parameters.Add("@client_id", SqlDbType.NVarChar).Value = sClientID
            strSQLCmd.Parameters.Add("@msg_type", SqlDbType.NVarChar).Value = sMsgType
            strSQLCmd.Parameters.Add("@msg_format", SqlDbType.NVarChar).Value = sMsgFormat
            strSQLCmd.Parameters.Add("@sendplan", SqlDbType.NVarChar).Value = sSendPlan
            strSQLCmd.Parameters.Add("@subject", SqlDbType.NVarChar).Value = sSubject
            strSQLCmd.Parameters.Add("@content", SqlDbType.NVarChar).Value = sContent
            strSQLCmd.Parameters.Add("@receiver_type", SqlDbType.NVarChar).Value = sReceiverType
            strSQLCmd.Parameters.Add("@receiver1", SqlDbType.NVarChar).Value = sReceiver1
            strSQLCmd.Parameters.Add("@sender1", SqlDbType.NVarChar).Value = sSender

            Dim rowsAffected As Integer = strSQLCmd.ExecuteNonQuery()

            Application.DoEvents()

        Catch ex As Exception
            GeneralErrorHandling(ex, "n/a", "n/a", True)
            ' An empty ID signals failure, because a successful insert always returns a non-empty
            ' GUID.
            sMessageID = ""

        Finally

            ' Closing in Finally releases the connection on every path; calling Close on a
            ' connection that never opened does not throw.
            strSQLCon.Close()
            strSQLCon = Nothing

        End Try

        Return sMessageID

    End Function

    ' delete from queue
    Public Function DeleteMessageFromQueue(sMsgID As String) As String

        Dim strSQLCon As New SqlConnection
        Dim strSQLCmd As New SqlCommand
        Dim rowsAffected As Integer

        'Aktion ausführen
        Try
            strSQLCon.ConnectionString = strCurrentConn

            strSQLCon.Open()
            strSQLCmd.Connection = strSQLCon


            strSQLCmd.CommandText = "DELETE FROM [system_messages_queue] WHERE [message_id] = @message_id ; "
            ' A Nothing ID is sent as an empty string so that the parameter always carries a
            ' value.
            strSQLCmd.Parameters.Add("@message_id", SqlDbType.NVarChar).Value = If(sMsgID, "")
            rowsAffected = strSQLCmd.ExecuteNonQuery()

            Application.DoEvents()

        Catch ex As Exception
            GeneralErrorHandling(ex, "n/a", "n/a", True)
        Finally

            strSQLCon.Close()
            strSQLCon = Nothing

        End Try

        ' The result is the deleted row count as text, for example "1" for one match; it is "0"
        ' when nothing matched or when an error occurred before the delete ran.
        Return CStr(rowsAffected)

    End Function

#End Region

#Region "DB Textblock functions"
    ' get textblock
    Public Function GetTextblock(ByVal sClientID As String, ByVal sID As String, Optional ByVal iLang As Integer = 1, Optional sTyp As String = "body") As String

        Dim strText As String = ""
        Dim strSQLCmd As String = ""
        Dim strSQLCon As New SqlConnection

        Dim dataCommand As New SqlCommand

        GetTextblock = ""

        strSQLCon.ConnectionString = strCurrentConn
        dataCommand.Connection = strSQLCon

        ' The column name is built from iLang, so iLang = 2 with sTyp "body" reads content2, and
        ' with "header" reads title2. Any other sTyp leaves the command text empty, and the reader
        ' call then throws.
        If sTyp = "body" Then strSQLCmd = "SELECT content" & iLang.ToString & " AS textblock FROM settings_textblocks WHERE client_id = @client_id AND textblock_name = @textblock_name"
        If sTyp = "header" Then strSQLCmd = "SELECT title" & iLang.ToString & " AS textblock FROM settings_textblocks WHERE client_id = @client_id AND textblock_name = @textblock_name"

        dataCommand.CommandText = strSQLCmd
        dataCommand.Parameters.Add("@client_id", SqlDbType.NVarChar).Value = If(sClientID, "")
        dataCommand.Parameters.Add("@textblock_name", SqlDbType.NVarChar).Value = If(sID, "")

        Dim dr As SqlDataReader = Nothing

        Try
            strSQLCon.Open()

            dr = dataCommand.ExecuteReader(CommandBehavior.CloseConnection)

            Dim iCount As Integer = 0 ' count number of entries 

            ' If several rows match, the loop keeps the last one read; if none match, the result
            ' stays "".
            Do While dr.Read

                ' A database NULL becomes "" through ToString, so callers such as
                ' ReplaceTokensInText receive an empty string rather than Nothing.
                strText = dr.Item("textblock").ToString

            Loop

        Finally
            If dr IsNot Nothing Then dr.Close()
            strSQLCon.Close()
            strSQLCon = Nothing
        End Try

        Return strText

    End Function

#End Region

    Public Function CreateNewMessageLogEntry(sClientID As String, sMessageType As String, sMessageFormat As String, send_time As String, sSend As DateTime, sReport As String, Optional header As String = "", Optional content As String = "", Optional receiver_typen As String = "", Optional receiver_adress As String = "", Optional sender_adress As String = "admin@mailservice.example") As String

        Dim strSQLCon As New SqlConnection
        Dim strSQLCmd As New SqlCommand
        Dim rowsAffected As Integer
        Dim sLogID As String = ""

        'Aktion ausführen
        Try
            strSQLCon.ConnectionString = strCurrentConn

            strSQLCon.Open()
            strSQLCmd.Connection = strSQLCon

            sLogID = System.Guid.NewGuid.ToString  'create unique ID

            ' This mirrors the queue insert but adds the actual send time and a delivery report.
            ' Here send_time is the planned time as text, while send is a real DateTime.
            strSQLCmd.CommandText = "INSERT INTO [system_messages_log] ([message_id], [client_id], [type], [format], [send_time], [header], [content], [receiver_type], [receiver_adress], [sender_adress], [send], [report], [created] ) VALUES (@message_id, @client_id , @msg_type , @msg_format , @sendtime , @subject , @content , @receiver_type , @receiver1 , @sender1 , @send , @report , GETDATE()  )"

            strSQLCmd.Parameters.Add("@message_id", SqlDbType.NVarChar).Value = sLogID
            strSQLCmd.Parameters.Add("@client_id", SqlDbType.NVarChar).Value = sClientID
            strSQLCmd.Parameters.Add("@msg_type", SqlDbType.NVarChar).Value = sMessageType
            strSQLCmd.Parameters.Add("@msg_format", SqlDbType.NVarChar).Value = sMessageFormat
            strSQLCmd.Parameters.Add("@sendtime", SqlDbType.NVarChar).Value = send_time
            strSQLCmd.Parameters.Add("@subject", SqlDbType.NVarChar).Value = header
            strSQLCmd.Parameters.Add("@content", SqlDbType.NVarChar).Value = content
            strSQLCmd.Parameters.Add("@receiver_type", SqlDbType.NVarChar).Value = receiver_typen
            strSQLCmd.Parameters.Add("@receiver1", SqlDbType.NVarChar).Value = receiver_adress
            strSQLCmd.Parameters.Add("@sender1", SqlDbType.NVarChar).Value = sender_adress
            strSQLCmd.Parameters.Add("@send", SqlDbType.DateTime).Value = sSend
            strSQLCmd.Parameters.Add("@report", SqlDbType.NVarChar).Value = sReport

            rowsAffected = strSQLCmd.ExecuteNonQuery()

            Application.DoEvents()

        Catch ex As Exception
            GeneralErrorHandling(ex, "n/a", "n/a", True)
            ' An empty log ID tells callers that the insert failed; on success the new GUID is
            ' returned.
            sLogID = "" ' in case of error set id to empty to check on higher level

        Finally

            strSQLCon.Close()
            strSQLCon = Nothing

        End Try

        Return sLogID

    End Function

End Module
