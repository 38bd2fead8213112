Partial Public Class frmDogInfo

    ''' <summary>Shows the dog in lblID, read-only: the same labels and lists as the dogs window.</summary>
    Private Sub frmDogInfo_Load(sender As Object, e As EventArgs) Handles Me.Load
        ShowDogDetailsInForm(Me, lblID.Text)
        FillDogStudbooksGrid(StudbooksIDGridView, lblID.Text)
        frmDogsGlobal.ShowKennelThrows(lblID.Text, "", ThrowsDataGridView)
        Dim oData As Object = GetDogPicture(lblID.Text)
        PictureBoxMain.Visible = oData.ToString <> ""
        If PictureBoxMain.Visible Then PictureBoxMain.Image = Image.FromStream(New System.IO.MemoryStream(CType(oData, Byte())))
    End Sub

End Class
