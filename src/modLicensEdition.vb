''' <summary>
''' Finds which of five editions a licence key unlocks and applies that edition's name to the main
''' window. CheckLicensType builds a check string for each edition from its name plus either the
''' person's names or the organisation, and tests the key against it. SetSoftwareEdition turns an
''' edition number into AppName, the form title and the tray icon text. Both methods use the
''' EditionName fields.
''' </summary>
Module modLicensEdition

    ''' <summary>
    ''' Edition 1 has an empty name, so its check string and title end with a bare trailing space
    ''' after the application name.
    ''' </summary>
    Public EditionName1 As String = ""
    Public EditionName2 As String = "Breed"
    Public EditionName3 As String = "School"
    Public EditionName4 As String = "Pro"
    Public EditionName5 As String = "Master"

    'check the installation if disabled for specific levels
    Public Function CheckLicensType(ByVal LicensKey As String, Optional ByVal Familyname As String = "", Optional ByVal Prename As String = "", Optional ByVal Organisaion As String = "")
        'return value
        CheckLicensType = 1

        'get a new licens object
        Dim LicensObj As New CGenericRegistration

        'dim result
        Dim sString2Check As String = ""
        Dim sEditionName As String = ""
        ' This fixed marker sits between edition name and the names in every check string. For
        ' example, edition 3 with family name X and prename Y gives AppNameInternal & "
        ' School1XY".
        Dim sLicensTypeString As String = "1"

        ' Dashes are stripped, so a grouped key such as "AB-CD" is tested as "ABCD".
        LicensKey = LicensKey.Replace("-", "")
        ' The loop never exits early, so a later match overwrites an earlier one. A key matching
        ' editions 2 and 4 yields 4, and no match leaves the default 1.
        For i As Integer = 1 To 5
            'set edition name
            Select Case i
                Case 1
                    sEditionName = AppNameInternal & " " & EditionName1
                Case 2
                    sEditionName = AppNameInternal & " " & EditionName2
                Case 3
                    sEditionName = AppNameInternal & " " & EditionName3
                Case 4
                    sEditionName = AppNameInternal & " " & EditionName4
                Case 5
                    sEditionName = AppNameInternal & " " & EditionName5
            End Select

            'by familyname/prename
            sString2Check = sEditionName & sLicensTypeString & Familyname & Prename

            'check
            If LicensObj.IsKeyOK(LicensKey, sString2Check) = True Then
                'get the result
                CheckLicensType = i
            End If

            'by organisaion
            sString2Check = sEditionName & sLicensTypeString & Organisaion

            'check
            If LicensObj.IsKeyOK(LicensKey, sString2Check) = True Then
                'get the result
                CheckLicensType = i
            End If


        Next

    End Function

    Public Sub SetSoftwareEdition(ByVal Edition As Integer)

        'set default edition name
        AppName = Application.ProductName & " " & EditionName1
        ' Any value outside 2 to 5, including 0 or 1, keeps the edition 1 name set just above.
        Select Case Edition
            Case 2
                AppName = Application.ProductName & " " & EditionName2
            Case 3
                AppName = Application.ProductName & " " & EditionName3
            Case 4
                AppName = Application.ProductName & " " & EditionName4
            Case 5
                AppName = Application.ProductName & " " & EditionName5
        End Select

        'set form title
        frmMain.Text = AppName

        'set taskbar title
        frmMain.NotifyIcon1.Text = AppName

        'set show up of taskbar
        frmMain.NotifyIcon1.Visible = False

        'logic by set edition
        Select Case Edition

            Case 1

            Case 2

            Case 3

            Case 4

            Case 5

        End Select

    End Sub

End Module
