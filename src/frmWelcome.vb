''' <summary>
''' Welcome page shown inside the main MDI window. On load it fills the greeting texts and restores
''' the last server and login name from user settings. It then shows one of two panels, depending on
''' whether a connection string is set. The login button calls LoginProcess with the remembered
''' server. On success it shows the open panel and fills the statistics labels for the global
''' customer ID through LoadStats; on failure it shows the not-open panel. Links open a new-dog
''' dialog or a login dialog, or refresh the statistics.
''' </summary>
Public Class frmWelcome
    Private Sub frmWelcome_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' Activated fires each time the form regains focus, so these three assignments repeat on
        ' every activation, not only the first.
        Me.WindowState = FormWindowState.Maximized
        Me.MdiParent = frmMain
        Me.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub lblShowNotepad_Click(sender As Object, e As EventArgs)
    End Sub

    Private Sub NewUserLinkLabel_Click(sender As Object, e As EventArgs) Handles NewUserLinkLabel.Click
        OpenURL(strNewUserLink)
    End Sub

    Private Sub frmWelcome_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoginLabel.Text = String.Format("Bitte melden Sie sich an", AppName)
        WelcomeTitleLabel.Text = String.Format("Willkommen bei {0}!", AppName)
        NewUserLinkLabel.Text = String.Format("Neu bei {0}? Hier klicken um Zugang zu erhalten", AppName)

        ' With no remembered server, the value aGlobalServerData(1, 2) is stored in the settings.
        ' This means LoginButton_Click later finds a non-empty server name and runs the login
        ' instead of opening the ribbon login item.
        If My.Settings.LastServerName.ToString <> "" Then
            CloudsystemLabel.Text = My.Settings.LastServerName
        Else
            My.Settings.LastServerName = aGlobalServerData(1, 2)
            CloudsystemLabel.Text = My.Settings.LastServerName
        End If

        ' Focus starts on the name box, but moves to the password box when a previous login name
        ' could be prefilled.
        LoginName.Focus()

        If My.Settings.LastLoginName <> "" Then
            LoginName.Text = My.Settings.LastLoginName
            LoginPassword.Focus()
        End If


        If strCurrentConn = "" Then
            'Offensichtlich ist keine Datenbank geöffnet
            FileIsNotOpen()
        Else
            'Offensichtlich ist eine Datenbank geöffnet
            FileIsOpen()
        End If
    End Sub

    Friend Sub FileIsOpen()
        FileNotOpenPanel.Visible = False
        FileIsOpenPanel.Visible = True
    End Sub

    Friend Sub FileIsNotOpen()
        FileIsOpenPanel.Visible = False
        FileNotOpenPanel.Visible = True
        ' Placing the not-open panel at the open panel's location makes both panels use the same
        ' spot, so switching only changes which one is visible.
        FileNotOpenPanel.Location = FileIsOpenPanel.Location
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked

    End Sub

    Private Sub LoginButton_Click(sender As Object, e As EventArgs) Handles LoginButton.Click
        ' An empty server name skips LoginProcess and triggers the main form's login menu item
        ' instead.
        If My.Settings.LastServerName.ToString <> "" Then
            Dim blnResult As Boolean
            Cursor = Cursors.WaitCursor
            frmMain.ClientInfoLabel.Text = "Anmelden am System..."
            blnResult = LoginProcess(LoginName.Text, LoginPassword.Text, My.Settings.LastServerName)
            If blnResult Then
                FileIsOpen()
                LoadStats(sGlobalCustomerID)
            Else
                FileIsNotOpen()
            End If
            Cursor = Cursors.Default
        Else
            frmMain.LoginRibbonOrbMenuItem.PerformClick()
        End If

    End Sub

    Private Sub LoginPassword_KeyDown(sender As Object, e As KeyEventArgs) Handles LoginPassword.KeyDown
        ' Enter in the password box submits the login, while Enter in the name box only moves
        ' focus here.
        If e.KeyCode = Keys.Enter Then
            LoginButton.PerformClick()
        End If
    End Sub

    Private Sub LoginName_KeyDown(sender As Object, e As KeyEventArgs) Handles LoginName.KeyDown
        If e.KeyCode = Keys.Enter Then
            LoginPassword.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Each count is queried separately by client ID, so five lookups run per refresh, and each
    ''' label gets a fixed German prefix.
    ''' </summary>
    Sub LoadStats(sClient As String)
        DogsCountLabel.Text = "Anzahl Hunde: " & GetDogsCountbyClientID(sClient).ToString
        KennelsCountLabel.Text = "Anzahl Zuchtstätten: " & GetKennelsCountbyClientID(sClient).ToString
        ThrowsCountLabel.Text = "Anzahl Würfe: " & GetThrowCountbyClientID(sClient).ToString
        ControlsCountLabel.Text = "Anzahl Kontrollen: " & GetBreedcontrolsCountbyClientID(sClient).ToString
        AdressesCount.Text = "Anzahl Adressen: " & GetPersonsCountbyClientID(sClient).ToString
    End Sub

    Private Sub CreateNewDogLabel_Click(sender As Object, e As EventArgs) Handles CreateNewDogLabel.Click
        Dim frmDogNewDialog As New frmDogNew
        frmDogNewDialog.ShowDialog()
        If frmDogNewDialog.DialogResult = Windows.Forms.DialogResult.OK Then
            Dim sDogName As String = frmDogNewDialog.DognameText.Text
            Dim sDogID As String = CStr(DogAddnew(sGlobalCustomerID, sGlobalAccountName, sDogName, "1", "0", "0", "", "", "", "", "", ""))
            ' An empty ID from DogAddnew means no dog was created, so the editor and the
            ' statistics refresh are skipped. The dialog is disposed in every case.
            If sDogID <> "" Then
                ' DoEvents processes queued window messages, such as repainting after the closed
                ' dialog, before the edit view opens.
                System.Windows.Forms.Application.DoEvents()
                frmDogsGlobal.DogEdit(sDogID)
                LoadStats(sGlobalCustomerID)
            End If
        End If
        frmDogNewDialog.Dispose()
    End Sub

    Private Sub StatsRefreshLinkLabel_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles StatsRefreshLinkLabel.LinkClicked
        LoadStats(sGlobalCustomerID)
    End Sub

    Private Sub LoginWithOptionsLInk_Click(sender As Object, e As EventArgs) Handles LoginWithOptionsLInk.Click
        Dim frmL As New frmLogin
        ' The login dialog's result is not read here.
        frmL.ShowDialog()
        frmL.Dispose()
    End Sub
End Class
