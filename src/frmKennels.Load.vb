' On load, widens the search box, fills the count label and loads the grid; ClearList empties the
' grid and then calls ClearDetails.
Partial Public Class frmKennels
    Inherits System.Windows.Forms.Form

    Private Sub frmBreeders_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Mono lays a ToolStripTextBox out with width 0 whatever its designer size (150 here).
        SearchTextToolStripTextBox.TextBox.MinimumSize = New Size(150, 0)
        ' Runs before FillBreeders, so the first number is the grid's row count at that moment.
        CountToolStripLabel.Text = DataGridView1.RowCount & "/" & GetKennelsCountbyClientID(sGlobalCustomerID) & " " & GlobalTextCommonEntries
        FillBreeders("L-A-S-T", "0", 0, "0")
    End Sub

    Public Sub ClearList()

        Me.DataGridView1.Rows.Clear()
        ClearDetails()
    End Sub


End Class
