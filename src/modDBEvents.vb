' Reads and writes breed-control, property, studbook-identifier and dog-parent records in SQL
' Server through ADO.NET, and also fills the global server table. Every database method opens its
' own SqlConnection from strCurrentConn, runs a parameterised command and closes the connection in
' Finally, so no connection is shared between calls. The throw-level getters each query
' breedcontrols for one throw and client and keep the value from the last row read.
' GetControllersbyThrowID calls GetInspectorsbyControlID for each row, which opens a second
' connection inside the first. The insert and update methods create a GUID key where needed, stamp
' created and changed with GETDATE() and an account name, and write a log entry through
' modApplication.CreateNewLogEntry on success, and some of them also on failure.
Imports System.Data.SqlClient

Partial Module modDBEvents
  ''' <summary>
  ''' Placeholder name used by AddBreedcontrol and StudBookIdentifierAddnew when the caller passes
  ''' an empty control name or studbook code.
  ''' </summary>
  Private sResourceTextNewEntry As String = "<neuer Eintrag>"
  Private sResourceTextNoEntry As String = "<kein Eintrag>"
  Private sResourceTextYear As String = "Jahr(e)"

  '*********************************************************************
  Public Sub GetDatabasesConnections()
    ' The bounds (3,5) give indices 0..3 and 0..5. Rows 1 to 3 each describe one database system,
    ' and columns 1 to 5 hold display name, server, port, database name and key. For example,
    ' bV(2,4) is the test system's database name. Apart from cell (0,0), row 0 and column 0 are
    ' left empty here.
    Dim bV(,) As String = New String(3, 5) {}

    ' Datenbank-System für die Produktion
    bV(1, 1) = "CanisMaster Produktions-System"
    bV(1, 2) = "db-production.example"
    bV(1, 3) = "1435"
    bV(1, 4) = "CanisMaster_P"
    ' Column 5 takes one of the strDBKey values. Production gets strDBKey3 and development gets
    ' strDBKey1, so the key numbering runs opposite to the row order.
    bV(1, 5) = strDBKey3
    ' Datenbank-System für Aktualisierung / Test 
    bV(2, 1) = "CanisMaster Test-System"
    bV(2, 2) = "db-test.example"
    bV(2, 3) = "1435"
    bV(2, 4) = "CL70032_CM"
    bV(2, 5) = strDBKey2

    ' Datenbank-System für die Entwicklung
    bV(3, 1) = "CanisMaster Entwicklungs-System"
    bV(3, 2) = "192.168.1.178"
    bV(3, 3) = "1433"
    bV(3, 4) = "CANISMASTER_DEV"
    bV(3, 5) = strDBKey1

    ' Cell (0,0) holds the number of configured systems as text, matching rows 1 to 3 above.
    ' Adding a system means enlarging the first dimension and raising this count together.
    bV(0, 0) = "3"

    ' The whole array replaces aGlobalServerData, so any later reader of that global sees exactly
    ' this table.
    aGlobalServerData = bV

  End Sub

  '*********************************************************************
  Public Function GetInspectorsbyControlID(ByVal sID As String) As String
    ' Returns the last and first names of every person linked to a breed control through
    ' system_objectsreferences, sorted by last name and then first name. The names are joined into
    ' one HTML string with a line break after each name.
    Dim Cmd As New SqlCommand
    Dim Con As New SqlConnection
    Dim sStr As String
    Dim iStr As Integer = 0

    Dim sErg As String = ""
    GetInspectorsbyControlID = ""

    Try
      Dim sSearch As String = ""
      Dim sOrderby As String = " ORDER BY lname, fname "

      ' The join keeps only references that point to a person row and whose object is the given id
      ' with type 'breedcontrol'. object_id and object_type are unqualified, so they must not also
      ' exist as columns in persons.
      sSearch = " INNER JOIN system_objectsreferences ON system_objectsreferences.reference_id = persons.person_id " &
                "WHERE object_id = @object_id AND object_type = 'breedcontrol' "

      Con.ConnectionString = strCurrentConn
      Cmd.Connection = Con
      sStr = "SELECT system_objectsreferences.objectreference_id AS ref_id, " &
             " persons.* FROM persons " & sSearch & sOrderby
      Cmd.CommandText = sStr
      Cmd.Parameters.Add("@object_id", SqlDbType.NVarChar).Value = sID
      Con.Open()

      ' CloseConnection ties the connection to the reader's lifetime, and the Finally block closes
      ' it as well, so the connection ends on both the success path and the error path.
      Dim dr1 = Cmd.ExecuteReader(CommandBehavior.CloseConnection) 'Data is retrieved

      While (dr1.Read())
        ' Example: rows (lname 'B', fname 'b') and (lname 'A', fname 'a') yield 'A a' and then 'B
        ' b', each followed by a break, the last one included.
        sErg = sErg & dr1("lname").ToString & " " & dr1("fname").ToString & "<br/>"
        iStr = iStr + 1
      End While

      ' With no matching rows the result stays "" and no message is shown. An error is passed on
      ' to the caller.
      GetInspectorsbyControlID = sErg

    Finally
      Con.Close()
      Con = Nothing
    End Try

  End Function

  '*********************************************************************
  Public Function GetControllersbyThrowID(ByVal sThrowID As String, ByVal sClientID As String) As String
    ' Finds the breed controls of one throw for one client and returns a text for the last row
    ' read. That text is the inspector names from GetInspectorsbyControlID, or the control's
    ' description when no inspector is linked.
    Dim sql As SqlDataReader
    Dim cmd As SqlCommand
    Dim con As SqlConnection

    Dim iStr As Integer = 0

    Dim sErg As String = ""
    GetControllersbyThrowID = ""
    con = New SqlConnection

    Try
      con.ConnectionString = strCurrentConn
      con.Open()
      cmd = New SqlCommand
      cmd.Connection = con
      cmd.CommandText = "SELECT * FROM breedcontrols WHERE [throw_id] = @throw_id AND [client_id] = @client_id ;"
      cmd.Parameters.Add("@throw_id", SqlDbType.NVarChar).Value = sThrowID
      cmd.Parameters.Add("@client_id", SqlDbType.NVarChar).Value = sClientID
      ' This reader is opened without CloseConnection, so the connection is closed only by the
      ' Finally block.
      sql = cmd.ExecuteReader()
      While sql.Read()
        ' Each row opens a second connection inside GetInspectorsbyControlID while this reader is
        ' still open. An exception raised there lands in the Catch below and turns the whole
        ' result into ''.
        sErg = GetInspectorsbyControlID(sql("control_id").ToString)
        If sErg = "" Then
          sErg = sql("description").ToString
        End If
        ' The result is assigned on every row, so with several controls only the last row's text
        ' survives. With no rows it stays ''.
        GetControllersbyThrowID = sErg
      End While
    Catch
      ' Any failure, including one from the nested inspector query, yields '' and shows no
      ' message.
      GetControllersbyThrowID = ""
    Finally
      sql = Nothing
      cmd = Nothing
      con.Close()
      con = Nothing
    End Try
  End Function

  '*********************************************************************
  Public Function GetControllDateThrowID(ByVal sThrowID As String, ByVal sClientID As String) As String
    ' Runs the same query as GetControllersbyThrowID but returns the control_date of the last
    ' matching row, formatted with the current culture's short date pattern.
    Dim sql As SqlDataReader
    Dim cmd As SqlCommand
    Dim con As SqlConnection
    Dim iStr As Integer = 0
    con = New SqlConnection
    Dim sErg = ""
    GetControllDateThrowID = ""

    Try
      con.ConnectionString = strCurrentConn
      con.Open()
      cmd = New SqlCommand
      cmd.Connection = con
      cmd.CommandText = "SELECT * FROM breedcontrols WHERE [throw_id] = @throw_id  AND [client_id] = @client_id ;"
      cmd.Parameters.Add("@throw_id", SqlDbType.NVarChar).Value = sThrowID
      cmd.Parameters.Add("@client_id", SqlDbType.NVarChar).Value = sClientID
      sql = cmd.ExecuteReader()
      While sql.Read()
        ' The result is reset on each row, so an empty date in a later row replaces a date found
        ' in an earlier row.
        sErg = ""
        If sql("control_date").ToString <> "" Then
          ' The value is turned into text and parsed back with DateTime.Parse, both in the current
          ' culture. A NULL column gives '' and skips the parse.
          sErg = DateTime.Parse(CStr(sql("control_date"))).ToString("d")
        End If
        GetControllDateThrowID = sErg
      End While
    Catch
      ' A parse failure or a database error returns '' without any message.
      GetControllDateThrowID = ""
    Finally
      sql = Nothing
      cmd = Nothing
      con.Close()
      con = Nothing
    End Try
  End Function

  '*********************************************************************
  Public Function GetControlStatusThrowID(ByVal sThrowID As String, ByVal sClientID As String) As String
    ' Resolves the status_id of a matching breed control to a setting text through
    ' GetDBSettingbyClient, passing the client id and '0' as its other arguments.
    Dim sql As SqlDataReader
    Dim cmd As SqlCommand
    Dim con As SqlConnection
    Dim iStr As Integer = 0
    con = New SqlConnection

    GetControlStatusThrowID = ""
    Try
      con.ConnectionString = strCurrentConn
      con.Open()
      cmd = New SqlCommand
      cmd.Connection = con
      cmd.CommandText = "SELECT * FROM breedcontrols WHERE [throw_id] = @throw_id  AND [client_id] = @client_id ;"
      cmd.Parameters.Add("@throw_id", SqlDbType.NVarChar).Value = sThrowID
      cmd.Parameters.Add("@client_id", SqlDbType.NVarChar).Value = sClientID
      sql = cmd.ExecuteReader()
      While sql.Read()
        ' Rows with a NULL or empty status are skipped without clearing the result. The answer is
        ' therefore the status of the last row that has one, unlike the date getter, which resets
        ' on each row.
        If sql("status_id").ToString <> "" Then
          GetControlStatusThrowID = GetDBSettingbyClient(sql("status_id").ToString, sClientID, "0")
        End If
      End While
    Catch
      ' Errors from the query or from GetDBSettingbyClient both end here and return ''.
      GetControlStatusThrowID = ""
    Finally
      sql = Nothing
      cmd = Nothing
      con.Close()
      con = Nothing
    End Try

  End Function

  '*********************************************************************
  Public Function GetFirstDogHealthbyClient(ByVal ClientID As String) As String
    ' Returns the doghealth_id of one doghealth row for the client, or '' when there is no row or
    ' the query fails.
    Dim Cmd As New SqlCommand
    Dim Con As New SqlConnection
    Dim sStr As String

    GetFirstDogHealthbyClient = ""

    Try
      Con.ConnectionString = strCurrentConn
      Cmd.Connection = Con
      ' TOP 1 without ORDER BY lets the server choose which matching row comes back, and the loop
      ' below runs at most once.
      sStr = "SELECT TOP 1 * FROM doghealth " & _
             "WHERE client_id = @client_id;"
      Cmd.CommandText = sStr
      Cmd.Parameters.Add("@client_id", SqlDbType.NVarChar).Value = ClientID
      Con.Open()
      Dim dr1 = Cmd.ExecuteReader(CommandBehavior.CloseConnection) 'Data is retrieved

      While (dr1.Read())
        GetFirstDogHealthbyClient = dr1("doghealth_id").ToString
      End While

    Catch ex As Exception
      GetFirstDogHealthbyClient = ""

    Finally
      Con.Close()
      Con = Nothing
    End Try

  End Function

  '*********************************************************************
  Public Function GetFirstPropertybyClientAndType(ByVal ClientID As String, ByVal ObjectType As String) As String
    ' Follows the same pattern as GetFirstDogHealthbyClient, filtered by client and object_type
    ' and returning property_id. Because TOP 1 has no ORDER BY, the server decides which matching
    ' property is returned.
    Dim Cmd As New SqlCommand
    Dim Con As New SqlConnection
    Dim sStr As String

    GetFirstPropertybyClientAndType = ""

    Try
      Con.ConnectionString = strCurrentConn
      Cmd.Connection = Con
      sStr = "SELECT TOP 1 * FROM properties " & _
             "WHERE client_id = @client_id AND object_type = @object_type;"
      Cmd.CommandText = sStr
      Cmd.Parameters.Add("@client_id", SqlDbType.NVarChar).Value = ClientID
      Cmd.Parameters.Add("@object_type", SqlDbType.NVarChar).Value = ObjectType
      Con.Open()
      Dim dr1 = Cmd.ExecuteReader(CommandBehavior.CloseConnection) 'Data is retrieved

      While (dr1.Read())
        GetFirstPropertybyClientAndType = dr1("property_id").ToString
      End While

    Catch ex As Exception
      GetFirstPropertybyClientAndType = ""
    Finally
      Con.Close()
      Con = Nothing
    End Try

  End Function

  '*********************************************************************
  Public Function AddProperty(ByVal sClientID As String,
                              ByVal sAccountName As String,
                              ByVal sDogID As String,
                              ByVal sPropertyType As String,
                              ByVal sPropertyEntry As String,
                              ByVal sProptertyValueType As String,
                              ByVal sPropertyValue As String,
                              ByVal sPropertyDate As String,
                              Optional ByVal sMeasureName As String = "",
                              Optional ByVal sMeasureLink As String = "",
                              Optional ByVal sMeasureNotes As String = "") _
                              As String
    ' Inserts one propertiesvalues row that holds a single value in the column chosen by the value
    ' type, and returns the new GUID. When the property entry or the value type is empty, it only
    ' shows a message and the String result stays Nothing.
    Dim Cmd As New SqlCommand
    Dim Con As New SqlConnection
    Dim sStr As String
    Dim iStr As Integer = 0
    Dim sFieldType As System.Type
    Dim sTableFieldname As String

    ' And evaluates both operands, and both strings must be non-empty before any database work
    ' starts.
    If sPropertyEntry <> "" And sProptertyValueType <> "" Then
      ' This default column is kept when the value type matches none of the Case labels. For
      ' example, 'text' would be stored in value_freetext.
      sTableFieldname = "value_freetext"
      Try
        Select Case sProptertyValueType
          Case "freetext" : sTableFieldname = "value_freetext"
          Case "listtext" : sTableFieldname = "value_listtext"
          Case "number1" : sTableFieldname = "value_number1"
          Case "number2" : sTableFieldname = "value_number2"
          Case "number3" : sTableFieldname = "value_number3"
          Case "date" : sTableFieldname = "value_date"
        End Select

        Con.ConnectionString = strCurrentConn
        Con.Open()
        Cmd.Connection = Con

        Dim sGID As String = Guid.NewGuid.ToString()

        ' The column name is concatenated into the SQL, but it only comes from the fixed literals
        ' above. The parameter name built from it therefore matches the one added below.
        cmd.CommandText = "INSERT INTO [propertiesvalues] (propertyvalues_id, client_id, object_id, object_type, property_id, " & sTableFieldname & ", measure_date, measure_name, measure_weblink, measure_notes , visible, created_user, created, changed, changed_user ) " &
            "VALUES (@propertyvalues_id, @client_id , @object_id , @object_type , @property_id , @" & sTableFieldname & ", @measure_date, @measure_name, @measure_weblink, @measure_notes , @visible, @Accountname , GETDATE(), GETDATE(), @Accountname  )"
        cmd.Parameters.Add("@propertyvalues_id", SqlDbType.NVarChar).Value = sGID
        cmd.Parameters.Add("@object_id", SqlDbType.NVarChar).Value = sDogID
        cmd.Parameters.Add("@object_type", SqlDbType.NVarChar).Value = sPropertyType
        cmd.Parameters.Add("@property_id", SqlDbType.NVarChar).Value = sPropertyEntry
        cmd.Parameters.Add("@Accountname", SqlDbType.NVarChar).Value = sAccountName
        cmd.Parameters.Add("@client_id", SqlDbType.NVarChar).Value = sClientID
        cmd.Parameters.Add("@visible", SqlDbType.Int).Value = 1

        If (sTableFieldname = "value_date") Then
          ' For value_date the text is parsed with DateTime.Parse in the current culture. Text
          ' that cannot be parsed throws before ExecuteNonQuery, so no row is written.
          cmd.Parameters.Add("@" & sTableFieldname, SqlDbType.Date).Value = DateTime.Parse(sPropertyValue)
        Else
          cmd.Parameters.Add("@" & sTableFieldname, SqlDbType.NVarChar).Value = sPropertyValue
        End If

        If sPropertyDate = "" Then
          ' An empty measure date is stored as NULL. Otherwise the string is handed to the
          ' DateTime parameter and converted when the command executes.
          cmd.Parameters.Add("@measure_date", SqlDbType.DateTime).Value = DBNull.Value
        Else
          cmd.Parameters.Add("@measure_date", SqlDbType.DateTime).Value = sPropertyDate
        End If
        cmd.Parameters.Add("@measure_name", SqlDbType.NVarChar).Value = sMeasureName
        cmd.Parameters.Add("@measure_weblink", SqlDbType.NVarChar).Value = sMeasureLink
        cmd.Parameters.Add("@measure_notes", SqlDbType.NVarChar).Value = sMeasureNotes

        iStr = cmd.ExecuteNonQuery
        ' Lets the Windows Forms message loop process pending events after the insert and before
        ' the log entry is written.
        Application.DoEvents()

        ' The GUID is returned only after ExecuteNonQuery has succeeded. On error the result stays
        ' Nothing.
        AddProperty = sGID

        ' Create log
        modApplication.CreateNewLogEntry(sPropertyType, sGID, "New", sGlobalAccountID, sGlobalCustomerID, "", "", False)

      Catch ex As Exception
        ' The error goes to GeneralErrorHandling and is then logged under the property type with
        ' an empty object id, since no row was created.
        GeneralErrorHandling(ex, "n/a", "n/a", True)

        ' Create log
        modApplication.CreateNewLogEntry(sPropertyType, "", "Error by New", sGlobalAccountID, sGlobalCustomerID, ex.Message, "", False)

      Finally
        Con.Close()
        Con = Nothing
      End Try
    Else
      ' Shown instead of any database work when the entry or value type is missing.
      MessageBox.Show(GlobalTextCreatePropertyEntryFirst)
    End If

  End Function

  '*********************************************************************
  Public Function AddBreedcontrol(ByVal sClientID As String,
                                  ByVal sAccountName As String,
                                  Optional ByVal sControlName As String = "",
                                  Optional ByVal sControltypeID As String = "",
                                  Optional ByVal sControlDate As String = "",
                                  Optional ByVal sStatusID As String = "",
                                  Optional ByVal sKennelID As String = "",
                                  Optional ByVal sThrowID As String = "",
                                  Optional ByVal sMaledogID As String = "",
                                  Optional ByVal sFemaledogID As String = "",
                                  Optional ByVal sReport As String = "",
                                  Optional ByVal sNotes As String = "") As String
    ' Inserts a breedcontrols row with a new GUID key and fills the kennel, throw and dog name
    ' columns from lookups on the given ids. Returns the GUID, or '' after showing an error.
    Dim Cmd As New SqlCommand
    Dim Con As New SqlConnection

    ' An empty name becomes the new-entry placeholder, and an empty type becomes the id of the
    ' normal control type.
    If sControlName = "" Then sControlName = sResourceTextNewEntry
    If sControltypeID = "" Then sControltypeID = "system_breed_controltype_normal"

    ' '0' means no selection for the kennel and both dogs, and is stored as ''. For example,
    ' sMaledogID '0' gives maledog_id '' and passes '' to the name lookup. The throw id is not
    ' converted this way.
    If sKennelID = "0" Then sKennelID = ""
    If sMaledogID = "0" Then sMaledogID = ""
    If sFemaledogID = "0" Then sFemaledogID = ""

    Try
      Con.ConnectionString = strCurrentConn
      Con.Open()
      Cmd.Connection = Con

      Dim sGID As String = Guid.NewGuid.ToString()

      Cmd.CommandText = "INSERT INTO [breedcontrols] (control_id, client_id, kennel_id, kennel_name, control_name, control_date, controltype_id, throw_id, throw_name, maledog_id, maledog_name, femaledog_id, femaledog_name, status_id, description, notes , visible,  created_user, created, changed, changed_user ) " & _
                        "VALUES (@control_id, @client_id, @kennel_id, @kennel_name, @control_name, @control_date, @controltype_id, @throw_id, @throw_name, @maledog_id, @maledog_name, @femaledog_id, @femaledog_name, @status_id, @description, @notes , @visible, @Accountname , GETDATE(), GETDATE(), @Accountname  )"
      Cmd.Parameters.Add("@control_id", SqlDbType.NVarChar).Value = sGID
      Cmd.Parameters.Add("@kennel_id", SqlDbType.NVarChar).Value = sKennelID
      Cmd.Parameters.Add("@control_name", SqlDbType.NVarChar).Value = sControlName
      Cmd.Parameters.Add("@controltype_id", SqlDbType.NVarChar).Value = sControltypeID
      Cmd.Parameters.Add("@throw_id", SqlDbType.NVarChar).Value = sThrowID
      Cmd.Parameters.Add("@maledog_id", SqlDbType.NVarChar).Value = sMaledogID
      Cmd.Parameters.Add("@femaledog_id", SqlDbType.NVarChar).Value = sFemaledogID
      Cmd.Parameters.Add("@status_id", SqlDbType.NVarChar).Value = sStatusID
      Cmd.Parameters.Add("@description", SqlDbType.NVarChar).Value = sReport
      Cmd.Parameters.Add("@notes", SqlDbType.NVarChar).Value = sNotes
      Cmd.Parameters.Add("@visible", SqlDbType.Int).Value = 1
      Cmd.Parameters.Add("@Accountname", SqlDbType.NVarChar).Value = sAccountName
      Cmd.Parameters.Add("@client_id", SqlDbType.NVarChar).Value = sClientID

      If sControlDate = "" Then
        Cmd.Parameters.Add("@control_date", SqlDbType.DateTime).Value = DBNull.Value
      Else
        ' Non-empty date text is converted by the DateTime parameter when the command executes.
        ' Text that is not a date fails there and lands in the Catch.
        Cmd.Parameters.Add("@control_date", SqlDbType.DateTime).Value = sControlDate
      End If

      If 1 = 1 Then
        ' The stored names are whatever the helper lookups return at insert time, using the ids
        ' after the '0' normalisation above.
        Cmd.Parameters.Add("@kennel_name", SqlDbType.NVarChar).Value = GetBreederKennelNameCity(sKennelID)
        Cmd.Parameters.Add("@throw_name", SqlDbType.NVarChar).Value = GetThrowNamebyID(sThrowID)
        Cmd.Parameters.Add("@maledog_name", SqlDbType.NVarChar).Value = GetDogName(sMaledogID, "")
        Cmd.Parameters.Add("@femaledog_name", SqlDbType.NVarChar).Value = GetDogName(sFemaledogID, "")
      End If

      Dim sErg As String = Cmd.ExecuteNonQuery

      AddBreedcontrol = sGID

      ' The log entry is written only after the insert has succeeded.
      modApplication.CreateNewLogEntry("breedcontrol", sGID, "new", sGlobalAccountID, sGlobalCustomerID, "", "", False)

    Catch ex As Exception
      ' Unlike AddProperty, a failure here is only shown to the user and is not logged.
      MessageBox.Show(GlobalTextCommonErrorMessage & ex.Message, AppName)
      AddBreedcontrol = ""
    Finally
      Con.Close()
    End Try
    Con = Nothing
  End Function

  '*********************************************************************
  Public Function StudBookIdentifierAddnew(
                                          ByVal sDogID As String,
                                          ByVal sClientID As String,
                                          ByVal sAccountName As String,
                                          Optional sCountryCode As String = "0",
                                          Optional sStudbookCode As String = "",
                                          Optional sValiddate As String = "")
    ' Inserts a StudbookIdentifiers row for a dog with a new GUID key and returns that key, or ''
    ' after an error message. The function has no declared return type, so its result is an
    ' Object.
    Dim Cmd As New SqlCommand
    Dim Con As New SqlConnection
    Dim sErg As String
    Dim ITimeStamp As String = Format(Now.ToOADate, "").ToString

    ' A country code of '0' means not given and is replaced by the client's preset country when
    ' one is set. With an empty preset it stays '0'.
    If sCountryCode = "0" And sGlobalPresetClientCountryID <> "" Then
      sCountryCode = sGlobalPresetClientCountryID
    End If

    If sStudbookCode = "" Then
      sStudbookCode = sResourceTextNewEntry
    End If

    Try
      Con.ConnectionString = strCurrentConn
      Con.Open()
      Cmd.Connection = Con

      Dim sGID As String = Guid.NewGuid.ToString()

      ' The trailing numbers 1 to 10 pair each column with its value. Values 7 and 8 come from
      ' GETDATE(), and 6 and 9 share @Accountname.
      Cmd.CommandText = "INSERT INTO StudbookIdentifiers " &
                        "(StudbookIdentifier_Id, " &            '1
                        "dog_id, " &                            '2
                        "country_code, " &                      '3
                        "studbook_code, " &                     '4
                        "valid_date, " &                        '5
                        "created_user, " &                      '6
                        "created, " &                           '7
                        "changed, " &                           '8
                        "changed_user, " &                      '9
                        "client_id) " &                         '10
                        "VALUES  " &
                        "(@StudbookIdentifier_Id , " &              '1
                        "@dog_id , " &                              '2
                        "@country_code , " &                      '3
                        "@studbook_code , " &                     '4
                        "@valid_date , " &                        '5
                        "@Accountname , " &                        '6
                        "GETDATE() , " &                       '7
                        "GETDATE() , " &                           '8
                        "@Accountname , " &                        '9
                        "@client_id )"                             '10

      Cmd.Parameters.Add("@StudbookIdentifier_Id", SqlDbType.NVarChar).Value = sGID          '1
      Cmd.Parameters.Add("@dog_id", SqlDbType.NVarChar).Value = sDogID                       '2
      Cmd.Parameters.Add("@country_code", SqlDbType.NVarChar).Value = sCountryCode           '3
      Cmd.Parameters.Add("@studbook_code", SqlDbType.NVarChar).Value = sStudbookCode         '4

      ' An empty valid date is stored as NULL. Otherwise the text is converted by the DateTime
      ' parameter when the command executes.
      If sValiddate = "" Then
        Cmd.Parameters.Add("@valid_date", SqlDbType.DateTime).Value = DBNull.Value
      Else
        Cmd.Parameters.Add("@valid_date", SqlDbType.DateTime).Value = sValiddate        '5
      End If

      Cmd.Parameters.Add("@Accountname", SqlDbType.NVarChar).Value = sAccountName                 '6
      Cmd.Parameters.Add("@client_id", SqlDbType.NVarChar).Value = sClientID                    '10

      sErg = Cmd.ExecuteNonQuery
      StudBookIdentifierAddnew = sGID

      ' Create log
      modApplication.CreateNewLogEntry("StudbookIdentifiers", sGID, "New", sGlobalAccountID, sGlobalCustomerID, "", "", False)

    Catch ex As Exception
      MessageBox.Show(GlobalTextCommonErrorMessage & ex.Message, AppName)
      StudBookIdentifierAddnew = ""

    Finally
      Con.Close()
    End Try
    Con = Nothing
  End Function

  '*********************************************************************
  Public Function StudBookIdentifierDelete(ByVal StudBookId As String)
    ' Deletes the identifier row with the given key and logs the deletion. A key that matches no
    ' row raises no error, so it is still logged as a delete.
    Dim Cmd As New SqlCommand
    Dim Con As New SqlConnection
    Dim sErg As String

    Try
      Con.ConnectionString = strCurrentConn
      Con.Open()
      Cmd.Connection = Con

      Cmd.CommandText = "DELETE FROM StudbookIdentifiers " &
                        "WHERE StudbookIdentifier_Id = @id "

      Cmd.Parameters.Add("@id", SqlDbType.NVarChar).Value = StudBookId

      sErg = Cmd.ExecuteNonQuery

      ' Create log 
      modApplication.CreateNewLogEntry("StudbookIdentifiers", StudBookId, "delete", sGlobalAccountID, sGlobalCustomerID, "", "", False)

    Catch ex As Exception
      ' Create log
      modApplication.CreateNewLogEntry("StudbookIdentifiers", StudBookId, "error by delete", sGlobalAccountID, sGlobalCustomerID, ex.Message, "", False)

      MessageBox.Show(GlobalTextCommonErrorMessage & ex.Message, AppName)
      ' The result is set to '' only on error, so a successful delete leaves the Object result as
      ' Nothing.
      StudBookIdentifierDelete = ""

    Finally
      Con.Close()
    End Try
    Con = Nothing
  End Function

  '*********************************************************************
  Public Function StudBookIdentifierUpdate(ByVal StudBookId As String, ByVal StudBookCountry As String, ByVal Studbookcode As String, ByVal ValidDate As DateTime)
    ' Overwrites the country, code and valid date of one identifier and records the global account
    ' name as changed_user. No return value is set on any path.
    Dim Cmd As New SqlCommand
    Dim Con As New SqlConnection
    Dim sErg As String

    Try
      Con.ConnectionString = strCurrentConn
      Con.Open()
      Cmd.Connection = Con

      Cmd.CommandText = "UPDATE StudbookIdentifiers SET " &
                              " country_code = @studbook_country , " &
                              " studbook_code = @studbook_code , " &
                              " valid_date = @valid , " &
                              " changed = GETDATE() , " &
                              " changed_user = @accountname " &
                              " WHERE StudbookIdentifier_Id = @id "

      Cmd.Parameters.Add("@id", SqlDbType.NVarChar).Value = StudBookId
      Cmd.Parameters.Add("@studbook_country", SqlDbType.NVarChar).Value = StudBookCountry
      Cmd.Parameters.Add("@studbook_code", SqlDbType.NVarChar).Value = Studbookcode
      ' SqlDbType.Date keeps only the date part of ValidDate, while the insert stores valid_date
      ' through a DateTime parameter.
      Cmd.Parameters.Add("@valid", SqlDbType.Date).Value = ValidDate
      Cmd.Parameters.Add("@accountname", SqlDbType.NVarChar).Value = sGlobalAccountName

      sErg = Cmd.ExecuteNonQuery

      ' Create log
      modApplication.CreateNewLogEntry("StudbookIdentifiers", StudBookId, "edit", sGlobalAccountID, sGlobalCustomerID, "", "", False)

    Catch ex As Exception
      ' Create log
      modApplication.CreateNewLogEntry("StudbookIdentifiers", StudBookId, "error by edit", sGlobalAccountID, sGlobalCustomerID, ex.Message, "", False)

      MessageBox.Show(GlobalTextCommonErrorMessage & ex.Message, AppName)

    Finally
      Con.Close()
      Con = Nothing
    End Try

  End Function

  '*********************************************************************
  Public Function SetStudBookIdentifierNewestAsMainbyDogID(ByVal sDogID As String) As Boolean
    ' Copies the value from GetDogNewestStudid into the dog's identification3 column. Returns True
    ' once the update has run, and False after a shown error.
    Dim Cmd As New SqlCommand
    Dim Con As New SqlConnection
    Dim sErg As String = ""
    SetStudBookIdentifierNewestAsMainbyDogID = False

    Try
      Con.ConnectionString = strCurrentConn
      Con.Open()
      Cmd.Connection = Con

      Cmd.CommandText = "UPDATE [dogs] SET " & _
                              " identification3 = @identification3 , " & _
                              " changed = GETDATE() , " & _
                              " changed_user = @accountname " & _
                              " WHERE [dog_id] = @id "

      Cmd.Parameters.Add("@id", SqlDbType.NVarChar).Value = sDogID
      ' The lookup runs while this connection is already open, and its result is written as is,
      ' whatever it returns for a dog without identifiers.
      Cmd.Parameters.Add("@identification3", SqlDbType.NVarChar).Value = GetDogNewestStudid(sDogID)
      Cmd.Parameters.Add("@accountname", SqlDbType.NVarChar).Value = sGlobalAccountName

      sErg = Cmd.ExecuteNonQuery

      ' Create log 
      modApplication.CreateNewLogEntry("dog", sDogID, "edit", sGlobalAccountID, sGlobalCustomerID, "", "", False)
      ' The result is True even when no dog matches the id, because zero affected rows raise no
      ' error.
      SetStudBookIdentifierNewestAsMainbyDogID = True

    Catch ex As Exception
      ' Create log 
      modApplication.CreateNewLogEntry("dog", sDogID, "error by edit", sGlobalAccountID, sGlobalCustomerID, ex.Message, "", False)
      MessageBox.Show(GlobalTextCommonErrorMessage & ex.Message, AppName)

    Finally
      Con.Close()
      Con = Nothing
    End Try

  End Function

  '*********************************************************************
  Public Sub SetDogParent(ByVal sDogID As String, ByVal sFatherMother As String, ByVal sFatherMotherID As String)
    ' Sets either the father id or the mother id of a dog. The letter F or M, in either case,
    ' picks both the column and the matching parameter name.
    Dim con As SqlConnection
    Dim sql As String
    Dim cmd As New SqlCommand
    Dim sErg As String
    Dim sParamName As String = "f"

    ' Example: 'm' gives SET dogmother_id = @dogmother_id, and the same name is used for the
    ' parameter added below.
    If sFatherMother = "F" Or sFatherMother = "f" Then
      sParamName = "dogfather_id"
    End If
    If sFatherMother = "M" Or sFatherMother = "m" Then
      sParamName = "dogmother_id"
    End If

    con = New SqlConnection
    Try
      con.ConnectionString = strCurrentConn
      con.Open()
      cmd.Connection = con

      sql = "UPDATE dogs SET  " & sParamName & " = @" & sParamName & " " &
            ", changed = GETDATE() , " &
            " changed_user = @accountname " &
            " WHERE dog_id = @dog_id"
      cmd.CommandText = sql
      ' Passing '' stores an empty string as the parent id, not NULL.
      cmd.Parameters.Add("@" & sParamName, SqlDbType.NVarChar).Value = sFatherMotherID
      cmd.Parameters.Add("@accountname", SqlDbType.NVarChar).Value = sGlobalAccountName
      cmd.Parameters.Add("@dog_id", SqlDbType.NVarChar).Value = sDogID
      sErg = cmd.ExecuteNonQuery

      ' Create log 
      modApplication.CreateNewLogEntry("dog", sDogID, "edit", sGlobalAccountID, sGlobalCustomerID, "", "", False)

    Catch ex As Exception
      ' Errors are shown but not logged. Because this is a Sub, the caller gets no sign of
      ' failure.
      MessageBox.Show(GlobalTextCommonErrorMessage & ex.Message, AppName)
    Finally
      con.Close()
      con = Nothing
    End Try
  End Sub


End Module
