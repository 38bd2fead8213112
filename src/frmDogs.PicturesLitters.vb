' Handles the pictures, litters, owners, throws and comments areas of the dog window. Most actions
' follow one pattern: a helper writes to the database, then the matching grid or picture boxes are
' reloaded, and often the dog is re-indexed and an edit is logged. The current dog comes from
' DogID.Text, while indexing takes its ID and column 3 from the row selected in DataGridView1.
' Record IDs travel from the loaders to the click handlers through control Tags, as when
' ShowDogImages tags each thumbnail and its menu items with a picture ID for the delete and
' set-main handlers. ShowDogImages pages through a dog's pictures six at a time, driven by
' HScrollBarPictures.
Imports System.Linq

Partial Public Class frmDogs
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Creates an owner link for the current dog using the logged-in customer and account and the
    ''' dog's birth date. It then reloads the owner grid, selects the returned ID and fires the edit
    ''' item, so the edit item runs while the new row is selected.
    ''' </summary>
    Private Sub OwnerAddToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OwnerAddToolStripMenuItem.Click

        Dim iNewID As String

        iNewID = DogOwnerAddnew(DogID.Text, "1", sGlobalCustomerID, sGlobalAccountName, "0", "", "",
                                GetDogDOB(DogID.Text))

        FillOwnerHolderList("1", DogID.Text)
        SelectListItem(OwnerDataGridView, iNewID)

        DogownerEditToolStripMenuItem.PerformClick()
    End Sub

    ''' <summary>
    ''' Loads one dog's stored image into the given picture box and keeps the dog ID in its Tag. The
    ''' box is hidden first and is shown again only when the ID is neither empty nor "0" and
    ''' non-empty data comes back, so a dog without a picture leaves the box hidden.
    ''' </summary>
    Private Sub ShowDogPicture(ByVal sDogID As String, oPictureObject As System.Windows.Forms.PictureBox)

        Dim oData2 As Object
        Dim oMs2 As System.IO.MemoryStream

        oPictureObject.Visible = False

        If sDogID <> "" And sDogID <> "0" Then

            oData2 = GetDogPicture(sDogID)

            If oData2.ToString <> "" Then

                ' Image.FromStream needs its stream to stay open for as long as the image lives,
                ' so the memory stream is left undisposed.
                oMs2 = New System.IO.MemoryStream(CType(GetDogPicture(sDogID), Byte()))

                oPictureObject.Tag = sDogID
                oPictureObject.Image = Image.FromStream(oMs2)
                oPictureObject.Visible = True

            End If

        End If

    End Sub

    ''' <summary>
    ''' Delegates to the Details menu item so the toolbar button and the menu share one code path.
    ''' </summary>
    Private Sub ViewToolStripButton_Click(sender As Object, e As EventArgs) Handles ViewToolStripButton.Click

        DetailsToolStripMenuItem.PerformClick()

    End Sub

    ''' <summary>
    ''' Opens a non-modal info window for the dog in the selected litter row, passing the ID through
    ''' the form's lblID label.
    ''' </summary>
    Private Sub LitterAnsichtToolStripMenuItem_Click(sender As Object, e As EventArgs) _
        Handles LitterAnsichtToolStripMenuItem.Click

        Dim sDogID As String

        If DataGridViewLitters.SelectedRows.Count > 0 Then

            ' Cell 0 of the litter grid holds the dog ID.
            sDogID = DataGridViewLitters.SelectedRows(0).Cells(0).Value

            Dim oForm As New frmDogInfo

            oForm.lblID.Text = sDogID

            oForm.Text = AppName
            oForm.Show()

        End If

    End Sub

    ''' <summary>
    ''' Edits the dog in the selected litter row, then reloads the litter list once the edit call
    ''' returns.
    ''' </summary>
    Private Sub LitterBearbeitenToolStripMenuItem_Click(sender As Object, e As EventArgs) _
        Handles LitterBearbeitenToolStripMenuItem.Click

        If DataGridViewLitters.SelectedRows.Count > 0 Then

            Dim sDogID As String

            sDogID = DataGridViewLitters.SelectedRows(0).Cells(0).Value

            DogEdit(sDogID)

            ' The reload is keyed by the dog selected in DataGridView1, not by DogID.Text.
            FillListDogLitters(DataGridView1.SelectedRows(0).Cells(0).Value)

        End If

    End Sub


    ''' <summary>
    ''' Bound to the grid's DoubleClick rather than CellDoubleClick, so a double-click anywhere on
    ''' the grid opens the view for the current selection.
    ''' </summary>
    Private Sub DataGridViewLitters_CellDoubleClick(sender As System.Object, e As System.EventArgs) _
        Handles DataGridViewLitters.DoubleClick

        LitterAnsichtToolStripMenuItem.PerformClick()

    End Sub

    ''' <summary>
    ''' Adds a new dog entry as a litter of the current dog, using the current dog's gender to
    ''' decide which parent argument of DogAddnew receives its ID.
    ''' </summary>
    Private Sub LitterAddToolStripMenuItem_Click(sender As Object, e As EventArgs) _
        Handles LitterAddToolStripMenuItem.Click

        Dim sSelectedGender As String
        Dim sSelectedGenderID As String
        Dim sNewIDLitters As String

        sSelectedGenderID = DogID.Text

        sSelectedGender = GetDogGender(sSelectedGenderID)

        sNewIDLitters = ""

        ' An empty gender creates nothing. Any value other than "1" or "2" also leaves
        ' sNewIDLitters empty, so no reload happens.
        If sSelectedGender <> "" Then

            If sSelectedGender = "1" Then

                ' For gender "1" the current dog's ID goes in the sixth argument and "0" in the
                ' fifth.
                sNewIDLitters = DogAddnew(sGlobalCustomerID, sGlobalAccountName, sResourceTextNewEntry, "1", "0",
                                          sSelectedGenderID, "", "", "", "", "", "")

            End If

            If sSelectedGender = "2" Then

                ' For gender "2" the slots are swapped: the ID goes in the fifth argument and "0"
                ' in the sixth.
                sNewIDLitters = DogAddnew(sGlobalCustomerID, sGlobalAccountName, sResourceTextNewEntry, "1",
                                          sSelectedGenderID, "0", "", "", "", "", "", "")

            End If

            If sNewIDLitters <> "" Then

                ' Lets pending window messages run before the litter grid is rebuilt and the new
                ' row is selected.
                Application.DoEvents()

                FillListDogLitters(sSelectedGenderID)

                SelectListItem(DataGridViewLitters, sNewIDLitters)

            End If

        End If

    End Sub

    ''' <summary>
    ''' Shared click handler for the eight pedigree labels. Each label's Tag carries the dog ID it
    ''' shows.
    ''' </summary>
    Private Sub ShowPegigreeDogInfo(sender As Object, e As EventArgs) _
        Handles FMMotherLabel.Click, FMFatherLabel.Click,
                FFatherLabel.Click, FMotherLabel.Click, MotherLabel.Click, MFatherLabel.Click, MMotherLabel.Click, FatherLabel.Click

        Dim sDogID As String

        ' The Tag is read late-bound. A Nothing Tag compares equal to "" in Visual Basic, so
        ' untagged labels are skipped as well.
        sDogID = sender.Tag

        If sDogID <> "" Then

            ShowDogPopup(sDogID)

        End If

    End Sub

    ''' <summary>
    ''' Shows up to six of a dog's pictures, newest change first, starting at the 1-based position
    ''' iStartPosition. It also sets up the scroll bar that pages through the rest.
    ''' </summary>
    Private Sub ShowDogImages(ByVal sDogID As String, Optional ByVal iStartPosition As Integer = 1)

        Dim oSQLCom As SqlClient.SqlCommand
        Dim oSQLCon As SqlClient.SqlConnection
        Dim oSQLRD As SqlClient.SqlDataReader
        Dim oMS As System.IO.MemoryStream

        Dim iCount As Integer = 0
        Dim iptToShow As Integer = 1

        HScrollBarPictures.Visible = False

        ' Clearing every Tag and hiding every box means that boxes not filled on this pass stay
        ' hidden and do not point at a picture from an earlier page or dog.
        PictureBox1.Tag = ""
        PictureBox2.Tag = ""
        PictureBox3.Tag = ""
        PictureBox4.Tag = ""
        PictureBox5.Tag = ""
        PictureBox6.Tag = ""

        PictureBox1.Visible = False
        PictureBox2.Visible = False
        PictureBox3.Visible = False
        PictureBox4.Visible = False
        PictureBox5.Visible = False
        PictureBox6.Visible = False

        Dim sSQLOrder As String
        Dim sSQLFrom As String
        Dim sSQL As String

        sSQLOrder = " ORDER BY changed DESC "
        ' Pictures are linked to the dog through system_objectsreferences rows of type 'picture',
        ' whose reference_id is the picture_id.
        sSQLFrom = " INNER JOIN system_objectsreferences ON system_objectsreferences.reference_id = system_pictures.picture_id WHERE object_id = @object_id AND reference_type = 'picture' "
        sSQL = "SELECT system_pictures.* FROM system_pictures " & sSQLFrom & sSQLOrder

        oSQLCon = New SqlClient.SqlConnection
        oSQLCon.ConnectionString = strCurrentConn

        oSQLCom = New SqlClient.SqlCommand
        oSQLCom.Connection = oSQLCon
        oSQLCom.CommandText = sSQL
        ' A Nothing ID is replaced by an empty string so the parameter always carries a value.
        oSQLCom.Parameters.AddWithValue("@object_id", If(sDogID, ""))

        Try

            oSQLCon.Open()
            ' With CloseConnection, closing the reader also closes the connection. The Finally
            ' block closes it again in any case.
            oSQLRD = oSQLCom.ExecuteReader(CommandBehavior.CloseConnection)

            If oSQLRD.HasRows = True Then
                Do While oSQLRD.Read()

                    ' iCount counts every row read, including rows before the start position and
                    ' rows without file data. That total sets the scroll range.
                    iCount = iCount + 1

                    ' With a start position of 3, rows 1 and 2 are only counted and row 3 goes
                    ' into the first box.
                    If iStartPosition <= iCount Then

                        Dim sPictureID As String = oSQLRD("picture_id").ToString

                        ' A row with empty file data is counted but takes no box, because
                        ' iptToShow only advances inside this block.
                        If oSQLRD("filedata").ToString <> "" Then

                            oMS = New System.IO.MemoryStream(CType(oSQLRD.Item("filedata"), Byte()))

                            ' Only the first slot also enables its delete and set-main menu items.
                            ' The other slots only pass the picture ID to their items' Tags.
                            If iptToShow = 1 Then

                                PictureBox1.Image = Image.FromStream(oMS)
                                PictureBox1.Tag = sPictureID
                                PictureBox1.Visible = True

                                PictureBox1.Tag = sPictureID

                                DogPictureDeleteToolStripMenuItem1.Enabled = True
                                DogPictureSetMainBenutzenToolStripMenuItem1.Enabled = True
                                DogPictureSetMainBenutzenToolStripMenuItem1.Tag = sPictureID
                                DogPictureDeleteToolStripMenuItem1.Tag = sPictureID

                            End If

                            If iptToShow = 2 Then

                                PictureBox2.Image = Image.FromStream(oMS)
                                PictureBox2.Visible = True
                                PictureBox2.Tag = sPictureID

                                PictureBox2.Tag = sPictureID
                                DogPictureSetMainBenutzenToolStripMenuItem2.Tag = sPictureID
                                DogPictureDeleteToolStripMenuItem2.Tag = sPictureID

                            End If

                            If iptToShow = 3 Then

                                PictureBox3.Image = Image.FromStream(oMS)
                                PictureBox3.Visible = True
                                PictureBox3.Tag = sPictureID

                                PictureBox3.Tag = sPictureID
                                DogPictureSetMainBenutzenToolStripMenuItem3.Tag = sPictureID
                                DogPictureDeleteToolStripMenuItem3.Tag = sPictureID

                            End If

                            If iptToShow = 4 Then

                                PictureBox4.Image = Image.FromStream(oMS)
                                PictureBox4.Visible = True
                                PictureBox4.Tag = sPictureID

                                PictureBox4.Tag = sPictureID
                                DogPictureSetMainBenutzenToolStripMenuItem4.Tag = sPictureID
                                DogPictureDeleteToolStripMenuItem4.Tag = sPictureID

                            End If

                            If iptToShow = 5 Then

                                PictureBox5.Image = Image.FromStream(oMS)
                                PictureBox5.Visible = True
                                PictureBox5.Tag = sPictureID

                                PictureBox5.Tag = sPictureID
                                DogPictureSetMainBenutzenToolStripMenuItem5.Tag = sPictureID
                                DogPictureDeleteToolStripMenuItem5.Tag = sPictureID

                            End If

                            If iptToShow = 6 Then

                                PictureBox6.Image = Image.FromStream(oMS)
                                PictureBox6.Visible = True
                                PictureBox6.Tag = sPictureID

                                PictureBox6.Tag = sPictureID
                                DogPictureSetMainBenutzenToolStripMenuItem6.Tag = sPictureID
                                DogPictureDeleteToolStripMenuItem6.Tag = sPictureID

                            End If

                            ' After the sixth picture, iptToShow keeps rising but matches no box,
                            ' so the loop still reads to the end to finish the count.
                            iptToShow = iptToShow + 1

                        End If

                    End If

                Loop

            End If

            ' The scroll bar appears only with more than six pictures. Its Maximum is the start
            ' position that puts the last picture in the sixth box: 9 pictures give 9 - 5 = 4,
            ' showing pictures 4 to 9.
            If iCount > 6 Then

                HScrollBarPictures.Minimum = 1
                HScrollBarPictures.Maximum = iCount - 5
                HScrollBarPictures.Visible = True

            Else

                HScrollBarPictures.Visible = False

            End If

        Catch ex As Exception

            ' A query or image error is shown in a message box, and the boxes stay in the hidden
            ' state set above.
            MessageBox.Show(GlobalTextCommonErrorMessage & ex.Message, AppName)
        Finally

            oSQLCon.Close()
            oSQLCon = Nothing

        End Try

    End Sub

    ''' <summary>
    ''' Adds a picture for the current dog and makes the picture returned by
    ''' PublicGetPictureIDFromObject the main picture. It then refreshes the main box and
    ''' thumbnails, re-indexes the dog and logs an edit, all only when the add reports success.
    ''' </summary>
    Private Sub DogPictureAdd(ByVal sender As Object, e As EventArgs) _
        Handles AddNewPictureBox.Click

        Me.Cursor = Cursors.WaitCursor

        Dim iResult As Boolean
        Dim sDogID As String

        sDogID = DogID.Text

        Try

            iResult = PublicAddPictureToDatabase(sDogID, "dog", sGlobalCustomerID)

            If iResult = True Then

                Application.DoEvents()

                ' The main picture is only set when the dog has at least one stored picture
                ' afterwards and a picture ID comes back.
                If PublicCountPictureFromObject(sDogID, sGlobalCustomerID) > 0 Then

                    Dim sPictureID As String

                    sPictureID = PublicGetPictureIDFromObject(sDogID, sGlobalCustomerID)

                    'PictureBox main setzen

                    If sPictureID <> "" Then

                        SetDogMainPicture(sDogID, sPictureID)

                        Application.DoEvents()

                        ShowDogPicture(sDogID, PictureBoxMain)

                    End If

                End If

                ' Re-indexes using cells 0 and 3 of the row selected in DataGridView1. With no
                ' selected row this throws, and the Catch below reports it after the picture is
                ' already stored.
                AddObject2Indexer(sGlobalCustomerID, sGlobalAccountName, "dog", DataGridView1.SelectedRows(0).Cells(0).Value,
                                  DataGridView1.SelectedRows(0).Cells(3).Value)

                ' Reloads the thumbnails from the first position.
                ShowDogImages(sDogID, 1)

                CreateNewLogEntry("dog", sDogID, "edit", sGlobalAccountID, sGlobalCustomerID, "", "", False)

            End If

        Catch ex As Exception

            GeneralErrorHandling(ex, "n/a", "n/a", True)

        End Try

        ' The cursor is reset after the Try, so it returns to default both on success and after a
        ' handled error.
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Shared handler for the six thumbnail delete items. The sender's Tag holds the picture ID
    ''' that ShowDogImages stored for that slot.
    ''' </summary>
    Private Sub DogPictureDelete(ByVal sender As Object, e As EventArgs) _
        Handles DogPictureDeleteToolStripMenuItem1.Click,
                DogPictureDeleteToolStripMenuItem6.Click, DogPictureDeleteToolStripMenuItem5.Click,
                DogPictureDeleteToolStripMenuItem4.Click, DogPictureDeleteToolStripMenuItem3.Click,
                DogPictureDeleteToolStripMenuItem2.Click

        Me.Cursor = Cursors.WaitCursor

        Dim iResult As Boolean
        Dim sDogID As String

        sDogID = DogID.Text

        Try

            iResult = PublicDeletePictureToDatabase(sender.Tag.ToString, sGlobalCustomerID)

            ' Re-indexing, reloading the thumbnails and logging happen only when the delete
            ' reports success.
            If iResult = True Then

                Application.DoEvents()

                AddObject2Indexer(sGlobalCustomerID, sGlobalAccountName, "dog", DataGridView1.SelectedRows(0).Cells(0).Value,
                                  DataGridView1.SelectedRows(0).Cells(3).Value)

                ShowDogImages(DogID.Text, 1)

                CreateNewLogEntry("dog", sDogID, "edit", sGlobalAccountID, sGlobalCustomerID, "", "", False)

            End If

        Catch ex As Exception

            GeneralErrorHandling(ex, "n/a", "n/a", True)

        End Try

        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Shared handler for the six set-main items. It makes the picture ID in the sender's Tag the
    ''' main picture and redraws the main box.
    ''' </summary>
    Private Sub DogPictureSetMain(ByVal sender As Object, e As EventArgs) _
        Handles DogPictureSetMainBenutzenToolStripMenuItem1.Click, DogPictureSetMainBenutzenToolStripMenuItem6.Click,
                DogPictureSetMainBenutzenToolStripMenuItem5.Click, DogPictureSetMainBenutzenToolStripMenuItem4.Click,
                DogPictureSetMainBenutzenToolStripMenuItem2.Click, DogPictureSetMainBenutzenToolStripMenuItem3.Click

        SetDogMainPicture(DogID.Text, sender.Tag)
        ShowDogPicture(DogID.Text, PictureBoxMain)

    End Sub

    ''' <summary>
    ''' The scroll value is used directly as the 1-based start position, so value 1 shows the newest
    ''' six pictures.
    ''' </summary>
    Private Sub HScrollBarPictures_ValueChanged(sender As Object, e As EventArgs) _
        Handles HScrollBarPictures.ValueChanged

        ShowDogImages(DogID.Text, HScrollBarPictures.Value)

    End Sub

    ''' <summary>
    ''' Delegates to the add-comment button so both entry points share one path.
    ''' </summary>
    Private Sub KommentarHinzufügenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles KommentarHinzufügenToolStripMenuItem.Click

        AddCommentButton.PerformClick()

    End Sub

    ''' <summary>
    ''' Reloads the dog list through FillDogs with the literal "L-A-S-T" filter and the fixed
    ''' arguments shown.
    ''' </summary>
    Private Sub LastChangesToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles LastChangesToolStripButton.Click

        FillDogs("L-A-S-T", "2", 0, "0", False)
    End Sub

    ''' <summary>
    ''' Fills the litter grid with the throws where this dog is the male or the female parent, for
    ''' the current client, newest thrown date first. oGrid: a grid with the same columns (the
    ''' details popup's) instead of this window's.
    ''' </summary>
    Public Sub ShowKennelThrows(ByVal sDogID As String, Optional ByVal sSQLWhere As String = "", Optional ByVal oGrid As DataGridView = Nothing)

        Dim oSQLCon As SqlClient.SqlConnection
        Dim sSQL As String = ""
        Dim oSQLCom As SqlClient.SqlCommand
        Dim oSQLRD As SqlClient.SqlDataReader
        Dim sTemp As String = ""
        Dim iCount As Integer = 0
        Dim sSQLOrder As String = ""
        ' Keeps the caller's text as the throw ID value before sSQLWhere is overwritten below.
        Dim sThrowIDFilter As String = sSQLWhere
        If oGrid Is Nothing Then oGrid = ThrowsDataGridView

        Me.Cursor = Cursors.WaitCursor

        sSQLOrder = " thrown_date DESC"

        'condition
        If sSQLWhere <> "" Then
            ' Any non-empty filter becomes a parameterized throw_id clause, so the caller's text
            ' only reaches the query as the @throw_id value.
            sSQLWhere = " AND throw_id = @throw_id "
        End If

        oSQLCon = New SqlClient.SqlConnection

        oSQLCom = New SqlClient.SqlCommand

        sTemp = ""

        Dim iThrowDaysGraviditySettings As Integer
        Dim iThrowDaysLeaveSettings As Integer

        ' Per-client day settings, with "0" as the default. A value of 0 turns off the
        ' expected-date estimate below.
        iThrowDaysGraviditySettings = GetDBSettingbyClient("system_breed_throws_dayspreg", sGlobalCustomerID, "0")
        iThrowDaysLeaveSettings = GetDBSettingbyClient("system_breed_throws_daysleave", sGlobalCustomerID, "0")

        ' The grid is cleared before the query, so a failed query leaves it empty rather than
        ' stale.
        oGrid.Rows.Clear()

        Try

            oSQLCon.ConnectionString = strCurrentConn
            oSQLCom.Connection = oSQLCon

            sSQL = "SELECT * FROM throws WHERE client_id = @client_id " & " AND (maledog_id = @dog_id OR femaledog_id = @dog_id )" &
                   sSQLWhere & " ORDER BY " & sSQLOrder

            oSQLCom.CommandText = sSQL
            oSQLCom.Parameters.AddWithValue("@client_id", If(sGlobalCustomerID, ""))
            oSQLCom.Parameters.AddWithValue("@dog_id", If(sDogID, ""))
            If sThrowIDFilter <> "" Then
                oSQLCom.Parameters.AddWithValue("@throw_id", sThrowIDFilter)
            End If
            oSQLCon.Open()
            oSQLRD = oSQLCom.ExecuteReader(CommandBehavior.CloseConnection)

            Do While oSQLRD.Read()

                'status_external
                Dim iExternal As System.Drawing.Image = My.Resources.blank_16

                ' Only an external value of "1" gets the worldwide icon. Every other value gets
                ' the blank icon so the image column is never empty.
                If oSQLRD("external").ToString = "1" Then

                    iExternal = My.Resources.Worldwide_Location_16

                End If

                Dim sKennel As String = oSQLRD("kennel_name")

                Dim sStatus As String = ""

                Dim iStatus As Integer = oSQLRD("status")

                sStatus = GetThrowStatusbyStatusID(iStatus, "", "")

                ' For status 4, any completion reason other than normal is appended to the status
                ' text.
                If iStatus = 4 And oSQLRD("completion_reason_id").ToString <> "system_breed_throwcompletion_normal" Then
                    sStatus = sStatus & " " & GetThrowCompletionReasonNamebyID(oSQLRD("completion_reason_id").ToString)
                End If

                Dim throwDate As String = ""

                If oSQLRD("covered_Date1").ToString <> "" Then
                    ' The covered date is formatted as a short date in the current culture. This
                    ' text is parsed back below when it is needed for the estimate.
                    throwDate = Format(oSQLRD("covered_Date1"), "d")
                End If

                Dim throwDateExpectedWish As String = ""
                Dim throwDateColTmp As String = ""

                ' A recorded thrown date is shown as is. Without one, a covered date plus a
                ' positive pregnancy-days setting gives an estimate shown in brackets: for
                ' example, 60 days after the covered date, marked as expected rather than actual.
                If oSQLRD("thrown_date").ToString <> "" Then
                    throwDateExpectedWish = Format(oSQLRD("thrown_date"), "d")
                    throwDateColTmp = throwDateExpectedWish
                Else
                    If throwDate <> "" And iThrowDaysGraviditySettings > 0 Then
                        ' DateAdd returns a Date, which is turned back into culture-formatted text
                        ' when it is stored in the string.
                        throwDateColTmp = DateAdd(DateInterval.Day, iThrowDaysGraviditySettings, DateTime.Parse(throwDate))
                        throwDateExpectedWish = "[" & throwDateColTmp & "]"
                    End If
                End If

                Dim sPuppies As String = ""
                ' The puppy counts are read as integers. With 3 males and 2 females the column
                ' reads "<male short>: 3, <female short>: 2 = 5", using the resource short texts.
                Dim iPuppiesMale As Integer = oSQLRD("thrown_male_alive")
                Dim iPuppiesFemale As Integer = oSQLRD("thrown_female_alive")
                Dim iPuppiesTotal As Integer = iPuppiesMale + iPuppiesFemale

                sPuppies = sResourceTextDogMaleShort & ": " & iPuppiesMale.ToString & ", " & sResourceTextDogFemaleShort _
                           & ": " & iPuppiesFemale.ToString & " = " & iPuppiesTotal.ToString

                ' Column order expected by the grid: throw ID, external icon, kennel, throw name,
                ' status, date, puppies, male dog name, female dog name.
                Dim rowArray As Object() = {oSQLRD.Item("throw_id").ToString, iExternal, sKennel, oSQLRD.Item("throw_name").ToString,
                                            sStatus, throwDateExpectedWish, sPuppies,
                                            oSQLRD.Item("maledog_name").ToString, oSQLRD.Item("femaledog_name").ToString _
                                           }
                oGrid.Rows.Add(rowArray)

                iCount = iCount + 1

            Loop

        Catch ex As Exception

            MessageBox.Show(GlobalTextCommonErrorMessage & ex.Message, AppName)

        Finally
            oSQLCon.Close()
            oSQLCon = Nothing

        End Try

        Me.Cursor = Cursors.Default

        ' Row heights are fitted to the displayed cells only after all rows are added.
        oGrid.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCells

        oGrid.AutoResizeColumnHeadersHeight()
        oGrid.AutoResizeRows()
        oGrid.Update()

    End Sub

    ''' <summary>
    ''' Loads the newest iMaxItems comments for one object of the current client into the comments
    ''' grid. Each message becomes two rows: a header row and a text row.
    ''' </summary>
    Public Sub CommentsUpdate(sObjectTypeFilter As String, sObjectIDFilter As String, Optional sObjectNameFilter As String = "", Optional iMaxItems As Integer = 50)

        Dim oSQLCom As SqlClient.SqlCommand
        Dim oSQLCon As SqlClient.SqlConnection
        Dim sSQL As String
        Dim sTemp As String
        Dim sSQLSelect As String
        Dim sSQLOrder As String
        Dim oSQLRD As SqlClient.SqlDataReader
        Dim iCount As Integer = 0

        sSQLOrder = ""

        Me.Cursor = Cursors.WaitCursor

        ' The limit is written into the SQL as integer text, while the filters are passed as
        ' parameters. The default of 50 messages yields up to 100 grid rows.
        sSQLSelect = "SELECT TOP " & iMaxItems.ToString & " * FROM [messages] " & "WHERE object_type = @object_type AND  object_id = @object_id AND client_id = @client_id " & " ORDER BY [created_date] DESC"

        oSQLCon = New SqlClient.SqlConnection()

        oSQLCom = New SqlClient.SqlCommand

        sTemp = ""

        'Adding items to Datagridview (read from SQL)

        CommentsDataGridView.Rows.Clear()

        Try

            oSQLCon.ConnectionString = strCurrentConn
            oSQLCom.Connection = oSQLCon

            sSQL = sSQLSelect & sSQLOrder

            oSQLCom.CommandText = sSQL
            oSQLCom.Parameters.AddWithValue("@object_type", If(sObjectTypeFilter, ""))
            oSQLCom.Parameters.AddWithValue("@object_id", If(sObjectIDFilter, ""))
            oSQLCom.Parameters.AddWithValue("@client_id", If(sGlobalCustomerID, ""))
            oSQLCon.Open()
            oSQLRD = oSQLCom.ExecuteReader(CommandBehavior.CloseConnection)

            Do While oSQLRD.Read()

                Dim iAccountBlank As System.Drawing.Image = My.Resources.blank_16
                Dim iAccountSystem As System.Drawing.Image = My.Resources.Services_16
                Dim iAccountPerson As System.Drawing.Image = My.Resources.User_16
                Dim iAccountManager As System.Drawing.Image = My.Resources.Manager_16

                ' icon in BS first column (icons)

                Dim iAccount As System.Drawing.Image = iAccountPerson
                Dim iAccountNothing As System.Drawing.Image = iAccountBlank

                Dim messageID As String
                Dim sAccountName As String

                Dim createAccount As String
                Dim AccountText As String
                Dim createdData As String
                Dim messageText As String
                Dim objectType As String
                Dim objectId As String
                Dim replyOfId As String

                messageID = oSQLRD.Item("message_id").ToString

                createAccount = oSQLRD.Item("created_account").ToString
                AccountText = oSQLRD.Item("account_name").ToString
                ' The "u" format gives the universal sortable date-time pattern, so header dates
                ' read the same in every culture.
                createdData = Format(oSQLRD.Item("created_date"), "u")

                messageText = oSQLRD.Item("message_text").ToString

                objectType = oSQLRD.Item("object_type").ToString
                objectId = oSQLRD.Item("object_id").ToString
                replyOfId = oSQLRD.Item("replyof_id").ToString

                ' When the stored account name is empty, the name is looked up from the creating
                ' account.
                If AccountText = "" Then AccountText = GetAccountName(createAccount)

                ' The header row shows the person icon and "account: date". Both rows start with
                ' the message ID, so either row leads back to the same message.
                Dim rowArrayMain As Object() = {messageID, createAccount, iAccount, AccountText & ": " & createdData}
                CommentsDataGridView.Rows.Add(rowArrayMain)

                ' The text row uses the blank icon and holds the message body.
                Dim rowArrayComment As Object() = {messageID, AccountID, iAccountNothing, messageText}
                CommentsDataGridView.Rows.Add(rowArrayComment)

                iCount = iCount + 1

            Loop

        Catch ex As Exception

            MessageBox.Show(GlobalTextCommonErrorMessage & ex.Message, AppName)

        Finally
            oSQLCon.Close()
            oSQLCon = Nothing

        End Try

        Me.Cursor = Cursors.Default

        ' AllCells sizing lets rows with multi-line message text grow to their full height.
        CommentsDataGridView.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCells

        CommentsDataGridView.AutoResizeColumnHeadersHeight()
        CommentsDataGridView.AutoResizeRows()
        CommentsDataGridView.Update()

        CommentsDataGridView.Visible = True


    End Sub

    ''' <summary>
    ''' Creates an empty message for the current dog first and then opens the editor on its ID. The
    ''' list is refreshed after the dialog closes; if no ID comes back, nothing opens.
    ''' </summary>
    Private Sub AddCommentButton_Click(sender As Object, e As EventArgs) Handles AddCommentButton.Click

        Dim oForm As New frmCommentEdit
        Dim iNewID As String

        iNewID = AddMessage(sGlobalCustomerID, sGlobalAccountID, "dog", DogID.Text, "")

        If iNewID <> "" Then

            oForm.lblID.Text = iNewID
            oForm.ShowDialog()

            CommentsUpdate("dog", DogID.Text, "", 50)

        End If

    End Sub

    ''' <summary>
    ''' Opens the label's own text as the address.
    ''' </summary>
    Private Sub WebLinkLabel_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) _
        Handles WebLinkLabel.LinkClicked

        OpenURL(WebLinkLabel.Text)

    End Sub

    Private Sub SourceLinkLabel_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) _
        Handles SourceLinkLabel.LinkClicked

        OpenURL(SourceLinkLabel.Text)

    End Sub

    ''' <summary>
    ''' Copies every litter row into the parents dialog's grid, then refreshes the litter list once
    ''' the dialog closes, whatever its result.
    ''' </summary>
    Private Sub ErweitertToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles ErweitertToolStripMenuItem.Click

        Dim oForm As New frmDogAddNewParents
        Dim iCount As Integer
        Dim i As Integer

        If DataGridViewLitters.Rows.Count > 0 Then

            Dim iImage As System.Drawing.Image

            iImage = My.Resources.Unchecked_Checkbox_16

            ' Index of the last row, so the loop below covers rows 0 through Rows.Count - 1.
            iCount = DataGridViewLitters.Rows.Count - 1

            For i = 0 To iCount

                ' The dialog grid has ten columns: litter cell 0, an unchecked-box image, litter
                ' cells 1 to 7, then "0".
                Dim row As Object() =
                        {
                            DataGridViewLitters.Rows(i).Cells(0).Value, iImage,
                            DataGridViewLitters.Rows(i).Cells(1).Value,
                            DataGridViewLitters.Rows(i).Cells(2).Value,
                            DataGridViewLitters.Rows(i).Cells(3).Value,
                            DataGridViewLitters.Rows(i).Cells(4).Value,
                            DataGridViewLitters.Rows(i).Cells(5).Value,
                            DataGridViewLitters.Rows(i).Cells(6).Value,
                            DataGridViewLitters.Rows(i).Cells(7).Value, "0"
                        }

                oForm.DogsDataGridView.Rows.Add(row)

            Next i

        End If

        oForm.ShowDialog()

        'update dog - litters - array

        FillListDogLitters(DogID.Text)

    End Sub

    ''' <summary>
    ''' Copies the dog ID to the clipboard and plays the exclamation sound as feedback.
    ''' </summary>
    Private Sub DogID_DoubleClick(sender As Object, e As EventArgs) Handles DogID.DoubleClick

        System.Windows.Forms.Clipboard.SetText(DogID.Text)

        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Exclamation)

    End Sub

    ''' <summary>
    ''' Opens the throw editor for the selected throw row. Cell 0 holds the throw ID.
    ''' </summary>
    Private Sub ThrowEditSelected_Click(sender As Object, e As EventArgs) Handles ThrowEditSelected.Click

        If ThrowsDataGridView.SelectedRows.Count > 0 Then

            Dim sID As String
            Dim oForm As New frmThrowsEdit

            sID = ThrowsDataGridView.SelectedRows(0).Cells(0).Value

            If sID <> "" Then

                Me.Cursor = Cursors.WaitCursor

                oForm.lblID.Text = sID
                oForm.ShowDialog()

                ' The throw list is reloaded and the dog re-indexed only when the editor closes
                ' with OK.
                If oForm.DialogResult = System.Windows.Forms.DialogResult.OK Then

                    ShowKennelThrows(DogID.Text)

                    AddObject2Indexer(sGlobalCustomerID, sGlobalAccountName, "dog", DataGridView1.SelectedRows(0).Cells(0).Value,
                                      DataGridView1.SelectedRows(0).Cells(3).Value)


                End If

                Me.Cursor = Cursors.Default

            End If

        End If
    End Sub

    ''' <summary>
    ''' Creates a throw for the current dog, placing it as male or female parent by its gender, then
    ''' opens the editor on the new throw.
    ''' </summary>
    Private Sub AddThrowToolStripMenuItem_Click(sender As Object, e As EventArgs) _
        Handles ToolStripMenuItem1.Click

        Dim sID As String
        Dim iGender As Integer
        Dim sDogName As String
        Dim sNewID As String

        sID = DogID.Text
        sDogName = GetDogName(DogID.Text, "")
        ' If the gender text does not parse, iGender stays 0 and the dog is placed by the Else
        ' branch.
        Integer.TryParse(GetDogGender(DogID.Text), iGender)

        If iGender = 1 Then

            ' Gender 1 puts the dog's ID and name in the eleventh and twelfth arguments.
            sNewID = ThrowsAddnewWithDetails(sGlobalCustomerID, sGlobalAccountName, "", "", 1,
                                             "", "", 1, "", "", sID, sDogName, 0, 0, 0,
                                             0, 0, "system_breed_throws_quarter1", "", "", "", "", "", "", "", "")

        Else

            ' Every other gender puts the ID and name in the ninth and tenth arguments.
            sNewID = ThrowsAddnewWithDetails(sGlobalCustomerID, sGlobalAccountName, "", "", 1, "", "", 1, sID, sDogName,
                                             "", "", 0, 0, 0,
                                             0, 0, "system_breed_throws_quarter1", "", "", "", "", "", "", "", "")

        End If

        Application.DoEvents()

        Dim oForm As New frmThrowsEdit

        If sNewID <> "" Then

            Me.Cursor = Cursors.WaitCursor

            oForm.lblID.Text = sNewID
            oForm.ShowDialog()
            ' The throw list is reloaded whatever the editor's result.
            ShowKennelThrows(DogID.Text)

            Me.Cursor = Cursors.Default

        End If

    End Sub

    ''' <summary>
    ''' Delegates to the property edit item so the double-click and the menu share one path.
    ''' </summary>
    Private Sub DataGridViewDogProperties_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) _
        Handles DataGridViewDogProperties.CellDoubleClick

        PropertyEditToolStripMenuItem.PerformClick()

    End Sub

    ''' <summary>
    ''' Delegates to the health edit item so the double-click and the menu share one path.
    ''' </summary>
    Private Sub DataGridViewDogHealth_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) _
        Handles DataGridViewDogHealth.CellDoubleClick

        DogHealthEdit.PerformClick()

    End Sub

End Class
