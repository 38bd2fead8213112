' Edits one kennel record in a modal dialog. On load it fills the address, account, language and
' yes/no combo boxes, then reads the kennels row whose kennel_id is in lblID into the text boxes
' and combo selections, and lists its kennel_persons rows in the grid. The combo lists must be
' filled before GetData runs, because each Select...InList helper can only pick among items that
' already exist. OK writes every field back with one parameterized UPDATE, logs the edit and
' closes with DialogResult.OK. The persons grid has its own add, edit and remove commands, and
' each one reloads the grid from kennel_persons.
Imports System.Data.SqlClient

Public Class frmKennelsEdit
    ''' <summary>
    ''' Byte buffer that is reset to Nothing each time the form loads.
    ''' </summary>
    Private Puffer As Byte()
    Private sPictureFile As String
    ''' <summary>
    ''' Display text of the placeholder entry in AccountComboBox, whose ItemData is "0".
    ''' </summary>
    Private sResourceTextNoLogin = "<kein Login>"
    ''' <summary>
    ''' Display text of the placeholder entry in AdressComboBox, whose ItemData is "0".
    ''' </summary>
    Private sResourceTextNoAdress = "<keine Adresse>"
    ''' <summary>
    ''' Labels for the yes/no combo items whose ItemData codes are "1" and "0". Only the codes are
    ''' saved; these texts are only shown.
    ''' </summary>
    Private sResourceTextYes As Object = "Ja"
    Private sResourceTextNo As Object = "Nein"

    Private sResourceTextChangeDocumentname As Object = "Geben Sie dem Dokument einen neuen Titel"

    ' document types / objecttypes
    Private sDocumentObjectType1 As String = "breeder"

    Private Sub frmKennelsEdit_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' reset memory buffer
        Puffer = Nothing

        ' The address and account lists are loaded before GetData so that the stored adress_id and
        ' account_id can be matched against their items.
        LoadAdressesToList(sGlobalCustomerID)
        LoadAccountsToList(sGlobalCustomerID)

        ' The language items carry the codes "de" and "fr" as ItemData. A stored code that matches
        ' neither leaves the default index 0 (Deutsch) selected.
        LanguageComboBox.Items.Add(New MyListItemStringData("Deutsch", "de"))
        LanguageComboBox.Items.Add(New MyListItemStringData("Francais", "fr"))
        LanguageComboBox.SelectedIndex = 0

        MapComboBox.Items.Add(New MyListItemStringData(sResourceTextYes, "1"))
        MapComboBox.Items.Add(New MyListItemStringData(sResourceTextNo, "0"))
        ' These defaults apply when GetData finds no row or a stored value matches no item: index
        ' 1 ("0") for map, active and visible, and index 0 ("1") for external.
        MapComboBox.SelectedIndex = 1

        ActiveComboBox.Items.Add(New MyListItemStringData(sResourceTextYes, "1"))
        ActiveComboBox.Items.Add(New MyListItemStringData(sResourceTextNo, "0"))
        ActiveComboBox.SelectedIndex = 1

        VisibleComboBox.Items.Add(New MyListItemStringData(sResourceTextYes, "1"))
        VisibleComboBox.Items.Add(New MyListItemStringData(sResourceTextNo, "0"))
        VisibleComboBox.SelectedIndex = 1

        ExteriorComboBox.Items.Add(New MyListItemStringData(sResourceTextYes, "1"))
        ExteriorComboBox.Items.Add(New MyListItemStringData(sResourceTextNo, "0"))
        ExteriorComboBox.SelectedIndex = 0

        ' The caller must set lblID before showing the form. With an unknown ID no kennel row is
        ' read and only the persons grid is queried.
        GetData(lblID.Text)
    End Sub

    ''' <summary>
    ''' Closes without running the UPDATE. Person rows that were added, edited or removed through
    ''' the grid commands are not reverted here.
    ''' </summary>
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub GetData(ByVal ID As String)
        ' get selected data

        Dim cmd As New SqlCommand
        Dim objConnection As New SqlConnection
        objConnection.ConnectionString = strCurrentConn
        cmd.Connection = objConnection
        Dim iCount As Integer
        Dim sSelect = ""

        ' kennel_id is bound as an NVarChar parameter, so the ID text from lblID is passed as it
        ' stands.
        sSelect = "SELECT * from kennels WHERE kennel_id = @id"
        cmd.CommandText = sSelect
        cmd.Parameters.Add("@id", SqlDbType.NVarChar).Value = ID
        Dim oReader As SqlDataReader = Nothing
        Try
            objConnection.Open()
            ' CloseConnection ties the connection to the reader, so closing the reader in Finally
            ' also closes the connection.
            oReader = cmd.ExecuteReader(CommandBehavior.CloseConnection)
            iCount = 0
            ' If more than one row matched, each row would overwrite the controls and the last row
            ' read would remain on screen.
            While oReader.Read
                KennelnameTextbox.Text = oReader.Item("kennel_name").ToString
                Award1Textbox.Text = oReader.Item("award1").ToString
                AdressTextTextBox.Text = oReader.Item("adress_text").ToString
                Phone1Textbox.Text = oReader.Item("phone1").ToString
                Phone2Textbox.Text = oReader.Item("phone2").ToString
                Email1Textbox.Text = oReader.Item("email1").ToString
                Email2Textbox.Text = oReader.Item("email2").ToString
                WebTextbox.Text = oReader.Item("web").ToString
                ID2TextBox.Text = oReader.Item("id2").ToString
                NotesTextbox.Text = oReader.Item("notes").ToString
                DescriptionTextbox.Text = oReader.Item("description").ToString
                SelectAdressInList(oReader.Item("adress_id").ToString)
                SelectLanguageInList(oReader.Item("language").ToString)
                SelectAccountInList(oReader.Item("account_id").ToString)
                SelectOnmapInList(oReader.Item("onmap").ToString)
                SelectActiveInList(oReader.Item("isactive").ToString)
                SelectExternalInList(oReader.Item("external").ToString)
                SelectVisibleInList(oReader.Item("visible").ToString)
                ' CDate requires created and changed to hold dates. A DBNull in either throws an
                ' exception, the handler below catches it, and the status label keeps its previous
                ' text.
                Me.StatusInfoLabel.Text = ShowDataRecordStatusInfo(CDate(oReader.Item("created")), CDate(oReader.Item("changed")), oReader.Item("created_user").ToString, oReader.Item("changed_user").ToString)
            End While

        Catch ex As Exception
            ' The error is reported and not rethrown, so the form still opens and the persons grid
            ' below still loads.
            GeneralErrorHandling(ex, "n/a", "n/a", True)
        Finally
            If oReader IsNot Nothing Then oReader.Close()
            objConnection.Close()
            objConnection = Nothing
        End Try

        ' This call sits outside the Try, so the grid is filled even when reading the kennel row
        ' failed.
        FillPersonList(ID)
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Daten aktualisieren


        Dim cmd As New SqlCommand
        Dim objConnection As New SqlConnection
        Dim sUpdate As String

        Cursor = Cursors.WaitCursor

        ' Single quotes in the kennel name become an acute accent before saving. The text box
        ' shows this change even if the save later fails and the dialog stays open.
        KennelnameTextbox.Text = Replace(KennelnameTextbox.Text, "'", "´")

        Try
            Dim sSuccess As String
            ' breeder_name is not edited on this form. It is written from whatever
            ' GetKennelActivePersons returns for this kennel ID, so it is recomputed on every
            ' save.
            Dim sPersons As String = GetKennelActivePersons(lblID.Text)

            ' Load gives every combo a selected item, so SelectedItem supplies an ItemData code
            ' here. Those codes ("0"/"1", language codes, person and account IDs) are what gets
            ' saved.
            Dim oAccountComboItemData As MyListItemStringData = AccountComboBox.SelectedItem
            Dim sAccountID As String = oAccountComboItemData.ItemData
            Dim oLanguageComboItemData As MyListItemStringData = LanguageComboBox.SelectedItem
            Dim sLanguageID As String = oLanguageComboItemData.ItemData
            Dim oMapComboItemData As MyListItemStringData = MapComboBox.SelectedItem
            Dim sMapID As String = oMapComboItemData.ItemData
            Dim oActiveComboItemData As MyListItemStringData = ActiveComboBox.SelectedItem
            Dim sActiveID As String = oActiveComboItemData.ItemData
            Dim oVisibleComboItemData As MyListItemStringData = VisibleComboBox.SelectedItem
            Dim sVisibleID As String = oVisibleComboItemData.ItemData
            Dim oAdressComboItemData As MyListItemStringData = AdressComboBox.SelectedItem
            Dim sAdressID As String = oAdressComboItemData.ItemData
            Dim oExteriorComboItemData As MyListItemStringData = ExteriorComboBox.SelectedItem
            Dim sExteriorID As String = oExteriorComboItemData.ItemData

            objConnection.ConnectionString = strCurrentConn
            objConnection.Open()

            ' Update
            cmd.Connection = objConnection
            ' The server stamps changed with GETDATE() and changed_user with the global account
            ' name. created and created_user are not touched.
            sUpdate = "UPDATE kennels " &
            "SET  kennel_name = @kennel_name ,  breeder_name = @breeder_name ,  phone1 = @phone1 ,  phone2 = @phone2 ,  email1 = @email1 ,  email2 = @email2 ,  web = @web ,  award1 = @award1 ,  notes = @notes ,  description = @description ,  adress_text = @adress_text ,  [external] = @external ,  language = @language ,  onmap = @onmap ,  isactive = @isactive ,  visible = @visible ,  id2 = @id2 ,  account_id = @account_id ,  adress_id = @adress_id ,  changed = GETDATE() ,  changed_user = @accountname  " &
            "WHERE kennel_id = @id "
            cmd.CommandText = sUpdate

            ' Every value, including the flag codes and the IDs, is sent as an NVarChar parameter.
            cmd.Parameters.Add("@id", SqlDbType.NVarChar).Value = lblID.Text
            cmd.Parameters.Add("@accountname", SqlDbType.NVarChar).Value = sGlobalAccountName
            cmd.Parameters.Add("@kennel_name", SqlDbType.NVarChar).Value = KennelnameTextbox.Text
            cmd.Parameters.Add("@phone1", SqlDbType.NVarChar).Value = Phone1Textbox.Text
            cmd.Parameters.Add("@phone2", SqlDbType.NVarChar).Value = Phone2Textbox.Text
            cmd.Parameters.Add("@email1", SqlDbType.NVarChar).Value = Email1Textbox.Text
            cmd.Parameters.Add("@email2", SqlDbType.NVarChar).Value = Email2Textbox.Text
            cmd.Parameters.Add("@web", SqlDbType.NVarChar).Value = WebTextbox.Text
            cmd.Parameters.Add("@award1", SqlDbType.NVarChar).Value = Award1Textbox.Text
            cmd.Parameters.Add("@adress_text", SqlDbType.NVarChar).Value = AdressTextTextBox.Text
            cmd.Parameters.Add("@notes", SqlDbType.NVarChar).Value = NotesTextbox.Text
            cmd.Parameters.Add("@description", SqlDbType.NVarChar).Value = DescriptionTextbox.Text
            cmd.Parameters.Add("@language", SqlDbType.NVarChar).Value = sLanguageID
            cmd.Parameters.Add("@onmap", SqlDbType.NVarChar).Value = sMapID
            cmd.Parameters.Add("@isactive", SqlDbType.NVarChar).Value = sActiveID
            cmd.Parameters.Add("@visible", SqlDbType.NVarChar).Value = sVisibleID
            cmd.Parameters.Add("@external", SqlDbType.NVarChar).Value = sExteriorID
            cmd.Parameters.Add("@account_id", SqlDbType.NVarChar).Value = sAccountID
            cmd.Parameters.Add("@adress_id", SqlDbType.NVarChar).Value = sAdressID
            cmd.Parameters.Add("@id2", SqlDbType.NVarChar).Value = ID2TextBox.Text
            cmd.Parameters.Add("@breeder_name", SqlDbType.NVarChar).Value = sPersons
            ' An UPDATE that matches no row raises no exception, so the edit log entry is still
            ' written and the dialog still closes with OK.
            sSuccess = CStr(cmd.ExecuteNonQuery)
            'Logging
            CreateNewLogEntry(sDocumentObjectType1, lblID.Text, "edit", sGlobalAccountID, sGlobalCustomerID, "", "", False)
        Catch ex As Exception
            ' Logging
            CreateNewLogEntry(sDocumentObjectType1, lblID.Text, "error by edit", sGlobalAccountID, sGlobalCustomerID, ex.Message, "", False)
            ' On failure the error is logged and shown, the cursor is reset and the method exits
            ' early. The dialog stays open for a retry or Cancel, and Finally still closes the
            ' connection.
            MessageBox.Show(GlobalTextCommonErrorMessage & ex.Message, AppName)
            Cursor = Cursors.Default
            Exit Sub
        Finally
            objConnection.Close()
            objConnection = Nothing
        End Try

        Cursor = Cursors.Default

        ' OK tells the caller that the UPDATE ran without an exception.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub LoadAdressesToList(ByVal sCustomerID As String)
        ' füllen der Comboliste mit Adressen des Clients

        Dim cmd As New SqlCommand
        Dim objConnection As New SqlConnection
        Dim iCount As Integer
        Dim sSelect As String
        Dim sCompany As String

        ' The list is cleared first, so the reload after AdressAddButton creates an address adds
        ' no duplicate entries.
        AdressComboBox.Items.Clear()
        ' 0-Eintrag einfügen
        AdressComboBox.Items.Add(New MyListItemStringData(sResourceTextNoAdress, "0"))
        objConnection.ConnectionString = strCurrentConn
        cmd.Connection = objConnection
        ' Every persons row of the client becomes one entry with person_id as ItemData. The
        ' kennel's adress_id is therefore either a person_id or the placeholder "0".
        sSelect = "SELECT * from persons WHERE client_id = @client_id"
        cmd.CommandText = sSelect
        cmd.Parameters.Add("@client_id", SqlDbType.NVarChar).Value = sCustomerID
        objConnection.Open()
        Dim oReader As SqlDataReader = cmd.ExecuteReader(CommandBehavior.CloseConnection)
        iCount = 0
        While oReader.Read
            ' Example: company "C", lname "L", fname "F" and town "T" give "C > L F - T". With an
            ' empty company the same row gives "L F - T".
            If oReader.Item("company").ToString <> "" Then
                sCompany = oReader.Item("company").ToString & " > " & oReader.Item("lname").ToString & " " & oReader.Item("fname").ToString
            Else
                sCompany = oReader.Item("lname").ToString & " " & oReader.Item("fname").ToString
            End If
            AdressComboBox.Items.Add(New MyListItemStringData(sCompany & " - " & oReader.Item("town").ToString, oReader.Item("person_id").ToString))
        End While


        objConnection.Close()
        objConnection = Nothing

        ' Vorgabe Select 0-Eintrag
        SelectAdressInList("0")
    End Sub

    Private Sub SelectAdressInList(ByVal sSelectID As String)
        ' Selektieren im Combofeld

        Dim oComboItemData As MyListItemStringData
        ' Linear scan over all items. When nothing matches, the current selection is kept. When
        ' several items carry the same ID, the last match wins because the loop does not stop
        ' early.
        For i = 0 To AdressComboBox.Items.Count - 1
            oComboItemData = AdressComboBox.Items(i)
            If sSelectID = oComboItemData.ItemData Then
                AdressComboBox.SelectedIndex = i
            End If
        Next
    End Sub

    ''' <summary>
    ''' Only the "0" placeholder is added here. A stored account_id other than "0" therefore finds
    ''' no match, the placeholder stays selected, and saving writes "0".
    ''' </summary>
    Private Sub LoadAccountsToList(ByVal sCustomerID As String)
        ' füllen der Comboliste mit Login-Accounts 

        AccountComboBox.Items.Clear()
        ' 0-Eintrag einfügen
        AccountComboBox.Items.Add(New MyListItemStringData(sResourceTextNoLogin, "0"))

        ' Vorgabe Select 0-Eintrag
        SelectAccountInList("0")
    End Sub

    Private Sub SelectAccountInList(ByVal sSelectID As String)
        ' Selektieren im Combofeld

        Dim oComboItemData As MyListItemStringData
        ' Same matching rule as SelectAdressInList. The list holds only the placeholder, so only
        ' "0" can match.
        For i = 0 To AccountComboBox.Items.Count - 1
            oComboItemData = AccountComboBox.Items(i)
            If sSelectID = oComboItemData.ItemData Then
                AccountComboBox.SelectedIndex = i
            End If
        Next
    End Sub

    Private Sub SelectLanguageInList(ByVal sSelectID As String)
        ' Selektieren im Combofeld

        Dim oComboItemData As MyListItemStringData
        ' The stored language text must equal "de" or "fr" exactly, including case, to change the
        ' selection.
        For i = 0 To LanguageComboBox.Items.Count - 1
            oComboItemData = LanguageComboBox.Items(i)
            If sSelectID = oComboItemData.ItemData Then
                LanguageComboBox.SelectedIndex = i
            End If
        Next
    End Sub

    Private Sub SelectOnmapInList(ByVal sSelectID As String)
        ' Selektieren im Combofeld

        Dim oComboItemData As MyListItemStringData
        ' The onmap value must read exactly "1" or "0" as text. Any other text keeps the default
        ' set in Load.
        For i = 0 To MapComboBox.Items.Count - 1
            oComboItemData = MapComboBox.Items(i)
            If sSelectID = oComboItemData.ItemData Then
                MapComboBox.SelectedIndex = i
            End If
        Next
    End Sub

    Private Sub SelectActiveInList(ByVal sSelectID As String)
        ' Selektieren im Combofeld

        Dim oComboItemData As MyListItemStringData
        ' Same exact text match against "1" and "0" for isactive.
        For i = 0 To ActiveComboBox.Items.Count - 1
            oComboItemData = ActiveComboBox.Items(i)
            If sSelectID = oComboItemData.ItemData Then
                ActiveComboBox.SelectedIndex = i
            End If
        Next
    End Sub

    Private Sub SelectVisibleInList(ByVal sSelectID As String)
        ' Selektieren im Combofeld

        Dim oComboItemData As MyListItemStringData
        ' Same exact text match against "1" and "0" for visible.
        For i = 0 To VisibleComboBox.Items.Count - 1
            oComboItemData = VisibleComboBox.Items(i)
            If sSelectID = oComboItemData.ItemData Then
                VisibleComboBox.SelectedIndex = i
            End If
        Next
    End Sub

    Private Sub SelectExternalInList(ByVal sSelectID As String)
        ' Selektieren im Combofeld

        Dim oComboItemData As MyListItemStringData
        ' Matches the stored external value against the ExteriorComboBox codes "1" and "0".
        For i = 0 To ExteriorComboBox.Items.Count - 1
            oComboItemData = ExteriorComboBox.Items(i)
            If sSelectID = oComboItemData.ItemData Then
                ExteriorComboBox.SelectedIndex = i
            End If
        Next
    End Sub

    Private Sub AdressAddButton_Click(sender As Object, e As EventArgs) Handles AdressAddButton.Click
        ' eine neue Adresse hinzufügen (neuer Datensatz, neue ID) 

        Dim frmEdit As New frmAdressesEdit
        Dim sID As String
        ' A new address record is created before the editor opens, with empty strings and a fixed
        ' "1" as arguments. An empty result skips the editor entirely.
        sID = CStr(AdressAddnew(sGlobalCustomerID, sGlobalAccountName, "", "", "", "", "", "", "1"))
        If sID <> "" Then
            Cursor = Cursors.WaitCursor
            ' The editor gets the new ID through its lblID and through FillGroups before it is
            ' shown.
            frmEdit.lblID.Text = sID
            frmEdit.FillGroups(sID)
            frmEdit.ShowDialog()
            ' The list is reloaded whatever the editor's result, so the new entry appears and is
            ' then selected by its ID.
            LoadAdressesToList(sGlobalCustomerID)
            SelectAdressInList(sID)
            Cursor = Cursors.Default
        End If
    End Sub

    Private Sub LoadAdressDataToForm(ByVal sADressID As String)
        ' Adressdaten in die Felder des Formulars einfügen 

        Dim cmd As New SqlCommand
        Dim objConnection As New SqlConnection
        Dim iCount As Integer
        Dim sSelect As String

        Cursor = Cursors.WaitCursor

        objConnection.ConnectionString = strCurrentConn
        cmd.Connection = objConnection
        sSelect = "SELECT * from persons WHERE person_id = @person_id"
        cmd.CommandText = sSelect
        cmd.Parameters.Add("@person_id", SqlDbType.NVarChar).Value = sADressID
        objConnection.Open()
        Dim oReader As SqlDataReader = cmd.ExecuteReader(CommandBehavior.CloseConnection)
        iCount = 0
        ' Only phone1, mobile, email and homepage are copied into Phone1, Phone2, Email1 and Web.
        ' Email2 and the address text are left alone, and if no row matches, every field keeps its
        ' value.
        While oReader.Read
            Phone1Textbox.Text = oReader.Item("phone1").ToString
            Phone2Textbox.Text = oReader.Item("mobile").ToString
            Email1Textbox.Text = oReader.Item("email").ToString
            WebTextbox.Text = oReader.Item("homepage").ToString
        End While


        objConnection.Close()
        objConnection = Nothing

        Cursor = Cursors.Default
    End Sub

    Private Sub CopyAdressContentButton_Click(sender As Object, e As EventArgs) Handles CopyAdressContentButton.Click
        ' Kopieren der Adressdaten in die Felder 

        Cursor = Cursors.WaitCursor
        ' The selected address overwrites contact fields the user may already have typed. The
        ' copied values reach the kennel row only when OK saves.
        Dim oComboItemData As MyListItemStringData = AdressComboBox.SelectedItem
        Dim sAdressID As String = oComboItemData.ItemData
        ' Adressdaten in Textfelder übertragen
        LoadAdressDataToForm(sAdressID)
        Cursor = Cursors.Default
    End Sub

    Private Sub HinzufügenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HinzufügenToolStripMenuItem.Click
        ' Person hinzufügen
        Dim sNewKennelPersonID As String

        ' After the reload the new row is selected, so the edit step acts on it.
        sNewKennelPersonID = KennelPersonAddnew(lblID.Text, sGlobalCustomerID, sGlobalAccountName)
        ' The grid is reloaded first so that the new row exists before the loop below tries to
        ' select it.
        FillPersonList(lblID.Text)
        PersonsDataGridView.ClearSelection()
        For Each oRow As DataGridViewRow In PersonsDataGridView.Rows
            ' Column 0 holds kennelperson_id as text, so the new ID is compared as a string. The
            ' Nothing check skips a row whose first cell is empty, such as a new-row placeholder.
            If oRow.Cells(0).Value IsNot Nothing AndAlso oRow.Cells(0).Value.ToString = sNewKennelPersonID Then oRow.Selected = True
        Next
        ' If no row matched, nothing is selected and the edit handler does nothing.
        BearbeitenToolStripMenuItem.PerformClick()

    End Sub

    Private Sub FillPersonList(ByVal sKennelID As String)
        ' Personenliste laden und anzeigen 

        Dim cmd As New SqlCommand
        Dim objConnection As New SqlConnection
        Dim sSelect As String
        Dim iCount As Integer
        Dim sLastPerson As String
        Dim sDateFrom As String
        Dim sDateUntil As String
        Dim row As Object()

        iCount = 0
        sLastPerson = ""
        ' The grid is cleared before the query, so after a database error it is empty rather than
        ' showing old rows.
        PersonsDataGridView.Rows.Clear()
        Try
            objConnection.ConnectionString = strCurrentConn
            cmd.Connection = objConnection
            ' Ordering by date_from descending puts the most recent period first.
            sSelect = "SELECT * FROM kennel_persons WHERE kennel_id = @kennel_id  ORDER BY date_from DESC"
            cmd.CommandText = sSelect
            cmd.Parameters.Add("@kennel_id", SqlDbType.NVarChar).Value = sKennelID
            objConnection.Open()
            Dim oReader As SqlDataReader = cmd.ExecuteReader(CommandBehavior.CloseConnection)

            While oReader.Read
                Dim sPersonText As String = oReader.Item("person_text").ToString
                ' Date values are shown as day.month.four-digit year. DBNull or any value IsDate
                ' rejects appears as an empty cell.
                If IsDate(oReader.Item("date_from")) Then
                    sDateFrom = Format(oReader.Item("date_from"), "dd.MM.yyyy")
                Else
                    sDateFrom = ""
                End If
                If IsDate(oReader.Item("date_until")) Then
                    sDateUntil = Format(oReader.Item("date_until"), "dd.MM.yyyy")
                Else
                    sDateUntil = ""
                End If

                ' Column order is id, person text, from, until. The edit and remove handlers read
                ' the id from Cells(0).
                row = New Object() {oReader.Item("kennelperson_id").ToString, sPersonText, sDateFrom, sDateUntil}
                PersonsDataGridView.Rows.Add(row)
                iCount += 1
            End While

        Catch ex As Exception
            GeneralErrorHandling(ex, "n/a", "n/a", True)
        Finally
            objConnection.Close()
            objConnection = Nothing
        End Try
        ' The resize steps also run after an error, so the grid layout is refreshed in every case.
        PersonsDataGridView.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCells
        PersonsDataGridView.AutoResizeColumnHeadersHeight()
        PersonsDataGridView.AutoResizeRows()
        PersonsDataGridView.Update()
    End Sub

    Private Sub BearbeitenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BearbeitenToolStripMenuItem.Click
        ' Bearbeiten der Personendaten, öffnet das Detailfenster
        If PersonsDataGridView.SelectedRows.Count > 0 Then
            Dim frmEdit As New frmKennelPersonEdit
            ' Only the first selected row is edited. Its kennelperson_id reaches the editor
            ' through IDLabel.
            frmEdit.IDLabel.Text = PersonsDataGridView.SelectedRows(0).Cells(0).Value.ToString
            frmEdit.ShowDialog()
            ' The grid is reloaded only when the editor returns OK, so a cancelled edit leaves the
            ' list as shown.
            If frmEdit.DialogResult = DialogResult.OK Then
                FillPersonList(lblID.Text)
            End If
            ' The dialog has already closed after ShowDialog; this call only ends the form object
            ' the handler created.
            frmEdit.Close()
        End If
    End Sub

    Private Sub PersonsDataGridView_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles PersonsDataGridView.CellDoubleClick
        ' A double-click reuses the menu command, so the same selected-row check applies.
        BearbeitenToolStripMenuItem.PerformClick()
    End Sub

    Private Sub EntfernenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EntfernenToolStripMenuItem.Click
        ' Eintrag wird aus der Personenliste der Zuchtstätte entfernt 
        Dim sMemberID As String = ""

        If PersonsDataGridView.SelectedRows.Count > 0 Then
            ' Only the first selected row is removed, identified by its kennelperson_id in column
            ' 0.
            sMemberID = PersonsDataGridView.SelectedRows(0).Cells(0).Value.ToString
            ' Person löschen 
            KennelPersonDelete(sMemberID, sGlobalCustomerID)

            ' KennelPersonDelete runs at once, independent of this form's OK or Cancel. The grid
            ' is then reloaded to show the result.
            FillPersonList(lblID.Text)
        End If
    End Sub

End Class
