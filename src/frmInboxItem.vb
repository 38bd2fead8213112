' Shows one inbox record in a form. On load, the ID held in lblID selects a row from system_inbox,
' and each row read fills the text boxes, the status label and the read and done check boxes. The
' connection is opened for each call and closed in Finally.
Imports System.Data.SqlClient
Public Class frmInboxItem
#Region "Init"
    Private Sub frmInboxItem_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' lblID must hold the record ID before the form loads, since its text is the only key
        ' passed to the query.
        GetData(lblID.Text)
    End Sub

#End Region
    Private Sub GetData(ID As String)
        Dim da As SqlCommand = New SqlCommand
        Dim dbConn As SqlConnection = New SqlConnection()
        dbConn.ConnectionString = strCurrentConn     'Connection aufbauen

        da.Connection = dbConn
        'bis jetzt alle Felder selektieren ***
        Dim stext As String = "SELECT * FROM [system_inbox] WHERE inbox_id = @inbox_id;"
        da.CommandText = stext
        da.Parameters.AddWithValue("@inbox_id", ID)

        Try
            dbConn.Open()
            Dim dr As SqlDataReader = da.ExecuteReader(CommandBehavior.CloseConnection) 'Datareader ausführen/Verbindung halten
            Dim cnt As Integer = 0
            ' If several rows match, each overwrites the controls, so the last row stays shown.
            ' With no match, the controls keep their prior content.
            While dr.Read()
                StatusInfoLabel.Text = ShowDataRecordStatusInfo(dr("created"), dr("changed"), dr("created_user").ToString(), dr("changed_user").ToString())
                'Data1
                Dim a As String = dr("data1").ToString()
                ' "@@" marks line breaks, so "a@@b" shows as two lines.
                a = Replace(a, "@@", vbNewLine)
                Data1TextBox.Text = a
                InputDateTextBox.Text = dr("created").ToString()
                TypeTextBox.Text = GetInboxTypeCode(dr("type_code").ToString())
                SenderTextBox.Text = dr("source_text").ToString()
                MessageTextBox.Text = dr("message_show").ToString()

                ' A value of 1 ticks the box and puts the read date and user in its caption. Any
                ' other value clears both.
                If dr("read_status") = 1 Then
                    ReadCheckBox.Checked = True
                    ReadCheckBox.Text = dr("read_date").ToString() & ", " & dr("read_user").ToString()
                Else
                    ReadCheckBox.Checked = False
                    ReadCheckBox.Text = ""
                End If
                If dr("done_status") = 1 Then
                    DoneCheckBox.Checked = True
                    DoneCheckBox.Text = dr("done_date").ToString() & ", " & dr("done_user").ToString()
                Else
                    DoneCheckBox.Checked = False
                    DoneCheckBox.Text = ""
                End If

            End While
        Finally
            'Conn schließen
            dbConn.Close()
        End Try
        dbConn = Nothing

    End Sub

End Class
