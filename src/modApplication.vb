Imports System.Data.SqlClient

''' <summary>
''' Globals of the running program: the open database, the logged-in account and client, the
''' server table, the shared window instances, the login and the change log.
''' </summary>
Module modApplication

    ''' <summary>
    ''' IsDBSeverRunnung compares the database's app_name with the lower-case form of this value,
    ''' and pattern files use that lower-case form as their XML root.
    ''' </summary>
    Public Const AppNameInternal As String = "WinCM"
    ''' <summary>
    ''' Used as the caption of message boxes and as the title of the wait window.
    ''' </summary>
    Public AppName As String = Application.ProductName

    ' Connection template; IsDBSeverRunnung fills in the placeholders of the chosen server.
    Public strDBConn As String = "Server=[myServerAdress][myServerType];Initial Catalog=[myDatabase];User ID=wincm;Password=[dbkey];"
    Public strDBKey1 As String = "wincm-local"
    Public strDBKey2 As String = "wincm-local"
    Public strDBKey3 As String = "wincm-local"
    ''' <summary>
    ''' Row 0, column 0 holds the server count. Rows 1 to n hold host (2), type (3), database (4)
    ''' and key (5), the four values LoginProcess passes to IsDBSeverRunnung.
    ''' </summary>
    Public aGlobalServerData(,) As String
    ''' <summary>
    ''' Every query opens its own connection with this string. IsDBSeverRunnung sets it, and a
    ''' failed login clears it.
    ''' </summary>
    Public strCurrentConn As String = ""

    ''' <summary>
    ''' LoginProcess never assigns this. It reads it right after IsDBUserValidLogin succeeds.
    ''' </summary>
    Public sGlobalAccountID As String = ""
    Public sGlobalAccountName As String = ""
    Public sGlobalCustomerID As String = ""
    Public sGlobalCustomerName As String = ""
    Public sGlobalPresetClientCountryID As String = ""

    Public strNewUserLink As String = "https://www.product.example/register"
    Public strNewsLink As String = "https://www.product.example/news"
    Public sGlobalUrlGetFile As String = "https://www.product.example/getfile.aspx"
    Public sGlobalUrlGetImageSmall As String = "https://www.product.example/getimagesmall.aspx"
    Public sGlobalUrlGetImageNormal As String = "https://www.product.example/getimage.aspx"

    ''' <summary>
    ''' AddMessage starts BackgroundWorker1 of frmUpdatesGlobal after it saves a message.
    ''' </summary>
    Public frmDogsGlobal As frmDogs
    Public frmUpdatesGlobal As frmUpdates

    ''' <summary>
    ''' Opens the database of the server row whose host is sServer and checks the login there. On
    ''' success the account and client globals are set; otherwise strCurrentConn is cleared and
    ''' the user is told.
    ''' </summary>
    Public Function LoginProcess(ByVal sLogin As String, ByVal sPassword As String, ByVal sServer As String) As Boolean
        ' This stays the result on every path that does not reach Return True.
        LoginProcess = False
        Try
            ' AndAlso short-circuits, so IsDBSeverRunnung runs, and rewrites strCurrentConn, only
            ' for rows whose host equals sServer and only when a login name is given. If several
            ' rows share the host, each is tried in turn.
            For i As Integer = 1 To CInt(aGlobalServerData(0, 0))
                If aGlobalServerData(i, 2) = sServer AndAlso sLogin <> "" AndAlso
                    IsDBSeverRunnung(aGlobalServerData(i, 2), aGlobalServerData(i, 3), aGlobalServerData(i, 4), aGlobalServerData(i, 5)) AndAlso
                    IsDBUserValidLogin(sServer, sLogin, sPassword) Then

                    ' The client id comes first because the name and country lookups below depend
                    ' on it.
                    sGlobalCustomerID = GetClientIDFirst(sGlobalAccountID)
                    sGlobalCustomerName = GetClientName(sGlobalCustomerID)
                    sGlobalAccountName = sLogin
                    sGlobalPresetClientCountryID = GetClienCountry(sGlobalCustomerID)
                    My.Settings.LastLoginName = sLogin
                    My.Settings.LastServerName = sServer
                    frmMain.ClientInfoLabel.Text = sGlobalCustomerName & " - " & GetAccountName(sGlobalAccountID)
                    CreateNewLogEntry("account", sGlobalAccountID, "login", sGlobalAccountID, sGlobalCustomerID)
                    Return True
                End If
            Next
        Catch ex As Exception
            GeneralErrorHandling(ex, "account", sLogin)
        End Try
        ' Reached when no row matched or an exception occurred. The connection string a matching
        ' server may have set is cleared.
        strCurrentConn = ""
        frmMain.ClientInfoLabel.Text = ""
        MessageBox.Show("Die Anmeldung ist fehlgeschlagen. Bitte prüfen Sie Benutzername, Passwort und Server.", AppName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
    End Function

    ''' <summary>
    ''' Writes one row of the change log and returns its id; it never throws, since callers use it
    ''' inside their Catch blocks too.
    ''' </summary>
    Public Function CreateNewLogEntry(ByVal sObjectType As String, ByVal sObjectID As String, ByVal sUpdateType As String, ByVal sAccountID As String, ByVal sClientID As String, Optional ByVal sLogText As String = "", Optional ByVal sLogContent As String = "", Optional ByVal bFlag As Boolean = False) As String
        ' The GUID is made before the insert so the same value can be returned on success.
        Dim sLogID As String = Guid.NewGuid.ToString
        Try
            Using con As New SqlConnection(strCurrentConn)
                Dim cmd As New SqlCommand("INSERT INTO system_log (log_id, account_id, client_id, object_type, object_id, update_stamp, update_type, log_text, log_content) VALUES (@log_id, @account_id, @client_id, @object_type, @object_id, @update_stamp, @update_type, @log_text, @log_content)", con)
                cmd.Parameters.AddWithValue("@log_id", sLogID)
                ' Nothing arguments are stored as empty strings.
                cmd.Parameters.AddWithValue("@account_id", If(sAccountID, ""))
                cmd.Parameters.AddWithValue("@client_id", If(sClientID, ""))
                cmd.Parameters.AddWithValue("@object_type", If(sObjectType, ""))
                cmd.Parameters.AddWithValue("@object_id", If(sObjectID, ""))
                ' This stamp uses the client clock, while the inserts that use GETDATE() take the
                ' server time.
                cmd.Parameters.AddWithValue("@update_stamp", Now)
                cmd.Parameters.AddWithValue("@update_type", If(sUpdateType, ""))
                cmd.Parameters.AddWithValue("@log_text", If(sLogText, ""))
                cmd.Parameters.AddWithValue("@log_content", If(sLogContent, ""))
                con.Open()
                cmd.ExecuteNonQuery()
            End Using
        Catch ex As Exception
            ' Every failure, including an empty strCurrentConn, ends here as "". Error handling
            ' can therefore call this method without raising a new exception.
            Return ""
        End Try
        Return sLogID
    End Function

    Public Function GetCategoryIdByCode(ByVal sCode As String) As String
        Return GetIdByCode("categories", sCode)
    End Function

    Public Function GetElementIdByCode(ByVal sCode As String) As String
        Return GetIdByCode("elements", sCode)
    End Function

    Private Function GetIdByCode(ByVal sTable As String, ByVal sCode As String) As String
        Using con As New SqlConnection(strCurrentConn)
            ' The table name is placed in the text because a SQL parameter cannot name a table.
            ' Only the code value is sent as a parameter.
            Dim cmd As New SqlCommand("SELECT id FROM " & sTable & " WHERE id2 = @code", con)
            cmd.Parameters.AddWithValue("@code", sCode)
            con.Open()
            ' ExecuteScalar gives Nothing when no row matches, and that becomes "". A NULL id also
            ' prints as "". With several matches, the first row's id is returned.
            Return If(cmd.ExecuteScalar, "").ToString
        End Using
    End Function

End Module
