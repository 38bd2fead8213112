' Reads single values, counts and short text lists about dogs, throws, kennels, honors and
' properties from SQL Server, one small query per function. Every function follows the same
' pattern: it builds a command on a new connection from the module-level connection string
' strCurrentConn, passes the caller's ID as a parameter, opens the connection, and reads with a
' SqlDataReader. Because the reader loops over all rows and overwrites its result each time, the
' value from the last row read is the one returned when several rows match. Missing rows and NULL
' columns turn into a fixed fallback, such as "0", "", "--" or GlobalTextCommonNotFound, depending
' on the function. The functions share no state other than strCurrentConn, so they can be called
' in any order.
Imports System.Drawing.Printing
Imports System.Data.SqlClient
Imports System.Net.Mail

Partial Module modDBEvents

	''' <summary>
	''' Returns the dog's date of death as a short-date string in the current culture, or "" when
	''' the dog is not found or dod is NULL, because DBNull.ToString gives "" and the Format call is
	''' then skipped.
	''' </summary>
	Function GetDogDOD(ByVal DogID As String) As String
		Dim sBack As String
		Dim cmdHnd As New SqlCommand
		Dim ConnHnd As SqlConnection
		sBack = ""
		ConnHnd = New SqlConnection
		ConnHnd.ConnectionString = strCurrentConn
		cmdHnd.Connection = ConnHnd
		cmdHnd.CommandText = "SELECT dod FROM [dogs] WHERE [dog_id] = @id ;"
		cmdHnd.Parameters.AddWithValue("@id", DogID)
		' The connection is opened before the Try, so an Open failure propagates without reaching
		' the Finally block.
		ConnHnd.Open()
		Try
			' With CloseConnection, closing the reader would also close the connection; the
			' Finally block closes the connection directly, so this happens even if reading
			' throws.
			Dim dreReader As SqlDataReader = cmdHnd.ExecuteReader(CommandBehavior.CloseConnection)
			If dreReader.HasRows Then
				While dreReader.Read()
					If Not dreReader("dod").ToString = "" Then sBack = Format(dreReader("dod"), "d")
				End While
			End If
		Finally
			ConnHnd.Close()
		End Try
		ConnHnd = Nothing
		Return sBack
	End Function

	''' <summary>
	''' Has no declared return type, so it returns Object: a short-date string when dod has a value,
	''' and Nothing when the dog is missing or dod is NULL, because the function name is then never
	''' assigned.
	''' </summary>
	Function GetDogDODasDate(ByVal DogID As String)
		Dim cmdHnd As New SqlCommand
		Dim ConnHnd As SqlConnection
		ConnHnd = New SqlConnection
		ConnHnd.ConnectionString = strCurrentConn
		cmdHnd.Connection = ConnHnd
		cmdHnd.CommandText = "SELECT dod FROM [dogs] WHERE [dog_id] = @id ;"
		cmdHnd.Parameters.AddWithValue("@id", DogID)
		ConnHnd.Open()
		Dim dreReader As SqlDataReader = cmdHnd.ExecuteReader(CommandBehavior.CloseConnection)
		If dreReader.HasRows Then
			While dreReader.Read()
				' Assigning to the function name sets the return value without leaving the loop.
				If Not dreReader("dod").ToString = "" Then GetDogDODasDate = Format(dreReader("dod"), "d")
			End While
		End If
		ConnHnd.Close()
		ConnHnd = Nothing
	End Function

	''' <summary>
	''' Returns the throw's external flag as text; a missing throw or a NULL column both give "0".
	''' </summary>
	Function GetThrowExternalStatusbyThrowID(ByVal sID As String) As String
		Dim sOut As String
		Dim cmdHnd As New SqlCommand
		Dim ConnHnd As SqlConnection
		sOut = "0"
		ConnHnd = New SqlConnection
		ConnHnd.ConnectionString = strCurrentConn
		cmdHnd.Connection = ConnHnd
		cmdHnd.CommandText = "SELECT [external] FROM [throws] WHERE [throw_id] = @id ;"
		cmdHnd.Parameters.AddWithValue("@id", sID)
		ConnHnd.Open()
		Dim dreReader As SqlDataReader = cmdHnd.ExecuteReader(CommandBehavior.CloseConnection)
		If dreReader.HasRows Then
			While dreReader.Read()
				sOut = dreReader("external").ToString
			End While
		End If
		ConnHnd.Close()
		ConnHnd = Nothing
		' A NULL column reads back as "" through DBNull.ToString, so this line maps both NULL and
		' missing rows to "0". A row holding 1 returns "1".
		If sOut = "" Then sOut = "0"
		Return sOut
	End Function

	''' <summary>
	''' Same pattern as the external flag, for the throw's visible column. Callers compare against
	''' the text "0" or "1", not against a number.
	''' </summary>
	Function GetThrowVisibleStatusbyThrowID(ByVal sID As String) As String
		Dim sOut As String
		Dim cmdHnd As New SqlCommand
		Dim ConnHnd As SqlConnection
		sOut = "0"
		ConnHnd = New SqlConnection
		ConnHnd.ConnectionString = strCurrentConn
		cmdHnd.Connection = ConnHnd
		cmdHnd.CommandText = "SELECT [visible] FROM [throws] WHERE [throw_id] = @id ;"
		cmdHnd.Parameters.AddWithValue("@id", sID)
		ConnHnd.Open()
		Dim dreReader As SqlDataReader = cmdHnd.ExecuteReader(CommandBehavior.CloseConnection)
		If dreReader.HasRows Then
			While dreReader.Read()
				sOut = dreReader("visible").ToString
			End While
		End If
		ConnHnd.Close()
		ConnHnd = Nothing
		If sOut = "" Then sOut = "0"
		Return sOut
	End Function

	''' <summary>
	''' Returns the dog's visible flag as text, with "0" when the dog is missing or the column is
	''' NULL.
	''' </summary>
	Function GetDogVisibleStatusbyDogID(ByVal sID As String) As String
		Dim sOut As String
		Dim cmdHnd As New SqlCommand
		Dim ConnHnd As SqlConnection
		sOut = "0"
		ConnHnd = New SqlConnection
		ConnHnd.ConnectionString = strCurrentConn
		cmdHnd.Connection = ConnHnd
		cmdHnd.CommandText = "SELECT [visible] FROM [dogs] WHERE [dog_id] = @id ;"
		cmdHnd.Parameters.AddWithValue("@id", sID)
		ConnHnd.Open()
		Dim dreReader As SqlDataReader = cmdHnd.ExecuteReader(CommandBehavior.CloseConnection)
		If dreReader.HasRows Then
			While dreReader.Read()
				sOut = dreReader("visible").ToString
			End While
		End If
		ConnHnd.Close()
		ConnHnd = Nothing
		If sOut = "" Then sOut = "0"
		Return sOut
	End Function

	''' <summary>
	''' True only when the honor category exists and its visible column equals 1; a missing category
	''' gives False.
	''' </summary>
	Function IsHonorCategoryVisiblebyID(ByVal sID As String) As Boolean
		Dim bOut As Boolean
		Dim cmdHnd As New SqlCommand
		Dim ConnHnd As SqlConnection
		bOut = False
		ConnHnd = New SqlConnection
		ConnHnd.ConnectionString = strCurrentConn
		cmdHnd.Connection = ConnHnd
		cmdHnd.CommandText = "SELECT [visible] FROM [system_honorcategories] WHERE [honorcategory_id] = @id ;"
		cmdHnd.Parameters.AddWithValue("@id", sID)
		ConnHnd.Open()
		Dim dreReader As SqlDataReader = cmdHnd.ExecuteReader(CommandBehavior.CloseConnection)
		If dreReader.HasRows Then
			While dreReader.Read()
				' The value is compared as an Object against 1, so a stored 0, or any value other
				' than 1, yields False.
				If dreReader("visible") = 1 Then bOut = True Else bOut = False
			End While
		End If
		ConnHnd.Close()
		ConnHnd = Nothing
		Return bOut
	End Function

	''' <summary>
	''' Same check as IsHonorCategoryVisiblebyID, applied to the honor type table.
	''' </summary>
	Function IsHonorTypeVisiblebyID(ByVal sID As String) As Boolean
		Dim bOut As Boolean
		Dim cmdHnd As New SqlCommand
		Dim ConnHnd As SqlConnection
		bOut = False
		ConnHnd = New SqlConnection
		ConnHnd.ConnectionString = strCurrentConn
		cmdHnd.Connection = ConnHnd
		cmdHnd.CommandText = "SELECT [visible] FROM [system_honortypes] WHERE [honortype_id] = @id ;"
		cmdHnd.Parameters.AddWithValue("@id", sID)
		ConnHnd.Open()
		Dim dreReader As SqlDataReader = cmdHnd.ExecuteReader(CommandBehavior.CloseConnection)
		If dreReader.HasRows Then
			While dreReader.Read()
				If dreReader("visible") = 1 Then bOut = True Else bOut = False
			End While
		End If
		ConnHnd.Close()
		ConnHnd = Nothing
		Return bOut
	End Function

	''' <summary>
	''' COUNT(*) always returns exactly one row, even for an unknown client, so the HasRows branch
	''' always runs and an unknown ID yields 0.
	''' </summary>
	Function GetThrowCountbyClientID(ByVal sID As String) As Integer
		Dim iOut As Integer
		Dim cmdHnd As New SqlCommand
		Dim ConnHnd As SqlConnection
		iOut = 0
		ConnHnd = New SqlConnection
		ConnHnd.ConnectionString = strCurrentConn
		cmdHnd.Connection = ConnHnd
		cmdHnd.CommandText = "SELECT COUNT(*) AS anzahl FROM [throws] WHERE [client_id] = @id ;"
		cmdHnd.Parameters.AddWithValue("@id", sID)
		ConnHnd.Open()
		Dim dreReader As SqlDataReader = cmdHnd.ExecuteReader(CommandBehavior.CloseConnection)
		If dreReader.HasRows Then
			While dreReader.Read()
				' The count column comes back as Object and is converted implicitly to Integer on
				' assignment.
				iOut = dreReader("anzahl")
			End While
		End If
		ConnHnd.Close()
		ConnHnd = Nothing
		Return iOut
	End Function

	''' <summary>
	''' Counts throws in which the dog is either the sire or the dam. A throw is counted only if its
	''' status is above 1 and its completion reason is not the empty-throw reason. For example, a
	''' throw with status 2 and any other reason counts, while one with status 1 does not.
	''' </summary>
	Function GetThrowCountbyDogID(ByVal sDogID As String) As Integer
		Dim iOut As Integer
		Dim cmdHnd As New SqlCommand
		Dim ConnHnd As SqlConnection
		iOut = 0
		ConnHnd = New SqlConnection
		ConnHnd.ConnectionString = strCurrentConn
		cmdHnd.Connection = ConnHnd
		' The single @dogid parameter is used for both parent columns, so one value matches either
		' side.
		cmdHnd.CommandText = "SELECT COUNT(*) AS anzahl FROM [throws] WHERE status > 1 AND [completion_reason_id] <> 'system_breed_throwcompletion_empty' AND ([maledog_id] = @dogid OR [femaledog_id] = @dogid) ;"
		cmdHnd.Parameters.AddWithValue("@dogid", sDogID)
		ConnHnd.Open()
		Dim dreReader As SqlDataReader = cmdHnd.ExecuteReader(CommandBehavior.CloseConnection)
		If dreReader.HasRows Then
			While dreReader.Read()
				iOut = dreReader("anzahl")
			End While
		End If
		ConnHnd.Close()
		ConnHnd = Nothing
		Return iOut
	End Function

	''' <summary>
	''' Counts the client's dog honors that have the given honor type.
	''' </summary>
	Function GetHonorTypesCountbyIDAndClientID(ByVal sHonorTypeID As String, ByVal sClientID As String) As Integer
		Dim iOut As Integer
		Dim cmdHnd As New SqlCommand
		Dim ConnHnd As SqlConnection
		iOut = 0
		ConnHnd = New SqlConnection
		ConnHnd.ConnectionString = strCurrentConn
		cmdHnd.Connection = ConnHnd
		cmdHnd.CommandText = "SELECT COUNT(*) AS anzahl FROM [dogs_honors] WHERE [client_id] = @id AND [honortype_id] = @htid;"
		cmdHnd.Parameters.AddWithValue("@id", sClientID)
		cmdHnd.Parameters.AddWithValue("@htid", sHonorTypeID)
		ConnHnd.Open()
		Dim dreReader As SqlDataReader = cmdHnd.ExecuteReader(CommandBehavior.CloseConnection)
		If dreReader.HasRows Then
			While dreReader.Read()
				iOut = dreReader("anzahl")
			End While
		End If
		ConnHnd.Close()
		ConnHnd = Nothing
		Return iOut
	End Function

	''' <summary>
	''' Counts the client's dog honors in the given honor category; it mirrors the type-based count
	''' but filters on honorcategory_id.
	''' </summary>
	Function GetHonorCategoriesCountbyIDAndClientID(ByVal sHonorCategoryID As String, ByVal sClientID As String) As Integer
		Dim iOut As Integer
		Dim cmdHnd As New SqlCommand
		Dim ConnHnd As SqlConnection
		iOut = 0
		ConnHnd = New SqlConnection
		ConnHnd.ConnectionString = strCurrentConn
		cmdHnd.Connection = ConnHnd
		cmdHnd.CommandText = "SELECT COUNT(*) AS anzahl FROM [dogs_honors] WHERE [client_id] = @id AND [honorcategory_id] = @hcid;"
		cmdHnd.Parameters.AddWithValue("@id", sClientID)
		cmdHnd.Parameters.AddWithValue("@hcid", sHonorCategoryID)
		ConnHnd.Open()
		Dim dreReader As SqlDataReader = cmdHnd.ExecuteReader(CommandBehavior.CloseConnection)
		If dreReader.HasRows Then
			While dreReader.Read()
				iOut = dreReader("anzahl")
			End While
		End If
		ConnHnd.Close()
		ConnHnd = Nothing
		Return iOut
	End Function

	''' <summary>
	''' Returns how many honor types belong to the category, not the types themselves. A result of 0
	''' means the category has no types.
	''' </summary>
	Function GetHonorTypesbyHonorCategory(ByVal sHonorCategoryID As String) As Integer
		Dim iOut As Integer
		Dim cmdHnd As New SqlCommand
		Dim ConnHnd As SqlConnection
		iOut = 0
		ConnHnd = New SqlConnection
		ConnHnd.ConnectionString = strCurrentConn
		cmdHnd.Connection = ConnHnd
		cmdHnd.CommandText = "SELECT COUNT(*) AS anzahl FROM [system_honortypes] WHERE [honorcategory_id] = @hcid;"
		cmdHnd.Parameters.AddWithValue("@hcid", sHonorCategoryID)
		ConnHnd.Open()
		Dim dreReader As SqlDataReader = cmdHnd.ExecuteReader(CommandBehavior.CloseConnection)
		If dreReader.HasRows Then
			While dreReader.Read()
				iOut = dreReader("anzahl")
			End While
		End If
		ConnHnd.Close()
		ConnHnd = Nothing
		Return iOut
	End Function

	''' <summary>
	''' Counts all dogs stored for the client, with no filter on visibility or status.
	''' </summary>
	Function GetDogsCountbyClientID(ByVal sID As String) As Integer
		Dim iOut As Integer
		Dim cmdHnd As New SqlCommand
		Dim ConnHnd As SqlConnection
		iOut = 0
		ConnHnd = New SqlConnection
		ConnHnd.ConnectionString = strCurrentConn
		cmdHnd.Connection = ConnHnd
		cmdHnd.CommandText = "SELECT COUNT(*) AS anzahl FROM [dogs] WHERE [client_id] = @id ;"
		cmdHnd.Parameters.AddWithValue("@id", sID)
		ConnHnd.Open()
		Dim dreReader As SqlDataReader = cmdHnd.ExecuteReader(CommandBehavior.CloseConnection)
		If dreReader.HasRows Then
			While dreReader.Read()
				iOut = dreReader("anzahl")
			End While
		End If
		ConnHnd.Close()
		ConnHnd = Nothing
		Return iOut
	End Function

	''' <summary>
	''' Counts the client's kennels with no further filter.
	''' </summary>
	Function GetKennelsCountbyClientID(ByVal sID As String) As Integer
		Dim iOut As Integer
		Dim cmdHnd As New SqlCommand
		Dim ConnHnd As SqlConnection
		iOut = 0
		ConnHnd = New SqlConnection
		ConnHnd.ConnectionString = strCurrentConn
		cmdHnd.Connection = ConnHnd
		cmdHnd.CommandText = "SELECT COUNT(*) AS anzahl FROM [kennels] WHERE [client_id] = @id ;"
		cmdHnd.Parameters.AddWithValue("@id", sID)
		ConnHnd.Open()
		Dim dreReader As SqlDataReader = cmdHnd.ExecuteReader(CommandBehavior.CloseConnection)
		If dreReader.HasRows Then
			While dreReader.Read()
				iOut = dreReader("anzahl")
			End While
		End If
		ConnHnd.Close()
		ConnHnd = Nothing
		Return iOut
	End Function

	''' <summary>
	''' Counts the client's breed control records.
	''' </summary>
	Function GetBreedcontrolsCountbyClientID(ByVal sID As String) As Integer
		Dim iOut As Integer
		Dim cmdHnd As New SqlCommand
		Dim ConnHnd As SqlConnection
		iOut = 0
		ConnHnd = New SqlConnection
		ConnHnd.ConnectionString = strCurrentConn
		cmdHnd.Connection = ConnHnd
		cmdHnd.CommandText = "SELECT COUNT(*) AS anzahl FROM [breedcontrols] WHERE [client_id] = @id ;"
		cmdHnd.Parameters.AddWithValue("@id", sID)
		ConnHnd.Open()
		Dim dreReader As SqlDataReader = cmdHnd.ExecuteReader(CommandBehavior.CloseConnection)
		If dreReader.HasRows Then
			While dreReader.Read()
				iOut = dreReader("anzahl")
			End While
		End If
		ConnHnd.Close()
		ConnHnd = Nothing
		Return iOut
	End Function

	''' <summary>
	''' Counts the client's person records.
	''' </summary>
	Function GetPersonsCountbyClientID(ByVal sID As String) As Integer
		Dim iOut As Integer
		Dim cmdHnd As New SqlCommand
		Dim ConnHnd As SqlConnection
		iOut = 0
		ConnHnd = New SqlConnection
		ConnHnd.ConnectionString = strCurrentConn
		cmdHnd.Connection = ConnHnd
		cmdHnd.CommandText = "SELECT COUNT(*) AS anzahl FROM [persons] WHERE [client_id] = @id ;"
		cmdHnd.Parameters.AddWithValue("@id", sID)
		ConnHnd.Open()
		Dim dreReader As SqlDataReader = cmdHnd.ExecuteReader(CommandBehavior.CloseConnection)
		If dreReader.HasRows Then
			While dreReader.Read()
				iOut = dreReader("anzahl")
			End While
		End If
		ConnHnd.Close()
		ConnHnd = Nothing
		Return iOut
	End Function

	''' <summary>
	''' Counts property values whose list-text column holds the given item ID, that is, how many
	''' stored values refer to that list item.
	''' </summary>
	Function GetPropertyItemCountbyPropertyItemID(ByVal sID As String) As Integer
		Dim iOut As Integer
		Dim cmdHnd As New SqlCommand
		Dim ConnHnd As SqlConnection
		iOut = 0
		ConnHnd = New SqlConnection
		ConnHnd.ConnectionString = strCurrentConn
		cmdHnd.Connection = ConnHnd
		cmdHnd.CommandText = "SELECT COUNT(*) AS anzahl FROM [propertiesvalues] WHERE [value_listtext] = @id ;"
		cmdHnd.Parameters.AddWithValue("@id", sID)
		ConnHnd.Open()
		Dim dreReader As SqlDataReader = cmdHnd.ExecuteReader(CommandBehavior.CloseConnection)
		If dreReader.HasRows Then
			While dreReader.Read()
				iOut = dreReader("anzahl")
			End While
		End If
		ConnHnd.Close()
		ConnHnd = Nothing
		Return iOut
	End Function

	''' <summary>
	''' Returns the throw's status as text, or "0" when the throw is missing or status is NULL.
	''' GetThrowCountbyDogID applies its own status &gt; 1 rule in SQL and does not call this
	''' function.
	''' </summary>
	Function GetThrowStatusbyThrowID(ByVal sID As String) As String
		Dim sOut As String
		Dim cmdHnd As New SqlCommand
		Dim ConnHnd As SqlConnection
		sOut = "0"
		ConnHnd = New SqlConnection
		ConnHnd.ConnectionString = strCurrentConn
		cmdHnd.Connection = ConnHnd
		cmdHnd.CommandText = "SELECT [status] FROM [throws] WHERE [throw_id] = @id ;"
		cmdHnd.Parameters.AddWithValue("@id", sID)
		ConnHnd.Open()
		Dim dreReader As SqlDataReader = cmdHnd.ExecuteReader(CommandBehavior.CloseConnection)
		If dreReader.HasRows Then
			While dreReader.Read()
				sOut = dreReader("status").ToString
			End While
		End If
		ConnHnd.Close()
		ConnHnd = Nothing
		If sOut = "" Then sOut = "0"
		Return sOut
	End Function

	''' <summary>
	''' Returns the throw's completion reason ID, or "" when the throw is missing or the reason is
	''' NULL. Unlike the flag readers, it has no "0" fallback.
	''' </summary>
	Function GetThrowCompleationReasonIDbyThrowID(ByVal sID As String) As String
		Dim sOut As String
		Dim cmdHnd As New SqlCommand
		Dim ConnHnd As SqlConnection
		sOut = ""
		ConnHnd = New SqlConnection
		ConnHnd.ConnectionString = strCurrentConn
		cmdHnd.Connection = ConnHnd
		cmdHnd.CommandText = "SELECT [completion_reason_id] FROM [throws] WHERE [throw_id] = @id ;"
		cmdHnd.Parameters.AddWithValue("@id", sID)
		ConnHnd.Open()
		Dim dreReader As SqlDataReader = cmdHnd.ExecuteReader(CommandBehavior.CloseConnection)
		If dreReader.HasRows Then
			While dreReader.Read()
				sOut = dreReader("completion_reason_id").ToString
			End While
		End If
		ConnHnd.Close()
		ConnHnd = Nothing
		Return sOut
	End Function

	''' <summary>
	''' Returns the kennel's external flag as text, with "0" for a missing kennel or a NULL column.
	''' </summary>
	Function GetKennelExternalStatusbyKennelID(ByVal sID As String) As String
		Dim sOut As String
		Dim cmdHnd As New SqlCommand
		Dim ConnHnd As SqlConnection
		sOut = "0"
		ConnHnd = New SqlConnection
		ConnHnd.ConnectionString = strCurrentConn
		cmdHnd.Connection = ConnHnd
		cmdHnd.CommandText = "SELECT [external] FROM [kennels] WHERE [kennel_id] = @id ;"
		cmdHnd.Parameters.AddWithValue("@id", sID)
		ConnHnd.Open()
		Dim dreReader As SqlDataReader = cmdHnd.ExecuteReader(CommandBehavior.CloseConnection)
		If dreReader.HasRows Then
			While dreReader.Read()
				sOut = dreReader("external").ToString
			End While
		End If
		ConnHnd.Close()
		ConnHnd = Nothing
		If sOut = "" Then sOut = "0"
		Return sOut
	End Function

	''' <summary>
	''' Returns the kennel's isactive column as text, with "0" for a missing kennel or a NULL
	''' column.
	''' </summary>
	Function GetKennelActiveStatusbyKennelID(ByVal sID As String) As String
		Dim sOut As String
		Dim cmdHnd As New SqlCommand
		Dim ConnHnd As SqlConnection
		sOut = "0"
		ConnHnd = New SqlConnection
		ConnHnd.ConnectionString = strCurrentConn
		cmdHnd.Connection = ConnHnd
		cmdHnd.CommandText = "SELECT [isactive] FROM [kennels] WHERE [kennel_id] = @id ;"
		cmdHnd.Parameters.AddWithValue("@id", sID)
		ConnHnd.Open()
		Dim dreReader As SqlDataReader = cmdHnd.ExecuteReader(CommandBehavior.CloseConnection)
		If dreReader.HasRows Then
			While dreReader.Read()
				sOut = dreReader("isactive").ToString
			End While
		End If
		ConnHnd.Close()
		ConnHnd = Nothing
		If sOut = "" Then sOut = "0"
		Return sOut
	End Function

	''' <summary>
	''' Returns the kennel's visible flag as text, with "0" for a missing kennel or a NULL column.
	''' </summary>
	Function GetKennelVisibleStatusbyKennelID(ByVal sID As String) As String
		Dim sOut As String
		Dim cmdHnd As New SqlCommand
		Dim ConnHnd As SqlConnection
		sOut = "0"
		ConnHnd = New SqlConnection
		ConnHnd.ConnectionString = strCurrentConn
		cmdHnd.Connection = ConnHnd
		cmdHnd.CommandText = "SELECT [visible] FROM [kennels] WHERE [kennel_id] = @id ;"
		cmdHnd.Parameters.AddWithValue("@id", sID)
		ConnHnd.Open()
		Dim dreReader As SqlDataReader = cmdHnd.ExecuteReader(CommandBehavior.CloseConnection)
		If dreReader.HasRows Then
			While dreReader.Read()
				sOut = dreReader("visible").ToString
			End While
		End If
		ConnHnd.Close()
		ConnHnd = Nothing
		If sOut = "" Then sOut = "0"
		Return sOut
	End Function

	''' <summary>
	''' Returns the property's visible flag as text, with "0" for a missing property or a NULL
	''' column.
	''' </summary>
	Function GetPropertyVisibleStatusbyPropertyID(ByVal sID As String) As String
		Dim sOut As String
		Dim cmdHnd As New SqlCommand
		Dim ConnHnd As SqlConnection
		sOut = "0"
		ConnHnd = New SqlConnection
		ConnHnd.ConnectionString = strCurrentConn
		cmdHnd.Connection = ConnHnd
		cmdHnd.CommandText = "SELECT [visible] FROM [properties] WHERE [property_id] = @id ;"
		cmdHnd.Parameters.AddWithValue("@id", sID)
		ConnHnd.Open()
		Dim dreReader As SqlDataReader = cmdHnd.ExecuteReader(CommandBehavior.CloseConnection)
		If dreReader.HasRows Then
			While dreReader.Read()
				sOut = dreReader("visible").ToString
			End While
		End If
		ConnHnd.Close()
		ConnHnd = Nothing
		If sOut = "" Then sOut = "0"
		Return sOut
	End Function

	''' <summary>
	''' Returns the dog's external flag as text, with the same "0" fallback as the other flag
	''' readers.
	''' </summary>
	Function GetDogExternalStatus(ByVal DogID As String) As String
		Dim sBack As String
		Dim cmdHnd As New SqlCommand
		Dim ConnHnd As SqlConnection
		sBack = "0"
		ConnHnd = New SqlConnection
		ConnHnd.ConnectionString = strCurrentConn
		cmdHnd.Connection = ConnHnd
		cmdHnd.CommandText = "SELECT [external] FROM [dogs] WHERE [dog_id] = @id ;"
		cmdHnd.Parameters.AddWithValue("@id", DogID)
		ConnHnd.Open()
		Dim dreReader As SqlDataReader = cmdHnd.ExecuteReader(CommandBehavior.CloseConnection)
		If dreReader.HasRows Then
			While dreReader.Read()
				sBack = dreReader("external").ToString
			End While
		End If
		ConnHnd.Close()
		ConnHnd = Nothing
		If sBack = "" Then sBack = "0"
		Return sBack
	End Function

	''' <summary>
	''' Joins the person_text of every current link, those with no date_until, into one
	''' comma-separated string, newest date_from first. A kennel with no current persons gives "".
	''' </summary>
	Function GetKennelActivePersons(ByVal sKennelID As String) As String
		Dim sBack As String
		Dim cmdHnd As New SqlCommand
		Dim ConnHnd As SqlConnection
		ConnHnd = New SqlConnection
		ConnHnd.ConnectionString = strCurrentConn
		cmdHnd.Connection = ConnHnd
		cmdHnd.CommandText = "SELECT * FROM [kennel_persons] WHERE [kennel_id] = @id AND date_until IS NULL ORDER BY date_from DESC ;"
		cmdHnd.Parameters.AddWithValue("@id", sKennelID)
		ConnHnd.Open()
		Dim dreReader As SqlDataReader = cmdHnd.ExecuteReader(CommandBehavior.CloseConnection)
		If dreReader.HasRows Then
			While dreReader.Read()
				' On the first pass sBack is Nothing, which string concatenation treats as "", so
				' the text starts with the first name.
				sBack = sBack + dreReader("person_text").ToString + ", "
			End While
			' Removes the trailing ", " added after the last name. For example, "Anna, Ben, "
			' becomes "Anna, Ben". This runs only when rows exist, so the string is never shorter
			' than two characters here.
			sBack = sBack.Substring(0, sBack.Length - 2)
		Else
			sBack = ""
		End If
		ConnHnd.Close()
		ConnHnd = Nothing
		Return sBack
	End Function

	''' <summary>
	''' Finds the kennel that a person is currently linked to, using links that have no date_until.
	''' </summary>
	Function GetKennelIdbyPersonId(ByVal sPersonID As String) As String
		Dim sBack As String
		Dim cmdHnd As New SqlCommand
		Dim ConnHnd As SqlConnection
		ConnHnd = New SqlConnection
		ConnHnd.ConnectionString = strCurrentConn
		cmdHnd.Connection = ConnHnd
		cmdHnd.CommandText = "SELECT * FROM [kennel_persons] WHERE [adress_id] = @id AND date_until IS NULL ORDER BY date_from DESC ;"
		cmdHnd.Parameters.AddWithValue("@id", sPersonID)
		ConnHnd.Open()
		Dim dreReader As SqlDataReader = cmdHnd.ExecuteReader(CommandBehavior.CloseConnection)
		If dreReader.HasRows Then
			' Rows arrive newest date_from first and each one overwrites sBack, so when the person
			' has several current links, the kennel from the link with the earliest date_from is
			' returned.
			While dreReader.Read()
				sBack = dreReader("kennel_id").ToString
			End While
		Else
			sBack = ""
		End If
		ConnHnd.Close()
		ConnHnd = Nothing
		Return sBack
	End Function

	''' <summary>
	''' Returns the latest owner or holder of the dog for the given address type, where the default
	''' is "1". TOP 1 with ORDER BY date_from DESC selects the most recent row.
	''' </summary>
	Function GetDogNewestOwnerHolderbyDogID(ByVal DogID As String, Optional sAdressType As String = "1", Optional bFullAdress As Boolean = False) As String
		Dim sBack As String
		Dim cmdHnd As New SqlCommand
		Dim ConnHnd As SqlConnection
		Dim sTmp As String = ""
		ConnHnd = New SqlConnection
		ConnHnd.ConnectionString = strCurrentConn
		cmdHnd.Connection = ConnHnd
		cmdHnd.CommandText = "SELECT TOP 1 * FROM dogs_owners WHERE dog_id = @id  AND type = @type ORDER BY date_from DESC"
		cmdHnd.Parameters.AddWithValue("@id", DogID)
		cmdHnd.Parameters.AddWithValue("@type", sAdressType)
		ConnHnd.Open()
		Dim dreReader As SqlDataReader = cmdHnd.ExecuteReader(CommandBehavior.CloseConnection)

		If dreReader.HasRows Then
			While dreReader.Read()
				sTmp = dreReader("adress_text").ToString
				Dim sID As String = dreReader("adress_id").ToString
				' When bFullAdress is set and the row has an address ID, the stored address text
				' is replaced by the result of GetAdressLocationbyPersonID. Without an ID, the
				' plain adress_text is kept.
				If sID <> "" And bFullAdress Then sTmp = GetAdressLocationbyPersonID(sID)
			End While
			sBack = sTmp
		Else
			sBack = ""
		End If
		ConnHnd.Close()
		ConnHnd = Nothing
		Return sBack
	End Function

	''' <summary>
	''' Looks up the same latest owner or holder row as GetDogNewestOwnerHolderbyDogID but returns
	''' that person's contact text from GetAdressContactsbyPersonID.
	''' </summary>
	Function GetDogNewestOwnerHolderContactsbyDogID(ByVal DogID As String, Optional sAdressType As String = "1") As String
		Dim sBack As String
		Dim cmdHnd As New SqlCommand
		Dim ConnHnd As SqlConnection
		Dim sTmp As String = ""
		ConnHnd = New SqlConnection
		ConnHnd.ConnectionString = strCurrentConn
		cmdHnd.Connection = ConnHnd
		cmdHnd.CommandText = "SELECT TOP 1 * FROM dogs_owners WHERE dog_id = @id  AND type = @type ORDER BY date_from DESC"
		cmdHnd.Parameters.AddWithValue("@id", DogID)
		cmdHnd.Parameters.AddWithValue("@type", sAdressType)
		sBack = ""
		ConnHnd.Open()
		Dim dreReader As SqlDataReader = cmdHnd.ExecuteReader(CommandBehavior.CloseConnection)
		If dreReader.HasRows Then
			While dreReader.Read()
				Dim sID As String = dreReader("adress_id").ToString
				' A row without an address ID leaves the result as "", because there is no stored
				' contact text to fall back on.
				If sID <> "" Then sBack = GetAdressContactsbyPersonID(sID)
			End While
		Else
			sBack = ""
		End If
		ConnHnd.Close()
		ConnHnd = Nothing
		Return sBack
	End Function

	''' <summary>
	''' Returns the dog's studbook code with the newest valid_date, or "--" when the dog has none.
	''' </summary>
	Function GetDogNewestStudid(ByVal DogID As String) As String
		Dim sBack As String
		Dim cmdHnd As New SqlCommand
		Dim ConnHnd As SqlConnection
		ConnHnd = New SqlConnection
		ConnHnd.ConnectionString = strCurrentConn
		cmdHnd.Connection = ConnHnd
		cmdHnd.CommandText = "SELECT TOP 1 * FROM [StudbookIdentifiers] WHERE [dog_id] = @id ORDER BY valid_date DESC ;"
		cmdHnd.Parameters.AddWithValue("@id", DogID)
		ConnHnd.Open()
		Dim dreReader As SqlDataReader = cmdHnd.ExecuteReader(CommandBehavior.CloseConnection)
		If dreReader.HasRows Then
			While dreReader.Read()
				sBack = dreReader("studbook_code").ToString
			End While
		Else
			sBack = "--"
		End If
		ConnHnd.Close()
		ConnHnd = Nothing
		Return sBack
	End Function

	''' <summary>
	''' Returns the client's breed ID only when exactly one breed row exists for the client.
	''' </summary>
	Function GetClientDogBreedID(ByVal ClientID As String) As String
		Dim sBack As String
		Dim cmdHnd As New SqlCommand
		Dim ConnHnd As SqlConnection
		Dim iResults As Integer = 0
		ConnHnd = New SqlConnection
		ConnHnd.ConnectionString = strCurrentConn
		cmdHnd.Connection = ConnHnd
		cmdHnd.CommandText = "SELECT * FROM [client_breeds] WHERE [client_id] = @id ;"
		cmdHnd.Parameters.AddWithValue("@id", ClientID)
		sBack = ""
		ConnHnd.Open()
		Dim dreReader As SqlDataReader = cmdHnd.ExecuteReader(CommandBehavior.CloseConnection)
		If dreReader.HasRows Then
			While dreReader.Read()
				sBack = dreReader("breed_id").ToString
				' Counts the rows read so that the check after the loop can detect clients with
				' more than one breed.
				iResults = iResults + 1
			End While
		Else
			sBack = ""
		End If
		ConnHnd.Close()
		ConnHnd = Nothing
		' With two or more breed rows the result is cleared. For example, one row with breed B
		' returns B, two rows return "", and no rows also return "".
		If iResults > 1 Then sBack = ""
		Return sBack
	End Function

	''' <summary>
	''' Lists all of the dog's studbook codes, newest valid_date first, separated by ", ". A dog
	''' with no codes gets GlobalTextCommonNotFound instead.
	''' </summary>
	Function GetDogAllStudid(ByVal DogID As String) As String
		Dim sBack As String
		Dim cmdHnd As New SqlCommand
		Dim ConnHnd As SqlConnection
		Dim sTmp As String = ""
		ConnHnd = New SqlConnection
		ConnHnd.ConnectionString = strCurrentConn
		cmdHnd.Connection = ConnHnd
		cmdHnd.CommandText = "SELECT * FROM [StudbookIdentifiers] WHERE [dog_id] = @id ORDER BY valid_date DESC ;"
		cmdHnd.Parameters.AddWithValue("@id", DogID)
		ConnHnd.Open()
		Dim dreReader As SqlDataReader = cmdHnd.ExecuteReader(CommandBehavior.CloseConnection)
		If dreReader.HasRows Then
			While dreReader.Read()
				' The separator goes in only before the second and later codes, so two codes X and
				' Y give "X, Y" with no trailing comma.
				If sTmp <> "" Then sTmp = sTmp + ", "
				sTmp = sTmp + dreReader("studbook_code").ToString
			End While
			sBack = sTmp
		Else
			sBack = GlobalTextCommonNotFound
		End If
		ConnHnd.Close()
		ConnHnd = Nothing
		Return sBack
	End Function

	''' <summary>
	''' Resolves a studbook code back to a dog ID, or "" when the code is unknown. If the code is
	''' stored for several dogs, the last row read wins.
	''' </summary>
	Function GetDogIDbyStudid(ByVal sID As String) As String
		Dim sBack As String
		Dim cmdHnd As New SqlCommand
		Dim ConnHnd As SqlConnection
		ConnHnd = New SqlConnection
		ConnHnd.ConnectionString = strCurrentConn
		cmdHnd.Connection = ConnHnd
		cmdHnd.CommandText = "SELECT * FROM [StudbookIdentifiers] WHERE [studbook_code] = @id ;"
		cmdHnd.Parameters.AddWithValue("@id", sID)
		ConnHnd.Open()
		Dim dreReader As SqlDataReader = cmdHnd.ExecuteReader(CommandBehavior.CloseConnection)
		If dreReader.HasRows Then
			While dreReader.Read()
				sBack = dreReader("dog_id").ToString
			End While
		Else
			sBack = ""
		End If
		ConnHnd.Close()
		ConnHnd = Nothing
		Return sBack
	End Function

	''' <summary>
	''' Looks up a kennel by the given ID and returns "kennel_name, breeder_name", or
	''' GlobalTextCommonNotFound when no kennel matches.
	''' </summary>
	Function GetBreederKennelNameCity(ByVal BreederID As String) As String
		Dim sBack As String
		Dim cmdHnd As New SqlCommand
		Dim ConnHnd As SqlConnection
		ConnHnd = New SqlConnection
		ConnHnd.ConnectionString = strCurrentConn
		cmdHnd.Connection = ConnHnd
		cmdHnd.CommandText = "SELECT * FROM [kennels] WHERE [kennel_id] = @adressid ;"
		cmdHnd.Parameters.AddWithValue("@adressid", BreederID)
		ConnHnd.Open()
		Dim dreReader As SqlDataReader = cmdHnd.ExecuteReader(CommandBehavior.CloseConnection)
		If dreReader.HasRows Then
			While dreReader.Read()
				sBack = dreReader("kennel_name").ToString + ", " + dreReader("breeder_name").ToString
			End While
		Else
			sBack = GlobalTextCommonNotFound
		End If
		ConnHnd.Close()
		ConnHnd = Nothing
		Return sBack
	End Function

End Module
