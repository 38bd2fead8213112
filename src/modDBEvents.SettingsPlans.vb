' Holds the database side of settings and plans: seeding a new database from XML pattern files,
' reading and writing key/value settings, linking elements to categories and plans, and creating
' and deleting plan headers. Every function opens its own SqlConnection from the module-level
' strCurrentConn and closes or disposes it in a Finally block. Inserted rows take their
' created_user and changed_user values from sGlobalAccountName, and their created and changed
' values from ConvertDate2SQL(Now). Setting writers try an UPDATE first and fall back to an INSERT
' when no row was touched. Readers return the caller's default instead of raising errors.
Option Explicit On

Imports Qios.DevSuite.Components
Imports WinCM.modCommon
Imports WinCM.modApplication
Imports WinCM.modAddressbook
Imports System.Security.Cryptography
Imports System.Data.SqlClient
Imports C1.C1Preview
Imports System.Xml

Partial Module modDBEvents

    'Überträgt die XML-Definitionen für Kategorien und Elemente in die SQL-Datenbank
    'und fügt vordefinierte Messwerttypen ein
    '***********************************************
    Public Function ImportPatternInNewDatabase() As Boolean
        ' One connection and one command serve all three pattern imports; for each XML row the
        ' CommandText is reassigned and the parameter collection is cleared and refilled, so
        ' nothing carries over from the previous row.
        Dim MySQLConn As New SqlConnection()
        Dim MySQLComm As New SqlCommand()
        Dim result As Integer
        Dim strTEXTCOLOR As String = "de"
        Dim MyPatternfile As String
        ' The result stays False until the Try block reaches its end. It becomes True even when
        ' none of the three pattern files passes the check, because each file is simply skipped in
        ' that case.
        ImportPatternInNewDatabase = False

        Try

            MySQLConn.ConnectionString = strCurrentConn
            MySQLConn.Open()
            MySQLComm.Connection = MySQLConn

            Dim bExist As Boolean
            Dim strBase As String
            ' The folder is chosen only by testing for pat_categories.xml. If that file is missing
            ' from the startup folder, strBase switches to CommonAppDataPath, and pat_elements.xml
            ' and pat_readingtypes.xml are then also read from there, wherever they actually lie.
            strBase = System.Windows.Forms.Application.StartupPath
            MyPatternfile = strBase & "\pat_categories.xml"
            bExist = My.Computer.FileSystem.FileExists(MyPatternfile)
            If Not bExist Then
                strBase = System.Windows.Forms.Application.CommonAppDataPath
            End If
            ' The path is rebuilt after the possible switch of strBase, so the categories check
            ' below uses the chosen folder.
            MyPatternfile = strBase & "\pat_categories.xml"

            'Prüfen ob die Pattern-Categories-Datei existiert
            If isFileCtDatatypeFile(MyPatternfile, "categories") Then

                ' This block runs only when isFileCtDatatypeFile accepts the file for the tag
                ' "categories"; otherwise no category rows are inserted and the import continues
                ' with elements.
                Dim XmlDoc = New XmlDocument()

                ' XML Datei öffnen
                XmlDoc.Load(MyPatternfile)

                ' Alle Wurzelelemente wählen
                Dim xmlRootNodes = XmlDoc.SelectNodes(LCase(AppNameInternal) & "/data/categories/category")

                ' The XPath is relative to the document, and its first step is AppNameInternal in
                ' lower case. For example, an AppNameInternal of "Foo" selects
                ' "foo/data/categories/category", so a file whose root element is named
                ' differently yields no nodes and no inserts.
                For Each xmlRoot As XmlNode In xmlRootNodes

                    MySQLComm.CommandText = "INSERT INTO categories (id, id2, title , description , sort , type, created, created_user, changed, changed_user) VALUES (@guid , @code , @title , @descr, @sort, @type , @currentdate , @username , @currentdate , @username );"
                    ' The code, type and sort attributes are required. If one is missing,
                    ' GetNamedItem returns Nothing, the .Value access throws, and the whole import
                    ' ends in the Catch block. Rows inserted up to that point stay in the table,
                    ' because no transaction wraps the inserts.
                    Dim CatID As String = xmlRoot.Attributes.GetNamedItem("code").Value.ToString   'KategorieID
                    Dim CatName As String = ""
                    Dim CatDescr As String = ""
                    Dim CatType As String = xmlRoot.Attributes.GetNamedItem("type").Value.ToString  'Kategorietyp
                    Dim CatSort As String = xmlRoot.Attributes.GetNamedItem("sort").Value.ToString  'Kategoriesort

                    ' Only direct child nodes are scanned. If a child occurs twice, the last one
                    ' wins; if it is missing, the value stays an empty string, which is then
                    ' stored rather than NULL.
                    For iCounter = 0 To xmlRoot.ChildNodes.Count - 1

                        If xmlRoot.ChildNodes(iCounter).Name = "name" Then
                            CatName = xmlRoot.ChildNodes(iCounter).InnerText
                        End If

                        If xmlRoot.ChildNodes(iCounter).Name = "descr" Then
                            CatDescr = xmlRoot.ChildNodes(iCounter).InnerText
                        End If

                    Next

                    MySQLComm.Parameters.Clear()
                    ' Each category gets a fresh GUID as its id, while the XML code attribute goes
                    ' to id2. Importing the same file twice therefore creates duplicate categories
                    ' with different ids.
                    MySQLComm.Parameters.AddWithValue("@guid", System.Guid.NewGuid.ToString)
                    MySQLComm.Parameters.AddWithValue("@code", CatID)
                    MySQLComm.Parameters.AddWithValue("@title", CatName)
                    MySQLComm.Parameters.AddWithValue("@descr", CatDescr)
                    MySQLComm.Parameters.AddWithValue("@sort", CatSort)
                    MySQLComm.Parameters.AddWithValue("@type", CatType)
                    MySQLComm.Parameters.AddWithValue("@username", sGlobalAccountName)
                    ' created and changed both receive the same string from ConvertDate2SQL, which
                    ' holds only year, month and day, so the stored time of day depends on how the
                    ' column converts that string.
                    MySQLComm.Parameters.AddWithValue("@currentdate", ConvertDate2SQL(Now))
                    result = MySQLComm.ExecuteNonQuery

                Next

                XmlDoc = Nothing

            End If

            MyPatternfile = strBase & "\pat_elements.xml"

            'Prüfen ob die Pattern-Elements-Datei existiert
            If isFileCtDatatypeFile(MyPatternfile, "elements") Then

                Dim xmlDOCelements As New XmlDocument        ' XML Dokument-Objekt erzeugen
                xmlDOCelements.Load(MyPatternfile)           ' XML Datei öffnen

                ' Alle Wurzelelemente wählen
                Dim xmlRootNodes = xmlDOCelements.SelectNodes(LCase(AppNameInternal) & "/data/elements/element")

                ' Für alle Elemente in den Wurzelementen...
                For Each xmlRoot As XmlNode In xmlRootNodes

                    ' The element insert has the same shape as the category insert, plus command
                    ' and picture columns; the element's category links are written after this
                    ' row.
                    MySQLComm.CommandText = "INSERT INTO elements (id, id2, title , description, command, picture, created, created_user, changed, changed_user) VALUES (@guid , @code , @title , @descr, @command, @picture , @currentdate , @username , @currentdate , @username );"
                    ' The GUID is generated up front and kept in a variable, because the same
                    ' value must be passed to AddLinkFromElementToCategory for every category
                    ' nested under this element.
                    Dim ElementGuid As String = System.Guid.NewGuid.ToString
                    ' As with categories, a missing code attribute throws and aborts the remaining
                    ' import.
                    Dim ElementID As String = xmlRoot.Attributes.GetNamedItem("code").Value.ToString   'KategorieID
                    Dim ElementName As String = ""
                    Dim ElementDescr As String = ""
                    Dim ElementCommand As String = ""
                    Dim ElementPicture As String = ""

                    ' Recognised children are name, descr, command and picture; any other child,
                    ' including the nested categories element, is ignored here and handled by the
                    ' XPath below.
                    For iCounter = 0 To xmlRoot.ChildNodes.Count - 1

                        If xmlRoot.ChildNodes(iCounter).Name = "name" Then
                            ElementName = xmlRoot.ChildNodes(iCounter).InnerText
                        End If

                        If xmlRoot.ChildNodes(iCounter).Name = "descr" Then
                            ElementDescr = xmlRoot.ChildNodes(iCounter).InnerText
                        End If

                        If xmlRoot.ChildNodes(iCounter).Name = "command" Then
                            ElementCommand = xmlRoot.ChildNodes(iCounter).InnerText
                        End If

                        If xmlRoot.ChildNodes(iCounter).Name = "picture" Then
                            ElementPicture = xmlRoot.ChildNodes(iCounter).InnerText
                        End If

                    Next

                    MySQLComm.Parameters.Clear()
                    MySQLComm.Parameters.AddWithValue("@guid", ElementGuid)
                    MySQLComm.Parameters.AddWithValue("@code", ElementID)
                    MySQLComm.Parameters.AddWithValue("@title", ElementName)
                    MySQLComm.Parameters.AddWithValue("@descr", ElementDescr)
                    MySQLComm.Parameters.AddWithValue("@command", ElementCommand)
                    ' A missing picture node leaves ElementPicture empty, so such an element gets
                    ' DBNull.
                    If ElementPicture <> "" Then
                        ' The picture text goes through StringToImage and is stored as JPEG bytes
                        ' from Image2ByteArray. The parameter type is set explicitly to VarBinary
                        ' in both branches, so the bytes and the DBNull bind to the same SQL type.
                        MySQLComm.Parameters.Add("@picture", SqlDbType.VarBinary).Value = Image2ByteArray(StringToImage(ElementPicture), Drawing.Imaging.ImageFormat.Jpeg)
                    Else
                        MySQLComm.Parameters.Add("@picture", SqlDbType.VarBinary).Value = Convert.DBNull
                    End If

                    MySQLComm.Parameters.AddWithValue("@username", sGlobalAccountName)
                    MySQLComm.Parameters.AddWithValue("@currentdate", ConvertDate2SQL(Now))
                    ' The element row is inserted before any link row that points to ElementGuid.
                    result = MySQLComm.ExecuteNonQuery

                    'Element-Kategorien auflisten
                    Dim xmlRootNodesCategories = xmlRoot.SelectNodes("categories/category")

                    ' Each categories/category node below this element is handed to
                    ' ProofAndAddCategory with its code, name, description, sort and type, and the
                    ' returned GUID is used as the link target.
                    For Each xmlChildRoot As XmlNode In xmlRootNodesCategories

                        Dim CatElementGuid As String
                        Dim RelationCatGuid As String = ""
                        ' The same three attributes are required as for top-level categories, and
                        ' a missing one aborts the import in the same way.
                        Dim CatID As String = xmlChildRoot.Attributes.GetNamedItem("code").Value.ToString   'KategorieID
                        Dim CatType As String = xmlChildRoot.Attributes.GetNamedItem("type").Value.ToString  'Kategorietyp
                        Dim CatSort As String = xmlChildRoot.Attributes.GetNamedItem("sort").Value.ToString  'Kategoriesort
                        Dim CatName As String = ""
                        Dim CatDescr As String = ""

                        For iCounter = 0 To xmlChildRoot.ChildNodes.Count - 1

                            If xmlChildRoot.ChildNodes(iCounter).Name = "name" Then
                                CatName = xmlChildRoot.ChildNodes(iCounter).InnerText
                            End If

                            If xmlChildRoot.ChildNodes(iCounter).Name = "descr" Then
                                CatDescr = xmlChildRoot.ChildNodes(iCounter).InnerText
                            End If

                        Next

                        'Anlegen des Elements und die Verlinkung dann auch hier !!!!!

                        RelationCatGuid = ProofAndAddCategory(CatID, CatName, CatDescr, CatSort, CatType)

                        ' An empty return from ProofAndAddCategory means no link row is written
                        ' for that category; the element row itself stays in place.
                        If RelationCatGuid <> "" Then
                            ' AddLinkFromElementToCategory opens its own connection, so the link
                            ' insert runs outside the connection this function holds open.
                            CatElementGuid = AddLinkFromElementToCategory(ElementGuid, RelationCatGuid)
                        End If

                    Next

                Next

                xmlDOCelements = Nothing

            End If

            'Messwerttypen aufnehmen

            MyPatternfile = strBase & "\pat_readingtypes.xml"

            'Prüfen ob die Pattern-readingtypes-Datei existiert
            If isFileCtDatatypeFile(MyPatternfile, "readingtypes") Then

                ' Reading types follow the same steps: the file check with the tag "readingtypes",
                ' loading the file, then one INSERT per type node.
                Dim xmlDOCtypes As New XmlDocument        ' XML Dokument-Objekt erzeugen
                xmlDOCtypes.Load(MyPatternfile)           ' XML Datei öffnen

                ' Alle Wurzelelemente wählen
                Dim xmlRootNodes = xmlDOCtypes.SelectNodes(LCase(AppNameInternal) & "/data/types/type")

                ' Für alle Elemente in den Wurzelementen...
                For Each xmlRoot As XmlNode In xmlRootNodes

                    ' readingtypes stores a code column directly, where categories and elements
                    ' put the XML code into id2. There are four fixed name/unit pairs, value0 to
                    ' value3.
                    MySQLComm.CommandText = "INSERT INTO readingtypes (id, code, showlast, title , name_value0, name_value1, name_value2, name_value3, unit_value0, unit_value1, unit_value2, unit_value3, notes, created, created_user, changed, changed_user) VALUES (@guid, @code, @showlast, @title , @name_value0, @name_value1, @name_value2, @name_value3, @unit_value0, @unit_value1, @unit_value2, @unit_value3, @notes, @currentdate , @username , @currentdate , @username );"

                    Dim TypeCode As String = xmlRoot.Attributes.GetNamedItem("code").Value.ToString       'MesswertCode
                    ' showlast is a required attribute, like code; its text is bound as a string
                    ' and left to SQL Server to convert to the column type.
                    Dim TypeShowlast As String = xmlRoot.Attributes.GetNamedItem("showlast").Value.ToString

                    Dim TypeName As String = ""
                    Dim TypeNotes As String = ""
                    Dim TypeNameValue0 As String = ""
                    Dim TypeNameValue1 As String = ""
                    Dim TypeNameValue2 As String = ""
                    Dim TypeNameValue3 As String = ""
                    Dim TypeUnitValue0 As String = ""
                    Dim TypeUnitValue1 As String = ""
                    Dim TypeUnitValue2 As String = ""
                    Dim TypeUnitValue3 As String = ""

                    ' Children that are not present keep their empty string, so a type with only
                    ' two values stores empty names and units for value2 and value3.
                    For iCounter = 0 To xmlRoot.ChildNodes.Count - 1

                        If xmlRoot.ChildNodes(iCounter).Name = "name" Then
                            TypeName = xmlRoot.ChildNodes(iCounter).InnerText
                        End If

                        If xmlRoot.ChildNodes(iCounter).Name = "notes" Then
                            TypeNotes = xmlRoot.ChildNodes(iCounter).InnerText
                        End If

                        If xmlRoot.ChildNodes(iCounter).Name = "name_value0" Then
                            TypeNameValue0 = xmlRoot.ChildNodes(iCounter).InnerText
                        End If

                        If xmlRoot.ChildNodes(iCounter).Name = "name_value1" Then
                            TypeNameValue1 = xmlRoot.ChildNodes(iCounter).InnerText
                        End If
                        If xmlRoot.ChildNodes(iCounter).Name = "name_value2" Then
                            TypeNameValue2 = xmlRoot.ChildNodes(iCounter).InnerText
                        End If
                        If xmlRoot.ChildNodes(iCounter).Name = "name_value3" Then
                            TypeNameValue3 = xmlRoot.ChildNodes(iCounter).InnerText
                        End If

                        If xmlRoot.ChildNodes(iCounter).Name = "unit_value0" Then
                            TypeUnitValue0 = xmlRoot.ChildNodes(iCounter).InnerText
                        End If

                        If xmlRoot.ChildNodes(iCounter).Name = "unit_value1" Then
                            TypeUnitValue1 = xmlRoot.ChildNodes(iCounter).InnerText
                        End If
                        If xmlRoot.ChildNodes(iCounter).Name = "unit_value2" Then
                            TypeUnitValue2 = xmlRoot.ChildNodes(iCounter).InnerText
                        End If
                        If xmlRoot.ChildNodes(iCounter).Name = "unit_value3" Then
                            TypeUnitValue3 = xmlRoot.ChildNodes(iCounter).InnerText
                        End If

                    Next

                    MySQLComm.Parameters.Clear()
                    MySQLComm.Parameters.AddWithValue("@guid", System.Guid.NewGuid.ToString)
                    MySQLComm.Parameters.AddWithValue("@code", TypeCode)
                    MySQLComm.Parameters.AddWithValue("@title", TypeName)
                    MySQLComm.Parameters.AddWithValue("@notes", TypeNotes)
                    MySQLComm.Parameters.AddWithValue("@showlast", TypeShowlast)
                    MySQLComm.Parameters.AddWithValue("@name_value0", TypeNameValue0)
                    MySQLComm.Parameters.AddWithValue("@name_value1", TypeNameValue1)
                    MySQLComm.Parameters.AddWithValue("@name_value2", TypeNameValue2)
                    MySQLComm.Parameters.AddWithValue("@name_value3", TypeNameValue3)
                    MySQLComm.Parameters.AddWithValue("@unit_value0", TypeUnitValue0)
                    MySQLComm.Parameters.AddWithValue("@unit_value1", TypeUnitValue1)
                    MySQLComm.Parameters.AddWithValue("@unit_value2", TypeUnitValue2)
                    MySQLComm.Parameters.AddWithValue("@unit_value3", TypeUnitValue3)
                    MySQLComm.Parameters.AddWithValue("@username", sGlobalAccountName)
                    MySQLComm.Parameters.AddWithValue("@currentdate", ConvertDate2SQL(Now))
                    result = MySQLComm.ExecuteNonQuery


                Next

                xmlDOCtypes = Nothing

            End If


            ' This is reached only if all three stages ran without an exception; skipped files do
            ' not count as failures.
            ImportPatternInNewDatabase = True

        Catch ex As Exception
            ' Any exception from file loading, XML access, image conversion or an INSERT lands
            ' here, is passed to GeneralErrorHandling and makes the function return False. Rows
            ' already written are not removed.
            GeneralErrorHandling(ex, "n/a", "n/a", True)
            ImportPatternInNewDatabase = False
        Finally
            ' The connection is closed on every path, including after an exception.
            MySQLConn.Close()
            MySQLConn = Nothing
        End Try

    End Function

    'Einstellung aus settings-Tabelle holen
    '***************************************************************
    Public Function GetDBSetting(sKey As String, Optional ByVal sDefault As String = "0", Optional sTable As String = "settings", Optional sGlobalAccountID As String = "", Optional sClientID As String = "")
        ' There is no As clause, so the function returns Object, holding a String. sTable selects
        ' the table, sGlobalAccountID adds a user_id filter and sClientID adds a client_id filter.
        Dim sSQL As String
        Dim sWhere As String = ""
        Dim MySQLConn As SqlConnection
        Dim MySQLComm As New SqlCommand
        Dim MySQLreader As SqlDataReader
        MySQLConn = New SqlConnection
        Dim sReturnvalue As String = ""

        ' The client parameter is added before the Try block and is referenced only when sWhere is
        ' appended to the statement text.
        If sClientID <> "" Then
            sWhere = " AND [client_id] = @clientid "
            MySQLComm.Parameters.AddWithValue("@clientid", sClientID)
        End If

        Try

            MySQLConn.ConnectionString = strCurrentConn
            MySQLComm.Connection = MySQLConn

            ' When sGlobalAccountID is empty, there is no user_id filter, so rows for any user
            ' with this key match and the last one read wins.
            If sGlobalAccountID = "" Then
                ' sTable is concatenated into the statement inside square brackets, because a
                ' table name cannot be bound as a parameter.
                sSQL = "SELECT * FROM [" & sTable & "] WHERE [key] = @key " & sWhere & ";"
            Else
                sSQL = "SELECT * FROM [" & sTable & "] WHERE [key] = @key AND user_id = @accountid " & sWhere & " ;"
                MySQLComm.Parameters.AddWithValue("@accountid", sGlobalAccountID)
            End If

            ' If(sKey, "") turns Nothing into an empty string, so the query then looks for a row
            ' whose key is empty.
            MySQLComm.Parameters.AddWithValue("@key", If(sKey, ""))
            MySQLComm.CommandText = sSQL
            MySQLConn.Open()

            ' With CommandBehavior.CloseConnection, closing the reader would also close the
            ' connection; here the Finally block closes the connection instead.
            MySQLreader = MySQLComm.ExecuteReader(CommandBehavior.CloseConnection)

            'Alle Einträge durchlaufen
            'Eigentlich immer nur einer aber Sicher ist sicher
            While MySQLreader.Read
                ' When several rows match, the value of the last row read is kept. Without an
                ' ORDER BY, which row that is depends on the server.
                sReturnvalue = MySQLreader.Item("value").ToString
            End While

            ' A stored empty value is treated like a missing row. For example, a row with value ""
            ' and the default "0" returns "0".
            If sReturnvalue = "" Then
                sReturnvalue = sDefault
            End If

        Catch ex As Exception
            ' Any failure, such as a wrong table name or an unreachable server, silently returns
            ' the default; nothing is logged.
            sReturnvalue = sDefault              'So oder so: Eine Antwort muß gegeben werden
        Finally
            MySQLConn.Close()
            MySQLConn = Nothing
        End Try

        GetDBSetting = sReturnvalue

    End Function

    'Einstellung aus settings-Tabelle holen abhängig vom Kunden (globalAccountID)
    '***************************************************************
    Public Function GetDBSettingbyClient(sKey As String, sClientID As String, Optional ByVal sDefault As String = "0")
        ' This reader always uses settings_clients and always filters by both key and client_id. A
        ' Nothing client id becomes "", which matches only rows stored with an empty client_id.
        Dim sSQL As String
        Dim sWhere As String = ""
        Dim MySQLConn As SqlConnection
        Dim MySQLComm As New SqlCommand
        Dim MySQLreader As SqlDataReader
        MySQLConn = New SqlConnection
        Dim sReturnvalue As String = ""

        Try

            MySQLConn.ConnectionString = strCurrentConn
            MySQLComm.Connection = MySQLConn

            sSQL = "SELECT * FROM settings_clients WHERE [key] = @key AND [client_id] = @clientid ;"

            MySQLComm.CommandText = sSQL
            MySQLComm.Parameters.AddWithValue("@key", If(sKey, ""))
            MySQLComm.Parameters.AddWithValue("@clientid", If(sClientID, ""))
            MySQLConn.Open()

            MySQLreader = MySQLComm.ExecuteReader(CommandBehavior.CloseConnection)

            'Alle Einträge durchlaufen
            'Eigentlich immer nur einer aber Sicher ist sicher
            While MySQLreader.Read
                ' As in GetDBSetting, the last matching row wins, and an empty value falls back to
                ' sDefault below.
                sReturnvalue = MySQLreader.Item("value").ToString
            End While

            If sReturnvalue = "" Then
                sReturnvalue = sDefault
            End If

        Catch ex As Exception
            sReturnvalue = sDefault              'So oder so: Eine Antwort muß gegeben werden
        Finally
            MySQLConn.Close()
            MySQLConn = Nothing
        End Try

        GetDBSettingbyClient = sReturnvalue

    End Function

    'Benutzerabhängige Einstellung aus settings_users-Tabelle holen
    '***************************************************************
    Public Function GlobalGetDBUserSetting(sUserID As String, sKey As String, Optional ByVal sDefault As String = "0", Optional sClientID As String = "")
        ' This reader always uses settings_users and always filters by user_id; a client_id filter
        ' is added only for a non-empty sClientID.
        Dim sSQL As String
        Dim sWhere As String = ""
        Dim MySQLConn As SqlConnection
        Dim MySQLComm As New SqlCommand
        Dim MySQLreader As SqlDataReader
        MySQLConn = New SqlConnection
        Dim sReturnvalue As String = ""

        ' The client parameter is created before the Try block, like the other optional filters in
        ' this module.
        If sClientID <> "" Then
            sWhere = " AND [client_id] = @clientid "
            MySQLComm.Parameters.AddWithValue("@clientid", sClientID)
        End If

        Try

            MySQLConn.ConnectionString = strCurrentConn
            MySQLComm.Connection = MySQLConn

            sSQL = "SELECT * FROM [settings_users] WHERE [key] = @key AND user_id = @userid " & sWhere & " ;"

            MySQLComm.CommandText = sSQL
            MySQLComm.Parameters.AddWithValue("@key", If(sKey, ""))
            MySQLComm.Parameters.AddWithValue("@userid", If(sUserID, ""))
            MySQLConn.Open()

            MySQLreader = MySQLComm.ExecuteReader(CommandBehavior.CloseConnection)

            While MySQLreader.Read
                sReturnvalue = MySQLreader.Item("value").ToString
            End While

            ' An empty stored value and a missing row both yield sDefault, so a setting cannot be
            ' read back as an empty string unless sDefault itself is empty.
            If sReturnvalue = "" Then
                sReturnvalue = sDefault
            End If

        Catch ex As Exception
            sReturnvalue = sDefault              'So oder so: Eine Antwort muß gegeben werden
        Finally
            MySQLConn.Close()
            MySQLConn = Nothing
        End Try

        GlobalGetDBUserSetting = sReturnvalue

    End Function


    'Einstellung in settings-Tabelle schreiben
    '************************************************
    Public Function SaveDBSetting(sKey As String, sWert As String, Optional sTable As String = "settings", Optional sClientID As String = "", Optional sAccountID As String = "")
        ' This is an upsert in two steps: an UPDATE matched on key plus the optional client_id and
        ' user_id filters, then an INSERT only if the UPDATE touched no rows.
        Dim MySQLConn As New SqlConnection
        Dim MySQLComm As New SqlCommand
        Dim result As Integer
        Dim sClientWhere As String = ""
        Dim sClientSpalte As String = ""
        Dim sClientWerte As String = ""
        Dim sAccountSpalte As String = ""
        Dim sAccountWerte As String = ""
        Dim sAccountWhere As String = ""

        'Wenn client_id verwendet werden soll
        If sClientID <> "" Then
            ' Each optional id adds three matching pieces: a WHERE condition for the UPDATE, a
            ' column name and a value placeholder for the INSERT. This keeps the column list and
            ' the value list of the INSERT aligned.
            sClientWhere = " AND [client_id] = @clientid "
            sClientSpalte = ", [client_id]"
            sClientWerte = ", @clientid"
            MySQLComm.Parameters.AddWithValue("@clientid", sClientID)
        End If

        'Wenn user_id verwendet werden soll
        If sAccountID <> "" Then
            sAccountWhere = " AND [user_id] = @userid "
            sAccountSpalte = ", [user_id]"
            sAccountWerte = ", @userid"
            MySQLComm.Parameters.AddWithValue("@userid", sAccountID)
        End If

        Try
            MySQLConn.ConnectionString = strCurrentConn
            MySQLConn.Open()
            MySQLComm.Connection = MySQLConn

            ' The UPDATE changes every row that matches, so duplicate keys within the same filter
            ' all receive the new value.
            MySQLComm.CommandText = "UPDATE [" & sTable & "] SET [value] = @value WHERE [key] = @key " & sClientWhere & sAccountWhere & " ;"
            ' A Nothing value is stored as an empty string, which the readers above turn back into
            ' their default.
            MySQLComm.Parameters.AddWithValue("@value", If(sWert, ""))
            MySQLComm.Parameters.AddWithValue("@key", If(sKey, ""))

            result = MySQLComm.ExecuteNonQuery

            ' For example, with sClientID "C1" and an empty sAccountID, the INSERT becomes "INSERT
            ' INTO [settings] ([key], [value] , [client_id]) VALUES (@key , @value, @clientid )",
            ' and it reuses the parameters already bound for the UPDATE.
            If result = 0 Then
                MySQLComm.CommandText = "INSERT INTO [" & sTable & "] ([key], [value] " & sClientSpalte & sAccountSpalte & ") VALUES (@key , @value" & sClientWerte & sAccountWerte & " ); "
                result = MySQLComm.ExecuteNonQuery
            End If

            ' True means only that no exception occurred; it does not tell whether the value was
            ' updated or inserted.
            SaveDBSetting = True

        Catch ex As Exception
            ' Errors are not passed to GeneralErrorHandling here; the caller sees only False.
            SaveDBSetting = False
        Finally
            MySQLConn.Close()
            MySQLConn = Nothing
        End Try

    End Function

    'Kundenabhängige Einstellung in settings-Tabelle schreiben
    '************************************************
    Public Function SaveDBSettingbyClient(sKey As String, sWert As String, sClientID As String, Optional sType As String = "")
        ' The optional type is written only by the INSERT branch. When the UPDATE finds an
        ' existing row, that row keeps its current type, and the @type parameter stays bound but
        ' unused.
        Dim MySQLConn As New SqlConnection
        Dim MySQLComm As New SqlCommand
        Dim result As Integer
        Dim sSpalte As String = ""
        Dim sWerte As String = ""

        'Wenn type
        If sType <> "" Then
            sWerte = " , @type "
            sSpalte = " , [type]"
            MySQLComm.Parameters.AddWithValue("@type", sType)
        End If

        Try

            MySQLConn.ConnectionString = strCurrentConn
            MySQLConn.Open()
            MySQLComm.Connection = MySQLConn

            ' This UPDATE is always matched on both key and client_id; the INSERT below runs only
            ' when no row matched.
            MySQLComm.CommandText = "UPDATE settings_clients SET [value] = @value WHERE [key] = @key AND [client_id] = @clientid ;"
            MySQLComm.Parameters.AddWithValue("@value", If(sWert, ""))
            MySQLComm.Parameters.AddWithValue("@key", If(sKey, ""))
            MySQLComm.Parameters.AddWithValue("@clientid", If(sClientID, ""))

            result = MySQLComm.ExecuteNonQuery

            If result = 0 Then
                ' sSpalte and sWerte are either both empty or both filled, so the INSERT's column
                ' list and value list stay the same length.
                MySQLComm.CommandText = "INSERT INTO settings_clients ([key], [value] , [client_id]" & sSpalte & ") VALUES (@key , @value , @clientid" & sWerte & "); "
                result = MySQLComm.ExecuteNonQuery
            End If

            SaveDBSettingbyClient = True

        Catch ex As Exception
            ' Exceptions are swallowed and reported only as False.
            SaveDBSettingbyClient = False
        Finally
            MySQLConn.Close()
            MySQLConn = Nothing
        End Try

    End Function

    'Wandelt das Datum in ISO-Format, um es in SQL eintragen zu können
    Function ConvertDate2SQL(dDate As DateTime)
        ' The result has no As clause and is returned as Object. The month and day are padded to
        ' two digits with Format "00"; for example, month 3 and day 7 become "03" and "07", joined
        ' with the year by hyphens. The time of day is dropped.
        Dim sResult As String
        sResult = dDate.Year & "-" & Format(dDate.Month, "00") & "-" & Format(dDate.Day, "00")
        ConvertDate2SQL = sResult
    End Function


    'Verlinkung zwischen Element und Kategorie setzen
    '# Kategorie muss in der DB existieten !!!!!

    Function AddLinkFromElementToCategory(sElementGuid As String, sCategoryGuid As String) As String
        ' The link row gets its own new GUID, which is returned; "" is returned on any failure,
        ' and no error is reported.
        Dim MySQLConn As New SqlConnection
        Dim MySQLComm As New SqlCommand
        Dim sLink2ElementGuid As String

        Try
            Dim result As Integer
            sLink2ElementGuid = System.Guid.NewGuid.ToString

            MySQLConn.ConnectionString = strCurrentConn
            MySQLConn.Open()
            MySQLComm.Connection = MySQLConn
            MySQLComm.CommandText = "INSERT INTO elements2categories (id, category_id, element_id) VALUES (@guid , @category_id , @element_id );"
            MySQLComm.Parameters.AddWithValue("@guid", sLink2ElementGuid)
            MySQLComm.Parameters.AddWithValue("@category_id", sCategoryGuid)
            MySQLComm.Parameters.AddWithValue("@element_id", sElementGuid)
            result = MySQLComm.ExecuteNonQuery

            AddLinkFromElementToCategory = sLink2ElementGuid

        Catch ex As Exception
            AddLinkFromElementToCategory = ""
        Finally
            ' Dispose also closes the open connection.
            MySQLConn.Dispose()
        End Try
    End Function

    'Verlinke ein Element mit einem Plan
    '################################
    Function AddLinkFromElementToPlan(sElementGuid As String, sPlanGuid As String, Optional iWas As Integer = 0, Optional iDas As Integer = 0, Optional iDone As Integer = 0, Optional iCycleNo As Integer = 1, Optional iCycleType As Integer = 2) As String
        ' Inserts one plan2element row and returns its new GUID, or "" on failure. The optional
        ' was, das, done, cycle_no and cycle_type values are stored as passed, with defaults of 0,
        ' 0, 0, 1 and 2.
        Dim MySQLConn As New SqlConnection
        Dim MySQLComm As New SqlCommand
        Dim sLink2PlanGuid As String


        Try
            Dim result As Integer
            sLink2PlanGuid = System.Guid.NewGuid.ToString

            MySQLConn.ConnectionString = strCurrentConn
            MySQLConn.Open()
            MySQLComm.Connection = MySQLConn

            MySQLComm.CommandText = "INSERT INTO plan2element (id, plan_id, element_id, was, das, done, cycle_no, cycle_type, created, created_user, changed, changed_user) VALUES (@guid , @plan_id , @element_id, @was, @das, @done, @cycle_no, @cycle_type, @currentdate , @username , @currentdate , @username );"

            MySQLComm.Parameters.AddWithValue("@guid", sLink2PlanGuid)
            MySQLComm.Parameters.AddWithValue("@plan_id", sPlanGuid)
            MySQLComm.Parameters.AddWithValue("@element_id", sElementGuid)
            MySQLComm.Parameters.AddWithValue("@was", iWas)
            MySQLComm.Parameters.AddWithValue("@das", iDas)
            MySQLComm.Parameters.AddWithValue("@done", iDone)
            MySQLComm.Parameters.AddWithValue("@cycle_no", iCycleNo)
            MySQLComm.Parameters.AddWithValue("@cycle_type", iCycleType)
            MySQLComm.Parameters.AddWithValue("@username", sGlobalAccountName)
            ' created and changed get only the date from ConvertDate2SQL, as in the other inserts
            ' of this module.
            MySQLComm.Parameters.AddWithValue("@currentdate", ConvertDate2SQL(Now))

            result = MySQLComm.ExecuteNonQuery

            AddLinkFromElementToPlan = sLink2PlanGuid

        Catch ex As Exception
            AddLinkFromElementToPlan = ""
        Finally
            MySQLConn.Dispose()
        End Try
    End Function

    'Legt einen Bildungsplan als Hülle (Header) an
    '###########################################
    Function AddEducationplan(sPlanName As String, sDogID As String, dPlanStartDate As Date, dPlanEndDate As Date, Optional sDescription As String = "", Optional sCategoryID As String = "", Optional sPlanType As String = "1", Optional sWd1 As String = "1", Optional sWd2 As String = "1", Optional sWd3 As String = "1", Optional sWd4 As String = "1", Optional sWd5 As String = "1", Optional sWd6 As String = "1", Optional sWd7 As String = "1", Optional sPublishername As String = "", Optional sPlanCode As String = "") As String
        ' Creates only the plans row, without elements; links are added afterwards with
        ' AddLinkFromElementToPlan. The function returns the new plan GUID, or "" after
        ' GeneralErrorHandling has run.
        Dim MySQLConn As New SqlConnection
        Dim MySQLComm As New SqlCommand
        Dim customerID As String = ""
        Dim result As String

        Try

            MySQLConn.ConnectionString = strCurrentConn
            MySQLComm.Connection = MySQLConn

            ' The GUID is generated before the insert so that it can be both stored as id and
            ' returned to the caller.
            Dim sGuid As String = System.Guid.NewGuid.ToString

            MySQLConn.Open()
            MySQLComm.Connection = MySQLConn

            MySQLComm.CommandText = "INSERT INTO plans (id, title, description , category_id , dog_id, type, dos, doe, day1, day2, day3, day4, day5, day6, day7, id2, publisher, created, created_user, changed, changed_user) " &
                            " VALUES (@sguid, @planname , @descr, @category, @dogid , @plantype, @startdate, @enddate,  @wd1, @wd2, @wd3, @wd4, @wd5, @wd6, @wd7, @id2, @publisher, " &
                            " @currentdate , @username , @currentdate , @username )"

            MySQLComm.Parameters.AddWithValue("@sguid", sGuid)
            MySQLComm.Parameters.AddWithValue("@planname", sPlanName)
            MySQLComm.Parameters.AddWithValue("@dogid", sDogID)
            MySQLComm.Parameters.AddWithValue("@descr", sDescription)
            MySQLComm.Parameters.AddWithValue("@category", sCategoryID)
            MySQLComm.Parameters.AddWithValue("@plantype", sPlanType)
            ' The start and end dates are bound as Date values, unlike the created and changed
            ' columns, which receive the date string.
            MySQLComm.Parameters.AddWithValue("@startdate", dPlanStartDate)
            MySQLComm.Parameters.AddWithValue("@enddate", dPlanEndDate)
            ' day1 to day7 take the weekday strings as given; every one defaults to "1".
            MySQLComm.Parameters.AddWithValue("@wd1", sWd1)
            MySQLComm.Parameters.AddWithValue("@wd2", sWd2)
            MySQLComm.Parameters.AddWithValue("@wd3", sWd3)
            MySQLComm.Parameters.AddWithValue("@wd4", sWd4)
            MySQLComm.Parameters.AddWithValue("@wd5", sWd5)
            MySQLComm.Parameters.AddWithValue("@wd6", sWd6)
            MySQLComm.Parameters.AddWithValue("@wd7", sWd7)
            ' sPlanCode is stored in id2, the same column the pattern import uses for XML codes.
            MySQLComm.Parameters.AddWithValue("@id2", sPlanCode)
            MySQLComm.Parameters.AddWithValue("@publisher", sPublishername)
            MySQLComm.Parameters.AddWithValue("@username", sGlobalAccountName)
            MySQLComm.Parameters.AddWithValue("@currentdate", ConvertDate2SQL(Now))    'currentDate
            result = MySQLComm.ExecuteNonQuery
            AddEducationplan = sGuid

        Catch ex As Exception
            GeneralErrorHandling(ex, "n/a", "n/a", True)
            AddEducationplan = ""
        Finally
            MySQLConn.Dispose()
        End Try

    End Function

    'Löscht einen Bildungsplan
    '###########################################
    Function DeleteEducationplan(sPlanGUID As String) As Boolean
        ' Deletes the dependent rows before the plan itself: history, then planedelements, then
        ' plan2element, and finally plans. No transaction is used, so an exception partway through
        ' leaves the earlier deletes in effect and returns False.
        Dim MySQLConn As New SqlConnection
        Dim MySQLComm As New SqlCommand
        Dim sResult As String

        Try
            MySQLConn.ConnectionString = strCurrentConn
            MySQLComm.Connection = MySQLConn
            MySQLConn.Open()

            MySQLComm.CommandText = "DELETE FROM history WHERE plan_id = @id "
            ' The parameter collection is cleared before each statement, so @id is added to an
            ' empty collection every time.
            MySQLComm.Parameters.Clear()
            MySQLComm.Parameters.AddWithValue("@id", sPlanGUID)
            ' ExecuteNonQuery returns the affected row count as an Integer, which is converted
            ' into the String sResult.
            sResult = MySQLComm.ExecuteNonQuery

            MySQLComm.CommandText = "DELETE FROM planedelements WHERE plan_id = @id "
            MySQLComm.Parameters.Clear()
            MySQLComm.Parameters.AddWithValue("@id", sPlanGUID)
            sResult = MySQLComm.ExecuteNonQuery

            MySQLComm.CommandText = "DELETE FROM plan2element WHERE plan_id = @id "
            MySQLComm.Parameters.Clear()
            MySQLComm.Parameters.AddWithValue("@id", sPlanGUID)
            sResult = MySQLComm.ExecuteNonQuery


            MySQLComm.CommandText = "DELETE FROM plans WHERE id = @id "
            MySQLComm.Parameters.Clear()
            MySQLComm.Parameters.AddWithValue("@id", sPlanGUID)
            sResult = MySQLComm.ExecuteNonQuery
            ' True is returned even when no row matched sPlanGUID, because zero deleted rows does
            ' not raise an exception.
            DeleteEducationplan = True

        Catch ex As Exception
            GeneralErrorHandling(ex, "n/a", "n/a", True)
            DeleteEducationplan = False
        Finally
            MySQLConn.Close()
            MySQLConn.Dispose()
        End Try

    End Function

End Module
