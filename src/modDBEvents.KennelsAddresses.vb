' Looks up single values and display strings in the kennels, throws, persons, accounts and clients
' tables, and it also checks a login and refreshes index entries for dogs. Each method builds its
' own SqlConnection from modApplication.strCurrentConn, so that string must be set before any
' call. Each method runs one parameterised query, walks the reader row by row and then closes the
' connection. Several methods also read or write the modApplication globals sGlobalCustomerID,
' sGlobalAccountName and sGlobalAccountID. IsDBUserValidLogin sets sGlobalAccountID, and later
' code in the program can then rely on that value.
Partial Module modDBEvents


    ''' <summary>
    ''' Finds every propertiesvalues row whose value_listtext equals sID. For each one it calls
    ''' AddObject2Indexer with the current customer, the account name, the kind "dog", the row's
    ''' object_id and GetDogName(object_id, ""). If the same object_id appears in two rows, the call
    ''' is made twice.
    ''' </summary>
    Public Sub UpdateDogsPropertiesValueByPropertyID(ByVal sID As String)
        Dim oCmd As New SqlClient.SqlCommand
        Dim oConn As New SqlClient.SqlConnection
        oConn.ConnectionString = modApplication.strCurrentConn
        oCmd.Connection = oConn
        oCmd.CommandText = "SELECT [object_id] FROM [propertiesvalues] WHERE [value_listtext] = @id ;"
        oCmd.Parameters.AddWithValue("@id", sID)
        Try
            oConn.Open()
            ' With CommandBehavior.CloseConnection the reader and the connection close together.
            ' The Finally block below closes the connection on both the success path and the error
            ' path.
            Dim oReader As SqlClient.SqlDataReader = oCmd.ExecuteReader(CommandBehavior.CloseConnection)
            If (oReader.HasRows) Then
                While (oReader.Read())
                    ' The object_id value is converted with ToString separately for the id
                    ' argument and for the GetDogName argument, so both calls get the same string.
                    AddObject2Indexer(modApplication.sGlobalCustomerID, modApplication.sGlobalAccountName, "dog", oReader("object_id").ToString(), GetDogName(oReader("object_id").ToString(), ""))
                End While
            End If
        Catch ex As Exception
            ' The error is only shown to the user: the Sub returns normally, and the caller cannot
            ' tell a failed refresh from one that found no rows.
            System.Windows.Forms.MessageBox.Show(modCommon.GlobalTextCommonErrorMessage & ex.Message(), modApplication.AppName)
        Finally
            ' Finally also runs when Open itself threw. Calling Close on a connection that never
            ' opened, or that is already closed, does not raise an error.
            oConn.Close()
            oConn = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Looks up one kennel by kennel_id. Only the kennel_name column of the SELECT * result is
    ''' used.
    ''' </summary>
    Public Function GetKennelNamebyID(ByVal sID As String) As String
        Dim oCmd As New SqlClient.SqlCommand
        Dim sKennelname As String = ""
        Dim oConn As New SqlClient.SqlConnection
        oConn.ConnectionString = modApplication.strCurrentConn
        oCmd.Connection = oConn
        ' The id is passed as a parameter, so sID is sent as a value and never becomes part of the
        ' SQL text.
        oCmd.CommandText = "SELECT * FROM [kennels] WHERE [kennel_id] = @id ;"
        oCmd.Parameters.AddWithValue("@id", sID)
        Try
            oConn.Open()
            Dim oReader As SqlClient.SqlDataReader = oCmd.ExecuteReader(CommandBehavior.CloseConnection)
            If (oReader.HasRows) Then
                While (oReader.Read())
                    ' Rows with an empty or NULL name do not overwrite an earlier value; DBNull reads
                    ' as "" through ToString. If several rows match, the last non-empty name wins, and
                    ' "" comes back when none is found. An exception from Open or ExecuteReader still
                    ' reaches the caller.
                    If oReader("kennel_name").ToString <> "" Then
                        sKennelname = oReader("kennel_name").ToString
                    End If

                End While
            End If
        Finally
            oConn.Close()
            oConn = Nothing
        End Try
        Return sKennelname
    End Function
    ''' <summary>
    ''' Works like GetKennelNamebyID but reads the web column. With no Try block, exceptions go
    ''' straight to the caller, and the Close lines below run only on the normal path.
    ''' </summary>
    Public Function GetKennelURLbyID(ByVal sID As String) As String
        Dim oCmd As New SqlClient.SqlCommand
        Dim sKennelURL As String = ""
        Dim oConn As New SqlClient.SqlConnection
        oConn.ConnectionString = modApplication.strCurrentConn
        oCmd.Connection = oConn
        oCmd.CommandText = "SELECT * FROM [kennels] WHERE [kennel_id] = @id ;"
        oCmd.Parameters.AddWithValue("@id", sID)
        oConn.Open()
        Dim oReader As SqlClient.SqlDataReader = oCmd.ExecuteReader(CommandBehavior.CloseConnection)
        If (oReader.HasRows) Then
            While (oReader.Read())
                ' Empty or NULL values are skipped. For rows with web "x", "" and "y", the result
                ' is "y"; with no matching row it is "".
                If oReader("web").ToString <> "" Then
                    sKennelURL = oReader("web").ToString
                End If

            End While
        End If
        oConn.Close()
        oConn = Nothing
        Return sKennelURL
    End Function
    ''' <summary>
    ''' Same lookup by kennel_id, returning the last non-empty email1, or "" when there is no match
    ''' or every value is empty.
    ''' </summary>
    Public Function GetKennelEmail1byID(ByVal sID As String) As String
        Dim oCmd As New SqlClient.SqlCommand
        Dim sKennelEmail1 As String = ""
        Dim oConn As New SqlClient.SqlConnection
        oConn.ConnectionString = modApplication.strCurrentConn
        oCmd.Connection = oConn
        oCmd.CommandText = "SELECT * FROM [kennels] WHERE [kennel_id] = @id ;"
        oCmd.Parameters.AddWithValue("@id", sID)
        oConn.Open()
        Dim oReader As SqlClient.SqlDataReader = oCmd.ExecuteReader(CommandBehavior.CloseConnection)
        If (oReader.HasRows) Then
            While (oReader.Read())
                If oReader("email1").ToString <> "" Then
                    sKennelEmail1 = oReader("email1").ToString
                End If

            End While
        End If
        oConn.Close()
        oConn = Nothing
        Return sKennelEmail1
    End Function
    ''' <summary>
    ''' Same lookup by kennel_id, returning the last non-empty email2, or "" when nothing is found.
    ''' </summary>
    Public Function GetKennelEmail2byID(ByVal sID As String) As String
        Dim oCmd As New SqlClient.SqlCommand
        Dim sKennelEmail2 As String = ""
        Dim oConn As New SqlClient.SqlConnection
        oConn.ConnectionString = modApplication.strCurrentConn
        oCmd.Connection = oConn
        oCmd.CommandText = "SELECT * FROM [kennels] WHERE [kennel_id] = @id ;"
        oCmd.Parameters.AddWithValue("@id", sID)
        oConn.Open()
        Dim oReader As SqlClient.SqlDataReader = oCmd.ExecuteReader(CommandBehavior.CloseConnection)
        If (oReader.HasRows) Then
            While (oReader.Read())
                If oReader("email2").ToString <> "" Then
                    sKennelEmail2 = oReader("email2").ToString
                End If

            End While
        End If
        oConn.Close()
        oConn = Nothing
        Return sKennelEmail2
    End Function
    ''' <summary>
    ''' Same lookup by kennel_id, returning the last non-empty phone1, or "".
    ''' </summary>
    Public Function GetKennelPhone1byID(ByVal sID As String) As String
        Dim oCmd As New SqlClient.SqlCommand
        Dim sKennelPhone1 As String = ""
        Dim oConn As New SqlClient.SqlConnection
        oConn.ConnectionString = modApplication.strCurrentConn
        oCmd.Connection = oConn
        oCmd.CommandText = "SELECT * FROM [kennels] WHERE [kennel_id] = @id ;"
        oCmd.Parameters.AddWithValue("@id", sID)
        oConn.Open()
        Dim oReader As SqlClient.SqlDataReader = oCmd.ExecuteReader(CommandBehavior.CloseConnection)
        If (oReader.HasRows) Then
            While (oReader.Read())
                If oReader("phone1").ToString <> "" Then
                    sKennelPhone1 = oReader("phone1").ToString
                End If

            End While
        End If
        oConn.Close()
        oConn = Nothing
        Return sKennelPhone1
    End Function
    ''' <summary>
    ''' Same lookup by kennel_id, returning the last non-empty phone2, or "".
    ''' </summary>
    Public Function GetKennelPhone2byID(ByVal sID As String) As String
        Dim oCmd As New SqlClient.SqlCommand
        Dim sKennelPhone2 As String = ""
        Dim oConn As New SqlClient.SqlConnection
        oConn.ConnectionString = modApplication.strCurrentConn
        oCmd.Connection = oConn
        oCmd.CommandText = "SELECT * FROM [kennels] WHERE [kennel_id] = @id ;"
        oCmd.Parameters.AddWithValue("@id", sID)
        oConn.Open()
        Dim oReader As SqlClient.SqlDataReader = oCmd.ExecuteReader(CommandBehavior.CloseConnection)
        If (oReader.HasRows) Then
            While (oReader.Read())
                If oReader("phone2").ToString <> "" Then
                    sKennelPhone2 = oReader("phone2").ToString
                End If

            End While
        End If
        oConn.Close()
        oConn = Nothing
        Return sKennelPhone2
    End Function
    ''' <summary>
    ''' Maps an id2 value to a kennel_id, and only among kennels of the current client in
    ''' modApplication.sGlobalCustomerID. The same id2 under another client is not matched, so
    ''' sGlobalCustomerID must be set first.
    ''' </summary>
    Public Function GetKennelIDbyID2(ByVal sID As String) As String
        Dim oCmd As New SqlClient.SqlCommand
        Dim sKennelID As String = ""
        Dim oConn As New SqlClient.SqlConnection
        oConn.ConnectionString = modApplication.strCurrentConn
        oCmd.Connection = oConn
        ' The condition on both id2 and client_id is what keeps id2 lookups inside one client. If
        ' more than one kennel still matches, the last non-empty kennel_id read wins.
        oCmd.CommandText = "SELECT * FROM [kennels] WHERE [id2] = @id AND [client_id] = @ClientID;"
        oCmd.Parameters.AddWithValue("@id", sID)
        oCmd.Parameters.AddWithValue("@ClientID", modApplication.sGlobalCustomerID)
        oConn.Open()
        Dim oReader As SqlClient.SqlDataReader = oCmd.ExecuteReader(CommandBehavior.CloseConnection)
        If (oReader.HasRows) Then
            While (oReader.Read())
                If oReader("kennel_id").ToString <> "" Then
                    sKennelID = oReader("kennel_id").ToString
                End If

            End While
        End If
        oConn.Close()
        oConn = Nothing
        Return sKennelID
    End Function

    ''' <summary>
    ''' Reads the femaledog_id of one throws row. It returns "" when the throw does not exist or the
    ''' column is empty or NULL.
    ''' </summary>
    Public Function GetThrowFemaledogID(ByVal sThrowID As String) As String
        Dim oCmd As New SqlClient.SqlCommand
        Dim sFemaledogID As String = ""
        Dim oConn As New SqlClient.SqlConnection
        oConn.ConnectionString = modApplication.strCurrentConn
        oCmd.Connection = oConn
        oCmd.CommandText = "SELECT * FROM [throws] WHERE [throw_id] = @id ;"
        oCmd.Parameters.AddWithValue("@id", sThrowID)
        oConn.Open()
        Dim oReader As SqlClient.SqlDataReader = oCmd.ExecuteReader(CommandBehavior.CloseConnection)
        If (oReader.HasRows) Then
            While (oReader.Read())
                If oReader("femaledog_id").ToString <> "" Then
                    sFemaledogID = oReader("femaledog_id").ToString
                End If

            End While
        End If
        oConn.Close()
        oConn = Nothing
        Return sFemaledogID
    End Function
    ''' <summary>
    ''' Builds a display label for one person. Without a company the label is "L F (T)" from lname,
    ''' fname and town; with company C it is "C, L F (T)".
    ''' </summary>
    Public Function GetAdressNamePrenameCity(ByVal AdressID As String) As String
        Dim oCmd As New SqlClient.SqlCommand
        Dim sAdressName As String
        Dim oConn As New SqlClient.SqlConnection
        oConn.ConnectionString = modApplication.strCurrentConn
        oCmd.Connection = oConn
        oCmd.CommandText = "SELECT * FROM [persons] WHERE [person_id] = @adressid ;"
        oCmd.Parameters.AddWithValue("@adressid", AdressID)
        oConn.Open()
        Dim oReader As SqlClient.SqlDataReader = oCmd.ExecuteReader(CommandBehavior.CloseConnection)
        If (oReader.HasRows) Then
            While (oReader.Read())
                ' A NULL company reads as "" through ToString, so it takes the branch without a
                ' company, the same as an empty one.
                If oReader("company").ToString = "" Then
                    sAdressName = oReader("lname").ToString & " " & oReader("fname").ToString & " (" & oReader("town").ToString & ")"
                Else
                    sAdressName = oReader("company").ToString & ", " & oReader("lname").ToString & " " & oReader("fname").ToString & " (" & oReader("town").ToString & ")"
                End If

            End While
        Else
            ' An unknown person_id yields the localised not-found text rather than "". When rows
            ' exist, the last row read decides the label.
            sAdressName = modLocalisation.GlobalTextCommonNotFound
        End If
        oConn.Close()
        oConn = Nothing
        Return sAdressName
    End Function
    ''' <summary>
    ''' Returns the company of a person. The default is the not-found text, so a missing person
    ''' gives that text, while an existing person with an empty company gives "".
    ''' </summary>
    Public Function GetAdressCompanybyPersonID(ByVal AdressID As String) As String
        Dim oCmd As New SqlClient.SqlCommand
        Dim sAdressCompany As String
        Dim oConn As New SqlClient.SqlConnection
        oConn.ConnectionString = modApplication.strCurrentConn
        oCmd.Connection = oConn
        oCmd.CommandText = "SELECT * FROM [persons] WHERE [person_id] = @adressid ;"
        oCmd.Parameters.AddWithValue("@adressid", AdressID)
        ' The default is set before the query, so if there are no rows the loop never runs and the
        ' not-found text is returned unchanged.
        sAdressCompany = modLocalisation.GlobalTextCommonNotFound
        oConn.Open()
        Dim oReader As SqlClient.SqlDataReader = oCmd.ExecuteReader(CommandBehavior.CloseConnection)
        If (oReader.HasRows) Then
            While (oReader.Read())
                sAdressCompany = oReader("company").ToString()
            End While
        End If
        oConn.Close()
        oConn = Nothing
        Return sAdressCompany
    End Function
    ''' <summary>
    ''' Returns the lname of a person, with the same rule: not-found text for a missing person, ""
    ''' for an existing person whose lname is empty.
    ''' </summary>
    Public Function GetAdressNnamebyPersonID(ByVal AdressID As String) As String
        Dim oCmd As New SqlClient.SqlCommand
        Dim sAdressLname As String
        Dim oConn As New SqlClient.SqlConnection
        oConn.ConnectionString = modApplication.strCurrentConn
        oCmd.Connection = oConn
        oCmd.CommandText = "SELECT * FROM [persons] WHERE [person_id] = @adressid ;"
        oCmd.Parameters.AddWithValue("@adressid", AdressID)
        sAdressLname = modLocalisation.GlobalTextCommonNotFound
        oConn.Open()
        Dim oReader As SqlClient.SqlDataReader = oCmd.ExecuteReader(CommandBehavior.CloseConnection)
        If (oReader.HasRows) Then
            While (oReader.Read())
                sAdressLname = oReader("lname").ToString()
            End While
        End If
        oConn.Close()
        oConn = Nothing
        Return sAdressLname
    End Function
    ''' <summary>
    ''' Returns the fname of a person (held in the variable sAdressLname), with the same not-found
    ''' default as the lname lookup.
    ''' </summary>
    Public Function GetAdressFnamebyPersonID(ByVal AdressID As String) As String
        Dim oCmd As New SqlClient.SqlCommand
        Dim sAdressLname As String
        Dim oConn As New SqlClient.SqlConnection
        oConn.ConnectionString = modApplication.strCurrentConn
        oCmd.Connection = oConn
        oCmd.CommandText = "SELECT * FROM [persons] WHERE [person_id] = @adressid ;"
        oCmd.Parameters.AddWithValue("@adressid", AdressID)
        sAdressLname = modLocalisation.GlobalTextCommonNotFound
        oConn.Open()
        Dim oReader As SqlClient.SqlDataReader = oCmd.ExecuteReader(CommandBehavior.CloseConnection)
        If (oReader.HasRows) Then
            While (oReader.Read())
                sAdressLname = oReader("fname").ToString()
            End While
        End If
        oConn.Close()
        oConn = Nothing
        Return sAdressLname
    End Function

    ''' <summary>
    ''' Joins phone1, mobile and email of a visible person into one comma-separated string, leaving
    ''' out empty parts. Unlike the name lookups, a missing or invisible person gives "" and not the
    ''' not-found text.
    ''' </summary>
    Public Function GetAdressContactsbyPersonID(ByVal AdressID As String) As String
        Dim oCmd As New SqlClient.SqlCommand
        Dim sAdressContact As String
        Dim oConn As New SqlClient.SqlConnection
        oConn.ConnectionString = modApplication.strCurrentConn
        oCmd.Connection = oConn
        ' The visible = 1 filter means a person that exists but is not visible is treated the same
        ' as one that does not exist.
        oCmd.CommandText = "SELECT * FROM [persons] WHERE [person_id] = @adressid AND visible = 1;"
        oCmd.Parameters.AddWithValue("@adressid", AdressID)
        sAdressContact = ""
        oConn.Open()
        Dim oReader As SqlClient.SqlDataReader = oCmd.ExecuteReader(CommandBehavior.CloseConnection)
        If (oReader.HasRows) Then
            While (oReader.Read())
                Dim sTEL As String = oReader("phone1").ToString()
                Dim sMOBILE As String = oReader("mobile").ToString()
                Dim sEMAIL As String = oReader("email").ToString()
                Dim sContact As String = ""
                ' For phone1 "P", mobile "" and email "E", the result is "P, E". With only a
                ' mobile "M" it is "M", and with all three empty it is "".
                If sTEL <> "" Then sContact = sTEL
                If sMOBILE <> "" Then
                    If sContact <> "" Then
                        sContact = sContact & ", " & sMOBILE
                    Else
                        sContact = sMOBILE
                    End If
                End If
                If sEMAIL <> "" Then
                    If sContact <> "" Then
                        sContact = sContact & ", " & sEMAIL
                    Else
                        sContact = sEMAIL
                    End If
                End If
                ' Each row replaces the previous result, so with duplicate person_ids the last
                ' row's contacts are returned.
                sAdressContact = sContact
            End While
        End If
        oConn.Close()
        oConn = Nothing
        Return sAdressContact
    End Function


    ''' <summary>
    ''' Builds "lname fname, street, zip town country" for a person, or "" when the person_id does
    ''' not exist.
    ''' </summary>
    Public Function GetAdressLocationbyPersonID(ByVal AdressID As String) As String
        Dim oCmd As New SqlClient.SqlCommand
        Dim sAdressLocaction As String
        Dim oConn As New SqlClient.SqlConnection
        oConn.ConnectionString = modApplication.strCurrentConn
        oCmd.Connection = oConn
        oCmd.CommandText = "SELECT * FROM [persons] WHERE [person_id] = @adressid ;"
        oCmd.Parameters.AddWithValue("@adressid", AdressID)
        sAdressLocaction = ""
        oConn.Open()
        Dim oReader As SqlClient.SqlDataReader = oCmd.ExecuteReader(CommandBehavior.CloseConnection)
        If (oReader.HasRows) Then
            While (oReader.Read())
                ' The separators are added whatever the field values are, so empty fields leave
                ' their commas and spaces in the string instead of being collapsed.
                sAdressLocaction = oReader("lname").ToString() & " " & oReader("fname").ToString() & ", " & oReader("street").ToString() & ", " & oReader("zip").ToString() & " " & oReader("town").ToString() & " " & oReader("country").ToString()
            End While
        End If
        oConn.Close()
        oConn = Nothing
        Return sAdressLocaction
    End Function
    ''' <summary>
    ''' Returns the town of a person, with the not-found text when the person_id matches no row and
    ''' "" when the town is empty.
    ''' </summary>
    Public Function GetAdressTownbyPersonID(ByVal AdressID As String) As String
        Dim oCmd As New SqlClient.SqlCommand
        Dim sAdressTown As String
        Dim oConn As New SqlClient.SqlConnection
        oConn.ConnectionString = modApplication.strCurrentConn
        oCmd.Connection = oConn
        oCmd.CommandText = "SELECT * FROM [persons] WHERE [person_id] = @adressid ;"
        oCmd.Parameters.AddWithValue("@adressid", AdressID)
        sAdressTown = modLocalisation.GlobalTextCommonNotFound
        oConn.Open()
        Dim oReader As SqlClient.SqlDataReader = oCmd.ExecuteReader(CommandBehavior.CloseConnection)
        If (oReader.HasRows) Then
            While (oReader.Read())
                sAdressTown = oReader("town").ToString()
            End While
        End If
        oConn.Close()
        oConn = Nothing
        Return sAdressTown
    End Function
    ''' <summary>
    ''' Returns "lastname firstname" for an account, or the not-found text when account_id matches
    ''' nothing. With several matching rows, the last row read wins.
    ''' </summary>
    Public Function GetAccountName(ByVal AccountID As String) As String
        Dim oCmd As New SqlClient.SqlCommand
        Dim sAccount As String
        Dim oConn As New SqlClient.SqlConnection
        oConn.ConnectionString = modApplication.strCurrentConn
        oCmd.Connection = oConn
        oCmd.CommandText = "SELECT * FROM [accounts] WHERE [account_id] = @id ;"
        oCmd.Parameters.AddWithValue("@id", AccountID)
        oConn.Open()
        Dim oReader As SqlClient.SqlDataReader = oCmd.ExecuteReader(CommandBehavior.CloseConnection)
        If (oReader.HasRows) Then
            While (oReader.Read())
                sAccount = oReader("lastname").ToString() & " " & oReader("firstname").ToString()

            End While
        Else
            sAccount = modLocalisation.GlobalTextCommonNotFound
        End If
        oConn.Close()
        oConn = Nothing
        Return sAccount
    End Function
    ''' <summary>
    ''' Returns client_name for a client_id, or the not-found text when there is no such client.
    ''' </summary>
    Public Function GetClientName(ByVal CustomerID As String) As String
        Dim oCmd As New SqlClient.SqlCommand
        Dim sCustomer As String
        Dim oConn As New SqlClient.SqlConnection
        oConn.ConnectionString = modApplication.strCurrentConn
        oCmd.Connection = oConn
        oCmd.CommandText = "SELECT * FROM [clients] WHERE [client_id] = @customerid ;"
        oCmd.Parameters.AddWithValue("@customerid", CustomerID)
        oConn.Open()
        Dim oReader As SqlClient.SqlDataReader = oCmd.ExecuteReader(CommandBehavior.CloseConnection)
        If (oReader.HasRows) Then
            While (oReader.Read())
                sCustomer = oReader("client_name").ToString()

            End While
        Else
            sCustomer = modLocalisation.GlobalTextCommonNotFound
        End If
        oConn.Close()
        oConn = Nothing
        Return sCustomer
    End Function
    ''' <summary>
    ''' Returns short_name for a client_id, or the not-found text when there is no such client.
    ''' </summary>
    Public Function GetClientShortName(ByVal CustomerID As String) As String
        Dim oCmd As New SqlClient.SqlCommand
        Dim sCustomerShortName As String
        Dim oConn As New SqlClient.SqlConnection
        oConn.ConnectionString = modApplication.strCurrentConn
        oCmd.Connection = oConn
        oCmd.CommandText = "SELECT * FROM [clients] WHERE [client_id] = @customerid ;"
        oCmd.Parameters.AddWithValue("@customerid", CustomerID)
        oConn.Open()
        Dim oReader As SqlClient.SqlDataReader = oCmd.ExecuteReader(CommandBehavior.CloseConnection)
        If (oReader.HasRows) Then
            While (oReader.Read())
                sCustomerShortName = oReader("short_name").ToString()

            End While
        Else
            sCustomerShortName = modLocalisation.GlobalTextCommonNotFound
        End If
        oConn.Close()
        oConn = Nothing
        Return sCustomerShortName
    End Function
    ''' <summary>
    ''' Returns the country column of a client, or the not-found text when the client_id does not
    ''' exist.
    ''' </summary>
    Public Function GetClienCountry(ByVal CustomerID As String) As String
        Dim oCmd As New SqlClient.SqlCommand
        Dim sCustomerCountry As String
        Dim oConn As New SqlClient.SqlConnection
        oConn.ConnectionString = modApplication.strCurrentConn
        oCmd.Connection = oConn
        oCmd.CommandText = "SELECT * FROM [clients] WHERE [client_id] = @customerid ;"
        oCmd.Parameters.AddWithValue("@customerid", CustomerID)
        oConn.Open()
        Dim oReader As SqlClient.SqlDataReader = oCmd.ExecuteReader(CommandBehavior.CloseConnection)
        If (oReader.HasRows) Then
            While (oReader.Read())
                sCustomerCountry = oReader("country").ToString()

            End While
        Else
            sCustomerCountry = modLocalisation.GlobalTextCommonNotFound
        End If
        oConn.Close()
        oConn = Nothing
        Return sCustomerCountry
    End Function
    ''' <summary>
    ''' Picks one client for an account, through the accounts2clients link table.
    ''' </summary>
    Public Function GetClientIDFirst(ByVal AccountID As String) As String
        Dim oCmd As New SqlClient.SqlCommand
        Dim sClientID As String
        Dim oConn As New SqlClient.SqlConnection
        oConn.ConnectionString = modApplication.strCurrentConn
        oCmd.Connection = oConn
        ' The join keeps only clients linked to the account. SELECT * returns client_id from both
        ' tables, but the ON condition makes them equal, so reading "client_id" gives the same
        ' value whichever column the reader resolves.
        oCmd.CommandText = "SELECT * FROM [clients] INNER JOIN [accounts2clients] ON clients.client_id = accounts2clients.client_id WHERE [account_id] = @accountid ORDER BY [client_name] ;"
        oCmd.Parameters.AddWithValue("@accountid", AccountID)
        oConn.Open()
        Dim oReader As SqlClient.SqlDataReader = oCmd.ExecuteReader(CommandBehavior.CloseConnection)
        If (oReader.HasRows) Then
            ' The first row is taken, so the result is the client_id of the first row in
            ' client_name order. An account with no linked client returns "".
            While (oReader.Read())
                sClientID = oReader("client_id").ToString()
                Exit While

            End While
        Else
            sClientID = ""
        End If
        oConn.Close()
        oConn = Nothing
        Return sClientID
    End Function
    ''' <summary>
    ''' Returns the description column of a client, or the not-found text when the client_id does
    ''' not exist.
    ''' </summary>
    Public Function GetClientDescription(ByVal CustomerID As String) As String
        Dim oCmd As New SqlClient.SqlCommand
        Dim sCustomerDescription As String
        Dim oConn As New SqlClient.SqlConnection
        oConn.ConnectionString = modApplication.strCurrentConn
        oCmd.Connection = oConn
        oCmd.CommandText = "SELECT * FROM [clients] WHERE [client_id] = @customerid ;"
        oCmd.Parameters.AddWithValue("@customerid", CustomerID)
        oConn.Open()
        Dim oReader As SqlClient.SqlDataReader = oCmd.ExecuteReader(CommandBehavior.CloseConnection)
        If (oReader.HasRows) Then
            While (oReader.Read())
                sCustomerDescription = oReader("description").ToString()

            End While
        Else
            sCustomerDescription = modLocalisation.GlobalTextCommonNotFound
        End If
        oConn.Close()
        oConn = Nothing
        Return sCustomerDescription
    End Function
    ''' <summary>
    ''' Checks a login against the accounts table. It selects every account with the given loginname
    ''' and passes the typed password with that row's stored passwordhash to
    ''' Crypto.CryptoComparePasswords. It returns True when any row matches, and False when there
    ''' are no rows or no row matches.
    ''' </summary>
    Public Function IsDBUserValidLogin(ByVal serveradress As String, ByVal username As String, ByVal password As String) As Boolean

        Dim oCmd As New SqlClient.SqlCommand
        ' A Boolean starts as False in VB, so when rows exist but none matches, the function still
        ' returns False without an explicit assignment.
        Dim bUserAccept As Boolean
        Dim oConn As New SqlClient.SqlConnection
        oConn.ConnectionString = modApplication.strCurrentConn
        oCmd.Connection = oConn
        oCmd.CommandText = "SELECT * FROM accounts WHERE loginname = @loginname"
        oCmd.Parameters.AddWithValue("@loginname", username)

        oConn.Open()

        Dim oReader As SqlClient.SqlDataReader = oCmd.ExecuteReader(CommandBehavior.CloseConnection)
        If (oReader.HasRows) Then
            While (oReader.Read())
                ' The passwordhash field is passed as the raw object from the reader, not as a
                ' string, so CryptoComparePasswords receives whatever type the column holds.
                If (Crypto.CryptoComparePasswords(password, oReader("passwordhash"))) Then
                    ' A successful match also changes application state: sGlobalAccountID is set
                    ' to this row's account_id. If several rows share the loginname and match, the
                    ' last one read wins. After a failed check, any earlier value is left in
                    ' place.
                    modApplication.sGlobalAccountID = oReader("account_id").ToString()
                    bUserAccept = True
                End If
            End While
        Else
            bUserAccept = False
        End If
        oConn.Close()
        oConn = Nothing
        Return bUserAccept
    End Function

End Module
