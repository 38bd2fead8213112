''' <summary>Kennels window, kennel editor and its dialogs. Kennels are inserted with SQL: nothing in src adds one.</summary>
Public Class KennelsTests

    Public Sub New()
        ' The program's dates are written and read in the users' culture (e.g. AddFormation's "dd.MM.yyyy").
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-CH")
        Login()
        ' frmUpdatesGlobal is created only if no earlier test has set it, so all tests share one
        ' instance.
        If frmUpdatesGlobal Is Nothing Then frmUpdatesGlobal = New frmUpdates
    End Sub

    Private Function NewKennel(ByVal sName As String) As String
        Dim sID As String = Guid.NewGuid.ToString
        ' Scalar runs the INSERT with @p0 to @p2 bound in order to the id, the client and the
        ' name; the other columns get fixed values.
        Scalar("INSERT INTO kennels (kennel_id, client_id, kennel_name, breeder_name, adress_text, created_user, changed_user) VALUES (@p0, @p1, @p2, 'Züchter', 'Adresse', 'admin', 'admin')",
               sID, sGlobalCustomerID, sName)
        Return sID
    End Function

    Private Function OpenKennel(ByVal sID As String) As frmKennels
        Dim f As New frmKennels
        f.Show()
        ' The last argument is the kennel that ends up selected and shown, as the first test
        ' checks.
        f.FillBreeders("L-A-S-T", "0", 0, sID)
        Return f
    End Function

    ''' <summary>Runs action; when a modal T opens, fill is run on it once (it ends with a click on OK).</summary>
    Private Sub WithDialog(Of T As Form)(ByVal action As Action, ByVal fill As Action(Of T))
        ' bDone is shared with the tick handler; the final assertion uses it to prove that the
        ' dialog really opened.
        Dim bDone As Boolean = False
        Dim tm As New Timer With {.Interval = 200}
        AddHandler tm.Tick, Sub()
                                ' Only a modal T is taken, and of those only the first open one.
                                Dim d As T = OpenFormsNow().OfType(Of T).FirstOrDefault(Function(x) x.Modal)
                                ' bDone is set before fill runs, so a tick during fill cannot
                                ' start it a second time; the plain And evaluates both sides.
                                If d IsNot Nothing And Not bDone Then bDone = True : fill(d)
                            End Sub
        tm.Start()
        Try
            action()
        Finally
            ' Disposing the timer in Finally stops it even when action throws.
            tm.Dispose()
        End Try
        ' If action returned without ever opening a modal T, the test fails here.
        Assert.True(bDone)
    End Sub

    <Fact>
    Public Sub KennelsWindowListsKennelsAndShowsTheChosenOne()
        Dim sID As String = NewKennel("Vom Test K1")
        Dim f As frmKennels = OpenKennel(sID)
        ' The count label holds the client's kennel total after a slash; with 12 kennels it
        ' contains "/12 ".
        Assert.Contains("/" & Scalar("SELECT COUNT(*) FROM kennels WHERE client_id = @p0", sGlobalCustomerID).ToString & " ", f.CountToolStripLabel.Text)
        Assert.Equal(sID, f.DataGridView1.SelectedRows(0).Cells(0).Value)
        Assert.Equal(sID, f.KennelID.Text)
        Assert.Equal("Vom Test K1", f.KennelLabel.Text)
        ' The search box can take text only with a width (Mono lays it out with none).
        Assert.True(f.SearchTextToolStripTextBox.Width > 0)
        f.Close()
    End Sub

    <Fact>
    Public Sub KennelIsSavedWithANewAddressAndAKennelPerson()
        Dim sID As String = NewKennel("Vom Test K2")
        ' The language is set to 'fr' beforehand; the last checks show that saving the editor
        ' keeps it.
        Scalar("UPDATE kennels SET language = 'fr' WHERE kennel_id = @p0", sID)
        ' What the kennel menu's "Bearbeiten..." opens, shown modeless here.
        Dim e As New frmKennelsEdit
        e.lblID.Text = sID
        e.Show()
        WithDialog(Of frmAdressesEdit)(Sub() e.AdressAddButton.PerformClick(),
                                       Sub(a)
                                           a.LNameTextBox.Text = "Muster K2"
                                           a.TownTextBox.Text = "Bern"
                                           a.OK_Button.PerformClick()
                                       End Sub)
        ' After the address dialog's OK, the editor's combo has the new address selected; its
        ' ItemData is the person id.
        Dim sAdress As String = CType(e.AdressComboBox.SelectedItem, MyListItemStringData).ItemData
        e.TabControl1.SelectedTab = e.TabPagePersons
        WithDialog(Of frmKennelPersonEdit)(Sub() e.HinzufügenToolStripMenuItem.PerformClick(),
                                           Sub(p)
                                               ' SelectInList is called on the class and picks the
                                               ' new address in the person dialog's combo.
                                               frmKennelPersonEdit.SelectInList(p.AdressComboBox, sAdress)
                                               p.OK_Button.PerformClick()
                                           End Sub)
        e.KennelnameTextbox.Text = "Vom Test K2 neu"
        ' Only this OK writes the kennel row, so every check that follows reads what it saved.
        e.OK_Button.PerformClick()

        Assert.Equal("Bern", Scalar("SELECT town FROM persons WHERE person_id = @p0", sAdress).ToString)
        Assert.Equal(sAdress, Scalar("SELECT adress_id FROM kennels WHERE kennel_id = @p0", sID).ToString)
        Assert.Equal("Vom Test K2 neu", Scalar("SELECT kennel_name FROM kennels WHERE kennel_id = @p0", sID).ToString)
        Assert.Equal("fr", Scalar("SELECT language FROM kennels WHERE kennel_id = @p0", sID).ToString)
        ' breeder_name is rebuilt from the chosen address: last name "Muster K2" and town "Bern"
        ' give "Muster K2  (Bern)", with two spaces.
        Assert.Equal("Muster K2  (Bern)", Scalar("SELECT breeder_name FROM kennels WHERE kennel_id = @p0", sID).ToString)
    End Sub

    <Fact>
    Public Sub FormationIsAddedEditedAndRemoved()
        Dim sID As String = NewKennel("Vom Test K3")
        Dim f As frmKennels = OpenKennel(sID)
        WithDialog(Of frmFormationEdit)(Sub() f.AddFormationToolStripMenuItem.PerformClick(),
                                        Sub(d)
                                            d.EventNameTextBox.Text = "Kurs K3"
                                            d.OK_Button.PerformClick()
                                        End Sub)
        ' The edit item works on the formation selected in the grid, here the one just added.
        WithDialog(Of frmFormationEdit)(Sub() f.EditFormationToolStripMenuItem.PerformClick(),
                                        Sub(d)
                                            d.InstructorTextBox.Text = "Leiter K3"
                                            d.OK_Button.PerformClick()
                                        End Sub)
        Assert.Equal("Leiter K3", Scalar("SELECT instructor_name FROM persons_formations WHERE kennel_id = @p0 AND event_name = 'Kurs K3'", sID).ToString)
        ' Cells(4) of the selected formation row shows the event name.
        Assert.Equal("Kurs K3", f.FormationsDataGridView.SelectedRows(0).Cells(4).Value)
        ' The delete asks for confirmation, which AnswerDialogs answers with Yes.
        AnswerDialogs(Sub() f.DeleteFormationToolStripMenuItem.PerformClick(), DialogResult.Yes)
        Assert.Equal(0, CInt(Scalar("SELECT COUNT(*) FROM persons_formations WHERE kennel_id = @p0", sID)))
        Assert.Equal(0, f.FormationsDataGridView.RowCount)
        f.Close()
    End Sub

    <Fact>
    Public Sub CommentAndPictureAreAdded()
        Dim sID As String = NewKennel("Vom Test K4")
        Dim f As frmKennels = OpenKennel(sID)
        WithDialog(Of frmCommentEdit)(Sub() f.AddCommentButton.PerformClick(),
                                      Sub(c)
                                          c.MessageTextBox.Text = "Kommentar K4"
                                          c.OK_Button.PerformClick()
                                      End Sub)
        Assert.Equal("Kommentar K4", Scalar("SELECT message_text FROM messages WHERE object_type = 'kennel' AND object_id = @p0", sID).ToString)
        ' The new comment is expected in the grid's second row; Cells(3) shows its text.
        Assert.Equal("Kommentar K4", f.CommentsDataGridView.Rows(1).Cells(3).Value)

        ' The picture box asks for a file; the test hands the file over as that dialog would.
        Dim sFile As String = IO.Path.Combine(IO.Path.GetTempPath(), "kennel.png")
        Using b As New Bitmap(20, 10)
            b.Save(sFile, Imaging.ImageFormat.Png)
        End Using
        Assert.True(PublicAddPictureToDatabase(sID, "kennel", sGlobalCustomerID, sFile))
        ' The picture was added behind the form's back, so the details are loaded again before the
        ' Bilder tab is used.
        f.ShowKennelDetails(sID)
        ' Set as main picture from the Bilder tab: the Details tab's box is hidden then.
        f.TabControl1.SelectedTab = f.TabPageImages
        f.DogPictureSetMainBenutzenToolStripMenuItem1.PerformClick()
        Assert.NotNull(f.PictureBoxMain.Image)
        ' Setting the main picture also fills the kennel row's picture1 column.
        Assert.False(IsDBNull(Scalar("SELECT picture1 FROM kennels WHERE kennel_id = @p0", sID)))
        f.DogPictureDeleteToolStripMenuItem1.PerformClick()
        Assert.Equal(0, PublicCountPictureFromObject(sID, sGlobalCustomerID))
        f.Close()
    End Sub

    <Fact>
    Public Sub ListIsExportedToCSV()
        NewKennel("Vom Test K5")
        ' The trailing slash is removed because the folder and the file name are passed
        ' separately.
        Dim sFolder As String = IO.Path.GetTempPath().TrimEnd("/"c)
        ' What the export button does once the save dialog has named the file.
        ExportKennelsToCSV(sGlobalCustomerID, "", "", "kennels.csv", sFolder)
        ' The kennel name is written to the file in double quotes.
        Assert.Contains("""Vom Test K5""", IO.File.ReadAllText(IO.Path.Combine(sFolder, "kennels.csv")))
    End Sub

    <Fact>
    Public Sub SwitchItemsOpenLittersAndControlsOnTheKennelsRow()
        Dim sID As String = NewKennel("Vom Test K6")
        ' The litter and the control are both tied to the new kennel, so they appear in its grids.
        Dim sThrow As String = ThrowsAddnewWithDetails(sGlobalCustomerID, sGlobalAccountName, "Wurf K6", "", 1, sID, "Vom Test K6")
        Dim sControl As String = AddBreedcontrol(sGlobalCustomerID, sGlobalAccountName, "Kontrolle K6", "", "2024-05-06", "", sID)
        ' The main window is shown first; the switch items are checked in ProgramForms.frmThrows
        ' and frmBreedControls.
        ProgramForms.frmMain.Show()
        Dim f As frmKennels = OpenKennel(sID)
        SelectListItem(f.ThrowsDataGridView, sThrow)
        f.WechselnZuWürfeToolStripMenuItem.PerformClick()
        ' Switching must leave the same litter selected in the litters window.
        Assert.Equal(sThrow, ProgramForms.frmThrows.DataGridView1.SelectedRows(0).Cells(0).Value)
        SelectListItem(f.ControlsDataGridView, sControl)
        f.WechselnZuKontrollenToolStripMenuItem.PerformClick()
        Assert.Equal(sControl, ProgramForms.frmBreedControls.DataGridView1.SelectedRows(0).Cells(0).Value)
        f.Close()
    End Sub

End Class
