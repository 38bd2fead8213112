' Edits one honor record of a dog for the current client. When the form loads it fills the
' visibility, category and honor-type combo boxes, then reads the row from dogs_honors and selects
' its stored IDs in those lists. Selecting a category reloads the honor-type list, so categories
' must be loaded and chosen before the honor type. OK writes every field back with an UPDATE, adds
' names and sort orders looked up for the chosen type and category, writes a log entry and closes
' the dialog with OK.
Imports System.Data.SqlClient
Public Class frmHonorEdit

    ''' <summary>
    ''' Display text of the placeholder item that heads both the category and the honor-type lists,
    ''' with ItemData "0".
    ''' </summary>
    Private sResourceTextNoEntry As String = "<kein Eintrag>"

    ''' <summary>
    ''' Display texts for the visibility choice; Load pairs them with the stored values "1" and "0".
    ''' </summary>
    Private sResourceTextYes = "Ja"
    Private sResourceTextNo = "Nein"

    Private Sub frmHonorEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        VisibleComboBox.Items.Add(New MyListItemStringData(sResourceTextYes, "1"))
        VisibleComboBox.Items.Add(New MyListItemStringData(sResourceTextNo, "0"))
        ' Index 1 is "Nein" (value "0"), which stays selected unless GetData finds a row whose
        ' visible value matches an item.
        VisibleComboBox.SelectedIndex = 1
        ' Must run before GetData, because GetData can only select IDs already in the list. Its
        ' final selection of "0" fires the category handler, which loads the honor types for
        ' category "0".
        LoadHonorCategoriesToList(sGlobalCustomerID)
        ' The record key is taken from IDLabel, so its text has to be set before the form loads.
        GetData(Me.IDLabel.Text)
    End Sub
    ''' <summary>
    ''' Reads the honor row matching both the ID and the global customer ID and copies each column
    ''' into its control. If no row matches, the controls keep their defaults. If several rows
    ''' matched, the last one would win.
    ''' </summary>
    Private Sub GetData(ByVal ElementID As String)
        Dim ReadSQLCommand As New SqlCommand
        Dim ReadConnection As New SqlConnection
        ReadConnection.ConnectionString = strCurrentConn
        ReadSQLCommand.Connection = ReadConnection
        Dim strReadSQL As String = "SELECT * FROM dogs_honors WHERE honor_id = @honor_id AND client_id = @client_id"
        ReadSQLCommand.CommandText = strReadSQL
        ReadSQLCommand.Parameters.Add("@honor_id", SqlDbType.NVarChar).Value = If(ElementID, "")
        ReadSQLCommand.Parameters.Add("@client_id", SqlDbType.NVarChar).Value = If(sGlobalCustomerID, "")
        ' The open happens outside the Try, so a connection failure is not caught here and
        ' propagates to Load.
        ReadConnection.Open()
        Try
            Dim reader As SqlDataReader = ReadSQLCommand.ExecuteReader(CommandBehavior.CloseConnection)
            Dim count As Integer = 0
            While reader.Read
                ' The category is selected first because that fires the reload of HonorsComboBox.
                ' Selecting the type before it would be wiped out by the reload.
                SelectItemInList(reader("honorcategory_id").ToString, Me.CategoriesComboBox)
                ' If the stored type is not among the types of the stored category, the
                ' placeholder selected by the reload stays.
                SelectItemInList(reader("honortype_id").ToString, Me.HonorsComboBox)
                HonorDatePicker.Value = reader("honor_date")
                EventTextBox.Text = reader("event").ToString
                EventLocationTextBox.Text = reader("event_location").ToString
                JudgeNameTextBox.Text = reader("judge_name").ToString
                DescrTextBox.Text = reader("description").ToString
                NotesTextBox.Text = reader("notes").ToString
                SelectVisibleInList(reader("visible").ToString)
                ' Builds the status text from the created and changed timestamps and user names.
                StatusInfoLabel.Text = ShowDataRecordStatusInfo(reader("created"), reader("changed"), reader("created_user").ToString, reader("changed_user").ToString)
            End While
        Catch ex As Exception
            ' Any read or conversion error is shown as a message, and the form stays open with
            ' whatever fields were filled before the error.
            MessageBox.Show(ex.Message, AppName)
        Finally
            ReadConnection.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the category list: placeholder "0" first, then this client's categories in
    ''' sortorder, with the placeholder selected. It has no Catch, so database errors reach the
    ''' caller.
    ''' </summary>
    Private Sub LoadHonorCategoriesToList(ByVal sCustomerID As String)
        Dim ReadSQLCommand As New SqlCommand
        Dim ReadConnection As SqlConnection
        CategoriesComboBox.Items.Clear()

        CategoriesComboBox.Items.Add(New MyListItemStringData(sResourceTextNoEntry, "0"))
        ReadConnection = New SqlConnection
        ReadConnection.ConnectionString = strCurrentConn
        ReadSQLCommand.Connection = ReadConnection
        Dim strReadSQL As String = "SELECT * FROM system_honorcategories WHERE client_id = @client_id ORDER by sortorder"
        ReadSQLCommand.CommandText = strReadSQL
        ReadSQLCommand.Parameters.Add("@client_id", SqlDbType.NVarChar).Value = If(sCustomerID, "")
        ReadConnection.Open()
        Try
            Dim reader As SqlDataReader = ReadSQLCommand.ExecuteReader(CommandBehavior.CloseConnection)
            Dim count As Integer = 0
            While reader.Read
                CategoriesComboBox.Items.Add(New MyListItemStringData(reader("name1").ToString, reader("honorcategory_id").ToString))
            End While
        Finally
            ReadConnection.Close()
        End Try
        ReadConnection = Nothing
        ' Moving from no selection to index 0 raises SelectedIndexChanged, which in turn
        ' repopulates the honor-type list.
        SelectItemInList("0", CategoriesComboBox)
    End Sub
    ''' <summary>
    ''' Rebuilds the honor-type list the same way, limited to one client and one category. Category
    ''' "0" lists only the types stored under that ID, if any.
    ''' </summary>
    Private Sub LoadHonorsToList(ByVal sCustomerID As String, sCategoryID As String)
        Dim ReadSQLCommand As New SqlCommand
        Dim ReadConnection As SqlConnection
        HonorsComboBox.Items.Clear()

        HonorsComboBox.Items.Add(New MyListItemStringData(sResourceTextNoEntry, "0"))
        ReadConnection = New SqlConnection
        ReadConnection.ConnectionString = strCurrentConn
        ReadSQLCommand.Connection = ReadConnection
        Dim strReadSQL As String
        strReadSQL = "SELECT * FROM system_honortypes WHERE client_id = @client_id AND honorcategory_id = @honorcategory_id   ORDER by sortorder"

        ReadSQLCommand.CommandText = strReadSQL
        ReadSQLCommand.Parameters.Add("@client_id", SqlDbType.NVarChar).Value = If(sCustomerID, "")
        ReadSQLCommand.Parameters.Add("@honorcategory_id", SqlDbType.NVarChar).Value = If(sCategoryID, "")
        ReadConnection.Open()
        Try
            Dim reader As SqlDataReader = ReadSQLCommand.ExecuteReader(CommandBehavior.CloseConnection)
            Dim count As Integer = 0
            While reader.Read
                HonorsComboBox.Items.Add(New MyListItemStringData(reader("name1").ToString, reader("honortype_id").ToString))
            End While
        Finally
            ReadConnection.Close()
        End Try
        ReadConnection = Nothing
        SelectItemInList("0", HonorsComboBox)
    End Sub
    ''' <summary>
    ''' Scans the items linearly and compares each ItemData string with the ID. The loop does not
    ''' stop at a match, so with duplicate IDs the last one is selected. With no match, the current
    ''' selection is kept. Every item must be a MyListItemStringData for the cast to work.
    ''' </summary>
    Private Sub SelectItemInList(ByVal sSelectID As String, ByVal oListobject As System.Windows.Forms.ComboBox)
        For i = 0 To oListobject.Items.Count - 1 Step 1
            Dim SelectedItem As MyListItemStringData = oListobject.Items(i)
            If sSelectID = SelectedItem.ItemData Then
                oListobject.SelectedIndex = i
            End If
        Next
    End Sub

    ''' <summary>
    ''' Every category change reloads the type list and resets it to the placeholder, discarding the
    ''' previously chosen type.
    ''' </summary>
    Private Sub CategoriesComboBox_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles CategoriesComboBox.SelectedIndexChanged
        Dim SelectedItem As MyListItemStringData = CategoriesComboBox.SelectedItem
        Dim sSelectID As String = SelectedItem.ItemData
        LoadHonorsToList(sGlobalCustomerID, sSelectID)
    End Sub
    ''' <summary>
    ''' Same matching as SelectItemInList, fixed to the visibility list; the stored value must be
    ''' exactly "1" or "0" to match.
    ''' </summary>
    Private Sub SelectVisibleInList(ByVal sSelectID As String)
        For i = 0 To VisibleComboBox.Items.Count - 1 Step 1
            Dim SelectedItem As MyListItemStringData = VisibleComboBox.Items(i)
            If sSelectID = SelectedItem.ItemData Then
                VisibleComboBox.SelectedIndex = i
            End If
        Next
    End Sub
    ''' <summary>
    ''' Takes the ItemData of the three selected items and saves all fields. On success it logs the
    ''' edit and closes with DialogResult OK; on failure it leaves the dialog open.
    ''' </summary>
    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        Dim UpdateSQLCommand As New SqlCommand
        Dim UpdateConnection As New SqlConnection
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim columnsAffectedCount As Integer
            Dim SelectedCategoryItem As MyListItemStringData = CategoriesComboBox.SelectedItem
            Dim SelectedCategoryID As String = SelectedCategoryItem.ItemData
            Dim SelectedHonorItem As MyListItemStringData = HonorsComboBox.SelectedItem
            Dim SelectedHonorID As String = SelectedHonorItem.ItemData
            Dim SelectedVisibleItem As MyListItemStringData = VisibleComboBox.SelectedItem
            Dim SelectedVisibleID As String = SelectedVisibleItem.ItemData


            UpdateConnection.ConnectionString = strCurrentConn
            UpdateConnection.Open()

            UpdateSQLCommand.Connection = UpdateConnection
            ' The update matches on honor_id alone, and the server sets changed with GETDATE().
            UpdateSQLCommand.CommandText = "UPDATE dogs_honors SET " & _
            " honorcategory_id = @honorcategory_id ,  honortype_id = @honortype_id ,  honor_date = @honor_date ,  event = @event , " & _
            " event_location = @event_location ,  judge_name = @judge_name ,  description = @description ,  notes = @notes , " & _
            " visible = @visible ,  honorname1 = @honorname1 ,  honorname2 = @honorname2 ,  honorname3 = @honorname3 , " & _
            " honorshortname1 = @honorshortname1 ,  honorshortname2 = @honorshortname2 ,  honorshortname3 = @honorshortname3 , " & _
            " typeorder = @typeorder ,  categoryorder = @categoryorder , " & _
            " changed_user = @changed_user, " & _
            " changed = GETDATE() " & _
            " WHERE honor_id = @honor_id"
            UpdateSQLCommand.Parameters.Add("@honorcategory_id", SqlDbType.NVarChar).Value = SelectedCategoryID
            UpdateSQLCommand.Parameters.Add("@honortype_id", SqlDbType.NVarChar).Value = SelectedHonorID
            ' The Date type stores only the calendar day of the picker value and drops the time.
            UpdateSQLCommand.Parameters.Add("@honor_date", SqlDbType.Date).Value = HonorDatePicker.Value
            UpdateSQLCommand.Parameters.Add("@event", SqlDbType.NVarChar).Value = EventTextBox.Text
            UpdateSQLCommand.Parameters.Add("@event_location", SqlDbType.NVarChar).Value = EventLocationTextBox.Text
            UpdateSQLCommand.Parameters.Add("@judge_name", SqlDbType.NVarChar).Value = JudgeNameTextBox.Text
            UpdateSQLCommand.Parameters.Add("@description", SqlDbType.NVarChar).Value = DescrTextBox.Text
            UpdateSQLCommand.Parameters.Add("@notes", SqlDbType.NVarChar).Value = NotesTextBox.Text
            UpdateSQLCommand.Parameters.Add("@visible", SqlDbType.NVarChar).Value = SelectedVisibleID
            ' The type's names, short names and sort order, and the category's sort order, are
            ' looked up by ID and stored on the honor row along with the IDs.
            UpdateSQLCommand.Parameters.Add("@honorname1", SqlDbType.NVarChar).Value = GetHonortypeNamebyID(SelectedHonorID, "1")
            UpdateSQLCommand.Parameters.Add("@honorname2", SqlDbType.NVarChar).Value = GetHonortypeNamebyID(SelectedHonorID, "2")
            UpdateSQLCommand.Parameters.Add("@honorname3", SqlDbType.NVarChar).Value = GetHonortypeNamebyID(SelectedHonorID, "3")
            UpdateSQLCommand.Parameters.Add("@honorshortname1", SqlDbType.NVarChar).Value = GetHonortypeShortnamebyID(SelectedHonorID, "1")
            UpdateSQLCommand.Parameters.Add("@honorshortname2", SqlDbType.NVarChar).Value = GetHonortypeShortnamebyID(SelectedHonorID, "2")
            UpdateSQLCommand.Parameters.Add("@honorshortname3", SqlDbType.NVarChar).Value = GetHonortypeShortnamebyID(SelectedHonorID, "3")
            UpdateSQLCommand.Parameters.Add("@typeorder", SqlDbType.Int).Value = GetHonortypeSortorderbyID(SelectedHonorID)
            UpdateSQLCommand.Parameters.Add("@categoryorder", SqlDbType.Int).Value = GetHonorcategorySortorderbyID(SelectedCategoryID)
            UpdateSQLCommand.Parameters.Add("@changed_user", SqlDbType.NVarChar).Value = If(sGlobalAccountName, "")
            UpdateSQLCommand.Parameters.Add("@honor_id", SqlDbType.NVarChar).Value = If(IDLabel.Text, "")
            columnsAffectedCount = UpdateSQLCommand.ExecuteNonQuery()
            ' Reached only when ExecuteNonQuery returns without throwing, so failed updates are
            ' not logged.
            CreateNewLogEntry("honor", IDLabel.Text, "edit", sGlobalAccountID, sGlobalCustomerID, "", "", False)
        Catch ex As Exception
            GeneralErrorHandling(ex, "n/a", "n/a", True)
            Me.Cursor = Cursors.Default
            ' Leaving here skips setting DialogResult, so the dialog stays open for another try.
            ' The Finally block still closes the connection.
            Exit Sub
        Finally
            UpdateConnection.Close()
            UpdateConnection = Nothing
        End Try
        Me.Cursor = Cursors.Default
        ' The caller of ShowDialog gets OK only after a successful save.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub CancelButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelButton.Click
        ' Closes without writing anything to the database.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
