' Loads one record of system_honortypes by the ID shown in IDLabel into a dialog and writes the
' edited values back. On load, the visibility combo gets Yes/No items carrying "1"/"0" and the
' country combo is filled from system_countries. Only then does GetData read the record, because
' the Select...InList helpers can only match items that already exist. The OK button reads the
' ItemData of both selected items and runs a parameterized UPDATE. It then updates dependent honor
' data and writes a log entry before closing with DialogResult OK.
Imports System.Data.SqlClient


''' <summary>
''' Dialog zur Manipulation der honortypes-Datensätze
''' </summary>
Public Class frmHonorTypeEdit

    ''' <summary>
    ''' Display texts for the visibility combo; the database stores the paired values "1" and "0",
    ''' not these texts.
    ''' </summary>
    Private sResourceTextYes = "Ja"
    Private sResourceTextNo = "Nein"

    ''' <summary>
    ''' Both combos must be filled before GetData runs, since loading a record only selects entries
    ''' that are already in the lists.
    ''' </summary>
    Private Sub frmHonorTypeEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' -------------------------------------------------------------------------------------------------------
        ' Drop-Down-Felder abfüllen
        ' -------------------------------------------------------------------------------------------------------
        VisibleComboBox.Items.Add(New MyListItemStringData(sResourceTextYes, "1"))
        VisibleComboBox.Items.Add(New MyListItemStringData(sResourceTextNo, "0"))
        ' "No" stays selected when no row is found or the stored visible value is neither "1" nor
        ' "0".
        VisibleComboBox.SelectedIndex = 1

        ' Called with its defaults, so the list is ordered by the German name column and the "0"
        ' no-entry item is preselected.
        LoadCountries()

        ' -------------------------------------------------------------------------------------------------------
        ' Daten holen
        ' -------------------------------------------------------------------------------------------------------
        GetData(IDLabel.Text)
    End Sub

    ''' <summary>
    ''' Daten abholen
    ''' </summary>
    Private Sub GetData(ID As String)

        Dim SQL As String
        Dim DB_Command As New SqlCommand

        ' ----------------------------------------------------
        ' Datenfelder abfüllen...
        ' ----------------------------------------------------
        Dim DB_Connection As New SqlConnection
        With DB_Connection
            .ConnectionString = strCurrentConn
        End With
        ' Properties des DB_Command festlegen...
        With DB_Command
            .Connection = DB_Connection
        End With
        SQL = "SELECT * " &
                "FROM system_honortypes " &
                "WHERE honortype_id = @id"
        ' SQL-Command definieren...
        DB_Command.CommandText = SQL
        ' The ID is bound as a parameter rather than concatenated into the SQL text.
        DB_Command.Parameters.Add("@id", SqlDbType.NVarChar).Value = ID
        ' Öffnen der Connection...
        DB_Connection.Open()
        ' Abfrage (nach DataReader)
        Try
            Dim DMS_DataReader = DB_Command.ExecuteReader(CommandBehavior.CloseConnection)
            Dim i As Integer = 0
            ' If no row matches, the controls keep their designer values; if several match, the
            ' last one read wins.
            Do While DMS_DataReader.Read()

                Name1TextBox.Text = DMS_DataReader("name1").ToString
                ShortName1TextBox.Text = DMS_DataReader("shortname1").ToString
                AssocationTextBox.Text = DMS_DataReader("assocation").ToString
                ' The database value is assigned directly, so a sortorder outside the control's
                ' Minimum..Maximum range makes the setter throw, and that exception leaves the
                ' Load handler.
                OrderNumericUpDown.Value = DMS_DataReader("sortorder")

                ' Matched against the combo values, so a stored "1" selects index 0 ("Ja").
                SelectVisibleInList(DMS_DataReader("visible").ToString)
                ' country_id is compared with the SG_ISO2 codes; an empty or unknown code leaves
                ' the "0" no-entry item that LoadCountries selected.
                SelectCountryInList(DMS_DataReader("country_id").ToString)

                StatusInfoLabel.Text = ShowDataRecordStatusInfo(DMS_DataReader("created"), DMS_DataReader("changed"), DMS_DataReader("created_user").ToString, DMS_DataReader("changed_user").ToString)

            Loop
        Finally
            DB_Connection.Close()
            DB_Connection = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' Länder laden
    ''' </summary>
    Private Sub LoadCountries(Optional GlobalLanguageID As String = "de", Optional ByVal SelectID As String = "")
        Dim sOrderBy As String
        Dim SQL As String
        Dim DB_Command As New SqlCommand
        Dim i As Integer
        Dim sZusatz As String
        Dim sZusatz2 As String

        i = 0
        Dim DB_Connection As New SqlConnection

        ' Only these four language codes pick a sort column; for any other code sOrderBy stays
        ' Nothing, which concatenates as an empty string, so the list is unsorted.
        Select Case GlobalLanguageID
            Case "de"
                sOrderBy = " ORDER BY SG_NAMKD"
            Case "fr"
                sOrderBy = " ORDER BY SG_NAMKF"
            Case "it"
                sOrderBy = " ORDER BY SG_NAMKI"
            Case "en"
                sOrderBy = " ORDER BY SG_NAMKE"
        End Select

        sZusatz = ""


        CountriesComboBox.Items.Clear()
        ' The no-entry item always sits at index 0 with value "0", so saving with it selected
        ' writes "0" as country_id.
        CountriesComboBox.Items.Add(New MyListItemStringData(GlobalTextCommonNoentry, "0"))

        Try
            With DB_Connection
                .ConnectionString = strCurrentConn
            End With
            ' Properties des DB_Command festlegen...
            With DB_Command
                .Connection = DB_Connection
            End With
            ' Rows with an empty or NULL ISO2 code are skipped, because that code becomes the item
            ' value used for matching and saving.
            SQL = "SELECT * FROM system_countries WHERE SG_ISO2 <> '' " & sOrderBy
            ' SQL-Command definieren...
            DB_Command.CommandText = SQL
            ' Öffnen der DB_Connection...
            DB_Connection.Open()

            Dim DB_DataReader As SqlDataReader = DB_Command.ExecuteReader(CommandBehavior.CloseConnection)
            ' Datensätze einlesen...
            Do While DB_DataReader.Read()
                ' The label always uses the German and English name columns whatever the language,
                ' e.g. "Schweiz - CH (Switzerland)", and the value is the ISO2 code alone.
                CountriesComboBox.Items.Add(New MyListItemStringData(DB_DataReader("SG_NAMKD").ToString & " - " & DB_DataReader("SG_ISO2").ToString & " (" & DB_DataReader("SG_NAMKE").ToString & ")", DB_DataReader("SG_ISO2").ToString))
                i += 1
            Loop
        Catch ex As Exception
            ' If the query fails, the no-entry item is still in the list, so the selection below
            ' still finds "0".
            GeneralErrorHandling(ex, "n/a", "n/a", True)
        Finally
            DB_Connection.Close()
            DB_Connection = Nothing
        End Try
        ' An empty SelectID falls back to the no-entry item.
        If SelectID = "" Then
            SelectCountryInList("0")
        Else
            SelectCountryInList(SelectID)
        End If
    End Sub

    Private Sub SelectCountryInList(ByVal sSelectID As String)
        Dim i As Integer
        Dim item As MyListItemStringData

        ' Every item is cast to MyListItemStringData, and the loop does not stop at a match, so
        ' duplicate values select the last one. No match leaves SelectedIndex unchanged.
        For i = 0 To CountriesComboBox.Items.Count - 1 Step 1
            item = CType(CountriesComboBox.Items.Item(i), MyListItemStringData)
            If sSelectID = item.ItemData Then
                CountriesComboBox.SelectedIndex = i
            End If
        Next
    End Sub

    Private Sub SelectVisibleInList(ByVal sSelectID As String)
        Dim i As Integer
        Dim item As MyListItemStringData

        ' Same matching rule as SelectCountryInList, applied to the "1"/"0" visibility items.
        For i = 0 To VisibleComboBox.Items.Count - 1 Step 1
            item = CType(VisibleComboBox.Items.Item(i), MyListItemStringData)
            If sSelectID = item.ItemData Then
                VisibleComboBox.SelectedIndex = i
            End If
        Next
    End Sub

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click

        Dim SQL As String
        Dim DB_Command As New SqlCommand
        Dim DB_DataAdapter As DataSet
        Dim cntQueryOne As String
        Dim DB_Connection As New SqlConnection
        Dim item As MyListItemStringData
        Dim sItemValueVisible As String
        Dim sItemValueCountry As String

        Cursor = Cursors.WaitCursor

        Try
            ' If no item is selected, item is Nothing and reading ItemData throws, which the Catch
            ' below turns into a logged error message.
            item = CType(VisibleComboBox.SelectedItem, MyListItemStringData)
            sItemValueVisible = item.ItemData

            item = CType(CountriesComboBox.SelectedItem, MyListItemStringData)
            sItemValueCountry = item.ItemData

            With DB_Connection
                .ConnectionString = strCurrentConn
                .Open()
            End With
            ' Properties des DB_Command festlegen...
            With DB_Command
                .Connection = DB_Connection
            End With

            ' The changed time comes from the server clock via GETDATE(); the created columns are
            ' left untouched.
            SQL = "UPDATE system_honortypes SET " & _
                 " name1 = @name1 , " & _
                 " shortname1 = @shortname1 , " & _
                 " assocation = @assocation , " & _
                 " country_id = @country_id , " & _
                 " sortorder = @sortorder , " & _
                 " visible = @visible , " & _
                 " changed = GETDATE() , " & _
                 " changed_user = @changed_user " & _
                 " WHERE honortype_id = @id "
            DB_Command.CommandText = SQL
            ' Parameter
            With DB_Command.Parameters
                .Add("@id", SqlDbType.NVarChar).Value = IDLabel.Text
                .Add("@name1", SqlDbType.NVarChar).Value = Name1TextBox.Text
                .Add("@shortname1", SqlDbType.NVarChar).Value = ShortName1TextBox.Text
                .Add("@assocation", SqlDbType.NVarChar).Value = AssocationTextBox.Text
                .Add("@country_id", SqlDbType.NVarChar).Value = sItemValueCountry
                ' The control's Decimal value is sent as an Int parameter.
                .Add("@sortorder", SqlDbType.Int).Value = OrderNumericUpDown.Value
                .Add("@visible", SqlDbType.NVarChar).Value = sItemValueVisible
                .Add("@changed_user", SqlDbType.NVarChar).Value = sGlobalAccountName
            End With
            ' Abfrage durchführen
            cntQueryOne = CStr(DB_Command.ExecuteNonQuery())

            ' Update in honors
            Call UpdateHonorsbyHonortypeID(IDLabel.Text, Convert.ToInt32(OrderNumericUpDown.Value), Name1TextBox.Text, ShortName1TextBox.Text, "", "", "", "")

            ' No transaction wraps the UPDATE and these calls, so if one of them throws, the
            ' record update stays in the database while the error path runs.
            Call UpdateDogsHonorsbyHonortypeID(IDLabel.Text)

            ' The success log entry is written only after all the updates have returned.
            Call CreateNewLogEntry("honortypes", IDLabel.Text, "edit", sGlobalAccountID, sGlobalCustomerID, "", "", False)

        Catch ex As Exception
            ' The exception text goes into the log entry and the message box, and the dialog
            ' stays open afterwards.
            Call CreateNewLogEntry("honortypes", IDLabel.Text, "error by edit", sGlobalAccountID, sGlobalCustomerID, ex.Message, "", False)
            MessageBox.Show(GlobalTextCommonErrorMessage & ex.Message, AppName)
            ' The cursor is reset here because Exit Sub skips the reset below; the Finally block
            ' still closes the connection.
            Cursor = Cursors.Default
            Exit Sub
        Finally
            DB_Connection.Close()
            DB_Connection = Nothing
        End Try

        Cursor = Cursors.Default
        ' Setting DialogResult OK tells the caller that the save went through; the error path
        ' above returns without setting it.
        Me.DialogResult = DialogResult.OK
        Close()
    End Sub
End Class
