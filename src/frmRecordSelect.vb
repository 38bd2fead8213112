Imports System.Data.SqlClient

''' <summary>
''' Plain picker: lists the rows of one SELECT for the logged-in client and returns the id of the
''' chosen row (first column, hidden). "Neu" is shown only when an add function is given: it adds
''' a row through it and returns the new id.
''' </summary>
Public Class frmRecordSelect

    Public SelectedID As String = ""
    Private AddNew As Func(Of String)

    ''' <summary>
    ''' Shows the picker and returns the chosen id, or "" on cancel. The SQL gets @client_id (the
    ''' logged-in client) and @p0, @p1 ... (aValues).
    ''' </summary>
    Public Shared Function Pick(ByVal sTitle As String, ByVal sSQL As String, ByVal aColumns() As String, ByVal oAddNew As Func(Of String), ByVal ParamArray aValues() As String) As String
        Using f As New frmRecordSelect
            f.Text = sTitle
            f.AddNew = oAddNew
            f.NewButton.Visible = oAddNew IsNot Nothing
            f.FillList(sSQL, aColumns, aValues)
            If f.ShowDialog() = DialogResult.OK Then Return f.SelectedID
        End Using
        Return ""
    End Function

    Private Sub FillList(ByVal sSQL As String, ByVal aColumns() As String, ByVal aValues() As String)
        For Each sCol As String In aColumns
            DataGridView1.Columns.Add(sCol, sCol)
        Next
        DataGridView1.Columns(0).Visible = False
        Try
            Using cn As New SqlConnection
                Dim cmd As New SqlCommand
                cn.ConnectionString = strCurrentConn
                cmd.Connection = cn
                cmd.CommandText = sSQL
                cmd.Parameters.Add("@client_id", SqlDbType.NVarChar).Value = sGlobalCustomerID
                For i As Integer = 0 To aValues.Length - 1
                    cmd.Parameters.Add("@p" & i, SqlDbType.NVarChar).Value = aValues(i)
                Next
                cn.Open()
                Dim dr As SqlDataReader = cmd.ExecuteReader(CommandBehavior.CloseConnection)
                While dr.Read
                    DataGridView1.Rows.Add(aColumns.Select(Function(c) dr(c).ToString).ToArray)
                End While
            End Using
        Catch ex As Exception
            GeneralErrorHandling(ex, "n/a", "n/a", True)
        End Try
    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        SelectedID = DataGridView1.CurrentRow.Cells(0).Value.ToString
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub DataGridView1_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        OK_Button.PerformClick()
    End Sub

    Private Sub NewButton_Click(sender As Object, e As EventArgs) Handles NewButton.Click
        Try
            SelectedID = AddNew()
            Me.DialogResult = DialogResult.OK
        Catch ex As Exception
            GeneralErrorHandling(ex, "n/a", "n/a", True)
        End Try
    End Sub

End Class
