Imports System.Data.SqlClient

''' <summary>
''' Enters values of several properties of one kind (PropertyTypeLabel: "dogproperty" or
''' "doghealth") for the dog in DogIDLabel at once: one row per property, filled rows are added
''' as text values measured today.
''' </summary>
Public Class frmPropertyAddMulti

    Private Sub frmPropertyAddMulti_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Using con As New SqlConnection(strCurrentConn)
            Dim cmd As New SqlCommand("SELECT property_id, property_name FROM properties WHERE client_id = @client_id AND object_type = @object_type AND visible = 1 ORDER BY itemorder", con)
            cmd.Parameters.AddWithValue("@client_id", sGlobalCustomerID)
            cmd.Parameters.AddWithValue("@object_type", PropertyTypeLabel.Text)
            con.Open()
            Dim rdr As SqlDataReader = cmd.ExecuteReader(CommandBehavior.CloseConnection)
            Do While rdr.Read()
                PropertiesDataGridView.Rows.Add(rdr("property_id").ToString, rdr("property_name").ToString, "")
            Loop
        End Using
    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        PropertiesDataGridView.EndEdit()
        For Each oRow As DataGridViewRow In PropertiesDataGridView.Rows
            If CStr(oRow.Cells(2).Value) <> "" Then
                AddProperty(sGlobalCustomerID, sGlobalAccountName, DogIDLabel.Text, PropertyTypeLabel.Text, oRow.Cells(0).Value, "freetext", oRow.Cells(2).Value, Today.ToShortDateString)
            End If
        Next
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

End Class
