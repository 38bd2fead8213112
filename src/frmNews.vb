''' <summary>
''' Shows a news page in an embedded browser inside the main MDI window, with a status label during
''' loading. DoUpdateNews hides the browser and starts a background worker, which hands navigation
''' back to the UI thread; DocumentCompleted then swaps the label for the browser.
''' </summary>
Public Class frmNews

    Private Sub frmNews_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated

        Me.WindowState = FormWindowState.Maximized
        Me.MdiParent = My.Forms.frmMain
        Me.WindowState = FormWindowState.Maximized
        ' Activated fires whenever the form regains focus, so the page reloads each time unless a
        ' load is still running.
        DoUpdateNews()
    End Sub


    Private Sub WelcomeNewsLinkLabel_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles WelcomeNewsLinkLabel.LinkClicked
        DoUpdateNews()
    End Sub

    Private Sub DoUpdateNews()
        ' RunWorkerAsync throws if the worker is still busy.
        If UpdateNewsBackgroundWorker.IsBusy Then Return

        NewsStatusLabel.Visible = True
        NewsStatusLabel.Text = "Seiten werden geladen...."
        ' Repaints the label at once, before the navigation work starts.
        NewsStatusLabel.Update()

        WelcomeNewsWebBrowser.Hide()
        UpdateNewsBackgroundWorker.RunWorkerAsync()
    End Sub

    Private Sub UpdateNewsBackgroundWorker_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles UpdateNewsBackgroundWorker.DoWork
        UpdateWelcomeNews()
    End Sub

    Private Sub UpdateNewsBackgroundWorker_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles UpdateNewsBackgroundWorker.RunWorkerCompleted
        If e.Error IsNot Nothing Then
            NewsStatusLabel.Text = "Seiten konnten nicht geladen werden."
        End If
    End Sub

    Private Sub UpdateWelcomeNews()
        If WelcomeNewsWebBrowser.InvokeRequired Then
            ' Controls belong to the UI thread, so the worker re-runs this method there via
            ' Invoke.
            WelcomeNewsWebBrowser.Invoke(New MethodInvoker(AddressOf UpdateWelcomeNews))
            Return
        End If
        WelcomeNewsWebBrowser.Navigate(New Uri(strNewsLink))
    End Sub

    ''' <summary>
    ''' Runs once the browser has finished loading the page.
    ''' </summary>
    Private Sub FinishUpdateNews()
        NewsStatusLabel.Visible = False
        WelcomeNewsWebBrowser.Show()
    End Sub

    Private Sub WelcomeNewsWebBrowser_DocumentCompleted(sender As Object, e As WebBrowserDocumentCompletedEventArgs) Handles WelcomeNewsWebBrowser.DocumentCompleted
        ' Checking ReadyState keeps frame completions from revealing a half-loaded page.
        If WelcomeNewsWebBrowser.ReadyState = WebBrowserReadyState.Complete Then FinishUpdateNews()
    End Sub

    Private Sub LinkLabel2_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        OpenURL(strNewsLink)
    End Sub
End Class
