' Edits one row of settings_textblocks in a dialog, keyed by the ID in ItemIDLabel, which must be
' set before the form loads because both the read and the update use it. Load calls GetData, which
' fills the name, five title, five content and notes boxes from a parameterized SELECT.
' OK_Button_Click cleans the title and content boxes, writes every box back with an UPDATE that
' also stamps the change time and user, and logs the edit. Connection string, account and customer
' values come from shared globals.
Imports System.Data.SqlClient

Public Class frmAdminTextblocksEdit

    Private Sub frmAdminTextblocksEdit_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' If no row matches the ID, the boxes keep their designer values and the dialog still
        ' opens.
        GetData(ItemIDLabel.Text)

    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click

        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Each Read overwrites the same boxes, so when several rows share the ID the last one read is
    ''' shown; zero rows changes nothing.
    ''' </summary>
    Private Sub GetData(ByVal ID As String)

        Dim cmd As New SqlCommand
        Dim conn As New SqlConnection
        Dim mySql As String
        Dim i As Integer = 0

        conn.ConnectionString = strCurrentConn

        cmd.Connection = conn

        mySql = "SELECT * FROM settings_textblocks " &
                "WHERE textblock_id = @id"


        cmd.CommandText = mySql
        ' A Nothing ID is sent as an empty string instead of a null parameter value.
        cmd.Parameters.Add("@id", SqlDbType.NVarChar).Value = If(ID, "")

        Try
            conn.Open()

            ' CloseConnection ties the connection to the reader, and the Finally block closes the
            ' connection whether or not reading succeeds.
            Dim oDataReader As SqlDataReader = cmd.ExecuteReader(CommandBehavior.CloseConnection)

            While oDataReader.Read

                ' CDate throws if created or changed is DBNull; that exception is not caught here,
                ' so it reaches the Load handler after Finally runs.
                Me.StatusInfoLabel.Text = ShowDataRecordStatusInfo(CDate(oDataReader("created")), CDate(oDataReader("changed")), oDataReader("created_user").ToString, oDataReader("changed_user").ToString)

                Me.NameTextBox.Text = oDataReader("textblock_name").ToString

                Me.Title1TextBox.Text = oDataReader("title1").ToString
                Me.Title2TextBox.Text = oDataReader("title2").ToString
                Me.Title3TextBox.Text = oDataReader("title3").ToString
                Me.Title4TextBox.Text = oDataReader("title4").ToString
                Me.Title5TextBox.Text = oDataReader("title5").ToString

                Me.Content1TextBox.Text = oDataReader("content1").ToString
                Me.Content2TextBox.Text = oDataReader("content2").ToString
                Me.Content3TextBox.Text = oDataReader("content3").ToString
                Me.Content4TextBox.Text = oDataReader("content4").ToString
                Me.Content5TextBox.Text = oDataReader("content5").ToString
                Me.NotesTextbox.Text = oDataReader("notes").ToString

            End While

        Finally
            conn.Close()
            conn = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Only titles and contents go through CleanTextstring; name and notes are saved as typed.
    ''' Cleaned text is written back into the boxes first, so it stays visible even if the update
    ''' fails.
    ''' </summary>
    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click

        'Save data to server.using SQL here.
        Title1TextBox.Text = CleanTextstring(Title1TextBox.Text)
        Title2TextBox.Text = CleanTextstring(Title2TextBox.Text)
        Title3TextBox.Text = CleanTextstring(Title3TextBox.Text)
        Title4TextBox.Text = CleanTextstring(Title4TextBox.Text)
        Title5TextBox.Text = CleanTextstring(Title5TextBox.Text)

        Content1TextBox.Text = CleanTextstring(Content1TextBox.Text)
        Content2TextBox.Text = CleanTextstring(Content2TextBox.Text)
        Content3TextBox.Text = CleanTextstring(Content3TextBox.Text)
        Content4TextBox.Text = CleanTextstring(Content4TextBox.Text)
        Content5TextBox.Text = CleanTextstring(Content5TextBox.Text)

        Dim cmd As New SqlCommand
        Dim conn As New SqlConnection

        ' The wait cursor is restored in the Catch block on failure or after Finally on success.
        Cursor = Cursors.WaitCursor

        Try
            conn.ConnectionString = strCurrentConn
            conn.Open()

            cmd.Connection = conn

            ' The server sets changed with GETDATE(), and created and created_user are left
            ' untouched.
            cmd.CommandText = "UPDATE settings_textblocks " &
                                "SET  " &
                                " textblock_name = @textblock_name , " &
                                " title1 = @title1 , " &
                                " title2 = @title2 , " &
                                " title3 = @title3 , " &
                                " title4 = @title4 , " &
                                " title5 = @title5 , " &
                                " content1 = @content1 , " &
                                " content2 = @content2 , " &
                                " content3 = @content3 , " &
                                " content4 = @content4 , " &
                                " content5 = @content5 , " &
                                " notes = @notes , " &
                                " changed = GETDATE() , " &
                                " changed_user = @accountname  " &
                                "WHERE textblock_id = @id "

            ' Every parameter is NVarChar with no size, so each size is taken from the value.
            cmd.Parameters.Add("@id", SqlDbType.NVarChar).Value = ItemIDLabel.Text
            cmd.Parameters.Add("@textblock_name", SqlDbType.NVarChar).Value = NameTextBox.Text

            cmd.Parameters.Add("@title1", SqlDbType.NVarChar).Value = Title1TextBox.Text
            cmd.Parameters.Add("@title2", SqlDbType.NVarChar).Value = Title2TextBox.Text
            cmd.Parameters.Add("@title3", SqlDbType.NVarChar).Value = Title3TextBox.Text
            cmd.Parameters.Add("@title4", SqlDbType.NVarChar).Value = Title4TextBox.Text
            cmd.Parameters.Add("@title5", SqlDbType.NVarChar).Value = Title5TextBox.Text

            cmd.Parameters.Add("@content1", SqlDbType.NVarChar).Value = Content1TextBox.Text
            cmd.Parameters.Add("@content2", SqlDbType.NVarChar).Value = Content2TextBox.Text
            cmd.Parameters.Add("@content3", SqlDbType.NVarChar).Value = Content3TextBox.Text
            cmd.Parameters.Add("@content4", SqlDbType.NVarChar).Value = Content4TextBox.Text
            cmd.Parameters.Add("@content5", SqlDbType.NVarChar).Value = Content5TextBox.Text
            cmd.Parameters.Add("@notes", SqlDbType.NVarChar).Value = NotesTextbox.Text

            cmd.Parameters.Add("@accountname", SqlDbType.NVarChar).Value = sGlobalAccountName

            ' ExecuteNonQuery returns the affected row count; zero rows raises no exception, so an
            ' unmatched ID is still logged as an edit and returns OK.
            Dim sResult As String = CStr(cmd.ExecuteNonQuery())


            ' If this logging call throws, the Catch block runs even though the update already
            ' succeeded, and the dialog stays open.
            Call CreateNewLogEntry("textblocks", ItemIDLabel.Text, "edit", sGlobalAccountID, sGlobalCustomerID, "", "", False)
        Catch ex As Exception

            ' Every exception is caught here; the cursor is reset and the dialog stays open.
            Call CreateNewLogEntry("textblocks", ItemIDLabel.Text, "error by edit", sGlobalAccountID, sGlobalCustomerID, ex.Message, "", False)
            MessageBox.Show(GlobalTextCommonErrorMessage & ex.Message, AppName)
            Cursor = Cursors.Default
            ' None overrides any result the button would set, and Exit Sub still runs the Finally
            ' block before returning.
            Me.DialogResult = DialogResult.None
            Exit Sub

        Finally
            ' This runs on both paths, including after Exit Sub in the Catch block.
            conn.Close()
            conn = Nothing
        End Try

        Cursor = Cursors.Default

        ' OK is returned only after the update ran without an exception.
        Me.DialogResult = DialogResult.OK
        Me.Close()

    End Sub

End Class
