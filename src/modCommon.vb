Imports System.IO
Imports System.Security.Cryptography

''' <summary>
''' Helpers shared by the forms and modules: error reporting, list items, texts, pictures and files.
''' </summary>
Module modCommon

    Public GlobalTextCommonErrorMessage As String = "Es ist ein Fehler aufgetreten: "
    Public EditInfoColor As Color = Color.FromArgb(255, 255, 225)

    ''' <summary>Logs the error and, unless bShow is False, shows it to the user.</summary>
    Public Sub GeneralErrorHandling(ByVal ex As Exception, Optional ByVal sObjType As String = "n/a", Optional ByVal sObjID As String = "n/a", Optional ByVal bShow As Boolean = True)
        CreateNewLogEntry("system", sObjID, "error", sGlobalAccountID, sGlobalCustomerID, sObjType & ": " & ex.Message, ex.ToString)
        If bShow Then
            MessageBox.Show(GlobalTextCommonErrorMessage & ex.Message, AppName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Public Function ShowDataRecordStatusInfo(ByVal dCreated As Object, ByVal dChanged As Object, ByVal sCreatedUser As String, ByVal sChangedUser As String) As String
        Return GlobalTextCommonCreated & ": " & Format(dCreated, "g") & " (" & sCreatedUser & ")   " & GlobalTextCommonUpdated & ": " & Format(dChanged, "g") & " (" & sChangedUser & ")"
    End Function

    ''' <summary>Makes a text safe to store: the apostrophe becomes ´, and outer blanks go.</summary>
    Public Function CleanTextstring(ByVal sText As String) As String
        Return If(sText, "").Replace("'", "´").Trim
    End Function

    Public Sub SelectListItem(ByVal oGrid As DataGridView, ByVal sID As String)
        For Each oRow As DataGridViewRow In oGrid.Rows
            If oRow.Cells(0).Value IsNot Nothing AndAlso oRow.Cells(0).Value.ToString = sID Then
                oGrid.ClearSelection()
                oRow.Selected = True
                Exit For
            End If
        Next
    End Sub

    Public Sub OpenURL(ByVal sURL As String)
        Try
            Process.Start(sURL)
        Catch ex As Exception
            GeneralErrorHandling(ex, "url", sURL)
        End Try
    End Sub

    Public Sub WaitFor(ByVal iSeconds As Integer)
        Threading.Thread.Sleep(iSeconds * 1000)
    End Sub

    ''' <summary>Age in whole years on dTo.</summary>
    Public Function GetExactAge(ByVal dFrom As Date, ByVal dTo As Date) As Integer
        Dim iAge As Integer = dTo.Year - dFrom.Year
        If dTo < dFrom.AddYears(iAge) Then iAge -= 1
        Return iAge
    End Function

    ''' <summary>The picture of a pattern file's picture node, whose text is the image in base64.</summary>
    Public Function StringToImage(ByVal sImage As String) As Image
        Return Image.FromStream(New MemoryStream(Convert.FromBase64String(sImage)))
    End Function

    Public Function Image2ByteArray(ByVal oImage As Image, ByVal oFormat As Imaging.ImageFormat) As Byte()
        Using ms As New MemoryStream
            oImage.Save(ms, oFormat)
            Return ms.ToArray
        End Using
    End Function

    ''' <summary>True when the pattern file exists and holds a data section of the given type.</summary>
    Public Function isFileCtDatatypeFile(ByVal sFile As String, ByVal sType As String) As Boolean
        If Not File.Exists(sFile) Then Return False
        Dim oDoc As New System.Xml.XmlDocument
        oDoc.Load(sFile)
        Return oDoc.SelectSingleNode(LCase(AppNameInternal) & "/data/" & sType) IsNot Nothing
    End Function

    Public Sub RemoveEmptyFolders(ByVal sPath As String)
        For Each sDir As String In Directory.GetDirectories(sPath)
            RemoveEmptyFolders(sDir)
            If Directory.GetFileSystemEntries(sDir).Length = 0 Then Directory.Delete(sDir)
        Next
    End Sub

    ''' <summary>The value of sKey in a text holding {key=value} pieces, or "".</summary>
    Public Function GlobalGetValueFromString(ByVal sText As String, ByVal sKey As String, ByVal sStart As String, ByVal sEnd As String, ByVal sAssign As String) As String
        Dim iPos As Integer = InStr(sText, sStart & sKey & sAssign, CompareMethod.Text)
        If sKey = "" Or iPos = 0 Then Return ""
        iPos += Len(sStart & sKey & sAssign)
        Dim iEnd As Integer = InStr(iPos, sText, sEnd)
        If iEnd = 0 Then Return ""
        Return Mid(sText, iPos, iEnd - iPos).Trim
    End Function

End Module

''' <summary>A list or combo entry: shows Text and carries ItemData (usually an id).</summary>
Public Class MyListItemStringData
    Public Text As String
    Public ItemData As String

    Public Sub New(ByVal sText As String, ByVal sItemData As String)
        Text = sText
        ItemData = sItemData
    End Sub

    Public Overrides Function ToString() As String
        Return Text
    End Function
End Class

''' <summary>Password hashes of the accounts table: lower-case hex SHA-256 of the UTF-8 password.</summary>
Public Class Crypto
    Public Shared Function CryptoComparePasswords(ByVal sPassword As String, ByVal oHash As Object) As Boolean
        Using sha As SHA256 = SHA256.Create()
            Dim sHash As String = BitConverter.ToString(sha.ComputeHash(Text.Encoding.UTF8.GetBytes(If(sPassword, "")))).Replace("-", "").ToLower
            Return sHash = oHash.ToString.ToLower
        End Using
    End Function
End Class
