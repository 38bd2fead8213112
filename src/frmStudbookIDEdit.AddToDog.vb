Partial Class frmStudbookIDEdit

    ''' <summary>
    ''' Shows the dialog for a dog and stores the entered stud-book id; the newest id then becomes
    ''' the dog's main one. Returns the new identifier id, or "" when cancelled or not stored.
    ''' </summary>
    Public Function AddToDog(ByVal sDogID As String) As String
        Dim sID As String = ""
        CountriesComboBox.Tag = sGlobalPresetClientCountryID
        If Me.ShowDialog() <> DialogResult.OK Then Return ""
        Dim li As MyListItemStringData = CountriesComboBox.SelectedItem
        sID = StudBookIdentifierAddnew(sDogID, sGlobalCustomerID, sGlobalAccountName, li.ItemData, StudbookIDText.Text, ValidPicker.Value.ToString)
        If sID <> "" Then SetStudBookIdentifierNewestAsMainbyDogID(sDogID)
        Return sID
    End Function

End Class
