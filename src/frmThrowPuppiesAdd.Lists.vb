Partial Public Class frmThrowPuppiesAdd

    ''' <summary>The combo box of puppy row iRow named sPrefix & iRow & "ComboBox", e.g. DogGender3ComboBox.</summary>
    Private Function RowCombo(ByVal sPrefix As String, ByVal iRow As Integer) As ComboBox
        ' Find searches nested containers as well. With no control of that name the array is empty
        ' and (0) throws, and a control of another type makes CType throw. For example,
        ' RowCombo("Adress", 7) returns Adress7ComboBox.
        Return CType(Me.Controls.Find(sPrefix & iRow & "ComboBox", True)(0), ComboBox)
    End Function

    ''' <summary>Selects the item whose ItemData is sID, else the first item.</summary>
    Private Sub SelectComboItem(ByVal oCombo As ComboBox, ByVal sID As String)
        ' Every item must be a MyListItemStringData. The first match wins, so with duplicate ids
        ' the earlier item is selected.
        For i As Integer = 0 To oCombo.Items.Count - 1
            If CType(oCombo.Items(i), MyListItemStringData).ItemData = sID Then
                oCombo.SelectedIndex = i
                Exit Sub
            End If
        Next
        ' An id that is not present falls back to item 0, which is the no-entry item for lists
        ' built by LoadComboFromSQL. An empty combo keeps no selection.
        If oCombo.Items.Count > 0 Then oCombo.SelectedIndex = 0
    End Sub

    ''' <summary>Fills oCombo with the no-entry item plus one item per row of sSQL (text from oText, id column), then selects sSelectID.</summary>
    Private Sub LoadComboFromSQL(ByVal oCombo As ComboBox, ByVal sSQL As String, ByVal oText As Func(Of SqlClient.SqlDataReader, String), ByVal sIDColumn As String,
                                 ByVal sSelectID As String, ParamArray aValues() As Object)
        ' Clearing first means a reload replaces the items instead of appending, which matters
        ' because the trait lists are reloaded on every trait change.
        oCombo.Items.Clear()
        ' The "0" no-entry item always comes first, so the fallback selection lands on it. The
        ' save treats "0" as nothing chosen.
        oCombo.Items.Add(New MyListItemStringData(sResourceTextNoEntry, "0"))
        Try
            Dim rd As SqlClient.SqlDataReader = OpenReader(sSQL, aValues)
            Do While rd.Read()
                oCombo.Items.Add(New MyListItemStringData(oText(rd), rd(sIDColumn).ToString))
            Loop
        Catch ex As Exception
            ' On a failed query the error is reported, and the combo keeps the no-entry item plus
            ' any rows read before the failure. Selection still runs afterwards.
            GeneralErrorHandling(ex)
        End Try
        SelectComboItem(oCombo, sSelectID)
    End Sub

    Private Sub LoadCountries(ByVal sLanguage As String, ByVal sSelectID As String)
        ' The id is the SG_ISO2 code, so sSelectID must be such a code, and rows with an empty
        ' code are left out. Name X, code AB and second name Y give "X - AB (Y)".
        LoadComboFromSQL(CountriesComboBox, "SELECT * FROM system_countries WHERE SG_ISO2 <> '' ORDER BY SG_NAMKD",
                         Function(r) r("SG_NAMKD").ToString & " - " & r("SG_ISO2").ToString & " (" & r("SG_NAMKE").ToString & ")", "SG_ISO2", sSelectID)
    End Sub

    ''' <summary>
    ''' Female ("1") is item 0, so every gender box starts on female. AddRange appends, so a second
    ''' call would double the items.
    ''' </summary>
    Private Sub LoadGenders()
        For i As Integer = 1 To 10
            RowCombo("DogGender", i).Items.AddRange({New MyListItemStringData(sResourceTextFemale, "1"), New MyListItemStringData(sResourceTextMale, "2")})
            RowCombo("DogGender", i).SelectedIndex = 0
        Next
    End Sub

    ''' <summary>
    ''' Yes ("1") is preselected. The save only uses this value when it creates a new address.
    ''' </summary>
    Private Sub LoadAdressVisibility()
        For i As Integer = 1 To 10
            RowCombo("PersonVisible", i).Items.AddRange({New MyListItemStringData(sResourceTextYes, "1"), New MyListItemStringData(sResourceTextNo, "0")})
            RowCombo("PersonVisible", i).SelectedIndex = 0
        Next
    End Sub

    ''' <summary>The sources already used for the client's dogs, to pick from or to type a new one.</summary>
    Private Sub LoadSourceTextsToList()
        ' Unlike the loaders above, this one has no error handling and no no-entry item, and it
        ' appends, so a repeated call duplicates the sources.
        Dim rd As SqlClient.SqlDataReader = OpenReader("SELECT DISTINCT source FROM dogs WHERE client_id = @p0 AND source <> '' ORDER BY source", sGlobalCustomerID)
        Do While rd.Read()
            SourceTextBox.Items.Add(rd("source").ToString)
        Loop
    End Sub

    Private Sub LoadBreedTextsToList()
        ' The client's breed from GetClientDogBreedID is preselected, and an id not in the list
        ' falls back to the no-entry item.
        LoadComboFromSQL(BreedText, "SELECT * FROM system_breeds ORDER BY name1", Function(r) r("name1").ToString, "breed_id", GetClientDogBreedID(sGlobalCustomerID))
    End Sub

    Private Sub LoadAdressesToList()
        For i As Integer = 1 To 10
            ' Each of the ten rows runs the same query on its own, and every row starts on the
            ' no-entry item "0".
            LoadComboFromSQL(RowCombo("Adress", i), "SELECT * FROM persons WHERE client_id = @p0 ORDER BY lname, fname",
                             Function(r) r("lname").ToString & " " & r("fname").ToString & " - " & r("town").ToString, "person_id", "0", sGlobalCustomerID)
        Next
    End Sub

    Private Sub LoadPropertiesToList(ByVal sClientID As String, ByVal sObjectType As String, ByVal oCombo As ComboBox)
        ' Property_name breaks ties in itemorder, so properties with equal itemorder appear
        ' alphabetically.
        LoadComboFromSQL(oCombo, "SELECT * FROM properties WHERE client_id = @p0 AND object_type = @p1 ORDER BY itemorder, property_name",
                         Function(r) r("property_name").ToString, "property_id", "0", sClientID, sObjectType)
    End Sub

    ''' <summary>Fills the ten per-puppy value lists of trait A, B or C with the values of the chosen trait, preset item selected.</summary>
    Private Sub DogPropComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles DogPropAComboBox.SelectedIndexChanged, DogPropBComboBox.SelectedIndexChanged, DogPropCComboBox.SelectedIndexChanged
        Dim oCombo As ComboBox = CType(sender, ComboBox)
        ' When the selection is cleared, SelectedItem is Nothing and there is nothing to load.
        If oCombo.SelectedItem Is Nothing Then Exit Sub
        Dim sPropertyID As String = CType(oCombo.SelectedItem, MyListItemStringData).ItemData
        ' An empty preset becomes "0", so the rows start on the no-entry item. Otherwise the
        ' preset entry is selected in each row.
        Dim sPreset As String = PublicGetPresetPropertyListItembyPropertyID(sPropertyID)
        For i As Integer = 1 To 10
            ' The first eight characters map the sender to its row prefix: "DogPropBComboBox"
            ' gives "DogPropB", so row 3 is DogPropB3ComboBox.
            LoadComboFromSQL(RowCombo(oCombo.Name.Substring(0, 8), i),
                             "SELECT * FROM properties_valuelist WHERE client_id = @p0 AND property_id = @p1 ORDER BY itemorder",
                             Function(r) r("itemvalue").ToString, "properties_valuelist_id", If(sPreset = "", "0", sPreset), sGlobalCustomerID, sPropertyID)
        Next
    End Sub

    ''' <summary>Trims the puppy's name and, when it is filled, gives every list of its row a selection.</summary>
    Private Sub DogNameTextBox_Leave(sender As Object, e As EventArgs) _
        Handles DogName1TextBox.Leave, DogName2TextBox.Leave, DogName3TextBox.Leave, DogName4TextBox.Leave, DogName5TextBox.Leave,
                DogName6TextBox.Leave, DogName7TextBox.Leave, DogName8TextBox.Leave, DogName9TextBox.Leave, DogName10TextBox.Leave
        Dim oText As TextBox = CType(sender, TextBox)
        ' Writing the trimmed text back turns a name of only blanks into an empty one, so the save
        ' skips that row.
        oText.Text = oText.Text.Trim
        If oText.Text = "" Then Exit Sub
        ' The row number comes from the box name, e.g. "DogName10TextBox" gives 10.
        Dim iRow As Integer = CInt(oText.Name.Replace("DogName", "").Replace("TextBox", ""))
        For Each sPrefix As String In {"DogGender", "DogPropA", "DogPropB", "DogPropC", "Adress", "PersonVisible"}
            ' Only boxes with no selection and at least one item are set to their first item.
            ' Existing choices are kept, and the save can read ItemData from every list of a named
            ' row.
            If RowCombo(sPrefix, iRow).SelectedItem Is Nothing And RowCombo(sPrefix, iRow).Items.Count > 0 Then RowCombo(sPrefix, iRow).SelectedIndex = 0
        Next
    End Sub

    Private Sub CloseButton_Click(sender As Object, e As EventArgs) Handles CloseButton.Click
        Me.Close()
    End Sub

    ''' <summary>Widens the window to the designer width, showing the owner and address columns.</summary>
    Private Sub ShowMoreButton_Click(sender As Object, e As EventArgs) Handles ShowMoreButton.Click
        ' This sets the client area to a fixed 1451, while HideMoreButton sets the outer Width
        ' from iFormSizeSmall.
        Me.ClientSize = New Size(1451, Me.ClientSize.Height)
    End Sub

    Private Sub HideMoreButton_Click(sender As Object, e As EventArgs) Handles HideMoreButton.Click
        Me.Width = iFormSizeSmall
    End Sub


End Class
