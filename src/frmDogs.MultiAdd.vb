' Opens a picture popup from any of the seven picture boxes, and opens the multi-entry dialog for
' the current dog's health entries or properties, reloading the matching list once that modal
' dialog closes.
Partial Public Class frmDogs
    Inherits System.Windows.Forms.Form

#Region "PictureBoxes and other Controls"

    Private Sub PictureBoxMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxMain.Click, PictureBox1.Click, PictureBox2.Click, PictureBox3.Click, PictureBox4.Click, PictureBox5.Click, PictureBox6.Click
        ' The clicked box's Tag, converted to a string, is the value passed to the popup, so each
        ' box needs its Tag set.
        ShowPicturePopUp(CStr(sender.Tag))
    End Sub
#End Region

#Region "Verfügbare Eigenschaften verwalten"
    Private Sub MehrfachErfassungToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MehrfachErfassungToolStripMenuItem.Click
        Dim MassErfassung As New frmPropertyAddMulti
        Dim RasseSex As String = "doghealth"
        ' The label's text is the only thing that tells the shared dialog which kind of entry this
        ' is.
        MassErfassung.PropertyTypeLabel.Text = RasseSex
        MassErfassung.DogIDLabel.Text = DogID.Text
        MassErfassung.ShowDialog()
        MassErfassung.Dispose()

        ' This runs only after the modal ShowDialog returns.
        DogHealthFillList(DogID.Text, "", "1", 0, "0")
    End Sub
#End Region

#Region "Tierinformationen"

    Private Sub PropertiesMultiAddToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PropertiesMultiAddToolStripMenuItem1.Click
        Dim MassErfassung As New frmPropertyAddMulti
        Dim RasseSex As String = "dogproperty"
        MassErfassung.PropertyTypeLabel.Text = RasseSex
        MassErfassung.DogIDLabel.Text = DogID.Text
        MassErfassung.ShowDialog()

        DogPropertiesFillList(DogID.Text, "", "1", 0, "0")
    End Sub
#End Region

End Class
