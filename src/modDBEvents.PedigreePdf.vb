Partial Module modDBEvents


#Region "Pedigree PDF"

    'save the pdf to the database dogs table with dogID
    Public Function PublicSavePedigreePDFToDatabase(ByVal sDogID As String, ByVal sPDFFile As String) As Boolean

        'enable frmWait to say to the user please wait
        Dim oFrmWait As New frmWait

        'the result
        PublicSavePedigreePDFToDatabase = False

        'force application to do starting up
        System.Windows.Forms.Application.DoEvents()

        'load frmWait
        oFrmWait.Show()

        'force application to do starting up
        System.Windows.Forms.Application.DoEvents()

        'create new file stream
        Dim fsFileStream As System.IO.FileStream
        'create new sql command
        Dim CmdToExecute As New SqlClient.SqlCommand
        'check if file exists
        If (System.IO.File.Exists(sPDFFile)) Then

            'create new sql connection
            Dim cnn As New SqlClient.SqlConnection
            Try
                'open the file as stream
                fsFileStream = New System.IO.FileStream(sPDFFile, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite)

                'set connectino string
                cnn.ConnectionString = strCurrentConn

                'open connection
                cnn.Open()

                'set connection for command
                CmdToExecute.Connection = cnn

                CmdToExecute.CommandText = "UPDATE [dogs] SET PedigreePDF = @filedata , changed = CURRENT_TIMESTAMP , changed_user = @changed_user WHERE dog_id = @dog_id"
                CmdToExecute.Parameters.Add("@dog_id", SqlDbType.NVarChar).Value = sDogID
                CmdToExecute.Parameters.Add("@changed_user", SqlDbType.NVarChar).Value = sGlobalAccountName

                'dim a variable for reading the result of the exec
                Dim sMessage As String
                'dim a variable for the file buffer as binary
                Dim buffer(fsFileStream.Length - 1) As Byte
                'fresh read the stream to the variable buffer
                fsFileStream.Read(buffer, 0, CInt(fsFileStream.Length))

                'flush the stream to get sure that all data are set to the variable
                fsFileStream.Flush()

                'add the variable buffer to the command as parameter
                CmdToExecute.Parameters.AddWithValue("@filedata", buffer)

                'exec the command and read to variable sMessage
                sMessage = CmdToExecute.ExecuteNonQuery()

                'add a log entrie
                CreateNewLogEntry("PedigreePDF", sDogID, "save", sGlobalAccountID, sGlobalCustomerID, "", "", False)

                'force application to do 
                System.Windows.Forms.Application.DoEvents()

                'set the result
                PublicSavePedigreePDFToDatabase = True

            Catch ex As Exception

                CreateNewLogEntry("PedigreePDF", sDogID, "error by save", sGlobalAccountID, sGlobalCustomerID, ex.Message, "", False)
                PublicSavePedigreePDFToDatabase = False

            Finally

                'dispose the file stream
                If fsFileStream IsNot Nothing Then fsFileStream.Dispose()

                'close (should be anyway closed after the command)
                cnn.Close()

                'nothing the object
                cnn = Nothing

            End Try

        End If

        'hide the frmWait
        oFrmWait.Hide()

        'dispose the frmWait
        oFrmWait.Dispose()

    End Function

#End Region

#Region "inbox only web"

    'create new dogs from web
    Public Function PublicLoadDogsFromInbox2Indexer() As Boolean

        'the result
        PublicLoadDogsFromInbox2Indexer = False

        'new sql command
        Dim sqlCPH As New SqlClient.SqlCommand
        Dim iDone As Integer = 0

        'sql connection
        Dim cn As New SqlClient.SqlConnection
        Dim sInID As String

        Dim sData1 As String = ""

        Try

            'set connection string
            cn.ConnectionString = strCurrentConn

            'set command connection
            sqlCPH.Connection = cn

            'set command string
            sqlCPH.CommandText = "SELECT * FROM [system_inbox] WHERE [client_id]= 'Web' AND [type_code]= 'Dog2Indexer' AND [done_status] = 0 ;"

            'open connection
            cn.Open()

            'dim a value to read result
            Dim dr As SqlClient.SqlDataReader = sqlCPH.ExecuteReader(CommandBehavior.CloseConnection)

            'loop thru 
            Do While dr.Read()
                sInID = dr("inbox_id").ToString()
                sData1 = dr("data1").ToString()

                If Not sData1 = "" Then
                    'create new indexer object
                    Call AddObject2Indexer(sGlobalCustomerID, sGlobalAccountName, "dog", sData1, GetDogName(sData1, ""))
                End If

                'done this newly inbox entrie
                SetInboxItemAsDone(sInID)
                SetInboxItemAsRead(sInID)

            Loop

            PublicLoadDogsFromInbox2Indexer = True

        Catch e As Exception

            'create new log entrie
            CreateNewLogEntry("DogFromInbox2Indexer", sData1, "error read", sGlobalAccountID, sGlobalCustomerID, e.Message, "", False)

            PublicLoadDogsFromInbox2Indexer = False

        Finally

            'close connection
            cn.Close()

        End Try

    End Function

    'count open items from inbox for this client
    Public Function CountOpenItemsFromInboxItemClient() As String

        Dim cmdToExecute As New SqlClient.SqlCommand
        Dim connToUse As New SqlClient.SqlConnection
        CountOpenItemsFromInboxItemClient = "0"
        Try
            connToUse.ConnectionString = strCurrentConn
            connToUse.Open()
            cmdToExecute.Connection = connToUse

            cmdToExecute.CommandText = "SELECT COUNT(inbox_id) AS anzahl FROM [system_inbox] WHERE done_status = 0 AND client_id = @client_id ;"
            cmdToExecute.Parameters.Add("@client_id", SqlDbType.NVarChar).Value = If(sGlobalCustomerID, "")
            Dim myReader As SqlClient.SqlDataReader = cmdToExecute.ExecuteReader(CommandBehavior.CloseConnection)

            Do While myReader.Read
                CountOpenItemsFromInboxItemClient = myReader("anzahl").ToString()
            Loop

            connToUse.Close()

        Catch ex As Exception
            CreateNewLogEntry("Count Open Inbox Items", sGlobalCustomerID, "action", sGlobalAccountID, sGlobalCustomerID, ex.Message, "", False)
            CountOpenItemsFromInboxItemClient = "err"

        Finally
            connToUse.Close()
        End Try
        connToUse = Nothing

    End Function

#End Region

End Module
