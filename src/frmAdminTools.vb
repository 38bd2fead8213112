Imports System.Data.SqlClient

''' <summary>The log viewer of the automation console: the newest rows of system_log.</summary>
Public Class frmAdminTools
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Read-only grid that is filled once per load. Its columns are created in the constructor, so
    ''' the positional Rows.Add in the Load handler lines up with them.
    ''' </summary>
    Friend WithEvents LogDataGridView As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .RowHeadersVisible = False, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells}

    Public Sub New()
        Me.Text = AppName & " - Protokoll"
        Me.ClientSize = New Size(900, 500)
        Me.Controls.Add(LogDataGridView)
        ' Each header text is also used as the column name. The order must match the five values
        ' Rows.Add passes: time stamp, object type, object id, update type, log text.
        For Each sColumn As String In {"Zeit", "Objekt", "ID", "Aktion", "Text"}
            LogDataGridView.Columns.Add(sColumn, sColumn)
        Next
    End Sub

    Private Sub frmAdminTools_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Using con As New SqlConnection(strCurrentConn)
                ' TOP 500 combined with ORDER BY update_stamp DESC gives the 500 newest entries,
                ' with the newest at the top of the grid.
                Dim cmd As New SqlCommand("SELECT TOP 500 update_stamp, object_type, object_id, update_type, log_text FROM system_log ORDER BY update_stamp DESC", con)
                con.Open()
                Using reader As SqlDataReader = cmd.ExecuteReader()
                    While reader.Read()
                        LogDataGridView.Rows.Add(reader("update_stamp"), reader("object_type"), reader("object_id"), reader("update_type"), reader("log_text"))
                    End While
                End Using
            End Using
        Catch ex As Exception
            ' A failed connection or query goes to GeneralErrorHandling. Any rows read before the
            ' failure stay in the grid.
            GeneralErrorHandling(ex)
        End Try
    End Sub

End Class
