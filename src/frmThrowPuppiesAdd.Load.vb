' When the form loads, it sizes and centers itself, fills every lookup list, and then reads the
' throw whose ID is shown in ThrowIDLabel into the fields. GetData needs the lists loaded first
' because it fills controls and looks up display names for linked records. The breeder, mother and
' father boxes keep their record ID in Tag, and "0" means none. A wait cursor is shown while this
' runs.
Imports System.Data.OleDb
Imports System.Data.SqlClient

Partial Public Class frmThrowPuppiesAdd
    Inherits System.Windows.Forms.Form


    Private Sub frmThrowPuppiesAdd_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        'first set the form width to the small width
        Me.Width = iFormSizeSmall
        Me.CenterToParent()

        Me.Cursor = Cursors.WaitCursor

        Dim CountryCode As String

        ' The client's country code is passed to LoadCountries together with the fixed "de"
        ' argument.
        CountryCode = GetClienCountry(sGlobalCustomerID)
        'Load Countries
        LoadCountries("de", CountryCode)

        'Load Genders
        LoadGenders()

        ' load Sources
        LoadSourceTextsToList()

        ' load Breeds
        LoadBreedTextsToList()

        ' load Locations 

        LoadAdressesToList()

        ' load adress visibility settings
        LoadAdressVisibility()

        ' load property lists
        LoadPropertiesToList(sGlobalCustomerID, "dogproperty", DogPropAComboBox)
        ' All three property combo boxes are filled from the same "dogproperty" list.
        LoadPropertiesToList(sGlobalCustomerID, "dogproperty", DogPropBComboBox)
        LoadPropertiesToList(sGlobalCustomerID, "dogproperty", DogPropCComboBox)

        ' load Data
        GetData(ThrowIDLabel.Text)


        Me.Cursor = Cursors.Default



    End Sub

    ''' <summary>
    ''' Every row that matches is copied into the controls, so the last row wins. If no row matches,
    ''' the controls keep their current values.
    ''' </summary>
    Private Sub GetData(ID As String)
        Dim myCommand As New SqlCommand
        Dim myConn As New SqlConnection
        Dim SQLString As String
        Dim reader As SqlDataReader

        myConn.ConnectionString = strCurrentConn
        myCommand.Connection = myConn

        SQLString = "SELECT * from throws WHERE throw_id = @throw_id"
        myCommand.CommandText = SQLString
        ' The ID is bound as a parameter rather than joined into the SQL text.
        myCommand.Parameters.AddWithValue("@throw_id", ID)

        myConn.Open()
        ' With CloseConnection, closing the reader also closes the connection.
        reader = myCommand.ExecuteReader(CommandBehavior.CloseConnection)
        Dim i As Integer = 0
        While reader.Read()
            'Throw Name  
            ThrownameText.Text = reader("throw_name").ToString

            ' KennelName and ID
            If reader("kennel_id").ToString <> "" And reader("kennel_id").ToString <> "0" Then
                ' Both an empty kennel_id and "0" count as no breeder, so Tag becomes "0" in
                ' either case.
                BreederTextBox.Text = GetBreederKennelNameCity(reader("kennel_id").ToString)
                BreederTextBox.Tag = reader("kennel_id").ToString
            Else
                BreederTextBox.Tag = "0"
            End If

            ' FemaleDog
            If reader("femaledog_id").ToString <> "" And reader("femaledog_id").ToString <> "0" Then
                MotherTextBox.Text = GetDogNameNicknameStudid(reader("femaledog_id").ToString)
                MotherTextBox.Tag = reader("femaledog_id").ToString
            Else
                MotherTextBox.Tag = "0"
            End If

            ' MaleDog
            If reader("maledog_id").ToString <> "" And reader("maledog_id").ToString <> "0" Then
                FatherTextBox.Text = GetDogNameNicknameStudid(reader("maledog_id").ToString)
                FatherTextBox.Tag = reader("maledog_id").ToString
            Else
                FatherTextBox.Tag = "0"
            End If

            ' Birthday
            If reader("thrown_date").ToString <> "" Then
                ' A stored date is shown and then locked. An empty date leaves the picker editable
                ' with its current value.
                ThrowDateTimePicker.Value = reader("thrown_date")
                ThrowDateTimePicker.Enabled = False
            End If


        End While
        myConn.Close()
        myConn = Nothing
    End Sub


End Class
