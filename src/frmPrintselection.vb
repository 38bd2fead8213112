' A dialog that lets the user choose a printable document from a list and prints it, either for
' the selected grid rows or for the chosen property object. On load, property objects are read
' from the database into the combo box and preselected from ID2Label. The document list is then
' filled, and the entry and tab matching IDLabel are selected. Changing the document selection
' switches to the tab holding that document's inputs, and OK dispatches on the item's ItemData key
' to the printing module.
Imports C1.C1Preview
Imports System.Data.SqlClient

Public Class frmPrintSelection

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        Dim objCurrentItem As MyListItemStringData
        Dim iCount As Integer
        ' With nothing selected there is nothing to print, and the wait cursor is set only after
        ' this check.
        objCurrentItem = DocumentList.SelectedItem
        If objCurrentItem Is Nothing Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        Select Case objCurrentItem.ItemData
            Case "DOG_DATA"
                If DogDataGridView.Rows.Count > 0 Then
                End If
            Case "DOG_PEDIGREE"
                If DogDataGridView.Rows.Count > 0 Then
                    ' One pedigree is printed per selected row, passing the first cell's value as
                    ' the dog key; rows that exist but are not selected are ignored.
                    For iCount = 0 To DogDataGridView.SelectedRows.Count - 1
                        modPrinting.PrintDogPedigree(DogDataGridView.SelectedRows(iCount).Cells(0).Value.ToString)

                    Next
                End If
            Case "DEF_DEFSETTINGS"
                Dim objCurrentItem3 As MyListItemStringData
                Dim sObjectTypeID As String

                objCurrentItem3 = PropertiesComboBox.SelectedItem
                If objCurrentItem3 IsNot Nothing Then
                    sObjectTypeID = objCurrentItem3.ItemData
                    ' Passes the global customer ID, the object type key and the displayed name of
                    ' the chosen property object.
                    modPrinting.PrintDefinitionSettings(sGlobalCustomerID, sObjectTypeID, PropertiesComboBox.GetItemText(PropertiesComboBox.SelectedItem))
                End If

        End Select
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub frmPrintSelection_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Each load step selects its own preset from a label, so both lists are filled and
        ' preselected before the dialog shows.
        LoadPropertyObjects()
        GetData()

    End Sub

    Sub GetData()

        DocumentList.Items.Add(New MyListItemStringData("Hund: Datenblatt", "DOG_DATA"))
        DocumentList.Items.Add(New MyListItemStringData("Hund: Ahnentafel", "DOG_PEDIGREE"))

        DocumentList.Items.Add(New MyListItemStringData("Definitionen Eigenschaften", "DEF_DEFSETTINGS"))
        SelectDocument(IDLabel.Text)
        SelectTab(IDLabel.Text)

    End Sub

    ''' <summary>
    ''' An ID that matches neither block leaves the current tab unchanged.
    ''' </summary>
    Private Sub SelectTab(ByVal sID As String)

        Select Case sID
            Case "DEF_DEFSETTINGS"
                TabControl1.SelectedTab = PropertiesTab

        End Select

        Select Case sID
            Case "DOG_DATA", "DOG_PEDIGREE"
                TabControl1.SelectedTab = DogsTab
        End Select

    End Sub

    Private Sub DocumentList_SelectedIndexChanged(sender As Object, e As EventArgs) Handles DocumentList.SelectedIndexChanged

        ' This also fires when SelectDocument sets SelectedIndex during load, which keeps the tab
        ' in step with the preset document.
        SelectTab(CType(DocumentList.SelectedItem, MyListItemStringData).ItemData)

    End Sub

    Sub SelectDocument(ByVal ID As String)
        Dim iCounter As Integer

        ' The first item whose key equals ID is selected; with no match the selection stays as it
        ' was.
        For iCounter = 0 To DocumentList.Items.Count - 1
            Dim objCurrentItem As MyListItemStringData
            objCurrentItem = DocumentList.Items(iCounter)

            If ID = objCurrentItem.ItemData Then
                DocumentList.SelectedIndex = iCounter
                Exit For
            End If
        Next

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click


    End Sub

#Region "PRINT PROPERTIES OBJECTS"
    Private Sub LoadPropertyObjects()
        Dim cmd2 As New SqlCommand
        Dim n As SqlConnection
        Dim sSQL As String

        PropertiesComboBox.Items.Clear()

        n = New SqlConnection()
        n.ConnectionString = strCurrentConn
        cmd2.Connection = n
        sSQL = "SELECT * from properties_objects ORDER by object_name1"

        cmd2.CommandText = sSQL
        n.Open()

        ' Each row becomes an item showing object_name1 with object_type as its key, in name
        ' order.
        Dim reader As SqlDataReader = cmd2.ExecuteReader(CommandBehavior.CloseConnection)
        Do While reader.Read()
            PropertiesComboBox.Items.Add(New MyListItemStringData(reader.Item("object_name1").ToString, reader.Item("object_type").ToString))
        Loop

        n.Close()
        n = Nothing
        SelectPropertyInList(ID2Label.Text)
    End Sub

    Friend Sub SelectPropertyInList(ByVal sSelectID As String)
        Dim iCount As Integer
        ' The loop does not stop at a match, so with duplicate keys the last matching item ends up
        ' selected.
        For iCount = 0 To PropertiesComboBox.Items.Count - 1
            Dim objCurrentItem As MyListItemStringData
            objCurrentItem = PropertiesComboBox.Items(iCount)
            If sSelectID = objCurrentItem.ItemData Then

                PropertiesComboBox.SelectedIndex = iCount
            End If
        Next


    End Sub
#End Region
End Class
