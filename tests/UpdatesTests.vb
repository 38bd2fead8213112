''' <summary>The updates workspace (changes and comments) and the news window, opened from the main window.</summary>
Public Class UpdatesTests

    ''' <summary>
    ''' Logs in, shows the main window and opens the updates workspace from its menu. It returns
    ''' frmUpdatesGlobal, the instance the menu leaves there.
    ''' </summary>
    Private Shared Function OpenUpdates() As frmUpdates
        Login()
        ProgramForms.frmMain.Show()
        ProgramForms.frmMain.UpdatesToolStripMenuItem.PerformClick()
        ' One round of messages lets the new workspace load before the caller reads its grids.
        Application.DoEvents()
        Return frmUpdatesGlobal
    End Function

    Private Shared Function GridTexts(ByVal oGrid As DataGridView) As String
        ' Joins each row's fourth cell with "|". Concatenating with "" turns a cell holding
        ' Nothing into an empty string.
        Return String.Join("|", oGrid.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(3).Value & ""))
    End Function

    <Fact>
    Public Sub NewDogAppearsInTheChanges()
        Dim sName As String = "Update " & Guid.NewGuid.ToString("N").Substring(0, 6)
        ' The dog is made before the workspace opens, so the list that opening loads already holds
        ' its change.
        DogAddnew(sGlobalCustomerID, sGlobalAccountName, sName, "1", "0", "0", "", "", "", "", "", "")
        Dim f As frmUpdates = OpenUpdates()
        Assert.Contains("Hund " & sName & " wurde erstellt", GridTexts(f.DataGridViewMessages))
    End Sub

    <Fact>
    Public Sub CommentAddedInUpdatesIsListed()
        Dim f As frmUpdates = OpenUpdates()
        Dim sText As String = "Kommentar " & Guid.NewGuid.ToString("N").Substring(0, 6)
        AnswerDialogs(Sub()
                          f.AddButton.PerformClick()
                          ' Last takes the comment edit window most recently opened.
                          Dim oEdit = Application.OpenForms.OfType(Of frmCommentEdit).Last
                          oEdit.MessageTextBox.Text = sText
                          oEdit.OK_Button.PerformClick()
                      End Sub)
        ' The workspace's timer reloads its lists (coming back to it does too, but Mono raises that
        ' activation only with the window focus, which Xvfb without a window manager hands on unevenly).
        GetType(Timer).GetMethod("OnTick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.MessageUpdateTimer, {EventArgs.Empty})
        ' The text is looked for in the comments grid's fourth column, after the forced reload.
        Assert.Contains(sText, GridTexts(f.CommentsDataGridView))
    End Sub

    <Fact>
    Public Sub NewsWindowOpensWithoutAPage()
        Login()
        ProgramForms.frmMain.Show()
        Dim texts = AnswerDialogs(Sub()
                                      ProgramForms.frmMain.NewsToolStripMenuItem.PerformClick()
                                      ' The link is enabled before the click is raised, so the
                                      ' click goes through.
                                      ProgramForms.frmNews.LinkLabel2.Links(0).Enabled = True
                                      Dim m = GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                                      m.Invoke(ProgramForms.frmNews.LinkLabel2, {New LinkLabelLinkClickedEventArgs(ProgramForms.frmNews.LinkLabel2.Links(0))})
                                  End Sub)
        Assert.True(ProgramForms.frmNews.Visible)
        ' The news window must stay open while an error message is shown for the page it could not
        ' load.
        Assert.Contains(texts, Function(t) t.StartsWith(GlobalTextCommonErrorMessage) OrElse t.Contains(GlobalTextCommonErrorMessage))
    End Sub

End Class
