Imports System.Data.SqlClient

Partial Public Class frmPedigree

    Private Sub frmPedigree_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' Any exception from GetData goes to GeneralErrorHandling together with the dog id.
            GetData(lblID.Text)
        Catch ex As Exception
            GeneralErrorHandling(ex, "dog", lblID.Text, True)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the window for the dog in lblID: its data, five generations of ancestors (each label's
    ''' Tag holds the ancestor's id), ancestor loss and inbreeding, honours, properties and health.
    ''' </summary>
    Private Sub GetData(ByVal sDogID As String)
        Dim cmd As New SqlCommand
        Dim objConnection As New SqlConnection
        objConnection.ConnectionString = strCurrentConn
        cmd.Connection = objConnection
        cmd.CommandText = "SELECT * FROM dogs WHERE dog_id = @id"
        cmd.Parameters.Add("@id", SqlDbType.NVarChar).Value = sDogID
        objConnection.Open()
        ' With CommandBehavior.CloseConnection, closing the reader also closes the connection. If
        ' no row matches, the labels keep the text they had before.
        Dim oReader As SqlDataReader = cmd.ExecuteReader(CommandBehavior.CloseConnection)
        While oReader.Read
            DognameLabel.Text = oReader.Item("dog_name").ToString
            NicknameLabel.Text = oReader.Item("nickname").ToString
            ' Only a gender of "2" gives the male text; any other value, including an empty one,
            ' gives the female text.
            GenderLabel.Text = If(oReader.Item("gender").ToString = "2", sResourceTextDogMale, sResourceTextDogFemale)
            KennungLabel.Text = oReader.Item("identification3").ToString
            ChipLabel.Text = oReader.Item("identification2").ToString
            WebLinkLabel.Text = oReader.Item("web1").ToString
            SourceLabel.Text = oReader.Item("source").ToString
            BreederLabel.Text = GetKennelNamebyID(oReader.Item("kennel_id").ToString)
            StatusInfoLabel.Text = ShowDataRecordStatusInfo(oReader.Item("created"), oReader.Item("changed"), oReader.Item("created_user").ToString, oReader.Item("changed_user").ToString)
        End While
        objConnection.Close()
        DOBLabel.Text = GetDogDobAgeDod(sDogID)
        ShowDogPicture(sDogID, PictureBoxMain)

        ' The 62 slots cover five generations: 2 + 4 + 8 + 16 + 32 = 62. The result holds a names
        ' array and an ids array, and slots 1 to 62 are read from both.
        Dim aPedi = GetDogPedigreeAsList(sDogID, 62)
        Dim aNames() As String = aPedi(0)
        Dim aIDs() As String = aPedi(1)
        Dim aLabels() As LinkLabel = SlotLabels()
        ' Index 0 is Nothing, so slots 1 to 6, the parents and grandparents (2 + 4), map directly
        ' to the six parent picture boxes.
        Dim aPhotos() As PictureBox = {Nothing, ParentPicturebox1, ParentPicturebox2, ParentPicturebox3, ParentPicturebox4, ParentPicturebox5, ParentPicturebox6}
        For i As Integer = 1 To 62
            aLabels(i).Text = If(aNames(i) = "", GlobalTextCommonNoData, aNames(i))
            ' The Tag gets the id even when it is empty. The link click and the context menu both
            ' check for "" and "0" before using it.
            aLabels(i).Tag = aIDs(i)
            If i <= 6 Then ShowDogPicture(aIDs(i), aPhotos(i))
        Next
        AVKLabel.Text = sResourceAVK & CalcAVKbyDogListAsPercent(aIDs, 62)
        ' Inbreeding uses only the first 30 ids, which is four generations: 2 + 4 + 8 + 16 = 30.
        Inzuchtlabel.Text = sResourceIZ & CalcIZKbyDogListAsPercent(aIDs, 30)

        HonorsLabel.Text = GetDogHonorsAsTextbyDogID(sDogID, "L").ToString
        PropertiesLabel.Text = GetDogPropertyTexts(sDogID, "dogproperty").ToString
        HealthLabel.Text = GetDogPropertyTexts(sDogID, "doghealth").ToString
    End Sub

    Private Sub ShowDogPicture(ByVal sDogID As String, ByVal oPictureObject As PictureBox)
        ' The image is cleared first, so a slot with no id or no picture does not keep the
        ' previous dog's image.
        oPictureObject.Image = Nothing
        If sDogID <> "" And sDogID <> "0" Then
            Dim oData = GetDogPicture(sDogID)
            ' A database null gives an empty string from ToString, and then no image is set. Any
            ' other value is read as a byte array.
            If oData.ToString <> "" Then oPictureObject.Image = Image.FromStream(New System.IO.MemoryStream(CType(oData, Byte())))
        End If
    End Sub

    Private Sub ShowDogInfo(ByVal sDogID As String)
        ' An empty id or "0" opens nothing. Each call opens a new non-modal info window.
        If sDogID = "" Or sDogID = "0" Then Exit Sub
        Dim oForm As New frmDogInfo
        oForm.lblID.Text = sDogID
        oForm.Text = AppName
        oForm.Show()
    End Sub

    Private Sub ParentNameLabel_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs)
        ShowDogInfo(CType(sender, LinkLabel).Tag)
    End Sub

    Private Sub AncestorsContextMenuStrip_Opening(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles AncestorsContextMenuStrip.Opening
        ' SourceControl is the ancestor label that was right-clicked, and its Tag becomes
        ' AncestorID. The menu is cancelled for an empty id or "0", so the items below run only
        ' with an id.
        AncestorID.Text = AncestorsContextMenuStrip.SourceControl.Tag
        e.Cancel = (AncestorID.Text = "" Or AncestorID.Text = "0")
    End Sub

    Private Sub DetailsansichtToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DetailsansichtToolStripMenuItem.Click
        ShowDogInfo(AncestorID.Text)
    End Sub

    Private Sub AhnentafelToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AhnentafelToolStripMenuItem.Click
        Dim oForm As New frmPedigree
        ' lblID is set before Show, so the new window's Load fills the pedigree for the chosen
        ' ancestor.
        oForm.lblID.Text = AncestorID.Text
        oForm.Show()
    End Sub

    Private Sub BearbeitenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BearbeitenToolStripMenuItem.Click
        frmDogsGlobal.DogEdit(AncestorID.Text)
        ' GetData runs after DogEdit returns and redraws the tree, which may show the edited
        ' ancestor's new data.
        GetData(lblID.Text)
    End Sub

    Private Sub DogidToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DogidToolStripMenuItem.Click
        Clipboard.SetText(AncestorID.Text)
    End Sub

    Private Sub EditButton_Click(sender As Object, e As EventArgs) Handles EditButton.Click
        frmDogsGlobal.DogEdit(lblID.Text)
        GetData(lblID.Text)
    End Sub

    Private Sub ReloadButton_Click(sender As Object, e As EventArgs) Handles ReloadButton.Click
        GetData(lblID.Text)
    End Sub

    Private Sub DetailsButton_Click(sender As Object, e As EventArgs) Handles DetailsButton.Click
        ShowDogInfo(lblID.Text)
    End Sub

    Private Sub PrintButton_Click(sender As Object, e As EventArgs) Handles PrintButton.Click
        PrintDogPedigree(lblID.Text)
    End Sub

    Private Sub PrintSetupButton_Click(sender As Object, e As EventArgs) Handles PrintSetupButton.Click
        PageSetupDialog1.ShowDialog()
    End Sub

End Class
