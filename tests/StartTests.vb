''' <summary>The start: the login of the welcome page through the server table.</summary>
Public Class StartTests

    <Fact>
    Public Sub LoginWithSeededAccountOpensTheClient()
        ' An empty connection keeps Login from returning early, so the full login runs.
        strCurrentConn = ""
        Login()
        Assert.Equal("00000000-0000-0000-0000-00000000c001", sGlobalCustomerID)
        Assert.Equal("Zuchtverein Muster", sGlobalCustomerName)
        Assert.Equal(SeedLogin, Global.WinCM.My.MySettingsProperty.Settings.LastLoginName)
        ' A setting saved for the account is read back for it.
        SaveDBSetting("test_account_setting", "ja", "settings", "", sGlobalAccountID)
        Assert.Equal("ja", GetDBSetting("test_account_setting", "0", "settings", sGlobalAccountID))
    End Sub

    <Fact>
    Public Sub WrongPasswordOrEmptyLoginIsRefusedWithAMessage()
        ' This fills aGlobalServerData, as Login does, before LoginProcess is called directly.
        GetDatabasesConnections()
        ' There are two tries: the seeded login with a wrong password, and an empty login with the
        ' right one.
        For Each aTry As String() In {New String() {SeedLogin, "falsch"}, New String() {"", SeedPassword}}
            ' It starts True, so the check below proves LoginProcess returned False.
            Dim bResult As Boolean = True
            Dim texts = AnswerDialogs(Sub() bResult = LoginProcess(aTry(0), aTry(1), aGlobalServerData(1, 2)))
            Assert.False(bResult)
            Assert.Equal("", strCurrentConn)
            Assert.Contains(texts, Function(t) t.Contains("fehlgeschlagen"))
        Next
    End Sub

    <Fact>
    Public Sub NewDogFromTheWelcomePageIsCreatedAndCounted()
        Login()
        ProgramForms.frmMain.Show()
        ' The count is taken before the click, so other tests' dogs do not matter.
        Dim iDogs As Integer = CInt(Scalar("SELECT COUNT(*) FROM dogs WHERE client_id = @p0", sGlobalCustomerID))
        ' The name dialog and then the dog editor are answered with OK.
        AnswerDialogs(Sub() GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(ProgramForms.frmWelcome.CreateNewDogLabel, {EventArgs.Empty}))
        Assert.Equal(iDogs + 1, CInt(Scalar("SELECT COUNT(*) FROM dogs WHERE client_id = @p0", sGlobalCustomerID)))
        Assert.Equal("Anzahl Hunde: " & (iDogs + 1), ProgramForms.frmWelcome.DogsCountLabel.Text)
    End Sub

    <Fact>
    Public Sub FailedLoginWithOptionsLeavesTheWelcomePageOnItsLoginPanel()
        Login()
        ProgramForms.frmMain.Show()
        ' The welcome page is put on its open panel first, so the checks below show that the
        ' failed login switched it back.
        ProgramForms.frmWelcome.FileIsOpen()
        Dim f As New frmLogin
        f.Show()
        f.PasswordTextBox.Text = "falsch"
        AnswerDialogs(Sub() f.OKButton.PerformClick())
        f.Close()
        Assert.Equal("", strCurrentConn)
        Assert.True(ProgramForms.frmWelcome.FileNotOpenPanel.Visible)
        Assert.False(ProgramForms.frmWelcome.FileIsOpenPanel.Visible)
    End Sub

    <Fact>
    Public Sub DogsWindowOpenedOverTheStartShownAgainStopsResizing()
        Login()
        Dim m As frmMain = ProgramForms.frmMain
        m.Show()
        frmDogsGlobal.Close()
        ' A fresh dogs window replaces the global one, so the Resize handler below sits on the
        ' very instance that the menu shows.
        frmDogsGlobal = New frmDogs
        Dim f As frmDogs = frmDogsGlobal
        Dim iResized As Integer = 0
        ' A window that goes on resizing keeps the message queue full: after 1000 resizes its AutoSize is
        ' turned off, so the test fails instead of hanging the run.
        AddHandler f.Resize, Sub()
                                 iResized += 1
                                 If iResized > 1000 Then f.AutoSize = False
                             End Sub
        ' Another window, then the start page, then the dogs window again: this brings the dogs
        ' window back over the start page.
        m.KennelsToolStripMenuItem.PerformClick()
        m.WelcomeToolStripMenuItem.PerformClick()
        m.DogsToolStripMenuItem.PerformClick()
        Dim tStart As Date = Now
        ' Messages are pumped for two seconds, so any resizes still queued have run before the
        ' count is checked.
        Do While Now - tStart < TimeSpan.FromSeconds(2)
            Application.DoEvents()
        Loop
        Assert.Same(f, m.ActiveMdiChild)
        Assert.InRange(iResized, 0, 20)
    End Sub

End Class
