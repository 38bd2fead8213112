''' <summary>
''' The main window: an MDI container that opens the workspaces and dialogs of the program.
''' </summary>
Public Class frmMain

    ''' <summary>
    ''' GetDatabasesConnections runs before the edition is set. The dogs and updates workspaces are
    ''' created once here and kept in globals, so the menu handlers below can show the same
    ''' instances again.
    ''' </summary>
    Private Sub frmMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        GetDatabasesConnections()
        SetSoftwareEdition(CheckLicensType(""))
        frmUpdatesGlobal = New frmUpdates
        frmDogsGlobal = New frmDogs
        ShowWorkspace(frmWelcome)
    End Sub

    ''' <summary>Shows a workspace inside this window; its MdiParent is set before Show.</summary>
    Friend Sub ShowWorkspace(ByVal f As Form)
        ' MdiParent is set before Show, so the form opens as a child inside this window and not as
        ' a separate top-level window.
        f.MdiParent = Me
        ' A maximized workspace takes the window's size: an AutoSize one (frmDogs, frmWelcome) is resized without end
        ' by Mono when it is maximized while a workspace shown again stands restored behind it.
        f.AutoSize = False
        f.WindowState = FormWindowState.Maximized
        f.Show()
        ' BringToFront lifts a workspace that was already shown above the other children.
        f.BringToFront()
    End Sub

    Private Sub LoginRibbonOrbMenuItem_Click(sender As Object, e As EventArgs) Handles LoginRibbonOrbMenuItem.Click
        ' A new login form is created on each click. Its DialogResult is not read here, because
        ' the login form updates frmWelcome itself.
        Dim frmL As New frmLogin
        frmL.ShowDialog()
    End Sub

    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub WelcomeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles WelcomeToolStripMenuItem.Click
        ' frmWelcome, frmKennels and the other forms used by name are VB default instances. These
        ' create a new form on access once the old one has been disposed, so they need no
        ' IsDisposed check here.
        ShowWorkspace(frmWelcome)
    End Sub

    Private Sub DogsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DogsToolStripMenuItem.Click
        ' Closing a non-modal MDI child disposes it. A dogs workspace that was closed is therefore
        ' replaced by a new one before it is shown.
        If frmDogsGlobal.IsDisposed Then frmDogsGlobal = New frmDogs
        ShowWorkspace(frmDogsGlobal)
    End Sub

    Private Sub KennelsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KennelsToolStripMenuItem.Click
        ShowWorkspace(frmKennels)
    End Sub

    Private Sub ThrowsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ThrowsToolStripMenuItem.Click
        ShowWorkspace(frmThrows)
        ' FillThrows runs after the workspace is shown and on every click, so the list is refilled
        ' each time, including the first time.
        frmThrows.FillThrows("0")
    End Sub

    Private Sub BreedControlsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BreedControlsToolStripMenuItem.Click
        ShowWorkspace(frmBreedControls)
    End Sub

    Private Sub UpdatesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UpdatesToolStripMenuItem.Click
        ' Same replacement as for the dogs workspace, because frmUpdatesGlobal is also kept in a
        ' global.
        If frmUpdatesGlobal.IsDisposed Then frmUpdatesGlobal = New frmUpdates
        ' The designer leaves the lists disabled; they open once a database is open.
        frmUpdatesGlobal.MessagesTabControl.Enabled = strCurrentConn <> ""
        ShowWorkspace(frmUpdatesGlobal)
    End Sub

    Private Sub NewsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NewsToolStripMenuItem.Click
        ShowWorkspace(frmNews)
    End Sub

    Private Sub AutomationToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AutomationToolStripMenuItem.Click
        ' The automation window is shown non-modal and without an MDI parent, so it opens outside
        ' the workspace area.
        frmAdminAutomation.Show()
    End Sub

    Private Sub PrintToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrintToolStripMenuItem.Click
        Dim oForm As New frmPrintSelection
        oForm.ShowDialog()
    End Sub

    ' Verwaltung: each entry picks one record from a plain list (frmRecordSelect) and opens its dialog.

    Private Function PickDog() As String
        ' Callers treat an empty return value as "nothing chosen".
        Return frmRecordSelect.Pick("Hund wählen", "SELECT dog_id, dog_name FROM dogs WHERE client_id = @client_id ORDER BY dog_name", {"dog_id", "dog_name"}, Nothing)
    End Function

    Private Function PickHonorCategory(ByVal oAddNew As Func(Of String)) As String
        ' oAddNew is handed to Pick unchanged. The honour categories entry passes a function that
        ' calls AddHonorCategory; the honour types entry passes Nothing, because there it only
        ' chooses the parent category.
        Return frmRecordSelect.Pick("Kategorie wählen", "SELECT honorcategory_id, name1 FROM system_honorcategories WHERE client_id = @client_id ORDER BY sortorder", {"honorcategory_id", "name1"}, oAddNew)
    End Function

    ''' <summary>Sets the dialog's hidden id label and shows it, unless nothing was chosen.</summary>
    Private Sub ShowRecordDialog(ByVal f As Form, ByVal lblID As Label, ByVal sID As String)
        ' An empty id means nothing was picked, and then the dialog is never shown. Dispose runs
        ' in both cases: a form closed after ShowDialog is not disposed automatically, and a form
        ' that was never shown still has to be released.
        If sID <> "" Then
            ' The id is set before ShowDialog, so it is already in place when the dialog loads.
            lblID.Text = sID
            f.ShowDialog()
        End If
        f.Dispose()
    End Sub

    Private Sub HonorCategoriesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HonorCategoriesToolStripMenuItem.Click
        Dim f As New frmHonorCategoryEdit
        ' The dialog is created before the pick, so it exists even when nothing is chosen.
        ' ShowRecordDialog disposes it in that case too.
        ShowRecordDialog(f, f.IDLabel, PickHonorCategory(Function() AddHonorCategory(sGlobalCustomerID)))
    End Sub

    Private Sub HonorTypesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HonorTypesToolStripMenuItem.Click
        ' This takes two steps: a category is chosen first, and cancelling ends here. The types
        ' are then limited to that category through @p0 = sCategoryID. The add function captures
        ' sCategoryID, so a new type is added to the chosen category.
        Dim sCategoryID As String = PickHonorCategory(Nothing)
        If sCategoryID = "" Then Exit Sub
        Dim f As New frmHonorTypeEdit
        ShowRecordDialog(f, f.IDLabel, frmRecordSelect.Pick("Auszeichnungs-Typ wählen", "SELECT honortype_id, name1, shortname1 FROM system_honortypes WHERE client_id = @client_id AND honorcategory_id = @p0 ORDER BY sortorder", {"honortype_id", "name1", "shortname1"}, Function() AddHonorType(sGlobalCustomerID, sCategoryID), sCategoryID))
    End Sub

    Private Sub DogHonorsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DogHonorsToolStripMenuItem.Click
        ' The same two steps with a dog: only that dog's honours are listed, newest first, and a
        ' new honour is added for that dog.
        Dim sDogID As String = PickDog()
        If sDogID = "" Then Exit Sub
        Dim f As New frmHonorEdit
        ShowRecordDialog(f, f.IDLabel, frmRecordSelect.Pick("Auszeichnung wählen", "SELECT honor_id, honor_date, honorname1, event FROM dogs_honors WHERE client_id = @client_id AND dog_id = @p0 ORDER BY honor_date DESC", {"honor_id", "honor_date", "honorname1", "event"}, Function() AddHonor(sGlobalCustomerID, sDogID), sDogID))
    End Sub

    Private Sub StudbookIDToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles StudbookIDToolStripMenuItem.Click
        Dim sDogID As String = PickDog()
        If sDogID = "" Then Exit Sub
        ' This entry has no record pick. AddToDog drives the form, and Using disposes it once
        ' AddToDog returns.
        Using f As New frmStudbookIDEdit
            f.AddToDog(sDogID)
        End Using
    End Sub

    Private Sub BreedsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BreedsToolStripMenuItem.Click
        Dim f As New frmAdminBreedsEdit
        ' Only breeds linked to the client through client_breeds are offered.
        ShowRecordDialog(f, f.lblID, frmRecordSelect.Pick("Rasse wählen", "SELECT breed_id, name1 FROM system_breeds WHERE breed_id IN (SELECT breed_id FROM client_breeds WHERE client_id = @client_id) ORDER BY name1", {"breed_id", "name1"}, Nothing))
    End Sub

    Private Sub TextblocksToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TextblocksToolStripMenuItem.Click
        Dim f As New frmAdminTextblocksEdit
        ShowRecordDialog(f, f.ItemIDLabel, frmRecordSelect.Pick("Textblock wählen", "SELECT textblock_id, textblock_name FROM settings_textblocks WHERE client_id = @client_id ORDER BY textblock_name", {"textblock_id", "textblock_name"}, Nothing))
    End Sub

    Private Sub InboxToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles InboxToolStripMenuItem.Click
        Dim f As New frmInboxItem
        ShowRecordDialog(f, f.lblID, frmRecordSelect.Pick("Inbox-Eintrag wählen", "SELECT inbox_id, created, type_code, message_show FROM system_inbox WHERE client_id = @client_id ORDER BY created DESC", {"inbox_id", "created", "type_code", "message_show"}, Nothing))
    End Sub

    Private Sub MessagesQueueToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MessagesQueueToolStripMenuItem.Click
        Dim f As New frmMessageShow
        ' One dialog class serves both lists: TypeLabel "1" is used here for the queue and "2" for
        ' the log, and it is set before the dialog is shown.
        f.TypeLabel.Text = "1"
        ShowRecordDialog(f, f.IDLabel, frmRecordSelect.Pick("Mitteilung wählen", "SELECT message_id, created, receiver_adress, header FROM system_messages_queue WHERE client_id = @client_id ORDER BY created DESC", {"message_id", "created", "receiver_adress", "header"}, Nothing))
    End Sub

    Private Sub MessagesLogToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MessagesLogToolStripMenuItem.Click
        Dim f As New frmMessageShow
        f.TypeLabel.Text = "2"
        ' The log is sorted by its send column, where the queue is sorted by created.
        ShowRecordDialog(f, f.IDLabel, frmRecordSelect.Pick("Mitteilung wählen", "SELECT message_id, send, receiver_adress, header FROM system_messages_log WHERE client_id = @client_id ORDER BY send DESC", {"message_id", "send", "receiver_adress", "header"}, Nothing))
    End Sub

End Class
