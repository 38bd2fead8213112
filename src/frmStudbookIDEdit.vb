' Fills a country picker from the system_countries table and keeps its selection in step with a
' studbook ID text box. On load, the code passed in through the combo box's Tag is handed to
' LoadCountries, which rebuilds the list and then selects that entry. Each list item's value is
' the country's ISO2 code, and SelectCountryInList matches on that value. Typing a recognised
' studbook abbreviation later moves the selection to the country paired with it.
Imports System.Data.SqlClient

Public Class frmStudbookIDEdit

    Private Sub frmStudbookIDEdit_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim CountryTag As String

        CountryTag = ""
        ' The Tag holds the ISO2 code to preselect; with no Tag the placeholder entry gets
        ' selected.
        If CountriesComboBox.Tag <> "" Then CountryTag = CountriesComboBox.Tag

        LoadCountries("de", CountryTag)

    End Sub

    Private Sub LoadCountries(Optional GlobalLanguageID As String = "de",
                             Optional SelectID As String = "")

        Dim sCommand As SqlCommand = New SqlCommand()
        Dim dbConnection As SqlConnection = New SqlConnection()
        Dim Query As String
        Dim sSortOrder As String = Nothing
        Dim sCurrentStudbookID As String
        Dim Temp As Integer = 0

        ' Any other language ID leaves sSortOrder as Nothing, which concatenates as empty, so the
        ' rows come back in no set order.
        Select Case GlobalLanguageID

            Case "de"
                sSortOrder = " ORDER BY SG_NAMKD"

            Case "fr"
                sSortOrder = " ORDER BY SG_NAMKF"

            Case "it"
                sSortOrder = " ORDER BY SG_NAMKI"

            Case "en"
                sSortOrder = " ORDER BY SG_NAMKE"

        End Select

        sCurrentStudbookID = ""
        CountriesComboBox.Items.Clear()
        ' The placeholder is always item 0 with value "0", so selecting "0" lands on it.
        CountriesComboBox.Items.Add(New MyListItemStringData(GlobalTextCommonNoentry, "0"))

        Try

            dbConnection.ConnectionString = strCurrentConn
            sCommand.Connection = dbConnection

            ' Rows with an empty ISO2 are left out because they would have no value to match on.
            Query = "SELECT * FROM system_countries WHERE SG_ISO2 <> '' " & sSortOrder

            With sCommand

                .CommandText = Query

            End With

            dbConnection.Open()
            ' CloseConnection closes the connection once the reader closes, and the Finally block
            ' closes it as well.
            Dim reader As SqlDataReader = sCommand.ExecuteReader(CommandBehavior.CloseConnection)

            While reader.Read()

                ' The display text always uses the German and English names whatever the language,
                ' e.g. "Schweiz - CH (Switzerland)", and the ISO2 code is the item's value.
                CountriesComboBox.Items.Add(New MyListItemStringData(reader("SG_NAMKD").ToString & " - " & reader("SG_ISO2").ToString & " (" & reader("SG_NAMKE").ToString & ")", reader("SG_ISO2").ToString))

                Temp = Temp + 1

            End While

        Catch ex As Exception

            ' After an error the list keeps the placeholder plus any rows already read, and the
            ' preselection below still runs.
            GeneralErrorHandling(ex, "n/a", "n/a", True)

        Finally

            dbConnection.Close()
            dbConnection = Nothing

        End Try

        If SelectID = "" Then
            SelectCountryInList("0")
        Else
            SelectCountryInList(SelectID)
        End If

    End Sub

    Private Sub SelectCountryInList(ByVal sSelectID As String)

        Dim tLBItemStringData As MyListItemStringData

        ' The loop does not stop at the first hit, so with duplicate values the last match wins;
        ' with no match the selection stays as it was.
        For i As Integer = 0 To CountriesComboBox.Items.Count - 1
            tLBItemStringData = CType(CountriesComboBox.Items(i), MyListItemStringData)
            If sSelectID = tLBItemStringData.ItemData Then
                CountriesComboBox.SelectedIndex = i
            End If
        Next

    End Sub

    Private Sub StudbookIDText_TextChanged(sender As Object, e As EventArgs) Handles StudbookIDText.TextChanged

        ' Only a whole-text match changes the country, so partial input while typing and unknown
        ' IDs leave the selection alone.
        Select Case sender.text

            Case "ISDS"
                SelectCountryInList("01")
            Case "SHSB", "LOS"
                SelectCountryInList("CH")
            Case "VDH"
                SelectCountryInList("DE")
            Case "LOSH"
                SelectCountryInList("BE")
            Case "LOI", "ROI", "RSR"
                SelectCountryInList("IT")
            Case "ÖHZB"
                SelectCountryInList("AT")
            Case "SE"
                SelectCountryInList("SE")
            Case "NO"
                SelectCountryInList("NO")
            Case "DKK"
                SelectCountryInList("DK")
            Case "PK"
                SelectCountryInList("BG")
            Case "HR"
                SelectCountryInList("HR")
            Case "LOE"
                SelectCountryInList("ES")
            Case "EST"
                SelectCountryInList("EE")
            Case "FIN"
                SelectCountryInList("FI")
            Case "LOF"
                SelectCountryInList("FR")
            Case "KC"
                SelectCountryInList("GB")
            Case "MET"
                SelectCountryInList("HU")
            Case "IKC"
                SelectCountryInList("IE")
            Case "LV"
                SelectCountryInList("LV")
            Case "LSVK"
                SelectCountryInList("LT")
            Case "LOL"
                SelectCountryInList("LU")
            Case "NHSB"
                SelectCountryInList("NL")
            Case "CMKU", "CLP", "CKS", "CSHPK", "CSSKK"
                SelectCountryInList("CZ")
            Case "COR"
                SelectCountryInList("RO")
            Case "LOSM"
                SelectCountryInList("SM")
            Case "JR"
                SelectCountryInList("RS")
            Case "SPKP"
                SelectCountryInList("SK")
            Case "SLR"
                SelectCountryInList("SI")

        End Select

    End Sub

End Class
