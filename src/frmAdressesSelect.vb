Imports System.Data.SqlClient

''' <summary>
''' Lets the user choose one of the client's addresses. The chosen person_id is returned in Tag,
''' "" when nothing is chosen.
''' </summary>
Public Class frmAdressesSelect

    Private Sub frmAdressesSelect_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Tag starts as "", so a caller that reads it after Cancel or a plain close gets "" rather
        ' than a leftover value.
        Me.Tag = ""
        Using con As New SqlConnection(strCurrentConn)
            ' Lists only the non-deleted persons of the current client, by last then first name.
            ' Each item shows "lname fname, town" and carries person_id as its ItemData.
            Dim cmd As New SqlCommand("SELECT person_id, lname, fname, town FROM persons WHERE client_id = @client_id AND deleted = 0 ORDER BY lname, fname", con)
            cmd.Parameters.AddWithValue("@client_id", sGlobalCustomerID)
            con.Open()
            ' With CloseConnection, closing the reader also closes the connection; the Using block
            ' disposes it in any case.
            Dim rdr As SqlDataReader = cmd.ExecuteReader(CommandBehavior.CloseConnection)
            Do While rdr.Read()
                AdressesListBox.Items.Add(New MyListItemStringData(rdr("lname").ToString & " " & rdr("fname").ToString & ", " & rdr("town").ToString, rdr("person_id").ToString))
            Loop
        End Using
    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click, AdressesListBox.DoubleClick
        ' OK without a selection does nothing and the form stays open. A double-click on the list
        ' takes the same path.
        If AdressesListBox.SelectedItem Is Nothing Then Exit Sub
        Me.Tag = CType(AdressesListBox.SelectedItem, MyListItemStringData).ItemData
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

End Class
