''' <summary>
''' The main window: an MDI container that opens the workspaces and dialogs of the program.
''' </summary>
Public Class frmMain

    Private Sub frmMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        GetDatabasesConnections()
        SetSoftwareEdition(CheckLicensType(""))
        frmUpdatesGlobal = New frmUpdates
        frmDogsGlobal = New frmDogs
        ShowWorkspace(frmWelcome)
    End Sub

    ''' <summary>Shows a workspace inside this window; its MdiParent is set before Show.</summary>
    Friend Sub ShowWorkspace(ByVal f As Form)
        f.MdiParent = Me
        f.WindowState = FormWindowState.Maximized
        f.Show()
        f.BringToFront()
    End Sub

    Private Sub LoginRibbonOrbMenuItem_Click(sender As Object, e As EventArgs) Handles LoginRibbonOrbMenuItem.Click
        Dim frmL As New frmLogin
        frmL.ShowDialog()
    End Sub

    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub WelcomeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles WelcomeToolStripMenuItem.Click
        ShowWorkspace(frmWelcome)
    End Sub

    Private Sub DogsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DogsToolStripMenuItem.Click
        If frmDogsGlobal.IsDisposed Then frmDogsGlobal = New frmDogs
        ShowWorkspace(frmDogsGlobal)
    End Sub

    Private Sub KennelsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KennelsToolStripMenuItem.Click
        ShowWorkspace(frmKennels)
    End Sub

    Private Sub ThrowsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ThrowsToolStripMenuItem.Click
        ShowWorkspace(frmThrows)
    End Sub

    Private Sub BreedControlsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BreedControlsToolStripMenuItem.Click
        ShowWorkspace(frmBreedControls)
    End Sub

    Private Sub UpdatesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UpdatesToolStripMenuItem.Click
        If frmUpdatesGlobal.IsDisposed Then frmUpdatesGlobal = New frmUpdates
        ShowWorkspace(frmUpdatesGlobal)
    End Sub

    Private Sub NewsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NewsToolStripMenuItem.Click
        ShowWorkspace(frmNews)
    End Sub

    Private Sub AutomationToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AutomationToolStripMenuItem.Click
        frmAdminAutomation.Show()
    End Sub

    Private Sub PrintToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrintToolStripMenuItem.Click
        frmPrintSelection.ShowDialog()
    End Sub

End Class
