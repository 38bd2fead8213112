' Edits one honor category record. On load, the dialog fills a yes/no visibility combo, then reads
' the row whose id is in IDLabel and shows its name, sort order, visibility and created/changed
' info. OK writes the edited values back with the current account as changed user, passes the id
' and new sort order to helpers for the related honors, logs the edit and closes with OK. IDLabel
' must hold the id before the form loads, because both loading and saving key on it.
Imports System.Data.SqlClient

Public Class frmHonorCategoryEdit

    ''' <summary>
    ''' These are only the display texts of the yes/no entries; the values stored in the database
    ''' are "1" and "0".
    ''' </summary>
    Private sResourceTextYes As Object = "Ja"
    Private sResourceTextNo As Object = "Nein"

    Private Sub frmHonorCategoryEdit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        'Ja-Nein-Combos füllen
        VisibleComboBox.Items.Add(New MyListItemStringData(sResourceTextYes, "1"))
        VisibleComboBox.Items.Add(New MyListItemStringData(sResourceTextNo, "0"))
        ' Index 1 ("Nein", value "0") is the default and stays selected if no row is found or its
        ' visible value matches neither entry.
        VisibleComboBox.SelectedIndex = 1

        'Daten des Datensatzes holen
        GetData(IDLabel.Text)

    End Sub

    Private Sub GetData(ByVal ID As String)

        Dim cmdGetInfo As New SqlCommand
        Dim cnCommon As New SqlConnection
        Dim readerData As SqlDataReader
        Dim lCount As Integer
        Dim strSQL As String

        cnCommon.ConnectionString = strCurrentConn
        cmdGetInfo.Connection = cnCommon
        strSQL = "SELECT * FROM system_honorcategories WHERE honorcategory_id = @id"

        cmdGetInfo.CommandText = strSQL
        cmdGetInfo.Parameters.Add("@id", SqlDbType.NVarChar).Value = ID

        cnCommon.Open()
        ' With CloseConnection, closing the reader would also close the connection; here the
        ' connection itself is closed after the loop.
        readerData = cmdGetInfo.ExecuteReader(CommandBehavior.CloseConnection)
        lCount = 0

        ' With no matching row the controls keep their defaults; with several rows the last row's
        ' values remain.
        While readerData.Read

            StatusInfoLabel.Text = ShowDataRecordStatusInfo(readerData("created"), readerData("changed"), readerData("created_user").ToString, readerData("changed_user").ToString)

            Name1TextBox.Text = readerData("name1").ToString
            ' A sortorder outside the control's Minimum/Maximum raises an exception here.
            OrderNumericUpDown.Value = readerData("sortorder")
            SelectVisibleInList(readerData("visible").ToString)

        End While
        cnCommon.Close()
        cnCommon = Nothing


    End Sub
    ''' <summary>
    ''' "1" selects index 0 and "0" selects index 1; any other value leaves the current selection
    ''' unchanged.
    ''' </summary>
    Private Sub SelectVisibleInList(ByVal sSelectID As String)

        For i As Integer = 0 To VisibleComboBox.Items.Count - 1
            Dim li As MyListItemStringData = VisibleComboBox.Items.Item(i)
            If sSelectID = li.ItemData Then
                VisibleComboBox.SelectedIndex = i
            End If
        Next

    End Sub

    Private Sub OKButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OKButton.Click

        Dim cmdEdit As New SqlCommand
        Dim cn As New SqlConnection
        Dim sError As String


        Me.Cursor = Cursors.WaitCursor


        Try

            Dim li As MyListItemStringData = VisibleComboBox.SelectedItem
            ' The ItemData, "1" or "0", is what gets stored in the visible column.
            Dim sVisible = li.ItemData

            cn.ConnectionString = strCurrentConn
            cn.Open()

            cmdEdit.Connection = cn

            cmdEdit.CommandText = "UPDATE system_honorcategories SET " &
                " name1 = @name1 , " &
                " sortorder = @sortorder , " &
                " visible = @visible , " &
                " changed = GETDATE() , " &
                " changed_user = @changed_user " &
                " WHERE honorcategory_id = @id "

            cmdEdit.Parameters.Add("@id", SqlDbType.NVarChar).Value = IDLabel.Text
            cmdEdit.Parameters.Add("@name1", SqlDbType.NVarChar).Value = Name1TextBox.Text
            cmdEdit.Parameters.Add("@sortorder", SqlDbType.Int).Value = OrderNumericUpDown.Value
            cmdEdit.Parameters.Add("@visible", SqlDbType.NVarChar).Value = sVisible
            cmdEdit.Parameters.Add("@changed_user", SqlDbType.NVarChar).Value = sGlobalAccountName

            ' An id with no matching row updates zero rows without raising an error.
            sError = cmdEdit.ExecuteNonQuery

            'Neue Sortierung der Vereinstitel in der Honors eintragen
            UpdateHonorsSortorderbyHonorcategoryID(IDLabel.Text, Convert.ToInt32(OrderNumericUpDown.Value))

            'Auch die dazugehörigen Honors sichtbar oder unsichtbar machen
            UpdateDogsHonorsbyHonorcategoryID(IDLabel.Text)

            CreateNewLogEntry("honorcategories", IDLabel.Text, "edit", sGlobalAccountID, sGlobalCustomerID, "", "", False)

        Catch ex As Exception
            CreateNewLogEntry("honorcategories", IDLabel.Text, "error by edit", sGlobalAccountID, sGlobalCustomerID, ex.Message, "", False)
            MessageBox.Show(GlobalTextCommonErrorMessage & ex.Message, AppName)
            Me.Cursor = Cursors.Default
            ' The dialog stays open after an error, and Finally still closes the connection.
            Exit Sub
        Finally
            cn.Close()
            cn = Nothing
        End Try

        Me.Cursor = Cursors.Default

        ' The caller sees OK only after the update, both follow-up updates and the log entry have
        ' succeeded.
        DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

End Class
