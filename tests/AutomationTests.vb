Imports System.ComponentModel
Imports System.IO
Imports System.Net.Mail

''' <summary>
''' The jobs of the automation console (frmAdminAutomation), each started with its own button as in
''' the running program; the message boxes the jobs show are answered, then the database, the mailbox
''' or the folder is checked.
''' </summary>
Public Class AutomationTests

    ''' <summary>
    ''' Client is the client id that every test row is filed under, except in the litter-closing
    ''' test, which uses a client of its own.
    ''' </summary>
    Private Const Client As String = "00000000-0000-0000-0000-00000000c001"
    ''' <summary>
    ''' After a mail job the test searches every file below this folder, in all subfolders, for the
    ''' subject of the sent mail.
    ''' </summary>
    Private Const Maildir As String = "/var/lib/wincm-mail/home/wincm/Maildir"

    ''' <summary>Opens the console from the main window's menu, clicks the button (answering Yes/OK) and waits for its worker.</summary>
    Private Sub RunJob(ByVal button As Func(Of frmAdminAutomation, Button), ByVal worker As Func(Of frmAdminAutomation, BackgroundWorker))
        Login()
        Dim m As New frmMain
        ' The menu click shows the console but does not return it, so the form is taken from
        ' Application.OpenForms. First throws if the click opened no console.
        m.AutomationToolStripMenuItem.PerformClick()
        Dim f As frmAdminAutomation = Application.OpenForms.OfType(Of frmAdminAutomation).First
        f.TabControl1.SelectedTab = f.TabPage4
        ' The click and the wait both run inside AnswerDialogs, so every message box the job shows
        ' during that time gets DialogResult.Yes.
        AnswerDialogs(Sub()
                          button(f).PerformClick()
                          ' A BackgroundWorker started on this thread clears IsBusy only when its
                          ' completion is posted back here. DoEvents lets that message run; a
                          ' plain wait would never end.
                          While worker(f).IsBusy
                              Application.DoEvents()
                          End While
                      End Sub, DialogResult.Yes)
        f.Close()
    End Sub

    Private Sub AddDog(ByVal sID As String, ByVal sName As String, Optional ByVal sFather As String = "", Optional ByVal sMother As String = "")
        ' Deleting first lets the test run again with the same ids. The gender comes from the id:
        ' "auto-gm" and "auto-m" end in "m" and get 2, all others get 1. A missing parent is
        ' stored as an empty string.
        Scalar("DELETE FROM dogs WHERE dog_id = @p0", sID)
        Scalar("INSERT INTO dogs (dog_id, client_id, dog_name, gender, dob, dogfather_id, dogmother_id) VALUES (@p0, @p1, @p2, @p3, '2020-04-01', @p4, @p5)", sID, Client, sName, If(sID.EndsWith("m"), 2, 1), sFather, sMother)
    End Sub

    <Fact>
    Public Sub FullDogsIndexFillsListAndStoresPedigreePDF()
        Login()
        ' Five dogs make three generations: auto-d has the parents auto-f and auto-m, and auto-f
        ' has the parents auto-gf and auto-gm.
        AddDog("auto-gf", "Aramis vom Test")
        AddDog("auto-gm", "Bella vom Test")
        AddDog("auto-f", "Caspar vom Test", "auto-gf", "auto-gm")
        AddDog("auto-m", "Dora vom Test")
        AddDog("auto-d", "Emil vom Test", "auto-f", "auto-m")
        RunJob(Function(f) f.DogIndexFullButton, Function(f) f.DogsFullIndexBackgroundWorker)

        Assert.Equal("Emil vom Test", Scalar("SELECT dog_name FROM www_dogs_list WHERE dog_id = 'auto-d'"))
        ' This count covers all visible internal dogs in the table, not only the test dogs, so the
        ' job must have stored a pedigree PDF for every one of them.
        Assert.Equal(0L, Scalar("SELECT COUNT(*) FROM dogs WHERE visible = 1 AND [external] = 0 AND PedigreePDF IS NULL"))
        Dim sPdf As String = Path.Combine(Path.GetTempPath(), "auto-pedigree.pdf")
        File.WriteAllBytes(sPdf, CType(Scalar("SELECT PedigreePDF FROM dogs WHERE dog_id = 'auto-d'"), Byte()))
        ' The "-" argument makes pdftotext write the text of the PDF to standard output, which is
        ' read in full below.
        Dim p As Process = Process.Start(New ProcessStartInfo("pdftotext", sPdf & " -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim sText As String = p.StandardOutput.ReadToEnd()
        ' All five names must appear, so the PDF shows the grandparents as well as the parents.
        For Each sName As String In {"Emil vom Test", "Caspar vom Test", "Dora vom Test", "Aramis vom Test", "Bella vom Test"}
            Assert.Contains(sName, sText)
        Next
    End Sub

    <Fact>
    Public Sub StatisticsFillYearAndTotalRows()
        Login()
        Scalar("DELETE FROM throws WHERE throw_id = 'auto-throw'")
        ' One litter with status 3, dated 1990, with 3 live males and 2 live females. The 1990 row
        ' below should read "5 3 2 1 1": 5 puppies (3 + 2), 3 males, 2 females, 1 litter and 1
        ' kennel.
        Scalar("INSERT INTO throws (throw_id, client_id, kennel_id, status, thrown_date, thrown_male_alive, thrown_female_alive) VALUES ('auto-throw', @p0, 'auto-kennel', 3, '1990-06-01', 3, 2)", Client)
        Scalar("DELETE FROM clients WHERE client_id = 'auto-client'")
        Scalar("INSERT INTO clients (client_id, client_name) VALUES ('auto-client', 'Verein ohne Würfe')")
        Try
            RunJob(Function(f) f.IndexerStatsButton, Function(f) f.StatsBackgroundWorker)
        Finally
            Scalar("DELETE FROM clients WHERE client_id = 'auto-client'")
        End Try
        Assert.Equal("5 3 2 1 1", Scalar("SELECT CONCAT_WS(' ', puppies, males, females, throws, kennels) FROM www_stats_list WHERE client_id = @p0 AND [year] = 1990", Client))
        ' Exactly one row with year 0 must exist for the client.
        Assert.Equal(1L, Scalar("SELECT COUNT(*) FROM www_stats_list WHERE client_id = @p0 AND [year] = 0", Client))
        ' A client without finished litters gets the current year's row and its totals row only.
        Assert.Equal(2L, Scalar("SELECT COUNT(*) FROM www_stats_list WHERE client_id = 'auto-client'"))
    End Sub

    <Fact>
    Public Sub JobStartedAgainWhileItRunsIsNotStartedTwice()
        Login()
        Dim m As New frmMain
        m.AutomationToolStripMenuItem.PerformClick()
        Dim f As frmAdminAutomation = Application.OpenForms.OfType(Of frmAdminAutomation).First
        f.TabControl1.SelectedTab = f.TabPage4
        ' No messages are pumped between the two clicks, so each worker is still busy at the second.
        AnswerDialogs(Sub()
                          ' Each of the three buttons is clicked twice in a row. RunWorkerAsync on
                          ' a busy BackgroundWorker throws InvalidOperationException, so the test
                          ' fails if a second click starts a worker again.
                          For Each b As Button In {f.IndexerStatsButton, f.TasksGoNowButton, f.MSGGoNowButton}
                              b.PerformClick()
                              b.PerformClick()
                          Next
                          ' The test waits until all three workers are done, so no job is still
                          ' running when the console closes or when the next test starts.
                          While f.StatsBackgroundWorker.IsBusy OrElse f.TaskBackgroundWorker.IsBusy OrElse f.MsgBackgroundWorker.IsBusy
                              Application.DoEvents()
                          End While
                      End Sub)
        f.Close()
    End Sub

    <Fact>
    Public Sub QueuedMailIsSentToMailboxAndLogged()
        Login()
        ' The GUID makes the subject unique, so the log row and the mail file found below belong
        ' to this run only.
        Dim sSubject As String = "Wurfliste " & Guid.NewGuid.ToString
        Dim sID As String = SendMessage2Queue(Client, "test", "html", "mail", "daily", "zuechter@localhost", sSubject, "<p>Neue Würfe</p>")
        RunJob(Function(f) f.MSGGoNowButton, Function(f) f.MsgBackgroundWorker)
        ' After the job the queue entry must be gone, the log must report "ok" for this subject,
        ' and a file in the mailbox must contain the subject.
        Assert.Equal(0L, Scalar("SELECT COUNT(*) FROM system_messages_queue WHERE message_id = @p0", sID))
        Assert.Equal("ok", Scalar("SELECT report FROM system_messages_log WHERE header = @p0", sSubject))
        Assert.Contains(Directory.GetFiles(Maildir, "*", SearchOption.AllDirectories), Function(s) File.ReadAllText(s).Contains(sSubject))
    End Sub

    Private Sub RunTask(ByVal iFunction As Integer, ParamArray aPara() As String)
        Scalar("DELETE FROM system_tasks WHERE task_id = 'auto-task'")
        ' The parameters are padded with empty strings up to ten, so exactly twelve values fill
        ' @p0 to @p11. For example, RunTask(6, "zuechter.csv", sDir) gives Client, 6,
        ' "zuechter.csv", sDir and eight empty strings. More than ten parameters make the Repeat
        ' count negative, and Enumerable.Repeat throws.
        Scalar("INSERT INTO system_tasks (task_id, client_id, task_name, plan_type, task_active, function_id, para1, para2, para3, para4, para5, para6, para7, para8, para9, para10) VALUES ('auto-task', @p0, 'Test', 'daily', 1, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10, @p11)",
               {Client, iFunction}.Concat(aPara.Concat(Enumerable.Repeat("", 10 - aPara.Length))).ToArray)
        Try
            RunJob(Function(f) f.TasksGoNowButton, Function(f) f.TaskBackgroundWorker)
        Finally
            ' The task row is deleted even when the job fails, so later task runs do not pick it
            ' up.
            Scalar("DELETE FROM system_tasks WHERE task_id = 'auto-task'")
        End Try
    End Sub

    <Fact>
    Public Sub ThrowCloseTaskClosesOldLitterAndKeepsItsCreator()
        Login()
        ' A client of its own, so the task meets no other test's litters.
        Const OwnClient As String = "auto-close-client"
        Scalar("DELETE FROM throws WHERE throw_id IN ('auto-close', 'auto-a-nodate')")
        Scalar("INSERT INTO throws (throw_id, client_id, throw_name, status, thrown_date, created_user) VALUES ('auto-close', @p0, 'Alter Wurf', 3, '2020-01-01', 'zuechter')", OwnClient)
        ' A litter read before it, still without a thrown date, stays open and no longer stops the task.
        Scalar("INSERT INTO throws (throw_id, client_id, throw_name, status) VALUES ('auto-a-nodate', @p0, 'Wurf ohne Datum', 3)", OwnClient)
        ' The task is inserted here rather than through RunTask, because RunTask always files its
        ' task under Client.
        Scalar("INSERT INTO system_tasks (task_id, client_id, task_name, plan_type, task_active, function_id, para1) VALUES ('auto-close-task', @p0, 'Test', 'daily', 1, 4, '7')", OwnClient)
        Try
            RunJob(Function(f) f.TasksGoNowButton, Function(f) f.TaskBackgroundWorker)
        Finally
            Scalar("DELETE FROM system_tasks WHERE task_id = 'auto-close-task'")
        End Try
        ' The litter dated 2020-01-01 must move from status 3 to 4 and keep "zuechter" as its
        ' created_user.
        Assert.Equal("4 zuechter", Scalar("SELECT CONCAT_WS(' ', status, created_user) FROM throws WHERE throw_id = 'auto-close'"))
        ' Calling ToString compares the status as text, whatever numeric type the column comes
        ' back as.
        Assert.Equal("3", Scalar("SELECT status FROM throws WHERE throw_id = 'auto-a-nodate'").ToString)
    End Sub

    <Fact>
    Public Sub CsvExportTaskWritesKennelList()
        Login()
        Scalar("DELETE FROM kennels WHERE kennel_id = 'auto-kennel'")
        ' The breeder name contains a comma. The assertion below expects it in the file as
        ' "Muster- Hans", with the comma replaced by a hyphen.
        Scalar("INSERT INTO kennels (kennel_id, client_id, kennel_name, breeder_name) VALUES ('auto-kennel', @p0, 'vom Testhof', 'Muster, Hans')", Client)
        Dim sDir As String = Path.Combine(Path.GetTempPath(), "auto-csv-" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(sDir)
        RunTask(6, "zuechter.csv", sDir)
        Dim sCsv As String = File.ReadAllText(Path.Combine(sDir, "zuechter.csv"))
        Assert.StartsWith("""id"",""Zuchtstätte"",""Züchter""", sCsv)
        Assert.Contains("""auto-kennel"",""vom Testhof"",""Muster- Hans""", sCsv)
        ' Internal and external both ticked, and active and inactive: no kennel is left out.
        RunTask(6, "zuechter.csv", sDir, "1", "1", "1", "1")
        Assert.Contains("""auto-kennel""", File.ReadAllText(Path.Combine(sDir, "zuechter.csv")))
    End Sub

    <Fact>
    Public Sub CsvExportTaskWritesLittersOfEachTickedStatus()
        Login()
        ' One litter for each of the statuses 1, 2 and 3, so the export can be checked against
        ' each status.
        For Each iStatus As Integer In {1, 2, 3}
            Scalar("DELETE FROM throws WHERE throw_id = @p0", "auto-export-" & iStatus)
            Scalar("INSERT INTO throws (throw_id, client_id, throw_name, status) VALUES (@p0, @p1, 'Exportwurf', @p2)", "auto-export-" & iStatus, Client, iStatus)
        Next
        Dim sDir As String = Path.Combine(Path.GetTempPath(), "auto-csv-" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(sDir)
        ' Para3 and para5 are ticked and para4 is left empty. The assertions expect litters with
        ' status 1 and 3 in the file, but not the one with status 2.
        RunTask(7, "wuerfe.csv", sDir, "1", "", "1")
        Dim sCsv As String = File.ReadAllText(Path.Combine(sDir, "wuerfe.csv"))
        Assert.Contains("""auto-export-1""", sCsv)
        Assert.Contains("""auto-export-3""", sCsv)
        Assert.DoesNotContain("""auto-export-2""", sCsv)
    End Sub

    <Fact>
    Public Sub SqlTaskRunsAStatementButNoDestructiveOne()
        Login()
        Scalar("DELETE FROM kennels WHERE kennel_id = 'auto-sql'")
        Scalar("INSERT INTO kennels (kennel_id, client_id, kennel_name) VALUES ('auto-sql', @p0, 'vor SQL')", Client)
        ' The statement goes into para10, so nine empty strings come before it.
        RunTask(9, "", "", "", "", "", "", "", "", "", "UPDATE kennels SET kennel_name = 'nach SQL' WHERE kennel_id = 'auto-sql'")
        Assert.Equal("nach SQL", Scalar("SELECT kennel_name FROM kennels WHERE kennel_id = 'auto-sql'"))
        ' The forbidden words are refused in any case.
        RunTask(9, "", "", "", "", "", "", "", "", "", "DELETE FROM kennels WHERE kennel_id = 'auto-sql'")
        ' The row is still there after the DELETE task ran.
        Assert.Equal(1L, Scalar("SELECT COUNT(*) FROM kennels WHERE kennel_id = 'auto-sql'"))
    End Sub

    <Fact>
    Public Sub FormImportArchivesAControlAndLeavesAnIncompleteOne()
        Login()
        Scalar("DELETE FROM kennels WHERE kennel_id = 'auto-form-kennel'")
        Scalar("INSERT INTO kennels (kennel_id, client_id, kennel_name) VALUES ('auto-form-kennel', @p0, 'vom Formhof')", Client)
        Dim sDir As String = Path.Combine(Path.GetTempPath(), "auto-forms-" & Guid.NewGuid.ToString("N"))
        Dim sInbox As String = Path.Combine(sDir, "inbox")
        ' The folder "sub-1" matches the submissionId of form-1 and holds the picture that belongs
        ' to that form.
        Directory.CreateDirectory(Path.Combine(sInbox, "sub-1"))
        ' The first form has no signature picture, the second no submission id.
        File.WriteAllText(Path.Combine(sInbox, "form-1.json"), "{""submissionId"":""sub-1"",""displayReferenceValue"":""form-1"",""DateOfControl"":""05.04.2024 10:00"",""FormCode"":""kennelcontrol"",""KennelID"":""auto-form-kennel""}")
        File.WriteAllText(Path.Combine(sInbox, "form-1.pdf"), "pdf")
        File.WriteAllText(Path.Combine(sInbox, "sub-1", "foto.jpg"), "jpg")
        File.WriteAllText(Path.Combine(sInbox, "form-2.json"), "{""displayReferenceValue"":""form-2"",""DateOfControl"":""05.04.2024 11:00"",""FormCode"":""kennelcontrol"",""KennelID"":""auto-form-kennel""}")
        File.WriteAllText(Path.Combine(sInbox, "form-2.pdf"), "pdf")
        RunTask(8, sInbox, Path.Combine(sDir, "archiv"))
        ' Exactly one archived picture must exist, named after the kennel name followed by "-1".
        Assert.Single(Directory.GetFiles(Path.Combine(sDir, "archiv"), "vom Formhof-1.jpg", SearchOption.AllDirectories))
        ' Form-2 has no submissionId, and its JSON file must still be in the inbox after the task.
        Assert.True(File.Exists(Path.Combine(sInbox, "form-2.json")))
    End Sub

    <Fact>
    Public Sub ImapTaskSavesAttachmentOfMatchingMail()
        Login()
        Dim sToken As String = Guid.NewGuid.ToString("N")
        ' The token in the subject keeps other mails in the mailbox from matching the filter. The
        ' {Wurf=W42} part is expected to decide the folder the attachment is saved to.
        Using msg As New MailMessage("formulare@localhost", "wincm@localhost", "Kontrolle {Wurf=W42} " & sToken, "Anhang")
            msg.Attachments.Add(New Attachment(New MemoryStream(Text.Encoding.UTF8.GetBytes("Kontrollbericht")), "bericht.txt"))
            ' The mail is sent over SMTP to port 2525 on this machine.
            Dim smtp As New SmtpClient("127.0.0.1", 2525)
            smtp.Send(msg)
        End Using
        ' The folder path ends in "/", so the expected file path is formed by plain concatenation.
        Dim sDir As String = Path.Combine(Path.GetTempPath(), "auto-imap-" & sToken) & "/"
        ' The parameters in order are the host, the user, the password, the target folder, the
        ' token to match, the key "Wurf" and "1".
        RunTask(10, "127.0.0.1", "wincm", "wincm", sDir, sToken, "Wurf", "1")
        Assert.Equal("Kontrollbericht", File.ReadAllText(sDir & "W42/bericht.txt"))
    End Sub

End Class
