Imports System.Data.SqlClient

''' <summary>
''' Edits one propertiesvalues row (a dog's property or health value; id in the hidden lblID).
''' The inputs the chosen property shows (value_show1..6) are enabled. OK saves.
''' </summary>
Public Class frmPropertyValueEdit

    ''' <summary>
    ''' Fills the form from the propertiesvalues row whose id is in lblID, then sets which inputs
    ''' are enabled.
    ''' </summary>
    Private Sub frmPropertyValueEdit_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Using con As New SqlConnection(strCurrentConn)
            Dim cmd As New SqlCommand("SELECT * FROM propertiesvalues WHERE propertyvalues_id = @id", con)
            cmd.Parameters.AddWithValue("@id", lblID.Text)
            con.Open()
            Dim rdr As SqlDataReader = cmd.ExecuteReader(CommandBehavior.CloseConnection)
            ' With no matching row, Exit Sub still leaves through the Using, so the connection is
            ' disposed. ShowPropertyInputs is never reached, and the inputs keep their designer
            ' state.
            If Not rdr.Read() Then Exit Sub
            ' The property list is limited to the stored row's object_type, which fills @p0. The
            ' row's property_id is passed as the id to select.
            LoadListToCombo(PropertyComboBox, "SELECT property_name AS itemtext, property_id AS itemid FROM properties WHERE client_id = @client_id AND object_type = @p0 ORDER BY itemorder", rdr("property_id").ToString, rdr("object_type").ToString)
            FreetextTextBox.Text = rdr("value_freetext").ToString
            ' The stored list value waits in the Tag rather than being selected here. List entries
            ' depend on the property and are only loaded in ShowPropertyInputs, which reads this
            ' Tag back as the id to select.
            ListComboBox.Tag = rdr("value_listtext").ToString
            Number1TextBox.Text = rdr("value_number1").ToString
            Number2TextBox.Text = rdr("value_number2").ToString
            Number3TextBox.Text = rdr("value_number3").ToString
            SetPickerDate(ValueDatePicker, rdr("value_date"))
            SetPickerDate(MeasureDatePicker, rdr("measure_date"))
            MeasureNameTextBox.Text = rdr("measure_name").ToString
            WeblinkTextBox.Text = rdr("measure_weblink").ToString
            NotesTextBox.Text = rdr("measure_notes").ToString
        End Using
        ' Called after the Using has closed the load's reader and connection, because
        ' ShowPropertyInputs opens its own.
        ShowPropertyInputs()
    End Sub

    ''' <summary>
    ''' Runs once at load and again whenever the user commits another property. It reloads that
    ''' property's list entries and then enables each input whose value_show column is "1".
    ''' </summary>
    Private Sub ShowPropertyInputs() Handles PropertyComboBox.SelectionChangeCommitted
        Dim sPropertyID As String = ComboID(PropertyComboBox)
        ' ListComboBox.Tag keeps the value loaded from the row, so after a property change the
        ' same id is requested in the new list.
        LoadListToCombo(ListComboBox, "SELECT itemvalue AS itemtext, properties_valuelist_Id AS itemid FROM properties_valuelist WHERE property_Id = @p0 ORDER BY itemorder", CStr(ListComboBox.Tag), sPropertyID)
        ' The order must follow value_show1..6, since input i-1 belongs to column i. For example,
        ' value_show4 = "1" enables Number3TextBox.
        Dim aInputs() As Control = {FreetextTextBox, ListComboBox, Number1TextBox, Number2TextBox, Number3TextBox, ValueDatePicker}
        Using con As New SqlConnection(strCurrentConn)
            Dim cmd As New SqlCommand("SELECT * FROM properties WHERE property_id = @id", con)
            cmd.Parameters.AddWithValue("@id", sPropertyID)
            con.Open()
            Dim rdr As SqlDataReader = cmd.ExecuteReader(CommandBehavior.CloseConnection)
            ' When no property row is found, bFound is False and AndAlso never reads the reader,
            ' so all six inputs are disabled.
            Dim bFound As Boolean = rdr.Read()
            For i As Integer = 1 To 6
                aInputs(i - 1).Enabled = bFound AndAlso rdr("value_show" & i).ToString = "1"
            Next
        End Using
    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        ' "0" means no property was chosen. The save is refused with a message and the form stays
        ' open.
        If ComboID(PropertyComboBox) = "0" Then
            MessageBox.Show(sGlobalResourceTextCommonMissingDataInField, AppName)
            Exit Sub
        End If
        Try
            Using con As New SqlConnection(strCurrentConn)
                Dim cmd As New SqlCommand("UPDATE propertiesvalues SET property_id = @property_id, value_freetext = @value_freetext, value_listtext = @value_listtext," &
                                          " value_number1 = @value_number1, value_number2 = @value_number2, value_number3 = @value_number3, value_date = @value_date," &
                                          " measure_date = @measure_date, measure_name = @measure_name, measure_weblink = @measure_weblink, measure_notes = @measure_notes," &
                                          " changed = GETDATE(), changed_user = @accountname WHERE propertyvalues_id = @id", con)
                cmd.Parameters.AddWithValue("@id", lblID.Text)
                cmd.Parameters.AddWithValue("@property_id", ComboID(PropertyComboBox))
                cmd.Parameters.AddWithValue("@value_freetext", FreetextTextBox.Text)
                cmd.Parameters.AddWithValue("@value_listtext", ComboID(ListComboBox))
                ' Number fields are passed as text exactly as typed. Disabled inputs are written
                ' too, so values hidden by a property change are still stored.
                cmd.Parameters.AddWithValue("@value_number1", Number1TextBox.Text)
                cmd.Parameters.AddWithValue("@value_number2", Number2TextBox.Text)
                cmd.Parameters.AddWithValue("@value_number3", Number3TextBox.Text)
                cmd.Parameters.AddWithValue("@value_date", PickerDate(ValueDatePicker))
                cmd.Parameters.AddWithValue("@measure_date", PickerDate(MeasureDatePicker))
                cmd.Parameters.AddWithValue("@measure_name", MeasureNameTextBox.Text)
                cmd.Parameters.AddWithValue("@measure_weblink", WeblinkTextBox.Text)
                cmd.Parameters.AddWithValue("@measure_notes", NotesTextBox.Text)
                cmd.Parameters.AddWithValue("@accountname", sGlobalAccountName)
                con.Open()
                cmd.ExecuteNonQuery()
            End Using
            ' The log entry is written only after the update ran. Any exception goes to
            ' GeneralErrorHandling and leaves the form open without a DialogResult.
            CreateNewLogEntry("propertyvalue", lblID.Text, "edit", sGlobalAccountID, sGlobalCustomerID)
            Me.DialogResult = DialogResult.OK
            Me.Close()
        Catch ex As Exception
            GeneralErrorHandling(ex, "propertyvalue", lblID.Text)
        End Try
    End Sub

End Class
