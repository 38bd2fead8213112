''' <summary>Litters window, adding a litter's puppies, breed controls window.</summary>
Public Class ThrowsTests

    ''' <summary>
    ''' xUnit makes a new instance for every test, so each test passes through Login. It returns
    ''' early once a connection and a client are set.
    ''' </summary>
    Public Sub New()
        Login()
    End Sub

    <Fact>
    Public Sub LittersWindowListsLittersAndShowsTheChosenOne()
        Dim sID As String = ThrowsAddnewWithDetails(sGlobalCustomerID, sGlobalAccountName, "Wurf T1", "", 1, "", "Zwinger T1", 3, "", "Vater T1", "", "Mutter T1", 2, 1)
        ' The last argument ties the control to the new litter, so the litters window lists it
        ' among that litter's controls.
        Dim sControl As String = AddBreedcontrol(sGlobalCustomerID, sGlobalAccountName, "Kontrolle T1", "", "2024-04-05", "", "", sID)
        Dim f As New frmThrows
        f.Show()
        ' The label reads as the rows shown, a slash, the client's litters counted in SQL, and
        ' then GlobalTextCommonEntries.
        Assert.Equal(f.DataGridView1.RowCount & "/" & Scalar("SELECT COUNT(*) FROM throws WHERE client_id = @p0", sGlobalCustomerID).ToString & " " & GlobalTextCommonEntries,
                     f.CountToolStripLabel.Text)
        ' FillThrows selects the litter by ID and fills the detail labels checked below.
        f.FillThrows(sID)
        Assert.Equal(sID, f.DataGridView1.SelectedRows(0).Cells(0).Value)
        Assert.Equal("Wurf T1", f.ThrowLabel.Text)
        Assert.Equal("Zwinger T1", f.KennelLabel.Text)
        Assert.Equal("Geworfen: 2/1", f.PuppiesCountThrowsLabel.Text)
        ' Single makes sure this new litter shows exactly its one control.
        Assert.Equal(sControl, f.ControlsDataGridView.Rows.Cast(Of DataGridViewRow).Single.Cells(0).Value)
        f.Close()
    End Sub

    ''' <summary>
    ''' Runs action; its modal frmThrowsEdit goes to answer on the second tick that sees it: the dialog's Load
    ''' pumps messages, and closing it there would break ShowDialog.
    ''' </summary>
    Private Sub WithThrowsEdit(action As Action, answer As Action(Of frmThrowsEdit))
        ' This counts the ticks that found the dialog. Answering waits for the second one.
        Dim iSeen As Integer = 0
        Dim tm As New Timer With {.Interval = 200}
        AddHandler tm.Tick, Sub()
                                Dim d As frmThrowsEdit = OpenFormsNow().OfType(Of frmThrowsEdit).FirstOrDefault(Function(x) x.Modal)
                                If d Is Nothing Then Exit Sub
                                iSeen += 1
                                If iSeen < 2 Then Exit Sub
                                ' The timer is stopped before answering, so the answer runs only
                                ' once.
                                tm.Stop()
                                answer(d)
                            End Sub
        tm.Start()
        ' The action blocks in the dialog's modal loop while the timer ticks on the same thread.
        ' If no dialog opens, the timer is simply disposed afterwards.
        action()
        tm.Dispose()
    End Sub

    <Fact>
    Public Sub LitterIsEditedFromTheLittersWindow()
        Dim sID As String = ThrowsAddnewWithDetails(sGlobalCustomerID, sGlobalAccountName, "Wurf T4")
        Dim f As New frmThrows
        f.Show()
        f.FillThrows(sID)
        WithThrowsEdit(Sub() f.EditSelectedToolStripMenuItem.PerformClick(),
                       Sub(d)
                           d.ThrowNameTextBox.Text = "Wurf T4 neu"
                           ' As typed over the box's text: Mono leaves its Value as it was.
                           d.MaleNumeric.Text = "3"
                           d.OK_Button.PerformClick()
                       End Sub)
        ' The new name must be both stored and shown again in the litters window.
        Assert.Equal("Wurf T4 neu", Scalar("SELECT throw_name FROM throws WHERE throw_id = @p0", sID))
        Assert.Equal("Wurf T4 neu", f.ThrowLabel.Text)
        ' The first figure is the value typed into MaleNumeric, 3.
        Assert.Equal("Geworfen: 3/0", f.PuppiesCountThrowsLabel.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub LitterAddedInTheDogsWindowIsListedWhenTheMenuShowsTheLittersAgain()
        Dim sMother As String = DogAddnewWithDetails(sGlobalCustomerID, sGlobalAccountName, "Mutter T5", "", "", 1, 1)
        Dim m As frmMain = ProgramForms.frmMain
        m.Show()
        ' The litters window is opened once before the dogs window, so that showing it again later
        ' must reload it.
        m.ThrowsToolStripMenuItem.PerformClick()
        m.DogsToolStripMenuItem.PerformClick()
        ' All dogs are listed, so the new mother can be selected.
        frmDogsGlobal.AllToolStripButton.PerformClick()
        SelectListItem(frmDogsGlobal.DataGridView1, sMother)
        ' The new litter's edit dialog is left unchanged.
        WithThrowsEdit(Sub() frmDogsGlobal.ToolStripMenuItem1.PerformClick(), Sub(d) d.DialogResult = DialogResult.Cancel)
        ' The litter is stored even though its edit dialog was cancelled, and it is found by its
        ' mother.
        Dim sThrow As String = Scalar("SELECT throw_id FROM throws WHERE femaledog_id = @p0", sMother).ToString
        m.ThrowsToolStripMenuItem.PerformClick()
        ' Listed with the newest first; another test's litter can be changed in the same second.
        Dim g As DataGridView = ProgramForms.frmThrows.DataGridView1
        ' Contains is used instead of the first row, because another litter with the same second
        ' can come first.
        Assert.Contains(sThrow, g.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(0).Value.ToString))
        SelectListItem(g, sThrow)
        Assert.EndsWith(": Mutter T5", ProgramForms.frmThrows.FemaledogLabel.Text)
    End Sub

    <Fact>
    Public Sub PuppiesOfALitterAreAddedInOneGo()
        ' The father is made with 2 and the mother with 1, the values that the checks below expect
        ' to end up on the puppies.
        Dim sFather As String = DogAddnewWithDetails(sGlobalCustomerID, sGlobalAccountName, "Vater T2", "", "", 1, 2)
        Dim sMother As String = DogAddnewWithDetails(sGlobalCustomerID, sGlobalAccountName, "Mutter T2", "", "", 1, 1)
        Dim sThrow As String = ThrowsAddnewWithDetails(sGlobalCustomerID, sGlobalAccountName, "Wurf T2", "", 1, "", "", 3, sFather, "Vater T2", sMother, "Mutter T2",
                                                       sThrowDate:="2024-03-01")
        Dim sProperty As String = Guid.NewGuid.ToString
        ' This is a visible dog property with a single list value, "schwarz". Its value's ID is
        ' what each puppy must store.
        Scalar("INSERT INTO properties (property_id, client_id, object_type, property_name, itemorder, visible) VALUES (@p0, @p1, 'dogproperty', 'Farbe T2', 0, 1)",
               sProperty, sGlobalCustomerID)
        Dim sValue As String = Guid.NewGuid.ToString
        Scalar("INSERT INTO properties_valuelist (properties_valuelist_id, client_id, property_id, itemvalue, itemorder, itempreset) VALUES (@p0, @p1, @p2, 'schwarz', 0, 0)",
               sValue, sGlobalCustomerID, sProperty)

        ' What the litters window's menu item "Alle Nachkommen eines Wurfes erfassen" opens, shown modeless here.
        Dim p As New frmThrowPuppiesAdd
        p.ThrowIDLabel.Text = sThrow
        p.Show()
        ' This selects the combo entry whose ItemData is the new property's ID.
        p.DogPropAComboBox.SelectedIndex = p.DogPropAComboBox.Items.Cast(Of MyListItemStringData).ToList.FindIndex(Function(i) i.ItemData = sProperty)
        Dim aNames() As String = {"Anna T2", "Bruno T2", "Cora T2"}
        For i As Integer = 1 To 3
            ' Controls.Find searches all children, and rows 1 to 3 are reached by their numbered
            ' control names.
            p.Controls.Find("DogName" & i & "TextBox", True)(0).Text = aNames(i - 1)
            ' Index 1 has to be the list's one value, since the last check expects sValue on all
            ' three puppies.
            CType(p.Controls.Find("DogPropA" & i & "ComboBox", True)(0), ComboBox).SelectedIndex = 1
            p.Controls.Find("PersonLast" & i & "TextBox", True)(0).Text = "Halter T2"
        Next
        ' Bruno's gender at index 1 is checked as "2" below.
        p.DogGender2ComboBox.SelectedIndex = 1
        ' Row 4 has a chip but no name. With the count checked as 3, that row is not stored.
        p.DogChip4.Text = "ohne Namen"
        ' A named row without a gender fails before anything is stored, and the form is usable again.
        Dim iGender As Integer = p.DogGender1ComboBox.SelectedIndex
        ' Row 1 keeps its name but loses its gender, which must make the save fail with one
        ' message.
        p.DogGender1ComboBox.SelectedIndex = -1
        Assert.Single(AnswerDialogs(Sub() p.SaveButton.PerformClick()))
        ' The form stays enabled after the failure. Since the final count is 3, that try stored
        ' nothing.
        Assert.True(p.Enabled)
        p.DogGender1ComboBox.SelectedIndex = iGender
        ' The second save, with the gender restored, must also show exactly one message.
        Dim texts As List(Of String) = AnswerDialogs(Sub() p.SaveButton.PerformClick())
        p.CloseButton.PerformClick()

        Assert.Single(texts)
        Assert.Equal(3, CInt(Scalar("SELECT COUNT(*) FROM dogs WHERE throw_id = @p0 AND dogfather_id = @p1 AND dogmother_id = @p2", sThrow, sFather, sMother)))
        Assert.Equal("2", Scalar("SELECT gender FROM dogs WHERE throw_id = @p0 AND dog_name = 'Bruno T2'", sThrow).ToString)
        ' Every puppy gets an owner link of type 1 to a person with the last name "Halter T2".
        Assert.Equal(3, CInt(Scalar("SELECT COUNT(*) FROM dogs d JOIN dogs_owners o ON o.dog_id = d.dog_id JOIN persons p ON p.person_id = o.adress_id " &
                                    "WHERE d.throw_id = @p0 AND o.type = 1 AND p.lname = 'Halter T2'", sThrow)))
        Assert.Equal(3, CInt(Scalar("SELECT COUNT(*) FROM dogs d JOIN propertiesvalues v ON v.object_id = d.dog_id " &
                                    "WHERE d.throw_id = @p0 AND v.property_id = @p1 AND v.value_listtext = @p2", sThrow, sProperty, sValue)))
    End Sub

    <Fact>
    Public Sub ControlsWindowListsControlsAndShowsTheChosenOne()
        Dim sID As String = AddBreedcontrol(sGlobalCustomerID, sGlobalAccountName, "Kontrolle T3", "", "2024-04-05", "", "", "", "", "", "Bericht T3")
        Dim f As New frmBreedControls
        f.Show()
        ' The label reads as the rows shown, a slash, the client's controls, and then
        ' GlobalTextCommonEntries.
        Assert.Equal(f.DataGridView1.RowCount & "/" & GetBreedcontrolsCountbyClientID(sGlobalCustomerID) & " " & GlobalTextCommonEntries, f.CountToolStripLabel.Text)
        f.FillBreedControls(sID)
        Assert.Equal(sID, f.DataGridView1.SelectedRows(0).Cells(0).Value)
        Assert.StartsWith("Kontrolle T3", f.BreedControlTypeLabel.Text)
        ' The date is shown in the current culture's short date format.
        Assert.Equal(New Date(2024, 4, 5).ToString("d"), f.ControlDateLabel.Text)
        Assert.Equal("Bericht T3", f.DescriptionTextBox.Text)
        f.Close()
    End Sub

End Class
