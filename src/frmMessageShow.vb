' Loads one message by ID from either the queue or the log table and shows its receiver, subject
' and content, with the content also rendered as HTML in the browser control. The form's Load
' handler passes the ID and type labels to GetData, so both must be set before the form is shown.
Imports System.Data.SqlClient

Public Class frmMessageShow

    Private Sub frmMessageShow_Load(sender As Object, e As EventArgs) Handles MyBase.Load
         GetData(IDLabel.Text, TypeLabel.Text)
    End Sub

    Sub GetData(ByVal sID As String, ByVal sType As String)
        Dim ConnMsg As SqlConnection
        Dim sSQL As String
        Dim cmd As New SqlCommand
        Dim RS As SqlDataReader
        Dim sPos As String
        Dim lAnzahl As Int32 = 0
        Dim sAnzahl As String = ""
        Dim sWhere As String = ""
        Dim sOrder As String = ""
        Dim sTable As String = ""
        Dim sSort As String = ""

        ' Type "2" selects the log table, and "1" or any other value falls back to the queue
        ' table.
        Select Case sType
            Case "1"
                sTable = "system_messages_queue"
            Case "2"
                sTable = "system_messages_log"
            Case Else
                sTable = "system_messages_queue"
        End Select

        Cursor = Cursors.WaitCursor

        'öffnen DB
        ConnMsg = New SqlConnection
        Try
            sAnzahl = ""
            ConnMsg.ConnectionString = strCurrentConn
            cmd.Connection = ConnMsg

            ' The table name comes only from the fixed choices above, while the ID is passed as a
            ' parameter.
            sSQL = "SELECT * FROM " & sTable & " WHERE message_id = @message_id "

            cmd.CommandText = sSQL
            cmd.Parameters.AddWithValue("@message_id", sID)
            ConnMsg.Open()

            RS = cmd.ExecuteReader(CommandBehavior.CloseConnection)

            ' If several rows match, the last row's values stay, and with no match the fields keep
            ' their previous text.
            While RS.Read
                ReceiverTextBox.Text = RS("receiver_adress").ToString

                SubjectTextBox.Text = RS("header").ToString

                ContentTextBox.Text = RS("content").ToString

                ' Überträgt den Inhalt in den Browser.
                WebBrowser.DocumentText = RS("content").ToString

            End While

        Catch ex As Exception
            MessageBox.Show(GlobalTextCommonErrorMessage & ex.Message, AppName)
        Finally
            ' The connection is closed here whether or not the query or reading failed.
            ConnMsg.Close()
            ConnMsg = Nothing
        End Try

        Cursor = Cursors.Default

    End Sub

    Private Sub CancelButton_Click(sender As Object, e As EventArgs) Handles CancelButton.Click
        Dispose()
    End Sub
End Class
