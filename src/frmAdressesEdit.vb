Imports System.Data.SqlClient

''' <summary>
''' Edits one persons row (an address), keyed by the hidden lblID, which the caller sets before
''' showing the form.
''' </summary>
Public Class frmAdressesEdit

    ''' <summary>
    ''' Fills the boxes from the persons row whose person_id equals lblID.Text, so lblID must be set
    ''' before the form loads. If no row matches, every box keeps its designer value; if several
    ''' rows matched, the last one read would win.
    ''' </summary>
    Private Sub frmAdressesEdit_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Using oCon As New SqlConnection With {.ConnectionString = strCurrentConn}
            Dim cmd As New SqlCommand With {.Connection = oCon, .CommandText = "SELECT * FROM persons WHERE person_id = @id"}
            ' The id is sent as an NVarChar parameter, so the text in lblID is never spliced into
            ' the SQL.
            cmd.Parameters.Add("@id", SqlDbType.NVarChar).Value = lblID.Text
            oCon.Open()
            Dim oReader As SqlDataReader = cmd.ExecuteReader()
            While oReader.Read
                CompanyTextBox.Text = oReader.Item("company").ToString
                LNameTextBox.Text = oReader.Item("lname").ToString
                FNameTextBox.Text = oReader.Item("fname").ToString
                StreetTextBox.Text = oReader.Item("street").ToString
                ZIPTextBox.Text = oReader.Item("zip").ToString
                TownTextBox.Text = oReader.Item("town").ToString
                CountryTextBox.Text = oReader.Item("country").ToString
                Phone1TextBox.Text = oReader.Item("phone1").ToString
                MobileTextBox.Text = oReader.Item("mobile").ToString
                EmailTextBox.Text = oReader.Item("email").ToString
                HomepageTextBox.Text = oReader.Item("homepage").ToString
                ' The box is checked only when the column's text is exactly "1". A NULL column
                ' reads as "", which leaves it unchecked.
                VisibleCheckBox.Checked = (oReader.Item("visible").ToString = "1")
            End While
        End Using

    End Sub

    ''' <summary>
    ''' Lists the groups the address belongs to: the schema holds no address groups beside the
    ''' kennels, so these are the kennels that have the address among their persons.
    ''' </summary>
    Public Sub FillGroups(ByVal sID As String)

        ' Clearing first lets FillGroups be called again for another or the same id without
        ' doubling the entries.
        GroupsListBox.Items.Clear()
        Using oCon As New SqlConnection With {.ConnectionString = strCurrentConn}
            ' Returns one kennel name per kennel_persons row whose adress_id is sID. A kennel that
            ' lists the address twice appears twice, and names are sorted alphabetically.
            Dim cmd As New SqlCommand With {.Connection = oCon, .CommandText = "SELECT kennels.kennel_name FROM kennel_persons INNER JOIN kennels ON kennels.kennel_id = kennel_persons.kennel_id " &
                                      "WHERE kennel_persons.adress_id = @id ORDER BY kennels.kennel_name"}
            cmd.Parameters.Add("@id", SqlDbType.NVarChar).Value = sID
            oCon.Open()
            Dim oReader As SqlDataReader = cmd.ExecuteReader()
            While oReader.Read
                GroupsListBox.Items.Add(oReader.Item("kennel_name").ToString)
            End While
        End Using

    End Sub

    ''' <summary>
    ''' Saves the address, then the kennel persons' texts and breeder names that show it.
    ''' </summary>
    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click

        Cursor = Cursors.WaitCursor
        Try
            Using oCon As New SqlConnection With {.ConnectionString = strCurrentConn}
                Dim cmd As New SqlCommand With {.Connection = oCon, .CommandText = "UPDATE persons SET company = @company, lname = @lname, fname = @fname, street = @street, zip = @zip, " &
                                          "town = @town, country = @country, phone1 = @phone1, mobile = @mobile, email = @email, homepage = @homepage, " &
                                          "visible = @visible, changed = GETDATE(), changed_user = @accountname WHERE person_id = @id"}
                cmd.Parameters.Add("@id", SqlDbType.NVarChar).Value = lblID.Text
                ' Parameter names come from the box names: "CompanyTextBox" gives "@company",
                ' "Phone1TextBox" gives "@phone1", "ZIPTextBox" gives "@zip". A box renamed away
                ' from this pattern no longer matches its placeholder in the UPDATE.
                For Each oBox As TextBox In {CompanyTextBox, LNameTextBox, FNameTextBox, StreetTextBox, ZIPTextBox, TownTextBox, CountryTextBox,
                                            Phone1TextBox, MobileTextBox, EmailTextBox, HomepageTextBox}
                    cmd.Parameters.Add("@" & Replace(oBox.Name, "TextBox", "").ToLower, SqlDbType.NVarChar).Value = oBox.Text
                Next
                ' The checkbox is stored as 1 or 0, the same text that Load compares against "1".
                cmd.Parameters.Add("@visible", SqlDbType.Int).Value = If(VisibleCheckBox.Checked, 1, 0)
                cmd.Parameters.Add("@accountname", SqlDbType.NVarChar).Value = sGlobalAccountName
                oCon.Open()
                cmd.ExecuteNonQuery()
            End Using
            ' The log entry and the kennel-person updates run only after ExecuteNonQuery returned.
            ' A failed UPDATE therefore leaves no log entry.
            CreateNewLogEntry("adress", lblID.Text, "edit", sGlobalAccountID, sGlobalCustomerID, "", "", False)
            ' The persons row is already saved and its connection closed at this point, so
            ' anything these helpers read from persons sees the new name, first name and town.
            UpdateKennelPersonsAdressTextbyPersonID(lblID.Text, GetAdressNamePrenameCity(lblID.Text))
            UpdateKennelPersonsTextbyPersonID(lblID.Text)
        Catch ex As Exception
            ' On failure the cursor is reset and the form stays open with the user's edits.
            ' DialogResult is not set, so the caller does not see OK.
            GeneralErrorHandling(ex, "adress", lblID.Text)
            Cursor = Cursors.Default
            Exit Sub
        End Try
        Cursor = Cursors.Default

        ' OK tells the caller that the address was saved. The dialog closes only on the success
        ' path.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

End Class
