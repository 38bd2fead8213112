''' <summary>The dogs window (frmDogs) and its dialogs, driven through their menus and buttons.</summary>
Public Class DogsTests

    Private Function OpenDogs() As frmDogs
        ' The class has no constructor, so each test logs in through this helper or through
        ' NewDog.
        Login()
        Dim f As New frmDogs
        f.Show()
        Return f
    End Function

    Private Function NewDog(sName As String, Optional sGender As String = "1", Optional sDOB As String = "") As String
        ' NewDog logs in as well, because several tests create dogs before they open the window.
        Login()
        ' The name, gender and birth date are positional arguments; the remaining arguments are
        ' fixed.
        Return DogAddnew(sGlobalCustomerID, sGlobalAccountName, sName, sGender, "0", "0", "", "", "", "", sDOB, "")
    End Function

    ''' <summary>Runs action; each modal window it opens goes to answer (message boxes are answered Yes).</summary>
    Private Sub WithDialogs(action As Action, answer As Action(Of Form))
        ' Forms that are already open are put into done at the start, so only windows opened by
        ' action are answered.
        Dim done As New HashSet(Of Form)(OpenFormsNow())
        ' This is a Windows Forms timer: its Tick runs on the UI thread, and it fires while a
        ' modal dialog pumps its own message loop.
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               For Each f As Form In OpenFormsNow()
                                   ' done.Add is False for a form it already holds, so each modal
                                   ' window is answered at most once, even if it stays open over
                                   ' several ticks.
                                   If f.Modal AndAlso done.Add(f) Then
                                       ' Program forms (same assembly as frmDogs) go to answer; a
                                       ' form from any other assembly gets DialogResult Yes, which
                                       ' closes a modal form.
                                       If f.GetType.Assembly Is GetType(frmDogs).Assembly Then answer(f) Else f.DialogResult = DialogResult.Yes
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            action()
        Finally
            ' The timer is stopped even when action throws, so it cannot answer dialogs opened
            ' later by other tests.
            t.Stop()
        End Try
    End Sub

    <Fact> Public Sub ListShowsTheClientsDogs()
        Dim f = OpenDogs()
        ' The window opens on the last changes: at most 100 dogs.
        Assert.Equal(Math.Min(100, CInt(Scalar("SELECT COUNT(*) FROM dogs WHERE client_id = @p0 AND deleted = 0 AND [external] = 0", sGlobalCustomerID))), f.DataGridView1.Rows.Count)
    End Sub

    <Fact> Public Sub LettersAllSearchAndClearFilterTheList()
        Dim f = OpenDogs()
        Dim sKey = Now.Ticks.ToString
        Dim sID = NewDog("Zottel " & sKey)
        f.LetterZToolStripButton.PerformClick()
        ' Cells(3) holds the dog name; every row left by the Z button must start with Z, whatever
        ' the case.
        Assert.All(f.DataGridView1.Rows.Cast(Of DataGridViewRow), Sub(r) Assert.StartsWith("Z", CStr(r.Cells(3).Value), StringComparison.OrdinalIgnoreCase))
        ' This is checked first, because the search below depends on the box taking text.
        Assert.True(f.SearchTextToolStripTextBox.Width > 0)
        ' The term starts inside the name, so only a substring match can find it. For example,
        ' "Zottel 638…" is matched by "ttel 638…", and the unique tick count leaves a single row.
        f.SearchTextToolStripTextBox.Text = "ttel " & sKey
        f.ToolStripButton7.PerformClick()
        ' Single fails on zero rows or on more than one; Cells(0) holds the dog id.
        Assert.Equal(sID, f.DataGridView1.Rows.Cast(Of DataGridViewRow).Single.Cells(0).Value)
        f.AllToolStripButton.PerformClick()
        ' The full list's row count is the reference for the empty search that follows.
        Dim iAll = f.DataGridView1.Rows.Count
        f.SearchTextToolStripTextBox.Text = ""
        f.ToolStripButton7.PerformClick()
        ' Searching with an empty text must show the same number of rows as the All button.
        Assert.Equal(iAll, f.DataGridView1.Rows.Count)
        ' The list shown after ToolStripButton4 must contain the dog created above.
        f.ToolStripButton4.PerformClick()
        Assert.Contains(f.DataGridView1.Rows.Cast(Of DataGridViewRow), Function(r) r.Cells(0).Value = sID)
    End Sub

    <Fact> Public Sub ChoosingADogFillsItsTabs()
        Dim sFather = NewDog("Vater Tabtest", "2")
        Dim sID = NewDog("Welpe Tabtest")
        ' "F" links sFather as the father, which FatherLabel shows once the puppy is selected.
        SetDogParent(sID, "F", sFather)
        Dim f = OpenDogs()
        SelectListItem(f.DataGridView1, sID)
        Assert.Equal(sID, f.DogID.Text)
        Assert.Equal("Welpe Tabtest", f.DognameLabel.Text)
        Assert.Equal("Vater Tabtest", f.FatherLabel.Text)
    End Sub

    <Fact> Public Sub NewDogWithoutNameIsCreatedAndEdited()
        Dim f = OpenDogs()
        ' Two modal dialogs open one after the other: the OK click in frmDogNew leads to
        ' frmDogEdit, and both are handled by the same answer.
        WithDialogs(Sub() f.AddToolStripButton.PerformClick(),
                    Sub(d)
                        If TypeOf d Is frmDogNew Then CType(d, frmDogNew).OK_Button.PerformClick()
                        If TypeOf d Is frmDogEdit Then
                            ' No name was given, so the editor opens with the placeholder name.
                            Assert.Equal("<neuer Eintrag>", CType(d, frmDogEdit).DognameTextBox.Text)
                            CType(d, frmDogEdit).NicknameTextBox.Text = "Neuling"
                            CType(d, frmDogEdit).OK_Button.PerformClick()
                        End If
                    End Sub)
        ' When the dialogs have closed, DogID on the dogs window holds the new dog's id.
        Assert.Equal("Neuling", Scalar("SELECT nickname FROM dogs WHERE dog_id = @p0", f.DogID.Text))
    End Sub

    <Fact> Public Sub OwnerAndHolderAreAddedEditedAndRemoved()
        ' Owners and holders start at the birth date: the dialog opens on it.
        Dim sID = NewDog("Besitzhund", "1", "2024-03-05")
        Dim sPerson = AdressAddnew(sGlobalCustomerID, sGlobalAccountName, "Besitzertest", "Anna")
        Dim f = OpenDogs()
        SelectListItem(f.DataGridView1, sID)
        ' Each anonymous item bundles the add item, the delete item and the grid, so owners and
        ' holders go through the same steps.
        For Each m In {New With {.Add = f.OwnerAddToolStripMenuItem, .Del = f.DogownerDeleteToolStripMenuItem, .Grid = f.OwnerDataGridView},
                       New With {.Add = f.DogholderAddToolStripMenuItem, .Del = f.DogHolderDeleteToolStripMenuItem, .Grid = f.HolderDataGridView}}
            WithDialogs(Sub() m.Add.PerformClick(),
                        Sub(d)
                            ' Posted, so the address dialog it opens is answered by a later tick.
                            If TypeOf d Is frmDogOwnerEdit Then d.BeginInvoke(New Action(Sub()
                                                                                           CType(d, frmDogOwnerEdit).SelectButton.PerformClick()
                                                                                           CType(d, frmDogOwnerEdit).OKButton.PerformClick()
                                                                                       End Sub))
                            ' Both statements after the colon belong to the single-line If: the
                            ' person is selected by id and confirmed only in frmAdressesSelect.
                            If TypeOf d Is frmAdressesSelect Then SelectListItemByData(CType(d, frmAdressesSelect).AdressesListBox, sPerson) : CType(d, frmAdressesSelect).OK_Button.PerformClick()
                        End Sub)
            ' The dog has no other owners or holders, so row 0 is the new entry; its Cells(0) is
            ' the dogowner_id.
            Assert.Equal(sPerson, Scalar("SELECT adress_id FROM dogs_owners WHERE dogowner_id = @p0", m.Grid.Rows(0).Cells(0).Value))
            ' date_from must equal the birth date passed to NewDog, 2024-03-05.
            Assert.Equal(#3/5/2024#, CDate(Scalar("SELECT date_from FROM dogs_owners WHERE dogowner_id = @p0", m.Grid.Rows(0).Cells(0).Value)))
            ' No answer is passed, because deleting only needs the Yes that WithDialogs gives to
            ' forms from other assemblies.
            WithDialogs(Sub() m.Del.PerformClick(), Nothing)
            Assert.Equal(0, m.Grid.Rows.Count)
        Next
    End Sub

    Private Sub SelectListItemByData(l As ListBox, sID As String)
        ' First throws if no list item carries sID, so a missing person fails the test at this
        ' point.
        l.SelectedItem = l.Items.Cast(Of MyListItemStringData).First(Function(i) i.ItemData = sID)
    End Sub

    <Fact> Public Sub PropertyAndHealthValuesAreAddedEditedAndRemoved()
        Dim sID = NewDog("Eigenschaftshund")
        Dim f = OpenDogs()
        SelectListItem(f.DataGridView1, sID)
        ' Properties and health values share frmPropertyValueEdit, so one answer serves both.
        For Each m In {New With {.Add = f.PropertyAddToolStripMenuItem, .Del = f.PropertyDeleteToolStripMenuItem, .Grid = f.DataGridViewDogProperties},
                       New With {.Add = f.DogHealthAdd, .Del = f.DogHealthDelete, .Grid = f.DataGridViewDogHealth}}
            WithDialogs(Sub() m.Add.PerformClick(),
                        Sub(d)
                            CType(d, frmPropertyValueEdit).FreetextTextBox.Text = "Testwert"
                            CType(d, frmPropertyValueEdit).OK_Button.PerformClick()
                        End Sub)
            ' Row 0 is the only value of this new dog; Cells(0) is its propertyvalues_id.
            Assert.Equal("Testwert", Scalar("SELECT value_freetext FROM propertiesvalues WHERE propertyvalues_id = @p0", m.Grid.Rows(0).Cells(0).Value))
            WithDialogs(Sub() m.Del.PerformClick(), Nothing)
            Assert.Equal(0, m.Grid.Rows.Count)
        Next
    End Sub

    <Fact> Public Sub MultiAddValuesShowInTheDogsLists()
        Dim sID = NewDog("Mehrfachhund")
        Dim f = OpenDogs()
        SelectListItem(f.DataGridView1, sID)
        ' Seeded properties: Fellfarbe (list), Widerristhöhe (number), Augenuntersuchung (text and date).
        Dim aValues As New Dictionary(Of String, String) From {{"Fellfarbe", "zweifarbig"}, {"Widerristhöhe", "54"}, {"Augenuntersuchung", "ohne Befund"}}
        ' Both menu items open frmPropertyAddMulti; the same three values are entered through each
        ' of them.
        For Each m In {f.PropertiesMultiAddToolStripMenuItem1, f.MehrfachErfassungToolStripMenuItem}
            WithDialogs(Sub() m.PerformClick(),
                        Sub(d)
                            For Each r As DataGridViewRow In CType(d, frmPropertyAddMulti).PropertiesDataGridView.Rows
                                ' Cells(1) holds the property name and Cells(2) the value to
                                ' enter; rows whose name is not in aValues stay empty.
                                If aValues.ContainsKey(CStr(r.Cells(1).Value)) Then r.Cells(2).Value = aValues(CStr(r.Cells(1).Value))
                            Next
                            CType(d, frmPropertyAddMulti).OK_Button.PerformClick()
                        End Sub)
        Next
        ' Both grids are joined, so the check does not depend on which grid shows which value;
        ' Cells(3) holds the shown text.
        Dim aShown = f.DataGridViewDogProperties.Rows.Cast(Of DataGridViewRow).Concat(f.DataGridViewDogHealth.Rows.Cast(Of DataGridViewRow)).Select(Function(r) CStr(r.Cells(3).Value))
        ' Ordinal order puts capitals before lowercase letters: "B" (66), "F" (70), "c" (99). That
        ' is why "cm: 54" comes last.
        Assert.Equal({"Befund: ohne Befund", "Farbe: zweifarbig", "cm: 54"}, aShown.OrderBy(Function(t) t, StringComparer.Ordinal))
    End Sub

    <Fact> Public Sub PictureAndDocumentAreAddedAndRemoved()
        Dim sID = NewDog("Bilderhund")
        Dim f = OpenDogs()
        Dim sFile = IO.Path.Combine(IO.Path.GetTempPath, "hund.png")
        ' Using disposes the bitmap once it has been saved.
        Using b As New Bitmap(40, 30)
            b.Save(sFile, Imaging.ImageFormat.Png)
        End Using
        ' The picture and the document are added to the database directly, before the dog is
        ' selected.
        Assert.True(PublicAddPictureToDatabase(sID, "dog", sGlobalCustomerID, sFile))
        Assert.True(PublicAddDocumentToDatabase(sID, "dog", sGlobalCustomerID, sFile))
        SelectListItem(f.DataGridView1, sID)
        ' PictureBox1.Tag holds the id of the picture that is shown.
        Assert.Equal(PublicGetPictureIDFromObject(sID, sGlobalCustomerID), f.PictureBox1.Tag)
        ' Cells(2) of the documents grid shows the file name.
        Assert.Equal("hund.png", f.DataGridViewDocuments.Rows(0).Cells(2).Value)
        ' Deleting the picture is clicked without WithDialogs; deleting the document below goes
        ' through it.
        f.DogPictureDeleteToolStripMenuItem1.PerformClick()
        ' The document row is selected before its delete item is clicked.
        f.DataGridViewDocuments.Rows(0).Selected = True
        WithDialogs(Sub() f.ToolStripMenuItemDogDocDelete.PerformClick(), Nothing)
        Assert.Equal(0, PublicCountPictureFromObject(sID, sGlobalCustomerID))
        Assert.Equal(0, f.DataGridViewDocuments.Rows.Count)
    End Sub

    <Fact> Public Sub PuppyIsAddedToTheLitters()
        Dim sID = NewDog("Mutterhund")
        Dim f = OpenDogs()
        SelectListItem(f.DataGridView1, sID)
        f.LitterAddToolStripMenuItem.PerformClick()
        ' The litters grid must hold exactly one row, the new puppy, whose dogmother_id is the
        ' selected dog.
        Assert.Equal(sID, Scalar("SELECT dogmother_id FROM dogs WHERE dog_id = @p0", f.DataGridViewLitters.Rows.Cast(Of DataGridViewRow).Single.Cells(0).Value))
    End Sub

    <Fact> Public Sub ListIsExportedAsCsv()
        Dim f = OpenDogs()
        Dim sFile = IO.Path.GetTempFileName
        f.ExportDogListToCSV(sFile)
        ' The file must have exactly one line more than the grid has rows.
        Assert.Equal(f.DataGridView1.Rows.Count + 1, IO.File.ReadAllLines(sFile).Length)
    End Sub

    <Fact> Public Sub DetailsPopupShowsTheDog()
        Dim sID = NewDog("Popuphund")
        StudBookIdentifierAddnew(sID, sGlobalCustomerID, sGlobalAccountName, "CH", "SHSB 4712")
        Dim sThrow = ThrowsAddnewWithDetails(sGlobalCustomerID, sGlobalAccountName, "Popupwurf", sFemaleDogID:=sID)
        ' The dogs window as the main menu opens it: the popup lists the litters through it.
        ProgramForms.frmMain.Show()
        ProgramForms.frmMain.DogsToolStripMenuItem.PerformClick()
        ' frmDogsGlobal is the dogs window that the menu item opened.
        Dim f = frmDogsGlobal
        ' All makes sure the new dog is listed, whatever filter the window opened with.
        f.AllToolStripButton.PerformClick()
        SelectListItem(f.DataGridView1, sID)
        f.DetailsToolStripMenuItem.PerformClick()
        ' Last takes the most recently opened frmDogInfo, in case earlier popups are still open.
        Dim oInfo = Application.OpenForms.OfType(Of frmDogInfo).Last
        Assert.Equal("Popuphund", oInfo.DognameLabel.Text)
        ' Cells(2) of the studbook grid shows the code that was added above.
        Assert.Equal("SHSB 4712", oInfo.StudbooksIDGridView.Rows(0).Cells(2).Value)
        ' Cells(0) of the litters grid holds the id of the litter created with this dog as its
        ' mother.
        Assert.Equal(sThrow, oInfo.ThrowsDataGridView.Rows(0).Cells(0).Value)
    End Sub

End Class
