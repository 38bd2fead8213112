''' <summary>
''' The record dialogs opened from the Verwaltung menu: each test creates or picks a row as the
''' picker does, opens the dialog with its id, changes a field, saves and checks the row.
''' </summary>
Public Class DialogsTests

    Public Sub New()
        Login()
    End Sub

    Private Function NewDog() As String
        ' The Guid suffix gives every run's dog a distinct name, so rows from earlier runs never
        ' collide with this one.
        Return DogAddnew(sGlobalCustomerID, sGlobalAccountName, "Dialogtest " & Guid.NewGuid.ToString)
    End Function

    <Fact>
    Public Sub HonorCategoryIsCreatedAndEdited()
        ' The id goes into IDLabel before Show, so the dialog works on that row; the new row's
        ' name is the placeholder that the first assertion expects.
        Dim sID As String = AddHonorCategory(sGlobalCustomerID)
        Dim f As New frmHonorCategoryEdit
        f.IDLabel.Text = sID
        f.Show()
        Assert.Equal("<neuer Eintrag>", f.Name1TextBox.Text)
        f.Name1TextBox.Text = "Ausstellungen"
        ' The OK click runs inside AnswerDialogs, and the test requires AnswerDialogs' result to
        ' be empty afterwards; the saved name is then read straight from the table.
        Assert.Empty(AnswerDialogs(Sub() f.OKButton.PerformClick()))
        Assert.Equal("Ausstellungen", Scalar("SELECT name1 FROM system_honorcategories WHERE honorcategory_id = @p0", sID))
        ' An empty name is saved as it is: the dialog has no check.
        f = New frmHonorCategoryEdit
        f.IDLabel.Text = sID
        f.Show()
        f.Name1TextBox.Text = ""
        Assert.Empty(AnswerDialogs(Sub() f.OKButton.PerformClick()))
        Assert.Equal("", Scalar("SELECT name1 FROM system_honorcategories WHERE honorcategory_id = @p0", sID))
    End Sub

    <Fact>
    Public Sub HonorTypeIsCreatedAndEdited()
        ' The honor type is created under a new category of its own.
        Dim sID As String = AddHonorType(sGlobalCustomerID, AddHonorCategory(sGlobalCustomerID))
        Dim f As New frmHonorTypeEdit
        f.IDLabel.Text = sID
        f.Show()
        f.Name1TextBox.Text = "Champion"
        f.ShortName1TextBox.Text = "CH"
        ' Only name1 is checked afterwards; the short name is typed but not asserted.
        Assert.Empty(AnswerDialogs(Sub() f.OKButton.PerformClick()))
        Assert.Equal("Champion", Scalar("SELECT name1 FROM system_honortypes WHERE honortype_id = @p0", sID))
    End Sub

    <Fact>
    Public Sub DogHonorIsCreatedAndEdited()
        ' The category and the type get fixed names, so the honor's stored type name can be
        ' compared below.
        Dim sCategoryID As String = AddHonorCategory(sGlobalCustomerID, "Ausstellungen")
        Dim sTypeID As String = AddHonorType(sGlobalCustomerID, sCategoryID, "Jugendchampion")
        Dim sID As String = AddHonor(sGlobalCustomerID, NewDog())
        Dim f As New frmHonorEdit
        f.IDLabel.Text = sID
        f.Show()
        ' The category is found by its ItemData id rather than by position, because the combo also
        ' lists the client's other categories.
        f.CategoriesComboBox.SelectedIndex = f.CategoriesComboBox.Items.Cast(Of MyListItemStringData).ToList.FindIndex(Function(li) li.ItemData = sCategoryID)
        ' Index 1 must be the type created above, as the honorname1 check below requires.
        f.HonorsComboBox.SelectedIndex = 1
        f.EventTextBox.Text = "Clubschau"
        Assert.Empty(AnswerDialogs(Sub() f.OKButton.PerformClick()))
        Assert.Equal("Clubschau", Scalar("SELECT event FROM dogs_honors WHERE honor_id = @p0", sID))
        ' The type's name ends up in the honor row itself, in honorname1.
        Assert.Equal("Jugendchampion", Scalar("SELECT honorname1 FROM dogs_honors WHERE honor_id = @p0", sID))
    End Sub

    <Fact>
    Public Sub BreedIsEditedAndSaved()
        ' The breed is taken from client_breeds, but the dialog saves the note into system_breeds
        ' under the same breed_id, which is where it is checked.
        Dim sID As String = Scalar("SELECT breed_id FROM client_breeds WHERE client_id = @p0", sGlobalCustomerID).ToString
        Dim f As New frmAdminBreedsEdit
        f.lblID.Text = sID
        f.Show()
        f.NoteTextbox.Text = "geprüft " & sID
        Assert.Empty(AnswerDialogs(Sub() f.OK_Button.PerformClick()))
        Assert.Equal("geprüft " & sID, Scalar("SELECT notes FROM system_breeds WHERE breed_id = @p0", sID))
    End Sub

    <Fact>
    Public Sub TextblockIsEditedAndSaved()
        ' ORDER BY textblock_name makes Scalar pick the same text block each run: the first one by
        ' name.
        Dim sID As String = Scalar("SELECT textblock_id FROM settings_textblocks WHERE client_id = @p0 ORDER BY textblock_name", sGlobalCustomerID).ToString
        Dim f As New frmAdminTextblocksEdit
        f.ItemIDLabel.Text = sID
        f.Show()
        f.NotesTextbox.Text = "Notiz " & sID
        Assert.Empty(AnswerDialogs(Sub() f.OK_Button.PerformClick()))
        Assert.Equal("Notiz " & sID, Scalar("SELECT notes FROM settings_textblocks WHERE textblock_id = @p0", sID))
    End Sub

    <Fact>
    Public Sub StudbookIDIsAddedAndBecomesMain()
        Dim sDogID As String = NewDog()
        ' The dialog is not shown here; AddToDog is called directly with the dog's id after the
        ' text is filled in.
        Dim f As New frmStudbookIDEdit
        f.StudbookIDText.Text = "SHSB 4711"
        ' The result of AnswerDialogs is not checked here, unlike in the other tests.
        AnswerDialogs(Sub() f.AddToDog(sDogID))
        ' The new code must land in StudbookIdentifiers and also be copied into the dog's
        ' identification3 column.
        Assert.Equal("SHSB 4711", Scalar("SELECT studbook_code FROM StudbookIdentifiers WHERE dog_id = @p0", sDogID))
        Assert.Equal("SHSB 4711", Scalar("SELECT identification3 FROM dogs WHERE dog_id = @p0", sDogID))
    End Sub

    <Fact>
    Public Sub InboxItemIsShownAndDone()
        ' The Guid makes the message text unique, so the next query finds exactly this inbox row.
        Dim sMessage As String = "Wurfkontrolle " & Guid.NewGuid.ToString
        AddInboxEntry(sGlobalCustomerID, "littercontrol", sMessage, "Zeile 1@@Zeile 2")
        Dim sID As String = Scalar("SELECT inbox_id FROM system_inbox WHERE message_show = @p0", sMessage).ToString
        Dim f As New frmInboxItem
        f.lblID.Text = sID
        f.Show()
        ' DoEvents lets pending window messages run before the fields are read.
        Application.DoEvents()
        Assert.Equal(sGlobalResourceTextBreedLitterControl, f.TypeTextBox.Text)
        ' The stored data "Zeile 1@@Zeile 2" appears with each "@@" turned into a line break:
        ' "Zeile 1", vbNewLine, "Zeile 2".
        Assert.Equal("Zeile 1" & vbNewLine & "Zeile 2", f.Data1TextBox.Text)
        ' The action button must set both done_status and read_status to 1 and tick the dialog's
        ' done box.
        f.ButtonAction.PerformClick()
        Assert.Equal("1", Scalar("SELECT done_status FROM system_inbox WHERE inbox_id = @p0", sID).ToString)
        Assert.Equal("1", Scalar("SELECT read_status FROM system_inbox WHERE inbox_id = @p0", sID).ToString)
        Assert.True(f.DoneCheckBox.Checked)
    End Sub

    <Fact>
    Public Sub QueuedMessageIsShown()
        ' SendMessage2Queue returns the queued message's id, which the dialog then loads.
        Dim sID As String = SendMessage2Queue(sGlobalCustomerID, "info", "html", "mail", "daily", "zuchtwart@localhost", "Wurfmeldung", "<p>Neuer Wurf</p>")
        Dim f As New frmMessageShow
        f.IDLabel.Text = sID
        ' The id and TypeLabel are both set before Show, because the fields are filled while the
        ' form is shown.
        f.TypeLabel.Text = "1"
        ' Show itself runs inside AnswerDialogs, and the test requires AnswerDialogs' result to be
        ' empty.
        Assert.Empty(AnswerDialogs(Sub() f.Show()))
        Assert.Equal("Wurfmeldung", f.SubjectTextBox.Text)
        Assert.Equal("zuchtwart@localhost", f.ReceiverTextBox.Text)
        Assert.Equal("<p>Neuer Wurf</p>", f.ContentTextBox.Text)
    End Sub

End Class
