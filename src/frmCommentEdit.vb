' Loads one message's text by the id held in lblID, lets the user edit it, and writes it back with
' the server time and the current account as the change stamp. The Load handler calls GetData to
' fill MessageTextBox, and OK_Button_Click runs the UPDATE. Both use the shared strCurrentConn,
' and lblID must be set before the form loads.
Imports System.Data.SqlClient

Public Class frmCommentEdit

    Private Sub frmMessageEdit_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The same lblID value is the key for the later UPDATE, so both calls address one row.
        GetData(Me.lblID.Text)

    End Sub

    Private Sub GetData(sID As String)

        Dim sSQLCmd As String
        Dim mySqlConnection As New SqlClient.SqlConnection
        Dim mySqlCommand As New SqlClient.SqlCommand
        Dim myReader As SqlClient.SqlDataReader
        Dim i As Integer

        mySqlConnection.ConnectionString = strCurrentConn
        mySqlCommand.Connection = mySqlConnection

        sSQLCmd = "SELECT * FROM messages WHERE message_id = @id"
        mySqlCommand.CommandText = sSQLCmd
        mySqlCommand.Parameters.Add("@id", SqlDbType.NVarChar).Value = sID

        mySqlConnection.Open()

        Try
            ' CloseConnection makes closing the reader also close the connection, and the Finally
            ' closes it once more.
            myReader = mySqlCommand.ExecuteReader(CommandBehavior.CloseConnection)

            'Daten anzeigen lassen
            i = 0
            ' If no row matches, the text box keeps its earlier contents. If several rows match,
            ' the last one's text wins.
            Do While myReader.Read

                Me.MessageTextBox.Text = myReader.Item("message_text").ToString

            Loop

        Finally
            ' myReader stays Nothing when ExecuteReader throws, so this check guards the Close.
            If myReader IsNot Nothing Then myReader.Close()
            mySqlConnection.Close()
        End Try

        mySqlConnection = Nothing

    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click

        Dim sSQLCmd As String
        Dim mySqlConnection As New SqlClient.SqlConnection
        Dim mySqlCommand As New SqlClient.SqlCommand
        Dim myReader As String

        Me.Cursor = Cursors.WaitCursor

        Try

            mySqlConnection.ConnectionString = strCurrentConn
            mySqlConnection.Open()

            mySqlCommand.Connection = mySqlConnection

            sSQLCmd = "UPDATE messages SET " &
                " message_text = @message_text , " &
                " changed_date = GETDATE() , " &
                " changed_user = @accountid " &
                " WHERE message_id = @id "

            mySqlCommand.CommandText = sSQLCmd

            mySqlCommand.Parameters.Add("@id", SqlDbType.NVarChar).Value = Me.lblID.Text
            mySqlCommand.Parameters.Add("@accountid", SqlDbType.NVarChar).Value = sGlobalAccountID
            mySqlCommand.Parameters.Add("@message_text", SqlDbType.NVarChar).Value = Me.MessageTextBox.Text

            ' ExecuteNonQuery returns the affected row count. If no row matches the id, it returns
            ' 0 and still counts as a success here.
            myReader = mySqlCommand.ExecuteNonQuery()

        Catch ex As Exception
            ' On an error, DialogResult is not set and the form stays open, while the Finally
            ' still closes the connection.
            CreateNewLogEntry("message", Me.lblID.Text, "error by edit", sGlobalAccountID, sGlobalCustomerID, ex.Message, "", False)
            MessageBox.Show(GlobalTextCommonErrorMessage & ex.Message, AppName)
            Me.Cursor = Cursors.Default
            Exit Sub
        Finally
            mySqlConnection.Close()
            mySqlConnection = Nothing
        End Try

        Me.Cursor = Cursors.Default

        ' This runs only after a successful save, so callers receive OK only then.
        Me.DialogResult = DialogResult.OK
        Me.Close()

    End Sub

End Class
