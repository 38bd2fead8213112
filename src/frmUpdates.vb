' Shows two activity feeds for the current client: recent change entries from the system log and
' recent messages, each read with a parameterized query and loaded into its own grid. Every record
' becomes two grid rows: a header row with the author and time stamp, then a row with the text.
' Both feeds are reloaded when the form is activated and on each timer tick. Filtering the
' messages stops the timer, and the clear button restores the unfiltered view. The add button
' creates an empty message and opens it in an editor.
Imports System.Data.SqlClient
Imports System.ComponentModel

Public Class frmUpdates
    ''' <summary>
    ''' German display strings. Four of them prefix the object descriptions in the change feed, and
    ''' sResourceAll is the filter label shown when messages are unfiltered.
    ''' </summary>
    Dim sResourceAll As String = "Alle"
    Dim sResourceDog As String = "Hund"
    Dim sResourceKennel As String = "Zuchtstätte"
    Dim sResourceAdress As String = "Adresse"
    Dim sResourceThrow As String = "Wurf"

    Private Sub frmUpdates_Activated(sender As Object, e As System.EventArgs) Handles Me.Activated
        Me.WindowState = FormWindowState.Maximized
        'Show new Form (not child)
        Me.MdiParent = frmMain

        Me.WindowState = FormWindowState.Maximized
        ' CommentsUpdate is called with no arguments, so each activation drops any message filter
        ' and turns the timer back on.
        Call MessagesUpdate(15)
        Call CommentsUpdate()
    End Sub
    ''' <summary>
    ''' Reads the newest iMaxItems log entries for the client, leaving out the system, message and
    ''' account types, and adds two rows per entry. With the default of 15, the grid holds at most
    ''' 30 rows, newest first.
    ''' </summary>
    Private Sub MessagesUpdate(Optional ByVal iMaxItems As Integer = 15)
        Dim myConn As SqlClient.SqlConnection
        Dim mySQL As String
        Dim mySQLcommand As New SqlCommand
        Dim strError As String
        Dim strSQLWhere As String
        Dim sSQLTMP As String
        Dim iRows As Integer = 0

        strSQLWhere = ""

        myConn = New SqlClient.SqlConnection
        strError = ""

        'clear rows
        DataGridViewMessages.Rows.Clear()

        Try
            ' TOP takes the integer by concatenation, while the client id goes in as a parameter.
            sSQLTMP = "SELECT TOP " & iMaxItems.ToString & " [log_id] ,[account_id] ,[client_id] ,[object_type] ,[object_id] ,[update_stamp] ,[update_type] ,[log_text] ,[log_content] FROM [system_log] WHERE client_id = @client_id AND (object_type <> 'system' AND object_type <> 'message' AND object_type <> 'account') ORDER BY [update_stamp] DESC"

            'order
            myConn.ConnectionString = strCurrentConn

            mySQLcommand.Connection = myConn
            mySQL = sSQLTMP & strSQLWhere
            mySQLcommand.CommandText = mySQL
            ' Appending "" turns a Nothing customer id into an empty string, so the parameter
            ' always gets a string value.
            mySQLcommand.Parameters.AddWithValue("@client_id", sGlobalCustomerID & "")

            myConn.Open()

            Dim oMyReader As SqlDataReader
            ' CloseConnection ties the connection to the reader; the Finally block still closes
            ' the connection when the read fails partway.
            oMyReader = mySQLcommand.ExecuteReader(CommandBehavior.CloseConnection)

            While oMyReader.Read()

                Dim iconFirst As Image = My.Resources.blank_16
                Dim iconService As Image = My.Resources.Services_16
                Dim iconUser As Image = My.Resources.User_16
                Dim iconManager As Image = My.Resources.Manager_16

                Dim iconII As Image = iconFirst
                Dim iconIC As Image = iconFirst

                Dim sMsgObjectType As String = "sys"
                Dim sMsgID As String = oMyReader("log_id").ToString

                Dim sCreatedName As String = "Sys"
                Dim sMessage As String = oMyReader("log_text").ToString
                ' The "u" format gives the universal sortable pattern yyyy-MM-dd HH:mm:ssZ, so the
                ' stamps sort and compare as text.
                Dim sCreatedStamp As String = Format$(oMyReader("update_stamp"), "u")
                Dim sCreatedAccount As String = oMyReader("account_id").ToString
                Dim sUpdateType As String = oMyReader("update_type").ToString

                Dim sObjectID As String = oMyReader("object_id").ToString
                Dim sObjecttype As String = oMyReader("object_type").ToString
                ' Runs one account name lookup per row, on top of the object name lookup below.
                sCreatedName = GetAccountName(sCreatedAccount)
                Dim sLongMessage As String = ""
                Dim sMsgObjectName As String = ""
                Dim sUpdateText As String = ""

                iconII = iconUser

                ' Maps the object type to a German label. Dogs, kennels, addresses and litters
                ' also look up their current name by id. Unknown types show the raw type in angle
                ' brackets, so "foo" becomes "<foo>".
                Select Case sObjecttype
                    Case "dog"
                        sMsgObjectName = sResourceDog & " " & GetDogName(sObjectID, "")
                    Case "doghealth", "dogproperty"
                        sMsgObjectName = "Eigenschaft von " & sResourceDog & " " & GetDogName(sObjectID, "")
                    Case "breeder"
                        sMsgObjectName = sResourceKennel & " " & GetKennelNamebyID(sObjectID)
                    Case "adress"
                        sMsgObjectName = sResourceAdress & " " & GetAdressNamePrenameCity(sObjectID)
                    Case "throw"
                        sMsgObjectName = sResourceThrow & " " & GetThrowNamebyID(sObjectID)
                    Case "properties", "propertyvaluelist", "propertyvaluelistitem"
                        sMsgObjectName = "Eigenschaft"
                    Case "doghealthdefinition", "doghealthvaluelist", "doghealthvaluelistitem"
                        sMsgObjectName = "Gesundheits-Eigenschaft"
                    Case "breedcontrol"
                        sMsgObjectName = "Zuchtkontrolle"
                    Case "picture"
                        sMsgObjectName = "Bild"
                    Case Else
                        sMsgObjectName = "<" & sObjecttype & ">"
                End Select

                'update type
                Select Case sUpdateType
                    ' Only "edit" and "new" have texts. Any other update type leaves sUpdateText
                    ' empty, and the description ends with a bare space.
                    Case "edit"
                        sUpdateText = "wurde bearbeitet"
                    Case "new"
                        sUpdateText = "wurde erstellt"
                End Select
                ' For a dog entry with update type "edit", this gives "Hund " plus the dog's name
                ' plus " wurde bearbeitet".
                sLongMessage = sMsgObjectName & " " & sUpdateText
                '==================================================================================

                'fill datagridview with unit
                Dim ArrayMessages() As Object = {sMsgObjectType, sMsgID, iconII, sCreatedName & ": " & sCreatedStamp}

                DataGridViewMessages.Rows.Add(ArrayMessages)

                'fill datagridview with unit
                Dim ArrayMessagesI() As Object = {sMsgObjectType, sMsgID, iconIC, sLongMessage}

                DataGridViewMessages.Rows.Add(ArrayMessagesI)

                iRows = iRows + 1
            End While
        Catch ex As Exception
            '-
        Finally
            ' Rows added before an exception stay in the grid, because the empty Catch swallows
            ' the error and only the connection is cleaned up.
            myConn.Close()
            myConn = Nothing
        End Try

        ' Row heights are recalculated after filling so that multi-line text fits; this runs even
        ' when the query failed.
        DataGridViewMessages.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCells
        DataGridViewMessages.AutoResizeColumnHeadersHeight()
        DataGridViewMessages.AutoResizeRows()
        DataGridViewMessages.Update()
        DataGridViewMessages.Visible = True
    End Sub
    ''' <summary>
    ''' Loads the newest messages for the client. A type filter narrows the query and also shows the
    ''' clear button and stops the timer, so a tick cannot replace the filtered list. The id filter
    ''' only takes effect together with a type filter.
    ''' </summary>
    Private Sub CommentsUpdate(Optional ByVal sObjectTypeFilter As String = "", Optional ByVal sObjectIDFilter As String = "", Optional ByVal sObjectNameFilter As String = "", Optional ByVal iMaxItems As Integer = 15)
        Dim myConn As SqlClient.SqlConnection
        Dim mySQL As String
        Dim mySQLcommand As New SqlCommand
        Dim strError As String
        Dim strSQLWhere As String
        Dim sSQLTMP As String
        Dim iRows As Integer = 0

        strSQLWhere = ""
        ' These defaults are reset on every call, so calling with no arguments fully restores the
        ' unfiltered state.
        MessageFilterLabel.Text = sResourceAll
        MessageClearButton.Visible = False
        MessageUpdateTimer.Enabled = True
        sSQLTMP = "SELECT TOP " & iMaxItems.ToString & " * FROM [messages] WHERE client_id = @client_id  ORDER BY [created_date] DESC"
        ' The client parameter is added before the branches, so each of the three query variants
        ' finds it.
        mySQLcommand.Parameters.AddWithValue("@client_id", sGlobalCustomerID & "")

        If sObjectTypeFilter <> "" Then
            MessageClearButton.Visible = True
            MessageUpdateTimer.Enabled = False

            sSQLTMP = "SELECT TOP " & iMaxItems.ToString & " * FROM [messages] WHERE object_type = @object_type AND   client_id = @client_id  ORDER BY [created_date] DESC"
            mySQLcommand.Parameters.AddWithValue("@object_type", sObjectTypeFilter)
            ' Checked only inside the type branch: an id without a type is ignored and all
            ' messages are shown.
            If sObjectIDFilter <> "" Then
                sSQLTMP = "SELECT TOP " & iMaxItems.ToString & " * FROM [messages] WHERE object_type = @object_type AND  object_id = @object_id AND client_id = @client_id  ORDER BY [created_date] DESC"
                mySQLcommand.Parameters.AddWithValue("@object_id", sObjectIDFilter)
            End If
        End If
        ' Only the label changes here: a name filter alone does not narrow the query.
        If sObjectNameFilter <> "" Then MessageFilterLabel.Text = sObjectNameFilter

        myConn = New SqlClient.SqlConnection
        strError = ""

        'clear rows
        CommentsDataGridView.Rows.Clear()

        Try
            'order
            myConn.ConnectionString = strCurrentConn

            mySQLcommand.Connection = myConn
            mySQL = sSQLTMP & strSQLWhere
            mySQLcommand.CommandText = mySQL

            myConn.Open()

            Dim oMyReader As SqlDataReader
            oMyReader = mySQLcommand.ExecuteReader(CommandBehavior.CloseConnection)
            While oMyReader.Read()

                Dim iconFirst As Image = My.Resources.blank_16
                Dim iconService As Image = My.Resources.Services_16
                Dim iconUser As Image = My.Resources.User_16
                Dim iconManager As Image = My.Resources.Manager_16

                Dim iconI As Image = iconUser
                Dim iconII As Image = iconFirst

                Dim sMsgID As String = oMyReader("message_id").ToString

                Dim sCreatedAccount As String = oMyReader("created_account").ToString
                ' Uses the name stored on the message and falls back to an account lookup only
                ' when it is empty.
                Dim sCreatedName As String = oMyReader("account_name").ToString
                Dim sCreatedStamp As String = Format$(oMyReader("created_date"), "u")
                Dim sMessage As String = oMyReader("message_text").ToString

                Dim sObjectType As String = oMyReader("object_type").ToString
                Dim sObjectID As String = oMyReader("object_id").ToString
                Dim sReplyofID As String = oMyReader("replyof_id").ToString

                If sCreatedName = "" Then sCreatedName = GetAccountName(sCreatedAccount)

                'fill datagridview with unit
                Dim ArrayComments() As Object = {sMsgID, sCreatedAccount, iconI, sCreatedName & ": " & sCreatedStamp}

                ' Unlike the change feed, the first two columns hold the message id and the
                ' creating account. The header row gets the user icon.
                CommentsDataGridView.Rows.Add(ArrayComments)

                'fill datagridview with unit
                Dim ArrayCommentsII() As Object = {sMsgID, sCreatedAccount, iconII, sMessage}

                CommentsDataGridView.Rows.Add(ArrayCommentsII)
                iRows = iRows + 1
            End While
        Catch ex As Exception
            '-
        Finally
            myConn.Close()
            myConn = Nothing
        End Try

        CommentsDataGridView.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCells
        CommentsDataGridView.AutoResizeColumnHeadersHeight()
        CommentsDataGridView.AutoResizeRows()
        CommentsDataGridView.Update()
        CommentsDataGridView.Visible = True
    End Sub

    ''' <summary>
    ''' The two feeds refresh on each tick; while the messages are filtered the timer is disabled,
    ''' so the filtered view stays until cleared.
    ''' </summary>
    Private Sub MessageUpdateTimer_Tick(sender As System.Object, e As System.EventArgs) Handles MessageUpdateTimer.Tick
        Call MessagesUpdate(15)
        Call CommentsUpdate()
    End Sub

    Private Sub AddButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddButton.Click
        Dim frmEditX As New frmCommentEdit
        Dim sMessageID As String

        ' The message record is created first with empty fields. The editor opens only when a
        ' non-empty id comes back, and it receives that id through its label. The editor is shown
        ' modelessly, so the grid picks up the new message on the next tick or activation.
        sMessageID = AddMessage(sGlobalCustomerID, sGlobalAccountID, "", "", "")
        If sMessageID <> "" Then
            frmEditX.lblID.Text = sMessageID
            frmEditX.Show()
        End If
    End Sub

    Private Sub MessageClearButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MessageClearButton.Click
        ' Calling with defaults removes the filter, hides this button and restarts the timer.
        Call CommentsUpdate()
    End Sub

    Sub BackgroundWorker1_DoWork(sender As System.Object, e As DoWorkEventArgs) Handles BackgroundWorker1.DoWork

    End Sub

End Class
