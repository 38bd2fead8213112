Imports System.Data.SqlClient

''' <summary>
''' Enters values of several properties of one kind (PropertyTypeLabel: "dogproperty" or
''' "doghealth") for the dog in DogIDLabel at once: one row per property, filled rows are added
''' measured today, each in the first column its property shows (value_show1..6, as the dog's
''' lists and the value editor do); a list value is the text of one of the property's list entries.
''' </summary>
Public Class frmPropertyAddMulti

    Private Sub frmPropertyAddMulti_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim aKinds() As String = {"freetext", "listtext", "number1", "number2", "number3", "date"}
        Using con As New SqlConnection(strCurrentConn)
            Dim cmd As New SqlCommand("SELECT * FROM properties WHERE client_id = @client_id AND object_type = @object_type AND visible = 1 ORDER BY itemorder", con)
            cmd.Parameters.AddWithValue("@client_id", sGlobalCustomerID)
            cmd.Parameters.AddWithValue("@object_type", PropertyTypeLabel.Text)
            con.Open()
            Dim rdr As SqlDataReader = cmd.ExecuteReader(CommandBehavior.CloseConnection)
            Do While rdr.Read()
                Dim sKind As String = "freetext"
                For i As Integer = 6 To 1 Step -1
                    If rdr("value_show" & i).ToString = "1" Then sKind = aKinds(i - 1)
                Next
                PropertiesDataGridView.Rows(PropertiesDataGridView.Rows.Add(rdr("property_id").ToString, rdr("property_name").ToString, "")).Tag = sKind
            Loop
        End Using
    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        PropertiesDataGridView.EndEdit()
        For Each oRow As DataGridViewRow In PropertiesDataGridView.Rows
            Dim sValue As String = CStr(oRow.Cells(2).Value)
            If sValue <> "" Then
                If CStr(oRow.Tag) = "listtext" Then
                    Dim rdr As SqlDataReader = OpenReader("SELECT properties_valuelist_Id FROM properties_valuelist WHERE property_id = @p0 AND itemvalue = @p1", oRow.Cells(0).Value, sValue)
                    If rdr.Read() Then sValue = rdr("properties_valuelist_Id").ToString
                    rdr.Close()
                End If
                AddProperty(sGlobalCustomerID, sGlobalAccountName, DogIDLabel.Text, PropertyTypeLabel.Text, oRow.Cells(0).Value, CStr(oRow.Tag), sValue, Today.ToShortDateString)
            End If
        Next
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

End Class
