''' <summary>
''' Gives the offspring marked in the list (click the box in the second column) a new father
''' and/or mother. The caller fills DogsDataGridView; the last column holds "1" for a marked row.
''' </summary>
Public Class frmDogAddNewParents

    Private Sub frmDogAddNewParents_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadDogsToCombo(FatherComboBox, "2", "0")
        LoadDogsToCombo(MotherComboBox, "1", "0")
    End Sub

    Private Sub DogsDataGridView_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DogsDataGridView.CellClick
        If e.RowIndex < 0 Or e.ColumnIndex <> 1 Then Exit Sub
        Dim oRow As DataGridViewRow = DogsDataGridView.Rows(e.RowIndex)
        oRow.Cells(9).Value = If(oRow.Cells(9).Value = "1", "0", "1")
        oRow.Cells(1).Value = If(oRow.Cells(9).Value = "1", My.Resources.Ok_16, My.Resources.Unchecked_Checkbox_16)
    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        For Each oRow As DataGridViewRow In DogsDataGridView.Rows
            If oRow.Cells(9).Value = "1" Then
                If ComboID(FatherComboBox) <> "0" Then SetDogParent(oRow.Cells(0).Value, "F", ComboID(FatherComboBox))
                If ComboID(MotherComboBox) <> "0" Then SetDogParent(oRow.Cells(0).Value, "M", ComboID(MotherComboBox))
            End If
        Next
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

End Class
