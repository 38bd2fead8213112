Partial Public Class frmDogs

    ''' <summary>Opens the pedigree window for a dog ("" or "0" opens nothing).</summary>
    Private Sub ShowPedigree(ByVal sDogID As String)
        If sDogID = "" Or sDogID = "0" Then Exit Sub
        Dim oForm As New frmPedigree
        oForm.lblID.Text = sDogID
        ' Show is non-modal, so this returns at once and several pedigree windows can stay open
        ' together.
        oForm.Show()
    End Sub

    ''' <summary>
    ''' Both the menu entry and the form button open the pedigree of the dog shown in DogID.
    ''' </summary>
    Private Sub MainPedigreeShow_Click(sender As Object, e As EventArgs) Handles MainPedigreeShow.Click, PedigreeShowFormButton.Click
        ShowPedigree(DogID.Text)
    End Sub

    Private Sub LitterShowPedigreeMenuItem_Click(sender As Object, e As EventArgs) Handles LitterShowPedigreeMenuItem.Click
        ' Only the first selected litter row is used, and its column 0 value is passed on as the
        ' dog id.
        If DataGridViewLitters.SelectedRows.Count > 0 Then ShowPedigree(DataGridViewLitters.SelectedRows(0).Cells(0).Value.ToString)
    End Sub

End Class
