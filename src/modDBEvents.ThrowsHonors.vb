' Read helpers and update routines for breeding controls, throws, honor types and honor
' categories, all run against the SQL Server database named by strCurrentConn. Each function opens
' its own connection, runs one parameterized query, copies a column of the last row read into its
' return value and closes the connection, so callers can use them in any order and no state is
' kept between calls. Queries on settings_clients are scoped to the current customer through
' sGlobalCustomerID. Update routines stamp sGlobalAccountName as changed_user. The UpdateDogs and
' UpdateDogsProperties subs only read dog ids and hand each one to AddObject2Indexer.
Imports System.Data.SqlClient
Imports System.Data.SqlDbType
Imports WinCM.modApplication

Partial Module modDBEvents
#Region "Settings"
    ''' <summary>
    ''' Returns the value of the settings_clients row for the current customer whose type is
    ''' BreedControlStatus and whose key is sID, or "" when there is none. Because the loop
    ''' overwrites the result on each row and the query orders by value, duplicate keys resolve to
    ''' the highest value: rows with values "A" and "B" return "B".
    ''' </summary>
    Public Function GetBreedControlStatusbyID(ByVal sID As String) As String
        Dim mySqlConnection As SqlClient.SqlConnection
        Dim mySqlCommand As SqlCommand = New SqlCommand
        GetBreedControlStatusbyID = ""
        mySqlConnection = New SqlClient.SqlConnection
        mySqlConnection.ConnectionString = strCurrentConn
        mySqlCommand.Connection = mySqlConnection
        ' type and key are bracketed so SQL Server reads them as column names, because KEY is a
        ' reserved word in T-SQL.
        mySqlCommand.CommandText = "SELECT * FROM settings_clients WHERE client_id = @client_id AND [type] = 'BreedControlStatus' AND [key] = @id ORDER by [value]"
        mySqlCommand.Parameters.AddWithValue("@id", sID)
        mySqlCommand.Parameters.AddWithValue("@client_id", sGlobalCustomerID)
        Dim mySqlReader As SqlDataReader
        ' Try/Finally has no Catch, so a failed Open or query reaches the caller, but the
        ' connection is still closed.
        Try
            mySqlConnection.Open()
            mySqlReader = mySqlCommand.ExecuteReader(CommandBehavior.CloseConnection)
            If mySqlReader.HasRows Then
                While mySqlReader.Read
                    ' A NULL value comes back from DBNull.ToString as "", which is the same as the
                    ' no-row default.
                    GetBreedControlStatusbyID = mySqlReader.Item("value").ToString
                End While
            End If
        Finally
            mySqlConnection.Close()
            mySqlConnection = Nothing
        End Try

    End Function
    ''' <summary>
    ''' Returns the control_date of one breedcontrols row as a short date in the current culture's
    ''' pattern (Format with "d"), or "" when the row is missing or the date is NULL.
    ''' </summary>
    Public Function GetBreedControlDatebyID(ByVal sID As String) As String
        Dim mySqlConnection As SqlClient.SqlConnection
        Dim mySqlCommand As SqlCommand = New SqlCommand
        GetBreedControlDatebyID = ""
        mySqlConnection = New SqlClient.SqlConnection
        mySqlConnection.ConnectionString = strCurrentConn
        mySqlCommand.Connection = mySqlConnection
        mySqlCommand.CommandText = "SELECT control_date FROM [breedcontrols] WHERE [control_id] = @id ;"
        mySqlCommand.Parameters.AddWithValue("@id", sID)
        Dim mySqlReader As SqlDataReader
        ' Nothing here catches an exception from Open or ExecuteReader, so it goes to the caller
        ' and the Close below is skipped. The same pattern holds for every read helper that
        ' follows.
        mySqlConnection.Open()
        mySqlReader = mySqlCommand.ExecuteReader(CommandBehavior.CloseConnection)
        If mySqlReader.HasRows Then
            While mySqlReader.Read
                ' DBNull.ToString gives "", so this test skips NULL dates before Format is called
                ' on them.
                If mySqlReader.Item("control_date").ToString <> "" Then
                    GetBreedControlDatebyID = Microsoft.VisualBasic.Strings.Format(mySqlReader.Item("control_date"), "d").ToString
                End If
            End While
        End If
        ' Closing the connection also ends the reader opened on it.
        mySqlConnection.Close()
        mySqlConnection = Nothing

    End Function
    ''' <summary>
    ''' Returns throw_name for the throw, or the shared GlobalTextCommonNotFound text when no row
    ''' matches. HasRows being true guarantees at least one Read, so the function never returns
    ''' without a value set. A matching row with a NULL name returns "".
    ''' </summary>
    Public Function GetThrowName(ByVal sThrowID As String) As String
        Dim mySqlConnection As SqlClient.SqlConnection
        Dim mySqlCommand As SqlCommand = New SqlCommand
        mySqlConnection = New SqlClient.SqlConnection
        mySqlConnection.ConnectionString = strCurrentConn
        mySqlCommand.Connection = mySqlConnection
        mySqlCommand.CommandText = "SELECT * FROM [throws] WHERE [throw_id] = @id ;"
        mySqlCommand.Parameters.AddWithValue("@id", sThrowID)
        Dim mySqlReader As SqlDataReader
        mySqlConnection.Open()
        mySqlReader = mySqlCommand.ExecuteReader(CommandBehavior.CloseConnection)
        If mySqlReader.HasRows Then
            While mySqlReader.Read
                GetThrowName = mySqlReader.Item("throw_name").ToString
            End While
        Else
            GetThrowName = GlobalTextCommonNotFound
        End If
        mySqlConnection.Close()
        mySqlConnection = Nothing

    End Function
    ''' <summary>
    ''' Reads thrown_date and formats it as a culture short date. Its output is the same as that of
    ''' GetThrowThrownDatebyThrowID for the same id.
    ''' </summary>
    Public Function GetThrowDOB(ByVal sThrowID As String) As String
        Dim mySqlConnection As SqlClient.SqlConnection
        Dim mySqlCommand As SqlCommand = New SqlCommand
        GetThrowDOB = ""
        mySqlConnection = New SqlClient.SqlConnection
        mySqlConnection.ConnectionString = strCurrentConn
        mySqlCommand.Connection = mySqlConnection
        mySqlCommand.CommandText = "SELECT * FROM [throws] WHERE [throw_id] = @id ;"
        mySqlCommand.Parameters.AddWithValue("@id", sThrowID)
        Dim mySqlReader As SqlDataReader
        mySqlConnection.Open()
        mySqlReader = mySqlCommand.ExecuteReader(CommandBehavior.CloseConnection)
        If mySqlReader.HasRows Then
            While mySqlReader.Read
                If mySqlReader.Item("thrown_date").ToString <> "" Then
                    GetThrowDOB = Microsoft.VisualBasic.Strings.Format(mySqlReader.Item("thrown_date"), "d").ToString
                End If
            End While
        End If
        mySqlConnection.Close()
        mySqlConnection = Nothing

    End Function
    ''' <summary>
    ''' Short-date form of thrown_date, or "" for a missing row or NULL date.
    ''' GetThrowThrowdatebyThrowID returns the same column unformatted.
    ''' </summary>
    Public Function GetThrowThrownDatebyThrowID(ByVal sID As String) As String
        Dim mySqlConnection As SqlClient.SqlConnection
        Dim mySqlCommand As SqlCommand = New SqlCommand
        GetThrowThrownDatebyThrowID = ""
        mySqlConnection = New SqlClient.SqlConnection
        mySqlConnection.ConnectionString = strCurrentConn
        mySqlCommand.Connection = mySqlConnection
        mySqlCommand.CommandText = "SELECT * FROM [throws] WHERE [throw_id] = @id ;"
        mySqlCommand.Parameters.AddWithValue("@id", sID)
        Dim mySqlReader As SqlDataReader
        mySqlConnection.Open()
        mySqlReader = mySqlCommand.ExecuteReader(CommandBehavior.CloseConnection)
        If mySqlReader.HasRows Then
            While mySqlReader.Read
                If mySqlReader.Item("thrown_date").ToString <> "" Then
                    GetThrowThrownDatebyThrowID = Microsoft.VisualBasic.Strings.Format(mySqlReader.Item("thrown_date"), "d").ToString
                End If
            End While
        End If
        mySqlConnection.Close()
        mySqlConnection = Nothing

    End Function
    ''' <summary>
    ''' Builds a planned-date label from planed_year and planed_quarter_id. The quarter id is looked
    ''' up as a per-customer setting key through GetDBSettingbyClient.
    ''' </summary>
    Public Function GetThrowPlanedDatebyThrowID(ByVal sID As String) As String
        Dim mySqlConnection As SqlClient.SqlConnection
        Dim mySqlCommand As SqlCommand = New SqlCommand
        GetThrowPlanedDatebyThrowID = ""
        mySqlConnection = New SqlClient.SqlConnection
        mySqlConnection.ConnectionString = strCurrentConn
        mySqlCommand.Connection = mySqlConnection
        mySqlCommand.CommandText = "SELECT * FROM [throws] WHERE [throw_id] = @id ;"
        mySqlCommand.Parameters.AddWithValue("@id", sID)
        Dim mySqlReader As SqlDataReader
        ' Both variables are only assigned when planed_year is non-empty, so they are never read
        ' unset.
        Dim sYear, sQuarter As String
        mySqlConnection.Open()
        mySqlReader = mySqlCommand.ExecuteReader(CommandBehavior.CloseConnection)
        If mySqlReader.HasRows Then
            While mySqlReader.Read
                ' The row counts only when planed_year is present. A NULL quarter still goes
                ' through as "" to the setting lookup.
                If mySqlReader.Item("planed_year").ToString <> "" Then
                    sYear = mySqlReader.Item("planed_year").ToString
                    sQuarter = mySqlReader.Item("planed_quarter_id").ToString
                    ' Result is the year text, one space, then whatever GetDBSettingbyClient
                    ' returns for the quarter key under the current customer, with "" as its third
                    ' argument.
                    GetThrowPlanedDatebyThrowID = sYear & " " & GetDBSettingbyClient(sQuarter, sGlobalCustomerID, "")
                End If
            End While
        End If
        mySqlConnection.Close()
        mySqlConnection = Nothing

    End Function
    ''' <summary>
    ''' No As clause, so the declared return type is Object. The value is the per-customer setting
    ''' whose key is sID, fetched through GetDBSettingbyClient with the same customer and ""
    ''' arguments used for quarter names above.
    ''' </summary>
    Public Function GetThrowCompletionReasonNamebyID(ByVal sID As String)
        GetThrowCompletionReasonNamebyID = ""
        GetThrowCompletionReasonNamebyID = GetDBSettingbyClient(sID, sGlobalCustomerID, "")
    End Function
    ''' <summary>
    ''' Returns covered_date1 through plain ToString, not Format "d". The text is whatever the
    ''' column value converts to under the current culture, and may include a time part, unlike the
    ''' short-date helpers above.
    ''' </summary>
    Public Function GetThrowCovereddatebyThrowID(ByVal sThrowID As String) As String
        Dim mySqlConnection As SqlClient.SqlConnection
        Dim mySqlCommand As SqlCommand = New SqlCommand
        GetThrowCovereddatebyThrowID = ""
        mySqlConnection = New SqlClient.SqlConnection
        mySqlConnection.ConnectionString = strCurrentConn
        mySqlCommand.Connection = mySqlConnection
        mySqlCommand.CommandText = "SELECT * FROM [throws] WHERE [throw_id] = @id ;"
        mySqlCommand.Parameters.AddWithValue("@id", sThrowID)
        Dim mySqlReader As SqlDataReader
        mySqlConnection.Open()
        mySqlReader = mySqlCommand.ExecuteReader(CommandBehavior.CloseConnection)
        If mySqlReader.HasRows Then
            While mySqlReader.Read
                If mySqlReader.Item("covered_date1").ToString <> "" Then
                    GetThrowCovereddatebyThrowID = mySqlReader.Item("covered_date1").ToString
                End If
            End While
        End If
        mySqlConnection.Close()
        mySqlConnection = Nothing

    End Function

    ''' <summary>
    ''' Unformatted counterpart of GetThrowThrownDatebyThrowID: thrown_date through ToString, or ""
    ''' when missing or NULL.
    ''' </summary>
    Public Function GetThrowThrowdatebyThrowID(ByVal sThrowID As String) As String
        Dim mySqlConnection As SqlClient.SqlConnection
        Dim mySqlCommand As SqlCommand = New SqlCommand
        GetThrowThrowdatebyThrowID = ""
        mySqlConnection = New SqlClient.SqlConnection
        mySqlConnection.ConnectionString = strCurrentConn
        mySqlCommand.Connection = mySqlConnection
        mySqlCommand.CommandText = "SELECT * FROM [throws] WHERE [throw_id] = @id ;"
        mySqlCommand.Parameters.AddWithValue("@id", sThrowID)
        Dim mySqlReader As SqlDataReader
        mySqlConnection.Open()
        mySqlReader = mySqlCommand.ExecuteReader(CommandBehavior.CloseConnection)
        If mySqlReader.HasRows Then
            While mySqlReader.Read
                If mySqlReader.Item("thrown_date").ToString <> "" Then
                    GetThrowThrowdatebyThrowID = mySqlReader.Item("thrown_date").ToString
                End If
            End While
        End If
        mySqlConnection.Close()
        mySqlConnection = Nothing

    End Function

    ''' <summary>
    ''' Unformatted completion_date of the throw, or "" when missing or NULL.
    ''' </summary>
    Public Function GetThrowCompletiondatebyThrowID(ByVal sThrowID As String) As String
        Dim mySqlConnection As SqlClient.SqlConnection
        Dim mySqlCommand As SqlCommand = New SqlCommand
        GetThrowCompletiondatebyThrowID = ""
        mySqlConnection = New SqlClient.SqlConnection
        mySqlConnection.ConnectionString = strCurrentConn
        mySqlCommand.Connection = mySqlConnection
        mySqlCommand.CommandText = "SELECT * FROM [throws] WHERE [throw_id] = @id ;"
        mySqlCommand.Parameters.AddWithValue("@id", sThrowID)
        Dim mySqlReader As SqlDataReader
        mySqlConnection.Open()
        mySqlReader = mySqlCommand.ExecuteReader(CommandBehavior.CloseConnection)
        If mySqlReader.HasRows Then
            While mySqlReader.Read
                If mySqlReader.Item("completion_date").ToString <> "" Then
                    GetThrowCompletiondatebyThrowID = mySqlReader.Item("completion_date").ToString
                End If
            End While
        End If
        mySqlConnection.Close()
        mySqlConnection = Nothing

    End Function
    ''' <summary>
    ''' Returns the throw's maledog_id as text, or "". GetMaledogIDbyThrowID below gives the same
    ''' result with a one-column query.
    ''' </summary>
    Public Function GetThrowMaledogID(ByVal sThrowID As String) As String
        Dim mySqlConnection As SqlClient.SqlConnection
        Dim mySqlCommand As SqlCommand = New SqlCommand
        GetThrowMaledogID = ""
        mySqlConnection = New SqlClient.SqlConnection
        mySqlConnection.ConnectionString = strCurrentConn
        mySqlCommand.Connection = mySqlConnection
        mySqlCommand.CommandText = "SELECT * FROM [throws] WHERE [throw_id] = @id ;"
        mySqlCommand.Parameters.AddWithValue("@id", sThrowID)
        Dim mySqlReader As SqlDataReader
        mySqlConnection.Open()
        mySqlReader = mySqlCommand.ExecuteReader(CommandBehavior.CloseConnection)
        If mySqlReader.HasRows Then
            While mySqlReader.Read
                If mySqlReader.Item("maledog_id").ToString <> "" Then
                    GetThrowMaledogID = mySqlReader.Item("maledog_id").ToString
                End If
            End While
        End If
        mySqlConnection.Close()
        mySqlConnection = Nothing

    End Function
    ''' <summary>
    ''' Returns the throw's kennel_id as text, or "". Same output as GetKennelIDbyThrowID.
    ''' </summary>
    Public Function GetThrowKennelID(ByVal sThrowID As String) As String
        Dim mySqlConnection As SqlClient.SqlConnection
        Dim mySqlCommand As SqlCommand = New SqlCommand
        GetThrowKennelID = ""
        mySqlConnection = New SqlClient.SqlConnection
        mySqlConnection.ConnectionString = strCurrentConn
        mySqlCommand.Connection = mySqlConnection
        mySqlCommand.CommandText = "SELECT * FROM [throws] WHERE [throw_id] = @id ;"
        mySqlCommand.Parameters.AddWithValue("@id", sThrowID)
        Dim mySqlReader As SqlDataReader
        mySqlConnection.Open()
        mySqlReader = mySqlCommand.ExecuteReader(CommandBehavior.CloseConnection)
        If mySqlReader.HasRows Then
            While mySqlReader.Read
                If mySqlReader.Item("kennel_id").ToString <> "" Then
                    GetThrowKennelID = mySqlReader.Item("kennel_id").ToString
                End If
            End While
        End If
        mySqlConnection.Close()
        mySqlConnection = Nothing

    End Function
    ''' <summary>
    ''' Returns "" when no row matches, and only yields throw_name when the row is found.
    ''' </summary>
    Public Function GetThrowNamebyID(ByVal sID As String) As String
        Dim mySqlConnection As SqlClient.SqlConnection
        Dim mySqlCommand As SqlCommand = New SqlCommand
        GetThrowNamebyID = ""
        mySqlConnection = New SqlClient.SqlConnection
        mySqlConnection.ConnectionString = strCurrentConn
        mySqlCommand.Connection = mySqlConnection
        mySqlCommand.CommandText = "SELECT * FROM [throws] WHERE [throw_id] = @id ;"
        mySqlCommand.Parameters.AddWithValue("@id", sID)
        Dim mySqlReader As SqlDataReader
        mySqlConnection.Open()
        mySqlReader = mySqlCommand.ExecuteReader(CommandBehavior.CloseConnection)
        If mySqlReader.HasRows Then
            While mySqlReader.Read
                ' The test is on kennel_name, not throw_name, so a row with a NULL kennel_name
                ' returns "" even when throw_name is filled.
                If mySqlReader.Item("kennel_name").ToString <> "" Then
                    GetThrowNamebyID = mySqlReader.Item("throw_name").ToString
                End If
            End While
        End If
        mySqlConnection.Close()
        mySqlConnection = Nothing

    End Function
    ''' <summary>
    ''' Returns the throw_id stored on a breedcontrols row, or "". A NULL throw_id also gives ""
    ''' through DBNull.ToString, so no separate empty check is needed.
    ''' </summary>
    Public Function GetThrowIDbyControlID(ByVal sID As String) As String
        Dim mySqlConnection As SqlClient.SqlConnection
        Dim mySqlCommand As SqlCommand = New SqlCommand
        GetThrowIDbyControlID = ""
        mySqlConnection = New SqlClient.SqlConnection
        mySqlConnection.ConnectionString = strCurrentConn
        mySqlCommand.Connection = mySqlConnection
        mySqlCommand.CommandText = "SELECT throw_id FROM [breedcontrols] WHERE [control_id] = @id ;"
        mySqlCommand.Parameters.AddWithValue("@id", sID)
        Dim mySqlReader As SqlDataReader
        mySqlConnection.Open()
        mySqlReader = mySqlCommand.ExecuteReader(CommandBehavior.CloseConnection)
        If mySqlReader.HasRows Then
            While mySqlReader.Read
                GetThrowIDbyControlID = mySqlReader.Item("throw_id").ToString
            End While
        End If
        mySqlConnection.Close()
        mySqlConnection = Nothing

    End Function
    ''' <summary>
    ''' kennel_id of the breedcontrols row identified by control_id, or "" when missing or NULL.
    ''' </summary>
    Public Function GetKennelIDbyControlID(ByVal sID As String) As String
        Dim mySqlConnection As SqlClient.SqlConnection
        Dim mySqlCommand As SqlCommand = New SqlCommand
        GetKennelIDbyControlID = ""
        mySqlConnection = New SqlClient.SqlConnection
        mySqlConnection.ConnectionString = strCurrentConn
        mySqlCommand.Connection = mySqlConnection
        mySqlCommand.CommandText = "SELECT kennel_id FROM [breedcontrols] WHERE [control_id] = @id ;"
        mySqlCommand.Parameters.AddWithValue("@id", sID)
        Dim mySqlReader As SqlDataReader
        mySqlConnection.Open()
        mySqlReader = mySqlCommand.ExecuteReader(CommandBehavior.CloseConnection)
        If mySqlReader.HasRows Then
            While mySqlReader.Read
                GetKennelIDbyControlID = mySqlReader.Item("kennel_id").ToString
            End While
        End If
        mySqlConnection.Close()
        mySqlConnection = Nothing

    End Function
    ''' <summary>
    ''' kennel_id of a throws row. It selects only that column, and for the same id returns what
    ''' GetThrowKennelID returns.
    ''' </summary>
    Public Function GetKennelIDbyThrowID(ByVal sID As String) As String
        Dim mySqlConnection As SqlClient.SqlConnection
        Dim mySqlCommand As SqlCommand = New SqlCommand
        GetKennelIDbyThrowID = ""
        mySqlConnection = New SqlClient.SqlConnection
        mySqlConnection.ConnectionString = strCurrentConn
        mySqlCommand.Connection = mySqlConnection
        mySqlCommand.CommandText = "SELECT kennel_id FROM [throws] WHERE [throw_id] = @id ;"
        mySqlCommand.Parameters.AddWithValue("@id", sID)
        Dim mySqlReader As SqlDataReader
        mySqlConnection.Open()
        mySqlReader = mySqlCommand.ExecuteReader(CommandBehavior.CloseConnection)
        If mySqlReader.HasRows Then
            While mySqlReader.Read
                GetKennelIDbyThrowID = mySqlReader.Item("kennel_id").ToString
            End While
        End If
        mySqlConnection.Close()
        mySqlConnection = Nothing

    End Function

    ''' <summary>
    ''' Returns the control_name of a breedcontrols row, or "" when missing or NULL.
    ''' </summary>
    Public Function GetBreedControlNamebyID(ByVal sID As String) As String
        Dim mySqlConnection As SqlClient.SqlConnection
        Dim mySqlCommand As SqlCommand = New SqlCommand
        GetBreedControlNamebyID = ""
        mySqlConnection = New SqlClient.SqlConnection
        mySqlConnection.ConnectionString = strCurrentConn
        mySqlCommand.Connection = mySqlConnection
        mySqlCommand.CommandText = "SELECT control_name FROM [breedcontrols] WHERE [control_id] = @id ;"
        mySqlCommand.Parameters.AddWithValue("@id", sID)
        Dim mySqlReader As SqlDataReader
        mySqlConnection.Open()
        mySqlReader = mySqlCommand.ExecuteReader(CommandBehavior.CloseConnection)
        If mySqlReader.HasRows Then
            While mySqlReader.Read
                GetBreedControlNamebyID = mySqlReader.Item("control_name").ToString
            End While
        End If
        mySqlConnection.Close()
        mySqlConnection = Nothing

    End Function
    ''' <summary>
    ''' Returns the maledog_id recorded on the breeding control, or "".
    ''' </summary>
    Public Function GetMaledogIDbyControlID(ByVal sID As String) As String
        Dim mySqlConnection As SqlClient.SqlConnection
        Dim mySqlCommand As SqlCommand = New SqlCommand
        GetMaledogIDbyControlID = ""
        mySqlConnection = New SqlClient.SqlConnection
        mySqlConnection.ConnectionString = strCurrentConn
        mySqlCommand.Connection = mySqlConnection
        mySqlCommand.CommandText = "SELECT maledog_id FROM [breedcontrols] WHERE [control_id] = @id ;"
        mySqlCommand.Parameters.AddWithValue("@id", sID)
        Dim mySqlReader As SqlDataReader
        mySqlConnection.Open()
        mySqlReader = mySqlCommand.ExecuteReader(CommandBehavior.CloseConnection)
        If mySqlReader.HasRows Then
            While mySqlReader.Read
                GetMaledogIDbyControlID = mySqlReader.Item("maledog_id").ToString
            End While
        End If
        mySqlConnection.Close()
        mySqlConnection = Nothing

    End Function
    ''' <summary>
    ''' Returns the femaledog_id recorded on the breeding control, or "".
    ''' </summary>
    Public Function GetFemaledogIDbyControlID(ByVal sID As String) As String
        Dim mySqlConnection As SqlClient.SqlConnection
        Dim mySqlCommand As SqlCommand = New SqlCommand
        GetFemaledogIDbyControlID = ""
        mySqlConnection = New SqlClient.SqlConnection
        mySqlConnection.ConnectionString = strCurrentConn
        mySqlCommand.Connection = mySqlConnection
        mySqlCommand.CommandText = "SELECT femaledog_id FROM [breedcontrols] WHERE [control_id] = @id ;"
        mySqlCommand.Parameters.AddWithValue("@id", sID)
        Dim mySqlReader As SqlDataReader
        mySqlConnection.Open()
        mySqlReader = mySqlCommand.ExecuteReader(CommandBehavior.CloseConnection)
        If mySqlReader.HasRows Then
            While mySqlReader.Read
                GetFemaledogIDbyControlID = mySqlReader.Item("femaledog_id").ToString
            End While
        End If
        mySqlConnection.Close()
        mySqlConnection = Nothing

    End Function

    ''' <summary>
    ''' maledog_id read straight from throws, which is separate from the value stored on a
    ''' breedcontrols row.
    ''' </summary>
    Public Function GetMaledogIDbyThrowID(ByVal sID As String) As String
        Dim mySqlConnection As SqlClient.SqlConnection
        Dim mySqlCommand As SqlCommand = New SqlCommand
        GetMaledogIDbyThrowID = ""
        mySqlConnection = New SqlClient.SqlConnection
        mySqlConnection.ConnectionString = strCurrentConn
        mySqlCommand.Connection = mySqlConnection
        mySqlCommand.CommandText = "SELECT maledog_id FROM [throws] WHERE [throw_id] = @id ;"
        mySqlCommand.Parameters.AddWithValue("@id", sID)
        Dim mySqlReader As SqlDataReader
        mySqlConnection.Open()
        mySqlReader = mySqlCommand.ExecuteReader(CommandBehavior.CloseConnection)
        If mySqlReader.HasRows Then
            While mySqlReader.Read
                GetMaledogIDbyThrowID = mySqlReader.Item("maledog_id").ToString
            End While
        End If
        mySqlConnection.Close()
        mySqlConnection = Nothing

    End Function
    ''' <summary>
    ''' femaledog_id read from throws, or "" when missing or NULL.
    ''' </summary>
    Public Function GetFemaledogIDbyThrowID(ByVal sID As String) As String
        Dim mySqlConnection As SqlClient.SqlConnection
        Dim mySqlCommand As SqlCommand = New SqlCommand
        GetFemaledogIDbyThrowID = ""
        mySqlConnection = New SqlClient.SqlConnection
        mySqlConnection.ConnectionString = strCurrentConn
        mySqlCommand.Connection = mySqlConnection
        mySqlCommand.CommandText = "SELECT femaledog_id FROM [throws] WHERE [throw_id] = @id ;"
        mySqlCommand.Parameters.AddWithValue("@id", sID)
        Dim mySqlReader As SqlDataReader
        mySqlConnection.Open()
        mySqlReader = mySqlCommand.ExecuteReader(CommandBehavior.CloseConnection)
        If mySqlReader.HasRows Then
            While mySqlReader.Read
                GetFemaledogIDbyThrowID = mySqlReader.Item("femaledog_id").ToString
            End While
        End If
        mySqlConnection.Close()
        mySqlConnection = Nothing

    End Function

    ''' <summary>
    ''' sLang picks the language column by concatenation: the default "1" reads name1, and "3" reads
    ''' name3. A value with no matching column makes the reader's Item throw
    ''' IndexOutOfRangeException, which reaches the caller.
    ''' </summary>
    Public Function GetHonortypeNamebyID(ByVal sID As String, Optional ByVal sLang As String = "1") As String
        Dim mySqlConnection As SqlClient.SqlConnection
        Dim mySqlCommand As SqlCommand = New SqlCommand
        GetHonortypeNamebyID = ""
        mySqlConnection = New SqlClient.SqlConnection
        mySqlConnection.ConnectionString = strCurrentConn
        mySqlCommand.Connection = mySqlConnection
        mySqlCommand.CommandText = "SELECT * FROM [system_honortypes] WHERE [honortype_id] = @id ;"
        mySqlCommand.Parameters.AddWithValue("@id", sID)
        Dim mySqlReader As SqlDataReader
        mySqlConnection.Open()
        mySqlReader = mySqlCommand.ExecuteReader(CommandBehavior.CloseConnection)
        If mySqlReader.HasRows Then
            While mySqlReader.Read
                ' Empty or NULL text in the chosen language leaves the result at "". There is no
                ' fallback to another language column.
                If mySqlReader.Item("name" & sLang).ToString <> "" Then
                    GetHonortypeNamebyID = mySqlReader.Item("name" & sLang).ToString
                End If
            End While
        End If
        mySqlConnection.Close()
        mySqlConnection = Nothing
    End Function
    ''' <summary>
    ''' Same lookup as GetHonortypeNamebyID but on the shortname columns. sLang "2" reads
    ''' shortname2, and an empty value gives "".
    ''' </summary>
    Public Function GetHonortypeShortnamebyID(ByVal sID As String, Optional ByVal sLang As String = "1") As String
        Dim mySqlConnection As SqlClient.SqlConnection
        Dim mySqlCommand As SqlCommand = New SqlCommand
        GetHonortypeShortnamebyID = ""
        mySqlConnection = New SqlClient.SqlConnection
        mySqlConnection.ConnectionString = strCurrentConn
        mySqlCommand.Connection = mySqlConnection
        mySqlCommand.CommandText = "SELECT * FROM [system_honortypes] WHERE [honortype_id] = @id ;"
        mySqlCommand.Parameters.AddWithValue("@id", sID)
        Dim mySqlReader As SqlDataReader
        mySqlConnection.Open()
        mySqlReader = mySqlCommand.ExecuteReader(CommandBehavior.CloseConnection)
        If mySqlReader.HasRows Then
            While mySqlReader.Read
                If mySqlReader.Item("shortname" & sLang).ToString <> "" Then
                    GetHonortypeShortnamebyID = mySqlReader.Item("shortname" & sLang).ToString
                End If
            End While
        End If
        mySqlConnection.Close()
        mySqlConnection = Nothing
    End Function
    ''' <summary>
    ''' Returns the honor type's sortorder as text, such as "5", or "" when the row is missing or
    ''' the value is NULL. Callers needing a number must convert it.
    ''' </summary>
    Public Function GetHonortypeSortorderbyID(ByVal sID As String) As String
        Dim mySqlConnection As SqlClient.SqlConnection
        Dim mySqlCommand As SqlCommand = New SqlCommand
        GetHonortypeSortorderbyID = ""
        mySqlConnection = New SqlClient.SqlConnection
        mySqlConnection.ConnectionString = strCurrentConn
        mySqlCommand.Connection = mySqlConnection
        mySqlCommand.CommandText = "SELECT * FROM [system_honortypes] WHERE [honortype_id] = @id ;"
        mySqlCommand.Parameters.AddWithValue("@id", sID)
        Dim mySqlReader As SqlDataReader
        mySqlConnection.Open()
        mySqlReader = mySqlCommand.ExecuteReader(CommandBehavior.CloseConnection)
        If mySqlReader.HasRows Then
            While mySqlReader.Read
                If mySqlReader.Item("sortorder").ToString <> "" Then
                    GetHonortypeSortorderbyID = mySqlReader.Item("sortorder").ToString
                End If
            End While
        End If
        mySqlConnection.Close()
        mySqlConnection = Nothing
    End Function

    ''' <summary>
    ''' Honor category name in the language column picked by sLang, with the same column-name rule
    ''' and the same "" result for empty values as the honor type lookup.
    ''' </summary>
    Public Function GetHonorcategoryNamebyID(ByVal sID As String, Optional ByVal sLang As String = "1") As String
        Dim mySqlConnection As SqlClient.SqlConnection
        Dim mySqlCommand As SqlCommand = New SqlCommand
        GetHonorcategoryNamebyID = ""
        mySqlConnection = New SqlClient.SqlConnection
        mySqlConnection.ConnectionString = strCurrentConn
        mySqlCommand.Connection = mySqlConnection
        mySqlCommand.CommandText = "SELECT * FROM [system_honorcategories] WHERE [honorcategory_id] = @id ;"
        mySqlCommand.Parameters.AddWithValue("@id", sID)
        Dim mySqlReader As SqlDataReader
        mySqlConnection.Open()
        mySqlReader = mySqlCommand.ExecuteReader(CommandBehavior.CloseConnection)
        If mySqlReader.HasRows Then
            While mySqlReader.Read
                If mySqlReader.Item("name" & sLang).ToString <> "" Then
                    GetHonorcategoryNamebyID = mySqlReader.Item("name" & sLang).ToString
                End If
            End While
        End If
        mySqlConnection.Close()
        mySqlConnection = Nothing
    End Function
    ''' <summary>
    ''' Returns the honor category's sortorder as text, or "".
    ''' </summary>
    Public Function GetHonorcategorySortorderbyID(ByVal sID As String) As String
        Dim mySqlConnection As SqlClient.SqlConnection
        Dim mySqlCommand As SqlCommand = New SqlCommand
        GetHonorcategorySortorderbyID = ""
        mySqlConnection = New SqlClient.SqlConnection
        mySqlConnection.ConnectionString = strCurrentConn
        mySqlCommand.Connection = mySqlConnection
        mySqlCommand.CommandText = "SELECT * FROM [system_honorcategories] WHERE [honorcategory_id] = @id ;"
        mySqlCommand.Parameters.AddWithValue("@id", sID)
        Dim mySqlReader As SqlDataReader
        mySqlConnection.Open()
        mySqlReader = mySqlCommand.ExecuteReader(CommandBehavior.CloseConnection)
        If mySqlReader.HasRows Then
            While mySqlReader.Read
                If mySqlReader.Item("sortorder").ToString <> "" Then
                    GetHonorcategorySortorderbyID = mySqlReader.Item("sortorder").ToString
                End If
            End While
        End If
        mySqlConnection.Close()
        mySqlConnection = Nothing
    End Function

    ''' <summary>
    ''' Copies an honor type's sort order and names into every dogs_honors row that carries this
    ''' honortype_id. The optional name and shortname arguments default to "", so a call that passes
    ''' only language 1 overwrites languages 2 and 3 with empty strings, not NULL.
    ''' </summary>
    Public Sub UpdateHonorsbyHonortypeID(ByVal sID As String, ByVal iSortorder As Integer, ByVal sName1 As String, ByVal sShortname1 As String, Optional ByVal sName2 As String = "", Optional ByVal sName3 As String = "", Optional ByVal sShortname2 As String = "", Optional ByVal sShortname3 As String = "")
        Dim mySqlCommand As SqlCommand = New SqlCommand
        Dim mySqlConnection As SqlClient.SqlConnection
        mySqlConnection = New SqlClient.SqlConnection
        ' Open is inside the Try, so the Finally Close also runs when Open fails. Closing a
        ' connection that never opened raises no error.
        Try
            mySqlConnection.ConnectionString = strCurrentConn
            mySqlConnection.Open()
            mySqlCommand.Connection = mySqlConnection
            ' Sets changed to the server clock through GETDATE(), not the client clock, and
            ' changed_user to the logged-in account. If no rows carry the type id, the update
            ' touches nothing and no error is raised.
            mySqlCommand.CommandText = "UPDATE dogs_honors SET " & _
            " typeorder = @typeorder , " & _
            " honorname1 = @honorname1 , " & _
            " honorname2 = @honorname2 , " & _
            " honorname3 = @honorname3 , " & _
            " honorshortname1 = @honorshortname1 , " & _
            " honorshortname2 = @honorshortname2 , " & _
            " honorshortname3 = @honorshortname3 , " & _
            " changed = GETDATE() , " & _
            " changed_user = @changed_user " & _
            " WHERE honortype_id = @honortype_id"
            ' Parameters bind by name in SqlClient, so the order of these Add calls does not have
            ' to follow the SET clause.
            mySqlCommand.Parameters.Add("@typeorder", SqlDbType.Int).Value = iSortorder
            mySqlCommand.Parameters.Add("@honorname1", SqlDbType.NVarChar).Value = sName1
            mySqlCommand.Parameters.Add("@honorname2", SqlDbType.NVarChar).Value = sName2
            mySqlCommand.Parameters.Add("@honorname3", SqlDbType.NVarChar).Value = sName3
            mySqlCommand.Parameters.Add("@honorshortname1", SqlDbType.NVarChar).Value = sShortname1
            mySqlCommand.Parameters.Add("@honorshortname2", SqlDbType.NVarChar).Value = sShortname2
            mySqlCommand.Parameters.Add("@honorshortname3", SqlDbType.NVarChar).Value = sShortname3
            ' AddWithValue infers the parameter type from the String value, while the text columns
            ' above are declared NVarChar.
            mySqlCommand.Parameters.AddWithValue("@changed_user", sGlobalAccountName)
            mySqlCommand.Parameters.AddWithValue("@honortype_id", sID)
            Dim localResult As String = mySqlCommand.ExecuteNonQuery()
        Catch ex As Exception
            ' Errors are reported to the user and not rethrown, so callers cannot tell from the
            ' sub whether the update succeeded.
            MessageBox.Show(GlobalTextCommonErrorMessage & ex.Message, AppName)
        Finally
            mySqlConnection.Close()
            mySqlConnection = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Finds every dog holding an honor of type sID and passes each one to AddObject2Indexer as a
    ''' "dog" object, with its name from GetDogName. This sub only reads; it changes no table
    ''' itself.
    ''' </summary>
    Public Sub UpdateDogsHonorsbyHonortypeID(ByVal sID As String)
        Dim mySqlConnection As SqlClient.SqlConnection
        Dim mySqlCommand As SqlCommand = New SqlCommand
        mySqlConnection = New SqlClient.SqlConnection
        mySqlConnection.ConnectionString = strCurrentConn
        mySqlCommand.Connection = mySqlConnection
        ' There is no DISTINCT, so a dog with two honors of this type is passed to
        ' AddObject2Indexer twice.
        mySqlCommand.CommandText = "SELECT [dog_id] FROM [dogs_honors] WHERE [honortype_id] = @id ;"
        mySqlCommand.Parameters.AddWithValue("@id", sID)
        Dim mySqlReader As SqlDataReader
        Try
            mySqlConnection.Open()
            mySqlReader = mySqlCommand.ExecuteReader(CommandBehavior.CloseConnection)
            If mySqlReader.HasRows Then
                While mySqlReader.Read
                    ' The reader is still open while AddObject2Indexer and GetDogName run for the
                    ' current row.
                    AddObject2Indexer(sGlobalCustomerID, sGlobalAccountName, "dog", mySqlReader.Item("dog_id").ToString, GetDogName(mySqlReader.Item("dog_id").ToString, ""))
                End While
            End If
        Catch ex As Exception
            MessageBox.Show(GlobalTextCommonErrorMessage & ex.Message, AppName)
        Finally
            mySqlConnection.Close()
            mySqlConnection = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Same reindex pass keyed by honorcategory_id, but the dog name argument is "" and GetDogName
    ''' is not called.
    ''' </summary>
    Public Sub UpdateDogsHonorsbyHonorcategoryID(ByVal sID As String)
        Dim mySqlConnection As SqlClient.SqlConnection
        Dim mySqlCommand As SqlCommand = New SqlCommand
        mySqlConnection = New SqlClient.SqlConnection
        mySqlConnection.ConnectionString = strCurrentConn
        mySqlCommand.Connection = mySqlConnection
        mySqlCommand.CommandText = "SELECT [dog_id] FROM [dogs_honors] WHERE [honorcategory_id] = @id ;"
        mySqlCommand.Parameters.AddWithValue("@id", sID)
        Dim mySqlReader As SqlDataReader
        Try
            mySqlConnection.Open()
            mySqlReader = mySqlCommand.ExecuteReader(CommandBehavior.CloseConnection)
            If mySqlReader.HasRows Then
                While mySqlReader.Read
                    ' The same customer and account globals as the other reindex subs are passed.
                    AddObject2Indexer(sGlobalCustomerID, sGlobalAccountName, "dog", mySqlReader.Item("dog_id").ToString, "")
                End While
            End If
        Catch ex As Exception
            MessageBox.Show(GlobalTextCommonErrorMessage & ex.Message, AppName)
        Finally
            mySqlConnection.Close()
            mySqlConnection = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Writes a new category sort order into every dogs_honors row of the category, stamping the
    ''' server time and the current account, with the same error reporting as
    ''' UpdateHonorsbyHonortypeID.
    ''' </summary>
    Public Sub UpdateHonorsSortorderbyHonorcategoryID(ByVal sID As String, ByVal iSortorder As Integer)
        Dim mySqlCommand As SqlCommand = New SqlCommand
        Dim mySqlConnection As SqlClient.SqlConnection
        mySqlConnection = New SqlClient.SqlConnection
        Try
            mySqlConnection.ConnectionString = strCurrentConn
            mySqlConnection.Open()
            mySqlCommand.Connection = mySqlConnection
            ' Only categoryorder and the change stamp are set. The name columns and typeorder are
            ' left as they were.
            mySqlCommand.CommandText = "UPDATE dogs_honors SET " & _
            " categoryorder = @categoryorder , " & _
            " changed = GETDATE() , " & _
            " changed_user = @changed_user " & _
            " WHERE honorcategory_id = @honorcategory_id"
            mySqlCommand.Parameters.Add("@categoryorder", SqlDbType.Int).Value = iSortorder
            mySqlCommand.Parameters.AddWithValue("@changed_user", sGlobalAccountName)
            mySqlCommand.Parameters.AddWithValue("@honorcategory_id", sID)
            Dim localResult As String = mySqlCommand.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(GlobalTextCommonErrorMessage & ex.Message, AppName)
        Finally
            mySqlConnection.Close()
            mySqlConnection = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Reindexes every object that has a value for property sID. Each object_id is passed to
    ''' AddObject2Indexer as a "dog", with its name looked up through GetDogName.
    ''' </summary>
    Public Sub UpdateDogsPropertiesByPropertyID(ByVal sID As String)
        Dim mySqlConnection As SqlClient.SqlConnection
        Dim mySqlCommand As SqlCommand = New SqlCommand
        mySqlConnection = New SqlClient.SqlConnection
        mySqlConnection.ConnectionString = strCurrentConn
        mySqlCommand.Connection = mySqlConnection
        ' Every propertiesvalues row for the property counts, with no filter on object type or
        ' customer in this query.
        mySqlCommand.CommandText = "SELECT [object_id] FROM [propertiesvalues] WHERE [property_id] = @id ;"
        mySqlCommand.Parameters.AddWithValue("@id", sID)
        Dim mySqlReader As SqlDataReader
        Try
            mySqlConnection.Open()
            mySqlReader = mySqlCommand.ExecuteReader(CommandBehavior.CloseConnection)
            If mySqlReader.HasRows Then
                While mySqlReader.Read
                    ' One AddObject2Indexer call per row read, so an object_id that appears in
                    ' several rows for the property is passed more than once.
                    AddObject2Indexer(sGlobalCustomerID, sGlobalAccountName, "dog", mySqlReader.Item("object_id").ToString, GetDogName(mySqlReader.Item("object_id").ToString, ""))
                End While
            End If
        Catch ex As Exception
            ' Errors show a message box and are swallowed, and the Finally still closes the
            ' connection.
            MessageBox.Show(GlobalTextCommonErrorMessage & ex.Message, AppName)
        Finally
            mySqlConnection.Close()
            mySqlConnection = Nothing
        End Try
    End Sub

#End Region

End Module
