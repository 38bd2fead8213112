' Builds and previews two printable reports with the C1 preview library: a five-generation dog
' ancestry chart and a listing of property definitions. Each routine first reads its data from SQL
' Server through modApplication.strCurrentConn. It then clears and rebuilds the shared
' frmPrintSelection.C1PrintDocument1 between StartDoc and EndDoc, and calls Generate. Last, it
' opens the shared frmPrintSelection.C1PrintPreviewDialog1 modally, sized to frmMain. Both
' routines use the same document and dialog, so each must call Clear before laying out its own
' content.
Imports System.IO
Imports C1.C1Preview
Imports System.Drawing.Printing

Module modPrinting

	''' <summary>
	''' Collects up to five generations of ancestors for one dog into two parallel arrays. Only
	''' after the reader loop ends does it lay them out as a landscape table. There the parents sit
	''' in the column next to the dog, and each later generation sits one column further right.
	''' </summary>
	Public Sub PrintDogPedigree(ByVal sDogID As String)
		Dim lMarginTop As Integer
		Dim lMarginBottom As Integer
		Dim lMarginLeft As Integer
		Dim lMarginRight As Integer
		' Margins are applied further down as millimetre Units, so 5 here means 5 mm on every
		' side.
		lMarginTop = 5
		lMarginBottom = 5
		lMarginLeft = 5
		lMarginRight = 5
		'array declarations
		Dim sDogValue(64) As String
		' Both arrays form a binary-heap layout over indices 2 to 63. Index 2 and index 3 are
		' filled from the dog's own dogfather_id and dogmother_id. For any filled slot n, the "f"
		' lookup goes to 2n and the "m" lookup to 2n+1. sDogValue holds the display text and
		' sDogID2 holds the id used for the next lookup. Indices 0, 1 and 64 are never written.
		Dim sDogID2(64) As String
		Dim sDogFontface As String
		Dim sDogFontsizeHead As String
		sDogFontface = "Arial"
		' Each row read appends " - " and the dog name to this string.
		sDogFontsizeHead = "Ahnentafel "
		Dim sDogWidth As Integer
		Dim sDogHeight As Integer
		Dim sDogElements As Integer = 0
		Dim sDogValueID As String
		Dim sDogColCurrent As String
		Dim aDogStartRow As String
		Dim aDogRows As String
		sDogWidth = 35
		sDogHeight = 40
		Dim dbDogConnection As SqlClient.SqlConnection
		dbDogConnection = New SqlClient.SqlConnection()
		Dim strSQL As String
		Dim cmdSelDog As SqlClient.SqlCommand
		cmdSelDog = New SqlClient.SqlCommand()
		Dim drDOG As SqlClient.SqlDataReader
		Dim MemStream As MemoryStream
		dbDogConnection.ConnectionString = modApplication.strCurrentConn
		cmdSelDog.Connection = dbDogConnection
		strSQL = "SELECT * from dogs WHERE dog_id = @dog_id"
		cmdSelDog.CommandText = strSQL
		' The id is bound as a parameter. A Nothing id is sent as an empty string, which then
		' matches no row if no dog has that id.
		cmdSelDog.Parameters.AddWithValue("@dog_id", If(sDogID, ""))
		dbDogConnection.Open()
		' With CloseConnection, the connection's lifetime is tied to the reader. Closing
		' dbDogConnection below also ends drDOG.
		drDOG = cmdSelDog.ExecuteReader(CommandBehavior.CloseConnection)
		Dim iCounter As Integer = 0
		' Normally one row. If several rows matched, each would overwrite the slots. Slots 2 to 7
		' are reset to "" first, but deeper slots keep whatever an earlier row left, unless they
		' are overwritten.
		While drDOG.Read

			sDogFontsizeHead = sDogFontsizeHead & " - " & drDOG("dog_name").ToString

			' Only a non-empty picture1 is cast to a byte array, so an empty value skips the
			' stream construction.
			If drDOG("picture1").ToString <> "" Then
				Dim pic As MemoryStream = New System.IO.MemoryStream(CType(drDOG("picture1"), Byte()))
			End If
			Dim sTempMotherID As String = ""
			Dim sTempFatherID As String = ""
			' Slot 2 is cleared first. Then a dogfather_id of exactly "0" leaves the text empty
			' and sDogID2(2) unset.
			sDogValue(2) = ""
			If drDOG("dogfather_id").ToString <> "0" Then
				sDogValue(2) = GetDogNameNicknameStudid(CStr(drDOG("dogfather_id").ToString))
				sDogID2(2) = drDOG("dogfather_id").ToString
			End If
			sDogValue(4) = ""
			' Slots 4 and 5 come straight from the reader's father id, so they are looked up even
			' when slot 2 was left empty. Only results of "0" or "" are ignored.
			sTempFatherID = GetDogParentID(drDOG("dogfather_id").ToString, "f")
			If sTempFatherID <> "0" And sTempFatherID <> "" Then
				sDogValue(4) = GetDogNameNicknameStudid(CStr(sTempFatherID))
				sDogID2(4) = sTempFatherID
			End If
			sDogValue(5) = ""
			sTempMotherID = GetDogParentID(drDOG("dogfather_id").ToString, "m")
			If sTempMotherID <> "0" And sTempMotherID <> "" Then
				sDogValue(5) = GetDogNameNicknameStudid(CStr(sTempMotherID))
				sDogID2(5) = sTempMotherID
			End If

			' Descent happens only from a filled slot. For example, a name in slot 4 with id 17
			' leads to the "f" lookup of 17 landing in slot 8 and the "m" lookup landing in slot
			' 9.
			If sDogValue(4) <> "" Then
				sTempMotherID = GetDogParentID(CStr(sDogID2(4).ToString), "f")
				If sTempMotherID <> "0" And sTempMotherID <> "" Then
					sDogValue(8) = GetDogNameNicknameStudid(CStr(sTempMotherID))
					sDogID2(8) = sTempMotherID 'this is the new id
				End If
				sTempFatherID = GetDogParentID(CStr(sDogID2(4).ToString), "m")
				If sTempFatherID <> "0" And sTempFatherID <> "" Then
					sDogValue(9) = GetDogNameNicknameStudid(CStr(sTempFatherID))
					sDogID2(9) = sTempFatherID 'this is the new id
				End If
			End If

			If sDogValue(5) <> "" Then
				sTempMotherID = GetDogParentID(CStr(sDogID2(5).ToString), "f")
				If sTempMotherID <> "0" And sTempMotherID <> "" Then
					sDogValue(10) = GetDogNameNicknameStudid(CStr(sTempMotherID))
					sDogID2(10) = sTempMotherID 'this is the new id
				End If
				sTempFatherID = GetDogParentID(CStr(sDogID2(5).ToString.ToString), "m")
				If sTempFatherID <> "0" And sTempFatherID <> "" Then
					sDogValue(11) = GetDogNameNicknameStudid(CStr(sTempFatherID))
					sDogID2(11) = sTempFatherID 'this is the new id
				End If
			End If

			' From this generation on, slots may never have been assigned. VB string comparison
			' treats Nothing like "", so an unassigned slot also fails the first test and is
			' skipped.
			If sDogValue(8) <> "" And sDogValue(8) IsNot Nothing Then
				sTempMotherID = GetDogParentID(CStr(sDogID2(8).ToString), "f")
				If sTempMotherID <> "0" And sTempMotherID <> "" Then
					sDogValue(16) = GetDogNameNicknameStudid(CStr(sTempMotherID))
					sDogID2(16) = sTempMotherID 'this is the new id
				End If
				sTempFatherID = GetDogParentID(CStr(sDogID2(8).ToString), "m")
				If sTempFatherID <> "0" And sTempFatherID <> "" Then
					sDogValue(17) = GetDogNameNicknameStudid(CStr(sTempFatherID))
					sDogID2(17) = sTempFatherID 'this is the new id
				End If
			End If
			If sDogValue(9) <> "" And sDogValue(9) IsNot Nothing Then
				sTempMotherID = GetDogParentID(CStr(sDogID2(9).ToString), "f")
				If sTempMotherID <> "0" And sTempMotherID <> "" Then
					sDogValue(18) = GetDogNameNicknameStudid(CStr(sTempMotherID))
					sDogID2(18) = sTempMotherID
				End If
				sTempFatherID = GetDogParentID(CStr(sDogID2(9).ToString.ToString), "m")
				If sTempFatherID <> "0" And sTempFatherID <> "" Then
					sDogValue(19) = GetDogNameNicknameStudid(CStr(sTempFatherID))
					sDogID2(19) = sTempFatherID
				End If
			End If
			If sDogValue(10) <> "" And sDogValue(10) IsNot Nothing Then
				sTempMotherID = GetDogParentID(CStr(sDogID2(10).ToString), "f")
				If sTempMotherID <> "0" And sTempMotherID <> "" Then
					sDogValue(20) = GetDogNameNicknameStudid(CStr(sTempMotherID))
					sDogID2(20) = sTempMotherID
				End If
				sTempFatherID = GetDogParentID(CStr(sDogID2(10).ToString), "m")
				If sTempFatherID <> "0" And sTempFatherID <> "" Then
					sDogValue(21) = GetDogNameNicknameStudid(CStr(sTempFatherID))
					sDogID2(21) = sTempFatherID
				End If
			End If
			If sDogValue(11) <> "" And sDogValue(11) IsNot Nothing Then
				sTempMotherID = GetDogParentID(CStr(sDogID2(11).ToString), "f")
				If sTempMotherID <> "0" And sTempMotherID <> "" Then
					sDogValue(22) = GetDogNameNicknameStudid(CStr(sTempMotherID))
					sDogID2(22) = sTempMotherID
				End If
				sTempFatherID = GetDogParentID(CStr(sDogID2(11).ToString), "m")
				If sTempFatherID <> "0" And sTempFatherID <> "" Then
					sDogValue(23) = GetDogNameNicknameStudid(CStr(sTempFatherID))
					sDogID2(23) = sTempFatherID
				End If
			End If
			' The fifth generation, slots 32 to 47, is the deepest. Nothing descends from these,
			' so the father's line ends here.
			If sDogValue(16) <> "" And sDogValue(16) IsNot Nothing Then
				sTempMotherID = GetDogParentID(CStr(sDogID2(16).ToString), "f")
				If sTempMotherID <> "0" And sTempMotherID <> "" Then
					sDogValue(32) = GetDogNameNicknameStudid(CStr(sTempMotherID))
					sDogID2(32) = sTempMotherID
				End If
				sTempFatherID = GetDogParentID(CStr(sDogID2(16).ToString), "m")
				If sTempFatherID <> "0" And sTempFatherID <> "" Then
					sDogValue(33) = GetDogNameNicknameStudid(CStr(sTempFatherID))
					sDogID2(33) = sTempFatherID
				End If
			End If
			If sDogValue(17) <> "" And sDogValue(17) IsNot Nothing Then
				sTempMotherID = GetDogParentID(CStr(sDogID2(17).ToString), "f")
				If sTempMotherID <> "0" And sTempMotherID <> "" Then
					sDogValue(34) = GetDogNameNicknameStudid(CStr(sTempMotherID))
					sDogID2(34) = sTempMotherID
				End If
				sTempFatherID = GetDogParentID(CStr(sDogID2(17).ToString.ToString), "m")
				If sTempFatherID <> "0" And sTempFatherID <> "" Then
					sDogValue(35) = GetDogNameNicknameStudid(CStr(sTempFatherID))
					sDogID2(35) = sTempFatherID
				End If
			End If
			If sDogValue(18) <> "" And sDogValue(18) IsNot Nothing Then
				sTempMotherID = GetDogParentID(CStr(sDogID2(18).ToString), "f")
				If sTempMotherID <> "0" And sTempMotherID <> "" Then
					sDogValue(36) = GetDogNameNicknameStudid(CStr(sTempMotherID))
					sDogID2(36) = sTempMotherID
				End If
				sTempFatherID = GetDogParentID(CStr(sDogID2(18).ToString), "m")
				If sTempFatherID <> "0" And sTempFatherID <> "" Then
					sDogValue(37) = GetDogNameNicknameStudid(CStr(sTempFatherID))
					sDogID2(37) = sTempFatherID
				End If
			End If
			If sDogValue(19) <> "" And sDogValue(19) IsNot Nothing Then
				sTempMotherID = GetDogParentID(CStr(sDogID2(19).ToString), "f")
				If sTempMotherID <> "0" And sTempMotherID <> "" Then
					sDogValue(38) = GetDogNameNicknameStudid(CStr(sTempMotherID))
					sDogID2(38) = sTempMotherID
				End If
				sTempFatherID = GetDogParentID(CStr(sDogID2(19).ToString), "m")
				If sTempFatherID <> "0" And sTempFatherID <> "" Then
					sDogValue(39) = GetDogNameNicknameStudid(CStr(sTempFatherID))
					sDogID2(39) = sTempFatherID
				End If
			End If
			If sDogValue(20) <> "" And sDogValue(20) IsNot Nothing Then
				sTempMotherID = GetDogParentID(CStr(sDogID2(20).ToString), "f")
				If sTempMotherID <> "0" And sTempMotherID <> "" Then
					sDogValue(40) = GetDogNameNicknameStudid(CStr(sTempMotherID))
					sDogID2(40) = sTempMotherID
				End If
				sTempFatherID = GetDogParentID(CStr(sDogID2(20).ToString), "m")
				If sTempFatherID <> "0" And sTempFatherID <> "" Then
					sDogValue(41) = GetDogNameNicknameStudid(CStr(sTempFatherID))
					sDogID2(41) = sTempFatherID
				End If
			End If
			If sDogValue(21) <> "" And sDogValue(21) IsNot Nothing Then
				sTempMotherID = GetDogParentID(CStr(sDogID2(21).ToString), "f")
				If sTempMotherID <> "0" And sTempMotherID <> "" Then
					sDogValue(42) = GetDogNameNicknameStudid(CStr(sTempMotherID))
					sDogID2(42) = sTempMotherID
				End If
				sTempFatherID = GetDogParentID(CStr(sDogID2(21).ToString.ToString), "m")
				If sTempFatherID <> "0" And sTempFatherID <> "" Then
					sDogValue(43) = GetDogNameNicknameStudid(CStr(sTempFatherID))
					sDogID2(43) = sTempFatherID
				End If
			End If
			If sDogValue(22) <> "" And sDogValue(22) IsNot Nothing Then
				sTempMotherID = GetDogParentID(CStr(sDogID2(22).ToString), "f")
				If sTempMotherID <> "0" And sTempMotherID <> "" Then
					sDogValue(44) = GetDogNameNicknameStudid(CStr(sTempMotherID))
					sDogID2(44) = sTempMotherID
				End If
				sTempFatherID = GetDogParentID(CStr(sDogID2(22).ToString), "m")
				If sTempFatherID <> "0" And sTempFatherID <> "" Then
					sDogValue(45) = GetDogNameNicknameStudid(CStr(sTempFatherID))
					sDogID2(45) = sTempFatherID
				End If
			End If
			If sDogValue(23) <> "" And sDogValue(23) IsNot Nothing Then
				sTempMotherID = GetDogParentID(CStr(sDogID2(23).ToString), "f")
				If sTempMotherID <> "0" And sTempMotherID <> "" Then
					sDogValue(46) = GetDogNameNicknameStudid(CStr(sTempMotherID))
					sDogID2(46) = sTempMotherID
				End If
				sTempFatherID = GetDogParentID(CStr(sDogID2(23).ToString), "m")
				If sTempFatherID <> "0" And sTempFatherID <> "" Then
					sDogValue(47) = GetDogNameNicknameStudid(CStr(sTempFatherID))
					sDogID2(47) = sTempFatherID
				End If
			End If
			'------------------------------------------------------------
			sDogValue(3) = ""
			' The mother's line repeats the father's scheme. It starts at slot 3 and fills slots 6
			' and 7, then 12 to 15, then 24 to 31, then 48 to 63.
			If drDOG("dogmother_id").ToString <> "0" Then
				sDogValue(3) = GetDogNameNicknameStudid(CStr(drDOG("dogmother_id").ToString))
				sDogID2(3) = drDOG("dogmother_id").ToString
			End If
			sDogValue(6) = ""
			' As with slots 4 and 5, these lookups use the reader's mother id directly, whether or
			' not slot 3 was filled.
			sTempFatherID = GetDogParentID(CStr(drDOG("dogmother_id").ToString), "f")
			If sTempFatherID <> "0" And sTempFatherID <> "" Then
				sDogValue(6) = GetDogNameNicknameStudid(CStr(sTempFatherID))
				sDogID2(6) = sTempFatherID
			End If
			sDogValue(7) = ""
			sTempMotherID = GetDogParentID(CStr(drDOG("dogmother_id").ToString), "m")
			If sTempMotherID <> "0" And sTempMotherID <> "" Then
				sDogValue(7) = GetDogNameNicknameStudid(CStr(sTempMotherID))
				sDogID2(7) = sTempMotherID
			End If
			' A guard of <> "" alone is enough here because, under VB string comparison, an
			' unassigned slot compares equal to "".
			If sDogValue(6) <> "" Then
				sTempFatherID = GetDogParentID(CStr(sDogID2(6).ToString), "f")
				If sTempFatherID <> "0" And sTempFatherID <> "" Then
					sDogValue(12) = GetDogNameNicknameStudid(CStr(sTempFatherID))
					sDogID2(12) = sTempFatherID
				End If
				sTempMotherID = GetDogParentID(CStr(sDogID2(6).ToString), "m")
				If sTempMotherID <> "0" And sTempMotherID <> "" Then
					sDogValue(13) = GetDogNameNicknameStudid(CStr(sTempMotherID))
					sDogID2(13) = sTempMotherID
				End If
			End If
			If sDogValue(7) <> "" Then
				sTempFatherID = GetDogParentID(CStr(sDogID2(7).ToString), "f")
				If sTempFatherID <> "0" And sTempFatherID <> "" Then
					sDogValue(14) = GetDogNameNicknameStudid(CStr(sTempFatherID))
					sDogID2(14) = sTempFatherID
				End If
				sTempMotherID = GetDogParentID(CStr(sDogID2(7).ToString.ToString), "m")
				If sTempMotherID <> "0" And sTempMotherID <> "" Then
					sDogValue(15) = GetDogNameNicknameStudid(CStr(sTempMotherID))
					sDogID2(15) = sTempMotherID
				End If
			End If
			If sDogValue(12) <> "" Then
				sTempFatherID = GetDogParentID(CStr(sDogID2(12).ToString), "f")
				If sTempFatherID <> "0" And sTempFatherID <> "" Then
					sDogValue(24) = GetDogNameNicknameStudid(CStr(sTempFatherID))
					sDogID2(24) = sTempFatherID
				End If
				sTempMotherID = GetDogParentID(CStr(sDogID2(12).ToString), "m")
				If sTempMotherID <> "0" And sTempMotherID <> "" Then
					sDogValue(25) = GetDogNameNicknameStudid(CStr(sTempMotherID))
					sDogID2(25) = sTempMotherID
				End If
			End If
			If sDogValue(13) <> "" Then
				sTempFatherID = GetDogParentID(CStr(sDogID2(13).ToString), "f")
				If sTempFatherID <> "0" And sTempFatherID <> "" Then
					sDogValue(26) = GetDogNameNicknameStudid(CStr(sTempFatherID))
					sDogID2(26) = sTempFatherID
				End If
				sTempMotherID = GetDogParentID(CStr(sDogID2(13).ToString.ToString), "m")
				If sTempMotherID <> "0" And sTempMotherID <> "" Then
					sDogValue(27) = GetDogNameNicknameStudid(CStr(sTempMotherID))
					sDogID2(27) = sTempMotherID
				End If
			End If
			If sDogValue(14) <> "" Then
				sTempFatherID = GetDogParentID(CStr(sDogID2(14).ToString), "f")
				If sTempFatherID <> "0" And sTempFatherID <> "" Then
					sDogValue(28) = GetDogNameNicknameStudid(CStr(sTempFatherID))
					sDogID2(28) = sTempFatherID
				End If
				sTempMotherID = GetDogParentID(CStr(sDogID2(14).ToString), "m")
				If sTempMotherID <> "0" And sTempMotherID <> "" Then
					sDogValue(29) = GetDogNameNicknameStudid(CStr(sTempMotherID))
					sDogID2(29) = sTempMotherID
				End If
			End If
			If sDogValue(15) <> "" Then
				sTempFatherID = GetDogParentID(CStr(sDogID2(15).ToString), "f")
				If sTempFatherID <> "0" And sTempFatherID <> "" Then
					sDogValue(30) = GetDogNameNicknameStudid(CStr(sTempFatherID))
					sDogID2(30) = sTempFatherID
				End If
				sTempMotherID = GetDogParentID(CStr(sDogID2(15).ToString), "m")
				If sTempMotherID <> "0" And sTempMotherID <> "" Then
					sDogValue(31) = GetDogNameNicknameStudid(CStr(sTempMotherID))
					sDogID2(31) = sTempMotherID
				End If
			End If
			' The last level of the mother's side fills slots 48 to 63, which completes the
			' sixteen ancestors in the fifth generation that come from the mother.
			If sDogValue(24) <> "" Then
				sTempFatherID = GetDogParentID(CStr(sDogID2(24).ToString), "f")
				If sTempFatherID <> "0" And sTempFatherID <> "" Then
					sDogValue(48) = GetDogNameNicknameStudid(CStr(sTempFatherID))
					sDogID2(48) = sTempFatherID
				End If
				sTempMotherID = GetDogParentID(CStr(sDogID2(24).ToString), "m")
				If sTempMotherID <> "0" And sTempMotherID <> "" Then
					sDogValue(49) = GetDogNameNicknameStudid(CStr(sTempMotherID))
					sDogID2(49) = sTempMotherID
				End If
			End If
			If sDogValue(25) <> "" Then
				sTempFatherID = GetDogParentID(CStr(sDogID2(25).ToString), "f")
				If sTempFatherID <> "0" And sTempFatherID <> "" Then
					sDogValue(50) = GetDogNameNicknameStudid(CStr(sTempFatherID))
					sDogID2(50) = sTempFatherID
				End If
				sTempMotherID = GetDogParentID(CStr(sDogID2(25).ToString.ToString), "m")
				If sTempMotherID <> "0" And sTempMotherID <> "" Then
					sDogValue(51) = GetDogNameNicknameStudid(CStr(sTempMotherID))
					sDogID2(51) = sTempMotherID
				End If
			End If
			If sDogValue(26) <> "" Then
				sTempFatherID = GetDogParentID(CStr(sDogID2(26).ToString), "f")
				If sTempFatherID <> "0" And sTempFatherID <> "" Then
					sDogValue(52) = GetDogNameNicknameStudid(CStr(sTempFatherID))
					sDogID2(52) = sTempFatherID
				End If
				sTempMotherID = GetDogParentID(CStr(sDogID2(26).ToString), "m")
				If sTempMotherID <> "0" And sTempMotherID <> "" Then
					sDogValue(53) = GetDogNameNicknameStudid(CStr(sTempMotherID))
					sDogID2(53) = sTempMotherID
				End If
			End If
			If sDogValue(27) <> "" Then
				sTempFatherID = GetDogParentID(CStr(sDogID2(27).ToString), "f")
				If sTempFatherID <> "0" And sTempFatherID <> "" Then
					sDogValue(54) = GetDogNameNicknameStudid(CStr(sTempFatherID))
					sDogID2(54) = sTempFatherID
				End If
				sTempMotherID = GetDogParentID(CStr(sDogID2(27).ToString), "m")
				If sTempMotherID <> "0" And sTempMotherID <> "" Then
					sDogValue(55) = GetDogNameNicknameStudid(CStr(sTempMotherID))
					sDogID2(55) = sTempMotherID
				End If
			End If
			If sDogValue(28) <> "" Then
				sTempFatherID = GetDogParentID(CStr(sDogID2(28).ToString), "f")
				If sTempFatherID <> "0" And sTempFatherID <> "" Then
					sDogValue(56) = GetDogNameNicknameStudid(CStr(sTempFatherID))
					sDogID2(56) = sTempFatherID
				End If
				sTempMotherID = GetDogParentID(CStr(sDogID2(28).ToString), "m")
				If sTempMotherID <> "0" And sTempMotherID <> "" Then
					sDogValue(57) = GetDogNameNicknameStudid(CStr(sTempMotherID))
					sDogID2(57) = sTempMotherID
				End If
			End If
			If sDogValue(29) <> "" Then
				sTempFatherID = GetDogParentID(CStr(sDogID2(29).ToString), "f")
				If sTempFatherID <> "0" And sTempFatherID <> "" Then
					sDogValue(58) = GetDogNameNicknameStudid(CStr(sTempFatherID))
					sDogID2(58) = sTempFatherID
				End If
				sTempMotherID = GetDogParentID(CStr(sDogID2(29).ToString.ToString), "m")
				If sTempMotherID <> "0" And sTempMotherID <> "" Then
					sDogValue(59) = GetDogNameNicknameStudid(CStr(sTempMotherID))
					sDogID2(59) = sTempMotherID
				End If
			End If
			If sDogValue(30) <> "" Then
				sTempFatherID = GetDogParentID(CStr(sDogID2(30).ToString), "f")
				If sTempFatherID <> "0" And sTempFatherID <> "" Then
					sDogValue(60) = GetDogNameNicknameStudid(CStr(sTempFatherID))
					sDogID2(60) = sTempFatherID
				End If
				sTempMotherID = GetDogParentID(CStr(sDogID2(30).ToString), "m")
				If sTempMotherID <> "0" And sTempMotherID <> "" Then
					sDogValue(61) = GetDogNameNicknameStudid(CStr(sTempMotherID))
					sDogID2(61) = sTempMotherID
				End If
			End If
			If sDogValue(31) <> "" Then
				sTempFatherID = GetDogParentID(CStr(sDogID2(31).ToString), "f")
				If sTempFatherID <> "0" And sTempFatherID <> "" Then
					sDogValue(62) = GetDogNameNicknameStudid(CStr(sTempFatherID))
					sDogID2(62) = sTempFatherID
				End If
				sTempMotherID = GetDogParentID(CStr(sDogID2(31).ToString), "m")
				If sTempMotherID <> "0" And sTempMotherID <> "" Then
					sDogValue(63) = GetDogNameNicknameStudid(CStr(sTempMotherID))
					sDogID2(63) = sTempMotherID
				End If
			End If

			' Counts the rows read from the dogs table.
			iCounter = iCounter + 1
		End While
		' All lookups are finished before this point, so the document below is built only from the
		' two arrays.
		dbDogConnection.Close()
		dbDogConnection = Nothing

		' The shared document is cleared first, so no content from an earlier report stays in it.
		With frmPrintSelection.C1PrintDocument1
			.Clear()
			.PageLayout.PageSettings.Landscape = True
			.DefaultUnit = UnitTypeEnum.Mm
			.StartDoc()
			' Margins are set after StartDoc and taken from the four variables above, in
			' millimetres.
			.PageLayout.PageSettings.TopMargin = New Unit(lMarginTop, UnitTypeEnum.Mm)
			.PageLayout.PageSettings.BottomMargin = New Unit(lMarginBottom, UnitTypeEnum.Mm)
			.PageLayout.PageSettings.LeftMargin = New Unit(lMarginLeft, UnitTypeEnum.Mm)
			.PageLayout.PageSettings.RightMargin = New Unit(lMarginRight, UnitTypeEnum.Mm)
			'Draw line over the whole page
			Dim rl As New RenderLine(frmPrintSelection.C1PrintDocument1)
			rl.X = .PageLayout.PageSettings.Width
			Dim bLineDef As LineDef = New LineDef("1mm", Color.SteelBlue)
			.PageLayout.PageSettings.Landscape = True
			' Printable width is the page width minus the left and right margins, in the
			' document's default unit.
			Dim myWidth As Double = .PageLayout.PageSettings.Width.Value - .PageLayout.PageSettings.LeftMargin.Value - .PageLayout.PageSettings.RightMargin.Value
			'Build the table for this dog

			'Grösse der Basistabelle


			Dim t As New RenderTable(frmPrintSelection.C1PrintDocument1)

			Dim row As Integer = 0
			Dim col As Integer = 0
			Dim iHunderter As Integer = 0
			Dim iIndex As Integer = 0

			' Format the header row.
			'-----------------------
			'Erstes Element (grosse Spalte links) Fixe Werte
			Dim iColWidthA As Integer = 32
			Dim iColWidthB As Integer = 45
			Dim iColWidthC As Integer = 2 'Spatium zwischen spalten
			Dim iTextSize As Integer = 8
			Dim imgKlammer As Drawing.Image = My.Resources.klammer___grau
			Dim iPaddingTop As Integer = 4
			Dim iPaddingLeft As Integer = 6
			' Column 0 holds the dog itself. It is bold, with a light grey background and a width
			' of 30 units.
			t.Cols(col).Style.Font = New Drawing.Font(sDogFontface, iTextSize, FontStyle.Bold)
			t.Cols(col).Style.BackColor = Color.LightGray
			t.Cols(col).Width = 30

			' A span of iColWidthA (32) rows makes the "Hund" cell cover rows 0 to 31. That is the
			' same height that the ancestor columns divide among themselves.
			t.Cells(0, col).SpanRows = iColWidthA
			t.Cells(0, col).Text = "Hund"
			t.Cols(col).CellStyle.Padding.Top = 1
			t.Cols(col).CellStyle.Padding.Right = 1
			t.Cols(col).CellStyle.Padding.Left = 1
			t.Cols(col).CellStyle.Spacing.Right = 5

			col += 1
			t.Cols(col).Width = iColWidthB
			t.Cols(col).CellStyle.Spacing.Left = 5
			t.Cols(col).Style.Font = New Drawing.Font(sDogFontface, iTextSize, FontStyle.Regular)

			' In each ancestor column, generation g has iHunderter = 2^g entries spaced 32/2^g
			' rows apart. Entry i goes to row 1 + i*32/2^g. The text comes from
			' sDogValue(iHunderter + iIndex), so the heap indices line up with the column.
			iHunderter = 2
			iIndex = 0
			Dim k As Double
			' With a step of 16, k is 1 and then 17. So slot 2 goes to row 1 and slot 3 goes to
			' row 17.
			For k = 1 To iColWidthA Step iColWidthA / iHunderter
				t.Cells(k, col).Style.Font = New Drawing.Font(sDogFontface, iTextSize, FontStyle.Regular)
				t.Cells(k, col).Text = sDogValue(iHunderter + iIndex)
				If iIndex = 1 Then
					' Only the second parent cell, at row 17, is given a span of 16 rows.
					t.Cells(k, col).SpanRows = iColWidthA / iHunderter
				End If
				If iIndex = iColWidthA / iHunderter Then
					t.Cells(k, col).SpanRows = iColWidthA / iHunderter
				End If
				iIndex += 1
			Next

			col += 1
			' The columns of width 2 are spacers between the generations.
			t.Cols(col).Width = iColWidthC
			iIndex = 0

			col += 1
			t.Cols(col).Width = iColWidthB
			t.Cols(col).CellStyle.Spacing.Left = 5
			t.Cols(col).Style.Font = New Drawing.Font(sDogFontface, iTextSize, FontStyle.Regular)

			iHunderter = 4
			iIndex = 0
			' With a step of 8, slots 4 to 7 go to rows 1, 9, 17 and 25. Each grandparent
			' therefore starts on the same row as the 'f' parent of the cell to its left.
			For k = 1 To iColWidthA Step iColWidthA / iHunderter
				' Format Data rows with any formatting you want
				t.Cells(k, col).Style.Font = New Drawing.Font(sDogFontface, iTextSize, FontStyle.Regular)
				t.Cells(k, col).Text = sDogValue(iHunderter + iIndex)
				If iIndex = iColWidthA / iHunderter Then
					t.Cells(k, col).SpanRows = iColWidthA / iHunderter
				End If
				' Each cell in this column and the next two gets a default bottom border.
				t.Cells(k, col).CellStyle.Borders.Bottom = LineDef.Default
				iIndex += 1
			Next

			col += 1
			t.Cols(col).Width = iColWidthC
			iIndex = 0

			col += 1
			t.Cols(col).Width = iColWidthB
			t.Cols(col).CellStyle.Spacing.Left = 5
			t.Cols(col).Style.Font = New Drawing.Font(sDogFontface, iTextSize, FontStyle.Regular)
			iHunderter = 8
			iIndex = 0

			' With a step of 4, slots 8 to 15 go to rows 1, 5, …, 29. iIndex equals 4 at k = 17,
			' so that cell (slot 12) spans 4 rows.
			For k = 1 To iColWidthA Step iColWidthA / iHunderter
				' Format Data rows with any formatting you want
				If iIndex = iColWidthA / iHunderter Then
					t.Cells(k, col).SpanRows = iColWidthA / iHunderter
				End If
				t.Cells(k, col).Style.Font = New Drawing.Font(sDogFontface, iTextSize, FontStyle.Regular)
				t.Cells(k, col).Text = sDogValue(iHunderter + iIndex)
				t.Cells(k, col).CellStyle.Borders.Bottom = LineDef.Default
				iIndex += 1
			Next

			col += 1
			t.Cols(col).Width = iColWidthC
			iIndex = 0

			col += 1
			t.Cols(col).Width = iColWidthB
			t.Cols(col).CellStyle.Spacing.Left = 5
			t.Cols(col).Style.Font = New Drawing.Font(sDogFontface, iTextSize, FontStyle.Regular)
			iHunderter = 16
			iIndex = 0

			For k = 1 To iColWidthA Step iColWidthA / iHunderter
				' Rows 1, 3, …, 31 get a height of 12 here. The next loop sets every row from 1 to
				' 32 to 6, and those later heights are the ones that remain.
				t.Rows(k).Height = iPaddingLeft * 2
				If iIndex = iColWidthA / iHunderter Then
					' Here iColWidthA/iHunderter is 2, so iIndex reaches 2 at k = 5. Slot 18 spans
					' 2 rows.
					t.Cells(k, col).SpanRows = iColWidthA / iHunderter
				End If
				t.Cells(k, col).Style.Font = New Drawing.Font(sDogFontface, iTextSize, FontStyle.Regular)
				t.Cells(k, col).Style.TextAlignVert = AlignVertEnum.Center
				t.Cells(k, col).Text = sDogValue(iHunderter + iIndex)
				t.Cells(k, col).CellStyle.Borders.Bottom = LineDef.Default
				iIndex += 1
			Next

			col += 1
			t.Cols(col).Width = iColWidthC
			iIndex = 0

			col += 1
			t.Cols(col).Width = iColWidthB
			t.Cols(col).CellStyle.Spacing.Left = 5
			t.Cols(col).Style.Font = New Drawing.Font(sDogFontface, iTextSize, FontStyle.Regular)
			iHunderter = 32
			iIndex = 0

			' With a step of 1, slots 32 to 63 take rows 1 to 32, one row each. This is the finest
			' level of the chart.
			For k = 1 To iColWidthA Step iColWidthA / iHunderter
				t.Rows(k).Height = iPaddingLeft
				t.Cells(k, col).Style.Font = New Drawing.Font(sDogFontface, iTextSize, FontStyle.Regular)
				t.Cells(k, col).Text = sDogValue(iHunderter + iIndex)
				iIndex += 1
			Next

			' The table is added to the body only once all columns are filled.
			.Body.Children.Add(t)
			'Body -------------------------------------------------------------
			'End Body ---------------------------------------------------------

			Dim ph As New PageLayout
			Dim pht As New RenderTable(frmPrintSelection.C1PrintDocument1)
			'Page-Header
			pht.Cells(0, 0).Text = GetClientName(sGlobalCustomerID)
			pht.Cells(0, 1).Text = Format(Now(), "dd.MM.yyyy")
			pht.Cells(0, 1).Style.TextAlignHorz = AlignHorzEnum.Right
			ph.PageHeader = pht
			.PageLayout.PageHeader = ph.PageHeader

			.EndDoc()
			' Generate must follow EndDoc so that the preview below shows the finished pages.
			.Generate()
		End With
		' The preview is modal and takes the size of frmMain. Printing and export happen from
		' inside this dialog.
		With frmPrintSelection.C1PrintPreviewDialog1
			.Width = frmMain.Width
			.Height = frmMain.Height
			.ShowIcon = False
			.Text = My.Application.Info.Title
			.StartPosition = FormStartPosition.CenterParent
			.ShowDialog() ' handles all the printing
		End With
	End Sub

	''' <summary>
	''' Prints every property definition of one client and object type. Each property becomes a
	''' block of rows in one portrait table, and its list of allowed values is read in a nested
	''' query.
	''' </summary>
	Public Sub PrintDefinitionSettings(ByVal sClientID As String, ByVal sObjectType As String, ByVal sObjectName As String)
		Dim lMarginTop As Integer
		Dim lMarginBottom As Integer
		Dim lMarginLeft As Integer
		Dim lMarginRight As Integer
		lMarginTop = 15
		lMarginBottom = 15
		lMarginLeft = 25
		lMarginRight = 15
		Dim aFontTypeData As String = "Arial"
		Dim aFontTypeHead As String
		' This text becomes the bold 14 pt heading above the table.
		aFontTypeHead = "Definitionen " & sObjectName
		Dim iMainTableWidth As Integer
		Dim iMainTableHeight As Integer
		iMainTableWidth = 35
		iMainTableHeight = 40

		Dim dbMainConnection As SqlClient.SqlConnection
		Dim cmdMain As SqlClient.SqlCommand
		Dim strMainSQL As String
		cmdMain = New SqlClient.SqlCommand()

		Dim dbColumnConnection As SqlClient.SqlConnection
		Dim cmdColumn As SqlClient.SqlCommand
		Dim strColumnSQL As String
		cmdColumn = New SqlClient.SqlCommand()

		Dim dbValueConnection As SqlClient.SqlConnection
		Dim cmdValue As SqlClient.SqlCommand
		Dim strValueSQL As String
		cmdValue = New SqlClient.SqlCommand()

		Dim drMain As SqlClient.SqlDataReader
		Dim drColumn As SqlClient.SqlDataReader
		Dim drValue As SqlClient.SqlDataReader

		Dim iMainKeyID As Integer = 0
		Dim iMainCounterID As Integer = 1
		Dim sMainSortedID As String
		Dim sMainFilterID As String
		Dim sMainOrderID As String
		Dim sMainFilter As String = ""
		' sMainOrder is wrapped into " ORDER BY itemorder ", so properties print in item order. An
		' empty sMainOrder would leave the query unsorted.
		Dim sMainOrder As String = "itemorder"

		If sMainOrder <> "" Then
			sMainOrder = " ORDER BY " & sMainOrder & " "
		End If


		dbMainConnection = New SqlClient.SqlConnection()
		dbMainConnection.ConnectionString = modApplication.strCurrentConn
		cmdMain.Connection = dbMainConnection

		' Both the client and the object type are parameters. sMainFilter is empty, so nothing
		' else narrows the query.
		strMainSQL = "SELECT * FROM properties " & _
										" WHERE client_id = @client_id AND object_type = @object_type " & sMainFilter & " " & sMainOrder
		cmdMain.CommandText = strMainSQL
		cmdMain.Parameters.AddWithValue("@client_id", If(sClientID, ""))
		cmdMain.Parameters.AddWithValue("@object_type", If(sObjectType, ""))
		dbMainConnection.Open()
		With frmPrintSelection.C1PrintDocument1
			.Clear()
			.PageLayout.PageSettings.Landscape = False
			.DefaultUnit = UnitTypeEnum.Mm
			.StartDoc()
			.PageLayout.PageSettings.TopMargin = New Unit(lMarginTop, UnitTypeEnum.Mm)
			.PageLayout.PageSettings.BottomMargin = New Unit(lMarginBottom, UnitTypeEnum.Mm)
			.PageLayout.PageSettings.LeftMargin = New Unit(lMarginLeft, UnitTypeEnum.Mm)
			.PageLayout.PageSettings.RightMargin = New Unit(lMarginRight, UnitTypeEnum.Mm)

			'Draw line over the whole page
			Dim rl As New RenderLine(frmPrintSelection.C1PrintDocument1)
			rl.X = .PageLayout.PageSettings.Width
			Dim bLineDef As LineDef = New LineDef("1mm", Color.SteelBlue)

			Dim myWidth As Double = .PageLayout.PageSettings.Width.Value - .PageLayout.PageSettings.LeftMargin.Value - .PageLayout.PageSettings.RightMargin.Value
			'Head definitions 

			.RenderBlockText(aFontTypeHead, New Drawing.Font(aFontTypeData, 14, FontStyle.Bold))
			.RenderBlockText(" ", New Drawing.Font(aFontTypeData, 12, FontStyle.Bold))

			Dim t As New RenderTable(frmPrintSelection.C1PrintDocument1)

			' drMain keeps dbMainConnection busy while the loop runs. That is why the value-list
			' query below needs its own connection.
			drMain = cmdMain.ExecuteReader(CommandBehavior.CloseConnection)

			' iMainKeyID is the next free table row, across all properties. For example, a
			' property with only value_show1 set uses rows 0 to 6: title, code, weblink,
			' description, notes, type and label. The next property then starts at row 7.
			While drMain.Read
				sMainSortedID = drMain("property_id").ToString

				'01 name
				'02 code
				'03 Notizen
				'04 webblink
				'05 description
				'06 value_name1(freitext), value_show1,value_object1, value_object2, value_object3, value_object4, value_object5
				'06 value_name2(auswahlliste), value_show2,value_object1, value_object2, value_object3, value_object4, value_object5
				'07 value_name3(zahl), value_show3,value_object1, value_object2, value_object3, value_object4, value_object5
				'08 value_name4(zahl), value_show4,value_object1, value_object2, value_object3, value_object4, value_object5
				'09 value_name5(zahl), value_show5,value_object1, value_object2, value_object3, value_object4, value_object5
				With t
					.Cols(0).Width = 20
					sMainFilterID = drMain("property_id").ToString
					' The title row shows a running number starting at 1, then the name. It spans
					' three columns and is bold 12 pt on grey.
					.Cells(iMainKeyID, 0).Text = iMainCounterID.ToString & ". " & drMain("property_name").ToString
					.Cells(iMainKeyID, 0).SpanCols = 3
					.Rows(iMainKeyID).Style.Font = New Drawing.Font(aFontTypeData, 12, FontStyle.Bold)
					.Rows(iMainKeyID).Style.BackColor = Color.LightGray

					iMainKeyID += 1
					.Cells(iMainKeyID, 0).Text = "Code"
					.Cells(iMainKeyID, 1).Text = drMain("property_code").ToString

					iMainKeyID += 1
					.Cells(iMainKeyID, 0).Text = "Weblink"
					.Cells(iMainKeyID, 1).Text = drMain("weblink").ToString
					.Cells(iMainKeyID, 1).SpanCols = 2

					iMainKeyID += 1
					.Cells(iMainKeyID, 0).Text = "Beschreibung"
					.Cells(iMainKeyID, 1).Text = drMain("description").ToString
					.Cells(iMainKeyID, 1).SpanCols = 2

					iMainKeyID += 1
					.Cells(iMainKeyID, 0).Text = "Notizen"
					.Cells(iMainKeyID, 1).Text = drMain("notes").ToString
					.Cells(iMainKeyID, 1).SpanCols = 2

					' Each value_showN flag that equals 1 adds a Typ row and a Bezeichnung row for
					' that value slot. Slot 2 also adds its list of values.
					If drMain("value_show1") = 1 Then


						''------------------------------------------value_name1
						iMainKeyID += 1
						.Cells(iMainKeyID, 0).Text = "Typ"
						.Cells(iMainKeyID, 1).Text = "Freies Textfeld"

						iMainKeyID += 1
						.Cells(iMainKeyID, 0).Text = "Bezeichnung"
						.Cells(iMainKeyID, 1).Text = drMain("value_name1").ToString

					End If


					If drMain("value_show2") = 1 Then

						'------------------------------------------value_name2
						iMainKeyID += 1
						.Cells(iMainKeyID, 0).Text = "Typ"
						.Cells(iMainKeyID, 1).Text = "Auswahlfeld"

						iMainKeyID += 1
						.Cells(iMainKeyID, 0).Text = "Bezeichnung"
						.Cells(iMainKeyID, 1).Text = drMain("value_name2").ToString

						' This row keeps value_name2 in column 1, but its label in column 0 is
						' replaced with "Werteliste". The list entries follow on new rows.
						.Cells(iMainKeyID, 0).Text = "Werteliste"
						' A new connection is opened for each property that has a value list.
						' Closing drValue closes it again because of CloseConnection.
						dbValueConnection = New SqlClient.SqlConnection()
						dbValueConnection.ConnectionString = modApplication.strCurrentConn
						cmdValue.Connection = dbValueConnection
						strValueSQL = "SELECT * FROM properties_valuelist " & _
						" WHERE client_id = @client_id AND  property_id = @property_id" & _
						" ORDER BY itemorder"
						cmdValue.CommandText = strValueSQL
						' cmdValue is reused for every property, so its old parameters must be
						' removed. Otherwise the second AddWithValue of @client_id would duplicate
						' a parameter name.
						cmdValue.Parameters.Clear()
						' The value list is filtered by modApplication.sGlobalCustomerID and the
						' current property_id, in itemorder.
						cmdValue.Parameters.AddWithValue("@client_id", If(modApplication.sGlobalCustomerID, ""))
						cmdValue.Parameters.AddWithValue("@property_id", sMainFilterID)

						dbValueConnection.Open()
						drValue = cmdValue.ExecuteReader(CommandBehavior.CloseConnection)
						' Each list entry takes its own row, with the item value in column 1 and
						' its description in column 2. An empty list adds no rows.
						While drValue.Read
							iMainKeyID += 1
							.Cells(iMainKeyID, 1).Text = drValue("itemvalue").ToString
							.Cells(iMainKeyID, 2).Text = drValue("description").ToString
						End While
						drValue.Close()
					End If

					If drMain("value_show3") = 1 Then

						''------------------------------------------value_name3
						iMainKeyID += 1
						.Cells(iMainKeyID, 0).Text = "Typ"
						.Cells(iMainKeyID, 1).Text = "Zahl"

						iMainKeyID += 1
						.Cells(iMainKeyID, 0).Text = "Bezeichnung"
						.Cells(iMainKeyID, 1).Text = drMain("value_name3").ToString

					End If


					If drMain("value_show4") = 1 Then

						''------------------------------------------value_name4
						iMainKeyID += 1
						.Cells(iMainKeyID, 0).Text = "Typ"
						.Cells(iMainKeyID, 1).Text = "Zahl"

						iMainKeyID += 1
						.Cells(iMainKeyID, 0).Text = "Bezeichnung"
						.Cells(iMainKeyID, 1).Text = drMain("value_name4").ToString

					End If


					If drMain("value_show5") = 1 Then
						''------------------------------------------value_name5
						iMainKeyID += 1
						.Cells(iMainKeyID, 0).Text = "Typ"
						.Cells(iMainKeyID, 1).Text = "Zahl"

						iMainKeyID += 1
						.Cells(iMainKeyID, 0).Text = "Bezeichnung"
						.Cells(iMainKeyID, 1).Text = drMain("value_name5").ToString

					End If

					' The last row of each property block is made 10 mm tall, which leaves a gap
					' before the next title row.
					.Rows(iMainKeyID).Height = New Unit(10, UnitTypeEnum.Mm)

				End With
				' This moves past the block's last row, so the next property's title lands on a
				' fresh row.
				iMainKeyID += 1
				iMainCounterID += 1
			End While
			With t
				' These widths replace the width of 20 set inside the loop. Column 0 ends up 35 mm
				' wide, and column 1 takes iMainTableHeight, 40 mm.
				.Cols(0).Width = New Unit(iMainTableWidth, UnitTypeEnum.Mm)
				.Cols(1).Width = New Unit(iMainTableHeight, UnitTypeEnum.Mm)
			End With
			.Body.Children.Add(t)




			Dim ph As New PageLayout
			Dim pht As New RenderTable(frmPrintSelection.C1PrintDocument1)

			pht.Cells(0, 0).Text = GetClientName(sGlobalCustomerID)
			pht.Cells(0, 1).Text = Format(Now(), "dd.MM.yyyy")
			pht.Cells(0, 1).Style.TextAlignHorz = AlignHorzEnum.Right

			ph.PageHeader = pht
			.PageLayout.PageHeader = ph.PageHeader

			'Page-Footer
			Dim pf As New PageLayout
			Dim pft As New RenderTable(frmPrintSelection.C1PrintDocument1)
			pft.Cells(0, 0).Text = AppName.ToString
			' The preview engine fills in the bracketed tags on each page, which gives footers
			' such as "2 / 5".
			pft.Cells(0, 1).Text = "[PageNo] / [PageCount]"
			pft.Cells(0, 1).Style.TextAlignHorz = AlignHorzEnum.Right

			' The footer row gets a 1 pt black line across its top, and its text is bold 8 pt.
			pft.Rows(0).Style.Borders.Top = New LineDef("1pt", Color.Black)
			pft.Rows(0).Style.Font = New Drawing.Font(aFontTypeData, 8, FontStyle.Bold)

			pf.PageFooter = pft
			.PageLayout.PageFooter = pf.PageFooter

			.EndDoc()
			.Generate()
		End With
		' Closing the connection here also ends drMain, which was opened with CloseConnection.
		dbMainConnection.Close()
		dbMainConnection = Nothing

		With frmPrintSelection.C1PrintPreviewDialog1
			.Width = frmMain.Width
			.Height = frmMain.Height
			.ShowIcon = False
			.Text = My.Application.Info.Title
			.StartPosition = FormStartPosition.CenterParent
			' The preview opens only after Generate, and it is modal, so this call returns when
			' the user closes the dialog.
			.ShowDialog() ' handles all the printing
		End With


	End Sub

End Module
