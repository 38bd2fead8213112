''' <summary>
''' Runs the administrative batch jobs for the dog data from a WinForms status panel. The jobs are a
''' full rebuild of www_dogs_list, an incremental queue indexer, per-client yearly statistics in
''' www_stats_list, mail delivery from system_messages_queue and the due entries of system_tasks.
''' Each job runs in its own BackgroundWorker, and button and timer handlers only check the armed
''' HH:mm text or IsBusy, write a status line and call RunWorkerAsync. Each RunWorkerCompleted
''' handler logs the outcome and re-enables the buttons its starter disabled. The mail and
''' queue-indexer workers pass their results to their completed handlers through the form's counter
''' fields, which DoWork resets at the start of each run.
''' </summary>
Public Class frmAdminAutomation

    ''' <summary>
    ''' Mails that SendEmail reported as "ok" in the current MsgBackgroundWorker run; reset at the
    ''' start of DoWork and read by MsgBackgroundWorker_RunWorkerCompleted for its status line.
    ''' </summary>
    Private iMailSendCount As Integer = 0
    ''' <summary>
    ''' Failed sends of the current mail run, plus one if an exception aborts the mail loop; same
    ''' lifetime as iMailSendCount.
    ''' </summary>
    Private iMailSendError As Integer = 0
    ''' <summary>
    ''' Queue entries handled by DogsIndexerBackgroundWorker in the current run, failures included;
    ''' reported together with iDogIndexError by its completed handler.
    ''' </summary>
    Private iDogIndexCount As Integer = 0
    ''' <summary>
    ''' Queue entries whose update returned False; these are not deleted from system_indexer_queue.
    ''' </summary>
    Private iDogIndexError As Integer = 0

    Private Sub CancelButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelButton.Click
        ' Closes the form; the button is disabled while a manual indexer, stats or full-index run
        ' is active, and the matching completed handler re-enables it.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Rebuilds the published dog list in two stages. It refills tmp_dogs_list from the visible
    ''' rows of dogs, adds the derived columns and fills them per dog through
    ''' UpdateDogInfosInWwwListByDogID. Only when none of those steps counted an exception does it
    ''' copy the result to tmp_dogs_list2 and rename that to www_dogs_list, so any counted failure
    ''' leaves www_dogs_list as it was.
    ''' </summary>
    Private Sub DogsFullIndexBackgroundWorker_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles DogsFullIndexBackgroundWorker.DoWork
        Dim sqlCmd As New SqlClient.SqlCommand
        Dim MyDB As SqlClient.SqlConnection
        Dim iExceptionCount As Integer = 0
        Dim iItemCount As Integer = 0
        Dim i As Integer = 0
        Dim j As Integer = 0

        'drop tmp table

        MyDB = New SqlClient.SqlConnection

        ' The same SqlConnection object is closed after each stage and opened again with the same
        ' connection string for the next one.
        MyDB.ConnectionString = strCurrentConn
        MyDB.Open()
        sqlCmd.Connection = MyDB

        Try
            sqlCmd.CommandText = "DROP TABLE tmp_dogs_list; "
            ' A failed drop, for example on a first run when the table does not exist, is logged
            ' but not counted, so it does not block the publish step.
            j = sqlCmd.ExecuteNonQuery()
        Catch ex As Exception
            GeneralErrorHandling(ex, "n/a", "n/a", True)
        End Try
        MyDB.Close()

        'create tmp table


        MyDB.ConnectionString = strCurrentConn
        MyDB.Open()
        sqlCmd.Connection = MyDB

        Try
            sqlCmd.CommandText = "Select * INTO [tmp_dogs_list] FROM [dogs] WHERE [visible] = 1 ; "
            ' CommandTimeout is in seconds and stays set on this shared command, so the ALTERs and
            ' the count and ID queries below also run with 360 s.
            sqlCmd.CommandTimeout = 360
            j = sqlCmd.ExecuteNonQuery()
        Catch ex As Exception
            GeneralErrorHandling(ex, "n/a", "n/a", True)
            iExceptionCount = iExceptionCount + 1
        End Try
        MyDB.Close()

        MyDB.ConnectionString = strCurrentConn
        MyDB.Open()
        sqlCmd.Connection = MyDB

        'add missing columns
        Try

            ' All ALTERs share one Try: the first failure skips the remaining columns and counts
            ' one exception, which is enough to cancel the later publish step.
            sqlCmd.CommandText = "ALTER TABLE [tmp_dogs_list] ADD [PropertiesIndex] nvarchar(MAX); "
            j = sqlCmd.ExecuteNonQuery()

            sqlCmd.CommandText = "ALTER TABLE [tmp_dogs_list] ADD [StudbookTexts] nvarchar(MAX); "
            j = sqlCmd.ExecuteNonQuery()

            sqlCmd.CommandText = "ALTER TABLE [tmp_dogs_list] ADD [OwnerTexts1] nvarchar(MAX); "
            j = sqlCmd.ExecuteNonQuery()

            sqlCmd.CommandText = "ALTER TABLE [tmp_dogs_list] ADD [OwnerTexts2] nvarchar(MAX); "
            j = sqlCmd.ExecuteNonQuery()

            sqlCmd.CommandText = "ALTER TABLE [tmp_dogs_list] ADD [OwnerTexts3] nvarchar(MAX); "
            j = sqlCmd.ExecuteNonQuery()

            sqlCmd.CommandText = "ALTER TABLE [tmp_dogs_list] ADD [PropertiesTexts] nvarchar(MAX); "
            j = sqlCmd.ExecuteNonQuery()

            sqlCmd.CommandText = "ALTER TABLE [tmp_dogs_list] ADD [HealthsTexts] nvarchar(MAX); "
            j = sqlCmd.ExecuteNonQuery()

            sqlCmd.CommandText = "ALTER TABLE [tmp_dogs_list] ADD [DogParentsTexts] nvarchar(MAX); "
            j = sqlCmd.ExecuteNonQuery()

            sqlCmd.CommandText = "ALTER TABLE [tmp_dogs_list] ADD [DogAge] int; "
            j = sqlCmd.ExecuteNonQuery()

            sqlCmd.CommandText = "ALTER TABLE [tmp_dogs_list] ADD [Throwcount] int; "
            j = sqlCmd.ExecuteNonQuery()

            sqlCmd.CommandText = "ALTER TABLE [tmp_dogs_list] ADD [HonorTexts1] nvarchar(MAX); "
            j = sqlCmd.ExecuteNonQuery()

            sqlCmd.CommandText = "ALTER TABLE [tmp_dogs_list] ADD [HonorTexts2] nvarchar(MAX); "
            j = sqlCmd.ExecuteNonQuery()

            sqlCmd.CommandText = "ALTER TABLE [tmp_dogs_list] ADD [PedigreeHTML] nvarchar(MAX); "
            j = sqlCmd.ExecuteNonQuery()

            sqlCmd.CommandText = "ALTER TABLE [tmp_dogs_list] ADD [ChildsHTML] nvarchar(MAX); "
            j = sqlCmd.ExecuteNonQuery()

            sqlCmd.CommandText = "ALTER TABLE [tmp_dogs_list] ADD [LittersHTML] nvarchar(MAX); "
            j = sqlCmd.ExecuteNonQuery()

            sqlCmd.CommandText = "ALTER TABLE [tmp_dogs_list] ADD [dogfather_name] nvarchar(MAX); "
            j = sqlCmd.ExecuteNonQuery()

            sqlCmd.CommandText = "ALTER TABLE [tmp_dogs_list] ADD [dogmother_name] nvarchar(MAX); "
            j = sqlCmd.ExecuteNonQuery()

            sqlCmd.CommandText = "ALTER TABLE [tmp_dogs_list] ADD [PropertiesHTML] nvarchar(MAX); "
            j = sqlCmd.ExecuteNonQuery()

            sqlCmd.CommandText = "ALTER TABLE [tmp_dogs_list] ADD [HealthsHTML] nvarchar(MAX); "
            j = sqlCmd.ExecuteNonQuery()

            sqlCmd.CommandText = "ALTER TABLE [tmp_dogs_list] ADD [DocsHTML] nvarchar(MAX); "
            j = sqlCmd.ExecuteNonQuery()

            sqlCmd.CommandText = "ALTER TABLE [tmp_dogs_list] ADD [HonorsHTML] nvarchar(MAX); "
            j = sqlCmd.ExecuteNonQuery()

            sqlCmd.CommandText = "ALTER TABLE [tmp_dogs_list] ADD [PicsHTML] nvarchar(MAX); "
            j = sqlCmd.ExecuteNonQuery()

            sqlCmd.CommandText = "ALTER TABLE [tmp_dogs_list] ADD [StatsHTML] nvarchar(MAX); "
            j = sqlCmd.ExecuteNonQuery()

        Catch ex As Exception
            GeneralErrorHandling(ex, "n/a", "n/a", True)
            iExceptionCount = iExceptionCount + 1
        End Try
        MyDB.Close()


        'generate index of each dog in tmp_dogs_list

        iItemCount = 0
        Try
            MyDB.ConnectionString = strCurrentConn
            sqlCmd.Connection = MyDB
            ' The count sizes the ID array below; only rows with external = 0 are indexed,
            ' although tmp_dogs_list holds every visible dog.
            sqlCmd.CommandText = "Select COUNT(*) As anzahl FROM [tmp_dogs_list] WHERE [external]=0 ;"

            MyDB.Open()
            Dim dr As SqlClient.SqlDataReader
            dr = sqlCmd.ExecuteReader(CommandBehavior.CloseConnection)

            While dr.Read()
                ' COUNT(*) returns exactly one row, so this assigns once; if the query fails,
                ' iItemCount stays 0 and the per-dog loop does not run.
                iItemCount = CType(dr("anzahl"), Integer)
            End While
        Catch ex As Exception
            GeneralErrorHandling(ex, "n/a", "n/a", True)
            iExceptionCount = iExceptionCount + 1
        Finally
            MyDB.Close()
        End Try

        ' The upper bound is iItemCount, so the array has iItemCount + 1 slots; IDs go into
        ' 1..iItemCount and slot 0 stays empty. Example: 3 dogs give indices 0 to 3 with IDs in 1,
        ' 2 and 3.
        Dim strDogIDs(iItemCount) As String
        Dim strDogIDCounter As Integer = 0

        Try
            MyDB.ConnectionString = strCurrentConn
            sqlCmd.Connection = MyDB
            sqlCmd.CommandText = "Select [dog_id] FROM [tmp_dogs_list] WHERE [external] = 0 ;"

            MyDB.Open()
            Dim dr As SqlClient.SqlDataReader
            dr = sqlCmd.ExecuteReader(CommandBehavior.CloseConnection)

            If dr.HasRows Then
                While dr.Read()
                    ' Incrementing before storing keeps the 1-based layout that the For loop below
                    ' expects; if more rows arrive than were counted, the write past the upper
                    ' bound throws and is caught and counted here.
                    strDogIDCounter = strDogIDCounter + 1
                    strDogIDs(strDogIDCounter) = dr("dog_id").ToString
                End While
            End If
        Catch ex As Exception
            GeneralErrorHandling(ex, "n/a", "n/a", True)
            iExceptionCount = iExceptionCount + 1
        Finally
            MyDB.Close()
        End Try

        For i = 1 To iItemCount
            Dim strDogID As String = strDogIDs(i).ToString

            ' Each dog is written into tmp_dogs_list, not www_dogs_list; a False result counts as
            ' an exception and so cancels the publish step.
            If Not UpdateDogInfosInWwwListByDogID(strDogID, "tmp_dogs_list") Then iExceptionCount = iExceptionCount + 1

        Next

        ' Publishing runs only after a build with no counted exception; otherwise tmp_dogs_list
        ' stays as built and www_dogs_list keeps its previous content.
        If iExceptionCount = 0 Then
            'copy tmp_dogs_list to www_dogs_list

            MyDB.ConnectionString = strCurrentConn
            MyDB.Open()
            sqlCmd.Connection = MyDB

            'drop tmp table

            Try
                ' The empty catch lets the run go on when tmp_dogs_list2 does not exist yet.
                sqlCmd.CommandText = "DROP TABLE tmp_dogs_list2; "
                j = sqlCmd.ExecuteNonQuery()
            Catch ex As Exception

            End Try

            'create tmp table

            Try
                ' SELECT INTO creates tmp_dogs_list2 from tmp_dogs_list's current columns, so the
                ' derived columns added above come along with the visible rows.
                sqlCmd.CommandText = "Select * INTO [tmp_dogs_list2] FROM [tmp_dogs_list] WHERE [visible] = 1 ; "
                sqlCmd.CommandTimeout = 360
                j = sqlCmd.ExecuteNonQuery()
            Catch ex As Exception
                GeneralErrorHandling(ex, "n/a", "n/a", True)
                MyDB.Close()
                ' If the copy fails, the method returns before www_dogs_list is dropped, so the
                ' published table is left unchanged.
                Return
            End Try

            Try
                ' www_dogs_list has to be gone before the rename, because sp_rename fails when the
                ' new name is already used by another object.
                sqlCmd.CommandText = "DROP TABLE www_dogs_list; "
                j = sqlCmd.ExecuteNonQuery()
            Catch ex As Exception

            End Try


            Try
                ' sp_rename makes the freshly built copy the published table by name; a failure
                ' here is logged only.
                sqlCmd.CommandText = "EXEC sp_rename 'tmp_dogs_list2', 'www_dogs_list' ; "
                sqlCmd.CommandTimeout = 360
                j = sqlCmd.ExecuteNonQuery()
            Catch ex As Exception
                GeneralErrorHandling(ex, "n/a", "n/a", True)
            End Try

            MyDB.Close()

        End If

    End Sub

    ''' <summary>
    ''' Completion handler of DogsFullIndexBackgroundWorker: it restores the cursor set by
    ''' DogIndexFullButton_Click and re-enables the two buttons that handler disabled.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles DogsFullIndexBackgroundWorker.RunWorkerCompleted
        Me.Cursor = Cursors.Default
        Dim sSmallTime As String = Now.ToShortTimeString
        Dim sToday As String = Date.Now.ToString("ddd dd.MM.yyyy")
        ' Every status line on this form is inserted at index 0, so the newest entry is at the top
        ' of StatusListBox.
        StatusListBox.Items.Insert(0, New MyListItemStringData(sToday & " " & sSmallTime & " - Dogs Durchgeführt", "0"))
        CancelButton.Enabled = True
        DogIndexFullButton.Enabled = True

    End Sub

    ''' <summary>
    ''' Ticks every 60 s and starts both workers when the current HH:mm equals the armed time.
    ''' A worker that is still busy is not started again.
    ''' </summary>
    Private Sub IndexerTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndexerTimer.Tick
        Dim sSmallTime As String = Now.ToShortTimeString
        Dim sToday As String = Date.Now.ToString("ddd dd.MM.yyyy")
        Dim sExtendedTime As String = ""
        Dim sHour As String = ""
        Dim sMinute As String = ""
        ' Hour and Minute return unpadded numbers, so each is padded to two digits; at 7:05 this
        ' gives "07:05", the string compared with IndexerTargetTimeMaskedTextBox.Text.
        sHour = CType(Hour(Now), String)
        sMinute = CType(Minute(Now), String)
        If sHour.Length = 1 Then sHour = "0" & sHour
        If sMinute.Length = 1 Then sMinute = "0" & sMinute
        sExtendedTime = sHour & ":" & sMinute

        If IndexerAutoStartCheckBox.Checked = True Then
            If IndexerTargetTimeMaskedTextBox.Text = sExtendedTime Then
                ' CancelButton comes back with whichever of the two workers finishes first, while
                ' each Indexer button waits for the completed handler of its own worker.
                IndexerStatsButton.Enabled = False
                IndexerDogsButton.Enabled = False
                CancelButton.Enabled = False
                StatusListBox.Items.Insert(0, New MyListItemStringData(sToday & " " & sSmallTime & " - Indexer Dogs/Stats gestartet", "0"))
                If Not StatsBackgroundWorker.IsBusy Then StatsBackgroundWorker.RunWorkerAsync()
                If Not DogsIndexerBackgroundWorker.IsBusy Then DogsIndexerBackgroundWorker.RunWorkerAsync()


            End If
        End If
    End Sub

    ''' <summary>
    ''' Uses the same HH:mm match as IndexerTimer_Tick, but for MsgTargetTimeMaskedTextBox and
    ''' MsgBackgroundWorker; the status line is written on every matching tick, even when the worker
    ''' is busy and is not started again.
    ''' </summary>
    Private Sub MsgTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MsgTimer.Tick
        Dim sSmallTime As String = Now.ToShortTimeString
        Dim sToday As String = Date.Now.ToString("ddd dd.MM.yyyy")
        Dim sExtendedTime As String = ""
        Dim sHour As String = ""
        Dim sMinute As String = ""
        sHour = CType(Hour(Now), String)
        sMinute = CType(Minute(Now), String)
        If sHour.Length = 1 Then sHour = "0" & sHour
        If sMinute.Length = 1 Then sMinute = "0" & sMinute
        sExtendedTime = sHour & ":" & sMinute

        If MessagingAutostartCheckBox.Checked = True Then
            If MsgTargetTimeMaskedTextBox.Text = sExtendedTime Then
                StatusListBox.Items.Insert(0, New MyListItemStringData(sToday & " " & sSmallTime & " - Messaging gestartet", "0"))
                If Not MsgBackgroundWorker.IsBusy Then MsgBackgroundWorker.RunWorkerAsync()

            End If
        End If
    End Sub

    ''' <summary>
    ''' Arming locks the target-time box, so the compared value cannot change while the timer runs;
    ''' unchecking stops the timer and unlocks the box. AutoStartAllButton_Click and
    ''' AutoStopAllButton_Click reach this handler by setting CheckState.
    ''' </summary>
    Private Sub IndexerAutoStartCheckBox_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndexerAutoStartCheckBox.CheckStateChanged
        Dim sSmallTime As String = Now.ToShortTimeString
        Dim sToday As String = Date.Now.ToString("ddd dd.MM.yyyy")

        If IndexerAutoStartCheckBox.Checked Then
            IndexerTimer.Enabled = True
            IndexerTargetTimeMaskedTextBox.Enabled = False
            StatusListBox.Items.Insert(0, New MyListItemStringData(sToday & " " & sSmallTime & " - Automatischer Start Indexer aktiv", "0"))
        Else
            IndexerTimer.Enabled = False
            IndexerTargetTimeMaskedTextBox.Enabled = True
            StatusListBox.Items.Insert(0, New MyListItemStringData(sToday & " " & sSmallTime & " - Automatischer Start Indexer deaktiviert", "0"))

        End If


    End Sub

    Private Sub frmAdminWorkflowStatus_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Places the form 350 px left of frmMain's right edge and 100 px below its top; with
        ' frmMain at Left 100 and Width 1200, X is 950.
        Me.Location = New Point(frmMain.Left + frmMain.Width - 350, frmMain.Top + 100)


    End Sub

    Private Sub IndexerDogsButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndexerDogsButton.Click
        Dim sSmallTime As String = Now.ToShortTimeString
        Dim sToday As String = Date.Now.ToString("ddd dd.MM.yyyy")

        CancelButton.Enabled = False
        IndexerDogsButton.Enabled = False
        StatusListBox.Items.Insert(0, New MyListItemStringData(sToday & " " & sSmallTime & " - Dogs Queue Indexer Generierung gestartet", "0"))

        ' There is no IsBusy check here: RunWorkerAsync throws InvalidOperationException on a busy
        ' worker, so the disabled IndexerDogsButton is what prevents a second manual start until
        ' DogsIndexerBackgroundWorker_RunWorkerCompleted re-enables it.
        DogsIndexerBackgroundWorker.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' For every client not marked deleted, replaces that client's rows in www_stats_list. It
    ''' writes one row per year, from the year of its oldest throw with status 3 or 4 up to the
    ''' current year, plus a total row with year 0. Each year runs four queries (male pups, female
    ''' pups, throw count, distinct kennels), each on its own new connection and command.
    ''' </summary>
    Private Sub StatsBackgroundWorker_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles StatsBackgroundWorker.DoWork

        Dim sqlCmd As New SqlClient.SqlCommand
        Dim MyDB As SqlClient.SqlConnection
        Dim iExceptionCount As Integer = 0

        Dim j As Integer = 0

        ' Client IDs go into slots from 1 on; slot 0 is unused. The array grows when more clients
        ' are read than it holds.
        Dim strClientID(100) As String

        Dim iClientCount As Integer
        Dim iCount As Integer = 99

        Dim iClientsCount As Integer = 0


        MyDB = New SqlClient.SqlConnection

        ' The per-year arrays are indexed directly by calendar year, so years up to 3000 fit.
        Dim intMalePups(3000) As Integer
        Dim intFeMalePups(3000) As Integer
        Dim intTotalPups(3000) As Integer
        Dim intMaleSumPups As Integer = 0
        Dim intFemaleSumPups As Integer = 0

        Dim intThrows(3000) As Integer
        Dim intThrowSumPups As Integer = 0
        Dim intKennels(3000) As Integer
        Dim intKennelSumPups As Integer = 0


        Dim dtOldestDate As Date
        Dim strOldestYear As String
        Dim strCurrentYear As String
        Dim olddbDate As Integer


        MyDB.ConnectionString = strCurrentConn
        sqlCmd.Connection = MyDB

        Dim dr As SqlClient.SqlDataReader
        Dim dreader As SqlClient.SqlCommand
        Dim mrreader As SqlClient.SqlDataReader

        Try
            sqlCmd.CommandText = "SELECT * FROM clients  WHERE  deleted = 0 "
            MyDB.Open()
            dr = sqlCmd.ExecuteReader(CommandBehavior.CloseConnection)
            While dr.Read()
                iClientsCount = iClientsCount + 1
                ' Doubling on overflow: the 101st client (index 101 > UBound 100) grows the array
                ' to 0..202, so resizes stay rare.
                If iClientsCount > UBound(strClientID) Then ReDim Preserve strClientID(iClientsCount * 2)
                strClientID(iClientsCount) = dr("client_id").ToString
                ' iClientCount becomes the upper bound of the client loop; with no clients or a
                ' failed read it stays 0 and nothing is written.
                iClientCount = iClientsCount
            End While
        Catch ex As Exception
            GeneralErrorHandling(ex, "n/a", "n/a", True)
            iExceptionCount = iExceptionCount + 1
        Finally
            MyDB.Close()
            MyDB = Nothing
        End Try

        For j = 1 To iClientCount

            ' ReDim without Preserve allocates fresh zeroed arrays, so one client's yearly values
            ' never carry over to the next client.
            ReDim intMalePups(3000)
            ReDim intFeMalePups(3000)
            ReDim intTotalPups(3000)

            intMaleSumPups = 0
            intFemaleSumPups = 0

            ReDim intThrows(3000)
            intThrowSumPups = 0

            ReDim intKennels(3000)
            intKennelSumPups = 0

            'drop collected info for client from www_stats_list
            MyDB = New SqlClient.SqlConnection
            MyDB.ConnectionString = strCurrentConn
            MyDB.Open()
            sqlCmd.Connection = MyDB

            Try
                sqlCmd.CommandText = "DELETE FROM [www_stats_list] WHERE client_id = @clientid ; "
                ' sqlCmd is reused for every client, so its parameter list is cleared first;
                ' otherwise a second @clientid would be added next to the old one.
                sqlCmd.Parameters.Clear()
                sqlCmd.Parameters.Add("@clientid", SqlDbType.NVarChar).Value = strClientID(j)
                iCount = sqlCmd.ExecuteNonQuery()
            Catch ex As Exception
                GeneralErrorHandling(ex, "n/a", "n/a", True)
            End Try
            MyDB.Close()

            'find oldest throw date of client in throws table

            MyDB = New SqlClient.SqlConnection
            MyDB.ConnectionString = strCurrentConn
            sqlCmd.Connection = MyDB
            olddbDate = 0
            ' Defaulting to Now means a client without any dated throw of status 3 or 4 gets just
            ' a current-year row of zeros plus its total row.
            dtOldestDate = Now
            Try
                MyDB.Open()
                dreader = New SqlClient.SqlCommand
                dreader.Connection = MyDB
                ' With ascending order and TOP 1, the single row read carries the earliest
                ' thrown_date; rows without a date are excluded, so the start year never comes
                ' from NULL.
                dreader.CommandText = "SELECT TOP 1 *  FROM [throws] WHERE [client_id] = @clientid AND ([status]=3 OR [status]=4) AND [thrown_date] IS NOT NULL ORDER BY [thrown_date] ASC;"
                dreader.Parameters.Add("@clientid", SqlDbType.NVarChar).Value = strClientID(j)
                mrreader = dreader.ExecuteReader()
                While mrreader.Read()
                    dtOldestDate = CType(mrreader("thrown_date"), Date)
                End While
            Catch ex As Exception
                GeneralErrorHandling(ex, "n/a", "n/a", True)
                ' After a failed lookup dtOldestDate is still Now, so the year loop below covers
                ' only the current year.
                iExceptionCount = iExceptionCount + 1
            Finally
                mrreader = Nothing
                dreader = Nothing
                MyDB.Close()
                MyDB = Nothing
            End Try

            ' olddbDate holds the start year here; inside the loop it is reused as the result
            ' holder of each per-year query.
            olddbDate = Year(dtOldestDate)
            strOldestYear = olddbDate.ToString
            strCurrentYear = Year(Now()).ToString

            ' For bounds are evaluated once, so resetting olddbDate in the body does not change
            ' the range. Example: an oldest throw two years back gives three year rows, for two
            ' years ago, last year and this year.
            For iYearlooper As Integer = olddbDate To CInt(strCurrentYear)

                '-----------------------------------
                'get sum of male pups of client and year
                '-----------------------------------

                olddbDate = 0
                Try
                    MyDB = New SqlClient.SqlConnection
                    MyDB.ConnectionString = strCurrentConn
                    MyDB.Open()
                    dreader = New SqlClient.SqlCommand
                    dreader.Connection = MyDB
                    ' The year goes into the date literals from the Integer loop variable, while
                    ' the client ID is a parameter. For a year without matching throws SUM returns
                    ' NULL; casting that to Integer throws, and the catch turns it into 0 while
                    ' counting an exception.
                    dreader.CommandText = "SELECT SUM(thrown_male_alive) AS pup_male FROM [throws] WHERE [client_id] = @clientid AND ([status]=3 OR [status]=4) AND [thrown_date] BETWEEN '" & iYearlooper & "-01-01' AND '" & iYearlooper & "-12-31' ;"
                    dreader.Parameters.Add("@clientid", SqlDbType.NVarChar).Value = strClientID(j)
                    mrreader = dreader.ExecuteReader()
                    While mrreader.Read()
                        olddbDate = CType(mrreader("pup_male"), Integer)
                    End While
                Catch ex As Exception
                    ' Failures in the per-year queries are counted but, unlike the other steps,
                    ' not passed to GeneralErrorHandling.
                    iExceptionCount = iExceptionCount + 1
                    olddbDate = 0
                Finally
                    mrreader = Nothing
                    dreader = Nothing
                    MyDB.Close()
                    MyDB = Nothing
                End Try

                If IsNumeric(olddbDate) Then
                    intMalePups(iYearlooper) = olddbDate
                Else
                    intMalePups(iYearlooper) = 0
                End If

                '-----------------------------------
                'get sum of female pups of client and year
                '-----------------------------------


                olddbDate = 0
                Try
                    MyDB = New SqlClient.SqlConnection
                    MyDB.ConnectionString = strCurrentConn
                    MyDB.Open()
                    dreader = New SqlClient.SqlCommand
                    dreader.Connection = MyDB
                    dreader.CommandText = "SELECT SUM(thrown_female_alive) AS pup_female FROM [throws] WHERE [client_id] = @clientid AND ([status]=3 OR [status]=4) AND [thrown_date] BETWEEN '" & iYearlooper & "-01-01' AND '" & iYearlooper & "-12-31' ;"
                    dreader.Parameters.Add("@clientid", SqlDbType.NVarChar).Value = strClientID(j)
                    mrreader = dreader.ExecuteReader()
                    While mrreader.Read()
                        olddbDate = CType(mrreader("pup_female"), Integer)
                    End While
                Catch ex As Exception
                    iExceptionCount = iExceptionCount + 1
                    olddbDate = 0
                Finally
                    mrreader = Nothing
                    dreader = Nothing
                    MyDB.Close()
                    MyDB = Nothing
                End Try


                If IsNumeric(olddbDate) Then
                    intFeMalePups(iYearlooper) = olddbDate
                Else
                    intFeMalePups(iYearlooper) = 0
                End If

                '-----------------------------------
                'calc total pups
                '-----------------------------------

                intTotalPups(iYearlooper) = intFeMalePups(iYearlooper) + intMalePups(iYearlooper)

                '-----------------------------------
                'calc male and female pups sum
                '-----------------------------------

                intMaleSumPups = intMaleSumPups + intMalePups(iYearlooper)
                ' These running sums across all years of the client feed the year-0 total row
                ' written after the year loop.
                intFemaleSumPups = intFemaleSumPups + intFeMalePups(iYearlooper)

                '-----------------------------------
                'get throws
                '-----------------------------------

                olddbDate = 0
                Try
                    MyDB = New SqlClient.SqlConnection
                    MyDB.ConnectionString = strCurrentConn
                    MyDB.Open()
                    dreader = New SqlClient.SqlCommand
                    dreader.Connection = MyDB
                    ' COUNT returns one row even for a year without throws, so this query yields 0
                    ' without an exception, unlike the SUM queries.
                    dreader.CommandText = "SELECT COUNT(throw_id) AS anzahl FROM [throws] WHERE [client_id] = @clientid AND ([status]=3 OR [status]=4) AND [thrown_date] BETWEEN '" & iYearlooper & "-01-01' AND '" & iYearlooper & "-12-31' ;"
                    dreader.Parameters.Add("@clientid", SqlDbType.NVarChar).Value = strClientID(j)
                    mrreader = dreader.ExecuteReader()
                    While mrreader.Read()
                        olddbDate = CType(mrreader("anzahl"), Integer)
                    End While
                Catch ex As Exception
                    iExceptionCount = iExceptionCount + 1
                    olddbDate = 0
                Finally
                    mrreader = Nothing
                    dreader = Nothing
                    MyDB.Close()
                    MyDB = Nothing
                End Try


                If IsNumeric(olddbDate) Then
                    intThrows(iYearlooper) = olddbDate
                Else
                    intThrows(iYearlooper) = 0
                End If

                intThrowSumPups = intThrowSumPups + intThrows(iYearlooper)

                '-----------------------------------
                'get kennels
                '-----------------------------------

                olddbDate = 0
                Try
                    MyDB = New SqlClient.SqlConnection
                    MyDB.ConnectionString = strCurrentConn
                    MyDB.Open()
                    dreader = New SqlClient.SqlCommand
                    dreader.Connection = MyDB
                    dreader.CommandText = "SELECT DISTINCT [kennel_id] FROM [throws] WHERE [client_id] = @clientid AND ([status]=3 OR [status]=4) AND [thrown_date] BETWEEN '" & iYearlooper & "-01-01' AND '" & iYearlooper & "-12-31' ;"
                    dreader.Parameters.Add("@clientid", SqlDbType.NVarChar).Value = strClientID(j)
                    mrreader = dreader.ExecuteReader()

                    While mrreader.Read()
                        ' DISTINCT returns one row per kennel, so the row count is the number of
                        ' different kennels in that year. Example: three throws from kennels A, A
                        ' and B give 2.
                        olddbDate = olddbDate + 1
                    End While

                Catch ex As Exception
                    iExceptionCount = iExceptionCount + 1
                    olddbDate = 0
                Finally
                    mrreader = Nothing
                    dreader = Nothing
                    MyDB.Close()
                    MyDB = Nothing
                End Try


                If IsNumeric(olddbDate) Then
                    intKennels(iYearlooper) = olddbDate
                Else
                    intKennels(iYearlooper) = 0
                End If

                ' The total adds the yearly distinct counts, so a kennel with throws in two
                ' different years counts twice in the year-0 row.
                intKennelSumPups = intKennelSumPups + intKennels(iYearlooper)

                'save year info

                Dim WriteCmd As New SqlClient.SqlCommand
                Dim Conn As SqlClient.SqlConnection
                Dim update As String
                Dim updatesuccess As Integer

                ' A new command for each year means the eight parameters are always added to an
                ' empty list.
                Try
                    Conn = New SqlClient.SqlConnection
                    Conn.ConnectionString = strCurrentConn
                    WriteCmd.Connection = Conn
                    Conn.Open()

                    update = "INSERT INTO [www_stats_list] ( [client_id], [year], [puppies], [males], [females], [throws], [kennels], [controls] ) VALUES (@clientid, @year, @puppies, @males, @females, @throws, @kennels, @controls); "

                    WriteCmd.CommandText = update
                    WriteCmd.Parameters.Add("@clientid", SqlDbType.NVarChar).Value = strClientID(j)
                    WriteCmd.Parameters.Add("@year", SqlDbType.Int).Value = iYearlooper
                    ' puppies is the sum of the male and female values for the year; controls is
                    ' always written as 0.
                    WriteCmd.Parameters.Add("@puppies", SqlDbType.Int).Value = intMalePups(iYearlooper) + intFeMalePups(iYearlooper)
                    WriteCmd.Parameters.Add("@males", SqlDbType.Int).Value = intMalePups(iYearlooper)
                    WriteCmd.Parameters.Add("@females", SqlDbType.Int).Value = intFeMalePups(iYearlooper)
                    WriteCmd.Parameters.Add("@throws", SqlDbType.Int).Value = intThrows(iYearlooper)
                    WriteCmd.Parameters.Add("@kennels", SqlDbType.Int).Value = intKennels(iYearlooper)
                    WriteCmd.Parameters.Add("@controls", SqlDbType.Int).Value = 0

                    updatesuccess = WriteCmd.ExecuteNonQuery()

                Catch ex As Exception
                    GeneralErrorHandling(ex, "n/a", "n/a", True)
                    iExceptionCount = iExceptionCount + 1
                Finally
                    Conn.Close()
                End Try


            Next

            'save current total info

            Try

                Dim WriteCmd As New SqlClient.SqlCommand
                Dim update As String
                Dim updatesuccess As Integer
                MyDB = New SqlClient.SqlConnection
                MyDB.ConnectionString = strCurrentConn
                WriteCmd.Connection = MyDB
                MyDB.Open()

                update = "INSERT INTO [www_stats_list] ( [client_id], [year], [puppies], [males], [females], [throws], [kennels], [controls] ) VALUES (@clientid, @year, @puppies, @males, @females, @throws, @kennels, @controls); "

                WriteCmd.CommandText = update
                WriteCmd.Parameters.Add("@clientid", SqlDbType.NVarChar).Value = strClientID(j)
                ' Year 0 marks the all-years total row; it is stored next to the yearly rows under
                ' the same client_id.
                WriteCmd.Parameters.Add("@year", SqlDbType.Int).Value = 0
                WriteCmd.Parameters.Add("@puppies", SqlDbType.Int).Value = intMaleSumPups + intFemaleSumPups
                WriteCmd.Parameters.Add("@males", SqlDbType.Int).Value = intMaleSumPups
                WriteCmd.Parameters.Add("@females", SqlDbType.Int).Value = intFemaleSumPups
                WriteCmd.Parameters.Add("@throws", SqlDbType.Int).Value = intThrowSumPups
                WriteCmd.Parameters.Add("@kennels", SqlDbType.Int).Value = intKennelSumPups
                WriteCmd.Parameters.Add("@controls", SqlDbType.Int).Value = 0

                updatesuccess = WriteCmd.ExecuteNonQuery()

            Catch ex As Exception
                GeneralErrorHandling(ex, "n/a", "n/a", True)
                iExceptionCount = iExceptionCount + 1
            Finally
                MyDB.Close()
            End Try

            'reset sums
            intMaleSumPups = 0
            ' The sums are zeroed both here and at the top of the client loop, so each client
            ' starts from 0.
            intFemaleSumPups = 0
            intThrowSumPups = 0
            intKennelSumPups = 0

        Next

    End Sub

    Private Sub IndexerStatsButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndexerStatsButton.Click
        Dim sSmallTime As String = Now.ToShortTimeString
        Dim sToday As String = Date.Now.ToString("ddd dd.MM.yyyy")

        CancelButton.Enabled = False
        IndexerStatsButton.Enabled = False
        StatusListBox.Items.Insert(0, New MyListItemStringData(sToday & " " & sSmallTime & " - Stats Generierung gestartet", "0"))
        Me.Cursor = Cursors.WaitCursor
        ' As with the dog indexer button, the disabled IndexerStatsButton keeps a second manual
        ' start out; StatsBackgroundWorker_RunWorkerCompleted restores the cursor and both
        ' buttons.
        StatsBackgroundWorker.RunWorkerAsync()
    End Sub

    Private Sub StatsBackgroundWorker_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles StatsBackgroundWorker.RunWorkerCompleted
        Me.Cursor = Cursors.Default
        Dim sSmallTime As String = Now.ToShortTimeString
        Dim sToday As String = Date.Now.ToString("ddd dd.MM.yyyy")
        StatusListBox.Items.Insert(0, New MyListItemStringData(sToday & " " & sSmallTime & " - Stats durchgeführt", "0"))
        CancelButton.Enabled = True
        IndexerStatsButton.Enabled = True
    End Sub

    ''' <summary>
    ''' Runs after DoWork has finished, so the two counter fields it reads already hold their final
    ''' values for this run.
    ''' </summary>
    Private Sub MsgBackgroundWorker_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles MsgBackgroundWorker.RunWorkerCompleted
        Me.Cursor = Cursors.Default
        Dim sSmallTime As String = Now.ToShortTimeString
        Dim sToday As String = Date.Now.ToString("ddd dd.MM.yyyy")
        StatusListBox.Items.Insert(0, New MyListItemStringData(sToday & " " & sSmallTime & " - Mails versendet: " & iMailSendCount.ToString & " , Fehler: " & iMailSendError.ToString, "0"))
    End Sub

    Private Sub MessagingAutostartCheckBox_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MessagingAutostartCheckBox.CheckStateChanged
        Dim sSmallTime As String = Now.ToShortTimeString
        Dim sToday As String = Date.Now.ToString("ddd dd.MM.yyyy")

        If MessagingAutostartCheckBox.Checked Then
            MsgTimer.Enabled = True
            MsgTargetTimeMaskedTextBox.Enabled = False
            StatusListBox.Items.Insert(0, New MyListItemStringData(sToday & " " & sSmallTime & " - Automatischer Start Messaging aktiv", "0"))
        Else
            MsgTimer.Enabled = False
            MsgTargetTimeMaskedTextBox.Enabled = True
            StatusListBox.Items.Insert(0, New MyListItemStringData(sToday & " " & sSmallTime & " - Automatischer Start Messaging deaktiviert", "0"))
        End If
    End Sub

    ''' <summary>
    ''' Sends each queued mail message that is due today and logs every attempt through
    ''' CreateNewMessageLogEntry. Each attempted message is removed from system_messages_queue
    ''' whatever the send result, while messages not due today stay queued.
    ''' </summary>
    Private Sub MsgBackgroundWorker_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles MsgBackgroundWorker.DoWork
        Dim sqlCmd As New SqlClient.SqlCommand
        Dim MyDB As SqlClient.SqlConnection
        Dim strResult As String
        Dim iSendCounter As Integer = 0

        ' The counters are reset per run, so the completed handler reports only this run.
        iMailSendError = 0
        iMailSendCount = 0

        MyDB = New SqlClient.SqlConnection

        MyDB.ConnectionString = strCurrentConn
        sqlCmd.Connection = MyDB

        Dim dreader As SqlClient.SqlCommand
        Dim mrreader As SqlClient.SqlDataReader

        Try
            MyDB.Open()
            dreader = New SqlClient.SqlCommand
            dreader.Connection = MyDB
            dreader.CommandText = "SELECT  * FROM system_messages_queue WHERE receiver_type = 'mail' "
            mrreader = dreader.ExecuteReader()
            While mrreader.Read()

                ' And binds tighter than Or in VB, so each schedule is paired with its own day
                ' test. A "weekly" row goes out only on Mondays, "monthly" on day 1 and "yearly"
                ' on 1 January. On a Tuesday the 15th, only "daily" rows are sent.
                If mrreader("send_time").ToString = "daily" _
                    Or Now.DayOfWeek = DayOfWeek.Monday And mrreader("send_time").ToString = "weekly" _
                    Or Now.Day = 1 And mrreader("send_time").ToString = "monthly" _
                    Or Now.Day = 1 And Now.Month = 1 And mrreader("send_time").ToString = "yearly" Then

                    ' iSendCounter counts successful sends since the last pause: after 11 of them,
                    ' the next due message first calls WaitFor(1), and the counter starts again at
                    ' 0.
                    If iSendCounter > 10 Then
                        WaitFor(1)
                        iSendCounter = 0
                    End If

                    strResult = SendEmail(mrreader("receiver_adress").ToString, mrreader("header").ToString, mrreader("content").ToString, "", "", "", "", "admin@dogregistry.example")
                    ' Shortens long results before logging: a 600-character result becomes its
                    ' first 490 characters plus "...", 493 in total.
                    If strResult.Length > 500 Then strResult = strResult.Substring(0, 490) & "..."
                    CreateNewMessageLogEntry(sGlobalCustomerID, mrreader("type").ToString, mrreader("format").ToString, mrreader("send_time").ToString, CType(Now.ToString, Date), strResult, mrreader("header").ToString, mrreader("content").ToString, "Mail", mrreader("receiver_adress").ToString, "admin@dogregistry.example")
                    ' The message is deleted after logging even when the send failed, so a failure
                    ' is not sent again; the log entry keeps the result text.
                    DeleteMessageFromQueue(mrreader("message_id").ToString)
                    ' Only the exact string "ok" counts as success; any other result text counts
                    ' as an error.
                    If strResult = "ok" Then
                        iSendCounter = iSendCounter + 1
                        iMailSendCount += 1
                    Else
                        iMailSendError += 1
                    End If
                End If

            End While


        Catch ex As Exception
            GeneralErrorHandling(ex, "n/a", "n/a", True)
            ' An exception that ends the loop adds one error on top of any failed sends counted
            ' before it.
            iMailSendError += 1
        Finally
            ' An exception during the loop ends it and is logged; messages not yet reached
            ' stay queued for the next run.
            mrreader = Nothing
            dreader = Nothing
            MyDB.Close()
            MyDB = Nothing

        End Try

    End Sub

    Private Sub TasksAutostartCheckBox_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TasksAutostartCheckBox.CheckStateChanged
        Dim sSmallTime As String = Now.ToShortTimeString
        Dim sToday As String = Date.Now.ToString("ddd dd.MM.yyyy")

        ' Uses the same arm/disarm pattern as the indexer and messaging checkboxes, here for
        ' TaskTimer and TaskMaskedTextBox.
        If TasksAutostartCheckBox.Checked Then
            TaskTimer.Enabled = True
            TaskMaskedTextBox.Enabled = False
            StatusListBox.Items.Insert(0, New MyListItemStringData(sToday & " " & sSmallTime & " - Automatischer Start Tasks aktiv", "0"))
        Else
            TaskTimer.Enabled = False
            TaskMaskedTextBox.Enabled = True
            StatusListBox.Items.Insert(0, New MyListItemStringData(sToday & " " & sSmallTime & " - Automatischer Start Tasks deaktiviert", "0"))
        End If
    End Sub

    Private Sub TaskTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TaskTimer.Tick
        Dim sSmallTime As String = Now.ToShortTimeString
        Dim sToday As String = Date.Now.ToString("ddd dd.MM.yyyy")
        Dim sExtendedTime As String = ""
        Dim sHour As String = ""
        Dim sMinute As String = ""
        sHour = CType(Hour(Now), String)
        sMinute = CType(Minute(Now), String)
        If sHour.Length = 1 Then sHour = "0" & sHour
        If sMinute.Length = 1 Then sMinute = "0" & sMinute
        sExtendedTime = sHour & ":" & sMinute

        If TasksAutostartCheckBox.Checked = True Then
            If TaskMaskedTextBox.Text = sExtendedTime Then
                StatusListBox.Items.Insert(0, New MyListItemStringData(sToday & " " & sSmallTime & " - Tasks gestartet", "0"))
                ' If a run is still busy at the armed minute, only the status line is written.
                If Not TaskBackgroundWorker.IsBusy Then TaskBackgroundWorker.RunWorkerAsync()

            End If
        End If
    End Sub

    ''' <summary>
    ''' Calls RunTaskNow with the task_id of each active system_tasks entry that is due today, in
    ''' plan_time order. Each task runs to its end inside the read loop while the reader keeps the
    ''' connection open.
    ''' </summary>
    Private Sub TaskBackgroundWorker_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles TaskBackgroundWorker.DoWork

        Dim MyCmd As New SqlClient.SqlCommand
        Dim MyDB As SqlClient.SqlConnection
        Dim MySQL As String

        MyDB = New SqlClient.SqlConnection
        MyDB.ConnectionString = strCurrentConn
        MyCmd.Connection = MyDB
        MySQL = "SELECT * FROM system_tasks WHERE [task_active] = '1' ORDER by [plan_time]"
        MyCmd.CommandText = MySQL
        MyDB.Open()

        Dim dr As SqlClient.SqlDataReader
        dr = MyCmd.ExecuteReader(CommandBehavior.CloseConnection)

        Try
            Dim iCounter As Integer = 0
            While dr.Read
                Dim bStartJob As Boolean = False

                ' The four schedule checks are independent Ifs; a plan_type matching none of them
                ' leaves bStartJob False and the task is skipped.
                If dr("plan_type").ToString = "daily" Then
                    bStartJob = True
                End If

                If dr("plan_type").ToString = "weekly" And Now.DayOfWeek = DayOfWeek.Monday Then
                    bStartJob = True
                End If

                If dr("plan_type").ToString = "monthly" And Now.Day = 1 Then
                    bStartJob = True
                End If

                If dr("plan_type").ToString = "yearly" And Now.Day = 1 And Now.Month = 1 Then
                    bStartJob = True
                End If

                If bStartJob Then
                    RunTaskNow(dr("task_id").ToString)
                End If

            End While

        Finally
            ' There is no Catch: Finally closes the reader and the connection, and an exception
            ' from a task ends the rest of this run and reaches the worker's completion as its
            ' error.
            dr.Close()
            MyDB.Close()
        End Try
        MyDB = Nothing

    End Sub

    Private Sub TasksGoNowButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TasksGoNowButton.Click
        ' A busy worker makes the click do nothing, because RunWorkerAsync would throw on a busy
        ' worker.
        If TaskBackgroundWorker.IsBusy Then Return
        Dim sSmallTime As String = Now.ToShortTimeString
        Dim sToday As String = Date.Now.ToString("ddd dd.MM.yyyy")
        StatusListBox.Items.Insert(0, New MyListItemStringData(sToday & " " & sSmallTime & " - Tasks manuell gestartet", "0"))
        TaskBackgroundWorker.RunWorkerAsync()

    End Sub

    Private Sub MSGGoNowButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MSGGoNowButton.Click
        If MsgBackgroundWorker.IsBusy Then Return
        Dim sSmallTime As String = Now.ToShortTimeString
        Dim sToday As String = Date.Now.ToString("ddd dd.MM.yyyy")
        StatusListBox.Items.Insert(0, New MyListItemStringData(sToday & " " & sSmallTime & " - Messaging manuell gestartet", "0"))
        MsgBackgroundWorker.RunWorkerAsync()

    End Sub

    Private Sub DogIndexFullButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DogIndexFullButton.Click
        ' Only an explicit Yes starts the full rebuild; No leaves all controls as they are.
        Dim answer As MsgBoxResult = MsgBox("Achtung. Dieser Vorgang kann mehrere Stunden dauern." & vbNewLine & "Möchten Sie wirklich starten?", MsgBoxStyle.YesNo, "Warnung")
        If answer = MsgBoxResult.Yes Then
            Dim sSmallTime As String = Now.ToShortTimeString
            Dim sToday As String = Date.Now.ToString("ddd dd.MM.yyyy")
            DogIndexFullButton.Enabled = False
            CancelButton.Enabled = False
            StatusListBox.Items.Insert(0, New MyListItemStringData(sToday & " " & sSmallTime & " - Dogs Full Index Generierung gestartet", "0"))
            Me.Cursor = Cursors.WaitCursor
            DogsFullIndexBackgroundWorker.RunWorkerAsync()
        End If
    End Sub

    ''' <summary>
    ''' Starts the queue indexer like a manual start and disables IndexerDogsButton;
    ''' DogsIndexerBackgroundWorker_RunWorkerCompleted re-enables it.
    ''' </summary>
    Private Sub DogsTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim sSmallTime As String = Now.ToShortTimeString
        Dim sToday As String = Date.Now.ToString("ddd dd.MM.yyyy")
        IndexerDogsButton.Enabled = False
        StatusListBox.Items.Insert(0, New MyListItemStringData(sToday & " " & sSmallTime & " - Dogs Queue indexer gestartet", "0"))
        DogsIndexerBackgroundWorker.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' Processes the dog entries of system_indexer_queue against www_dogs_list directly. A dog that
    ''' updates successfully is removed from the queue, and a failed one stays queued for the next
    ''' run.
    ''' </summary>
    Private Sub DogsIndexerBackgroundWorker_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles DogsIndexerBackgroundWorker.DoWork

        Dim sqlCmd As New SqlClient.SqlCommand
        Dim MyDB As SqlClient.SqlConnection
        Dim iExceptionCount As Integer = 0
        Dim iItemCount As Integer = 0
        Dim i As Integer = 0

        If IncludeWebDemandsCheckBox.Checked Then
            ' This is called before the queue is counted, so the count and the ID list reflect the
            ' queue as it is after this call.
            PublicLoadDogsFromInbox2Indexer()
        End If

        iDogIndexCount = 0
        iDogIndexError = 0

        MyDB = New SqlClient.SqlConnection

        iItemCount = 0
        Try
            MyDB.ConnectionString = strCurrentConn
            sqlCmd.Connection = MyDB
            sqlCmd.CommandText = "Select COUNT(*) As anzahl FROM [system_indexer_queue] WHERE [object_type]= 'dog' ;"

            MyDB.Open()
            Dim dr As SqlClient.SqlDataReader
            dr = sqlCmd.ExecuteReader(CommandBehavior.CloseConnection)

            While dr.Read()
                iItemCount = CType(dr("anzahl"), Integer)
            End While
        Catch ex As Exception
            GeneralErrorHandling(ex, "n/a", "n/a", True)
            iExceptionCount = iExceptionCount + 1
        Finally
            MyDB.Close()
        End Try

        ' In the second dimension, index 0 holds object_id, the dog ID used below, and 1 holds
        ' item_id; rows use indices 1..iItemCount, as in the full index.
        Dim strDogIDs(iItemCount, 1) As String
        Dim strDogIDCounter As Integer = 0

        Try
            MyDB.ConnectionString = strCurrentConn
            sqlCmd.Connection = MyDB
            sqlCmd.CommandText = "Select * FROM [system_indexer_queue] WHERE [object_type]= 'dog' ;"

            MyDB.Open()
            Dim dr As SqlClient.SqlDataReader
            dr = sqlCmd.ExecuteReader(CommandBehavior.CloseConnection)

            If dr.HasRows Then
                While dr.Read()
                    strDogIDCounter = strDogIDCounter + 1
                    strDogIDs(strDogIDCounter, 0) = dr("object_id").ToString
                    strDogIDs(strDogIDCounter, 1) = dr("item_id").ToString
                End While
            End If
        Catch ex As Exception
            GeneralErrorHandling(ex, "n/a", "n/a", True)
            iExceptionCount = iExceptionCount + 1
        Finally
            MyDB.Close()
        End Try


        For i = 1 To iItemCount

            Dim strDogID As String = strDogIDs(i, 0).ToString

            ' Unlike the full index, a failure here stops neither the other dogs nor any publish
            ' step; it only keeps that entry in the queue.
            If Not UpdateDogInfosInWwwListByDogID(strDogID, "www_dogs_list") Then
                iDogIndexError += 1
            Else
                DeleteObjectFromIndexerbyObjectID(strDogID)
            End If

            ' Every attempt is counted: with 5 queued dogs and 2 failures, the status line shows 5
            ' processed and 2 errors.
            iDogIndexCount += 1
        Next
    End Sub


    Private Sub DogsIndexerBackgroundWorker_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles DogsIndexerBackgroundWorker.RunWorkerCompleted
        Dim sSmallTime As String = Now.ToShortTimeString
        Dim sToday As String = Date.Now.ToString("ddd dd.MM.yyyy")
        StatusListBox.Items.Insert(0, New MyListItemStringData(sToday & " " & sSmallTime & " - Dogs Indexer beendet: " & iDogIndexCount.ToString & ", Fehler: " & iDogIndexError.ToString, "0"))
        CancelButton.Enabled = True
        IndexerDogsButton.Enabled = True
    End Sub

    Private Sub AutoStartAllButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AutoStartAllButton.Click
        ' Setting CheckState raises CheckStateChanged only when the value changes, so a box that
        ' is already checked is not logged or armed a second time.
        IndexerAutoStartCheckBox.CheckState = CheckState.Checked
        TasksAutostartCheckBox.CheckState = CheckState.Checked
        MessagingAutostartCheckBox.CheckState = CheckState.Checked

    End Sub

    Private Sub AutoStopAllButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AutoStopAllButton.Click
        ' Unchecking runs the same handlers, which stop the three timers and unlock their time
        ' boxes; running workers are not stopped.
        IndexerAutoStartCheckBox.CheckState = CheckState.Unchecked
        TasksAutostartCheckBox.CheckState = CheckState.Unchecked
        MessagingAutostartCheckBox.CheckState = CheckState.Unchecked

    End Sub

    Private Sub ShowLogsButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowLogsButton.Click
        ' Each click opens a new, non-modal frmAdminTools window.
        Dim frmLogs As New frmAdminTools
        frmLogs.Show()

    End Sub

    Private Sub TaskBackgroundWorker_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles TaskBackgroundWorker.RunWorkerCompleted
        Me.Cursor = Cursors.Default
        Dim sSmallTime As String = Now.ToShortTimeString
        Dim sToday As String = Date.Now.ToString("ddd dd.MM.yyyy")
        ' Logs only that the task run ended; it does not record how many tasks were started.
        StatusListBox.Items.Insert(0, New MyListItemStringData(sToday & " " & sSmallTime & " - Tasks abarbeiten beendet", "0"))
    End Sub
End Class
